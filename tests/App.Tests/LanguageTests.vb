''' <summary>
''' Checks that captions come from the Dictionary resources of the chosen culture, both when
''' switching to German through the language menu and when the settings name a language at start.
''' </summary>
Public Class LanguageTests
    Private Shared Function Text(ByVal Key As String, ByVal Culture As String) As String
        ' An explicit culture makes the expected text independent of the test thread's current
        ' culture.
        Return New Resources.ResourceManager(GetType(Dictionary)).GetString(Key, New Globalization.CultureInfo(Culture))
    End Function

    <Fact>
    Public Sub GermanFromTheLanguageMenuRelabelsMenusAndParameterForm()
        Dim m As Main = StartMain("Language=en", "showWizzard=0")
        Try
            Dim s As Smart = Child(Of Smart)(m)
            Assert.Equal(Text("mFile", "en"), m.mFile.Text)
            m.mLang1.PerformClick()
            Assert.Equal(Text("mFile", "de"), m.mFile.Text)
            ' Guards against equal German and English texts, which would let the check above pass
            ' without any switch.
            Assert.NotEqual(Text("mFile", "en"), m.mFile.Text)
            Assert.Equal(Text("lbTorque", "de"), s.TabPageTorque.Text)
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub LanguageLineInSettingsStartsInThatLanguage()
        Dim m As Main = StartMain("Language=hu", "showWizzard=0")
        Try
            Assert.Equal(Text("mExtra", "hu"), m.mExtra.Text)
            Assert.NotEqual(Text("mExtra", "en"), m.mExtra.Text)
        Finally
            StopMain()
        End Try
    End Sub
End Class
