Public Class MainTests
    <Fact>
    Public Sub MainStartsWithItsWindowsFromTheSettingsFile()
        Dim m As Main = StartMain("sPath=" & Path.GetTempPath(), "COM=/tmp/ttyTEST", "Language=en", "xSmart=7", "ySmart=9", "showWizzard=0")
        Try
            Dim titles As New List(Of String)
            For Each f As Form In m.MdiChildren
                titles.Add(f.GetType().Name)
            Next
            Assert.Contains("Smart", titles)
            Assert.Contains("Info", titles)
            Assert.Contains("History", titles)
            Assert.Equal("7", CStr(m.MdiChildren(Array.FindIndex(m.MdiChildren, Function(f) TypeOf f Is Smart)).Left))
            Assert.False(String.IsNullOrEmpty(m.mExtra.Text))
        Finally
            StopMain()
        End Try
    End Sub
End Class
