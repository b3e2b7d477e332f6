' Five language menu handlers switch the program's display language, each running the same
' sequence with only the culture code and the checked item differing. Each handler unchecks the
' other four items so exactly one is ticked, stores the code in myLanguage (which CreateIniFile
' saves as Language=), and sets the thread's UI culture. The open forms are then relabeled between
' FormToParameter(1) and ParameterToForm(1), with a wait cursor shown throughout.
Imports System.Threading.Thread
Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub mLang1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mLang1.Click
        'Language=de
        Me.Cursor = Cursors.WaitCursor
        mLang1.Checked = True
        mLang2.Checked = False
        mLang3.Checked = False
        mLang4.Checked = False
        mLang5.Checked = False
        myLanguage = "de"
        ' The culture is changed before any relabeling so that ResourceManager lookups made
        ' afterwards on this thread, which use the current UI culture by default, return the new
        ' language's texts.
        CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("de")
        ' FormToParameter(1) runs before the texts are rebuilt and ParameterToForm(1) after,
        ' bracketing Beschriftung and FillItems; keep the same order in any new handler.
        FormToParameter(1)
        Beschriftung()
        fmSmart.Beschriftung()
        fmSmart.FillItems()
        fmHistory.Beschriftung()
        fmInfo.Beschriftung()
        ParameterToForm(1)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mLang2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mLang2.Click
        'Language=en
        Me.Cursor = Cursors.WaitCursor
        mLang1.Checked = False
        mLang2.Checked = True
        mLang3.Checked = False
        mLang4.Checked = False
        mLang5.Checked = False
        myLanguage = "en"
        CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en")
        FormToParameter(1)
        Beschriftung()
        fmSmart.Beschriftung()
        ' In every handler, fmSmart alone gets FillItems in addition to Beschriftung.
        fmSmart.FillItems()
        fmHistory.Beschriftung()
        fmInfo.Beschriftung()
        ParameterToForm(1)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mLang3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mLang3.Click
        'Language=cs
        Me.Cursor = Cursors.WaitCursor
        mLang1.Checked = False
        mLang2.Checked = False
        mLang3.Checked = True
        mLang4.Checked = False
        mLang5.Checked = False
        myLanguage = "cs"
        CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("cs")
        FormToParameter(1)
        Beschriftung()
        fmSmart.Beschriftung()
        fmSmart.FillItems()
        fmHistory.Beschriftung()
        fmInfo.Beschriftung()
        ParameterToForm(1)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mLang4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mLang4.Click
        'Language=es
        Me.Cursor = Cursors.WaitCursor
        mLang1.Checked = False
        mLang2.Checked = False
        mLang3.Checked = False
        mLang4.Checked = True
        mLang5.Checked = False
        myLanguage = "es"
        CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("es")
        FormToParameter(1)
        Beschriftung()
        fmSmart.Beschriftung()
        fmSmart.FillItems()
        fmHistory.Beschriftung()
        fmInfo.Beschriftung()
        ParameterToForm(1)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mLang5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mLang5.Click
        'Language=hu
        Me.Cursor = Cursors.WaitCursor
        mLang1.Checked = False
        mLang2.Checked = False
        mLang3.Checked = False
        mLang4.Checked = False
        mLang5.Checked = True
        ' Codes are two-letter neutral cultures such as hu; adding a language needs another menu
        ' item, another handler, and unchecking the new item in all the others.
        myLanguage = "hu"
        CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("hu")
        FormToParameter(1)
        Beschriftung()
        fmSmart.Beschriftung()
        fmSmart.FillItems()
        fmHistory.Beschriftung()
        fmInfo.Beschriftung()
        ParameterToForm(1)
        Me.Cursor = Cursors.Default
    End Sub

End Class
End Namespace
