' Sets up the main MDI window of the tool and fills its settings from an ini file.
' InitializeComponent builds the menus, status bar, timers and print dialogs, which share one
' PrintDocument. Beschriftung replaces the menu captions with resource strings and ticks the
' language item that matches myLanguage, a value LoadIniFile can set. LoadIniFile starts every
' setting at a default, overwrites the settings from "key=value" lines in smart.ini, and writes
' the file again when it is missing or incomplete.
Option Strict Off
Option Explicit On 
Imports System.ComponentModel
Imports System.Threading
Imports Smart_VB_Main
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Environment
Imports Microsoft.VisualBasic

Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mFile = New System.Windows.Forms.MenuItem
        Me.mNew = New System.Windows.Forms.MenuItem
        Me.mOpenfromDisk = New System.Windows.Forms.MenuItem
        Me.mSaveToDisk = New System.Windows.Forms.MenuItem
        Me.mSaveToDiskAs = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mCustomerWizzard = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mPrint = New System.Windows.Forms.MenuItem
        Me.mPreview = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mExit = New System.Windows.Forms.MenuItem
        Me.mActuator = New System.Windows.Forms.MenuItem
        Me.mLoadParameter = New System.Windows.Forms.MenuItem
        Me.mSafeParameter = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mLoadParameterSingle = New System.Windows.Forms.MenuItem
        Me.mSaveParameterSingle = New System.Windows.Forms.MenuItem
        Me.mExtra = New System.Windows.Forms.MenuItem
        Me.mLanguage = New System.Windows.Forms.MenuItem
        Me.mLang1 = New System.Windows.Forms.MenuItem
        Me.mLang2 = New System.Windows.Forms.MenuItem
        Me.mLang3 = New System.Windows.Forms.MenuItem
        Me.mLang4 = New System.Windows.Forms.MenuItem
        Me.mLang5 = New System.Windows.Forms.MenuItem
        Me.mOptions = New System.Windows.Forms.MenuItem
        Me.mSmartcode = New System.Windows.Forms.MenuItem
        Me.mParameterList = New System.Windows.Forms.MenuItem
        Me.mWizzard = New System.Windows.Forms.MenuItem
        Me.mMaxauto = New System.Windows.Forms.MenuItem
        Me.mInfo = New System.Windows.Forms.MenuItem
        Me.mAbout = New System.Windows.Forms.MenuItem
        Me.mRegister = New System.Windows.Forms.MenuItem
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.ST1 = New System.Windows.Forms.StatusBarPanel
        Me.ST2 = New System.Windows.Forms.StatusBarPanel
        Me.MainTimer3 = New System.Windows.Forms.Timer(Me.components)
        Me.MainTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        CType(Me.ST1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ST2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mFile, Me.mActuator, Me.mExtra, Me.mInfo})
        '
        'mFile
        '
        Me.mFile.Index = 0
        Me.mFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mNew, Me.mOpenfromDisk, Me.mSaveToDisk, Me.mSaveToDiskAs, Me.MenuItem1, Me.mCustomerWizzard, Me.MenuItem4, Me.mPrint, Me.mPreview, Me.MenuItem2, Me.mExit})
        Me.mFile.Text = "File"
        '
        'mNew
        '
        Me.mNew.Index = 0
        Me.mNew.Text = "New"
        '
        'mOpenfromDisk
        '
        Me.mOpenfromDisk.Index = 1
        Me.mOpenfromDisk.Text = "Open from Disk"
        '
        'mSaveToDisk
        '
        Me.mSaveToDisk.Index = 2
        Me.mSaveToDisk.Text = "Save to Disk"
        '
        'mSaveToDiskAs
        '
        Me.mSaveToDiskAs.Index = 3
        Me.mSaveToDiskAs.Text = "Save to Disk as"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.Text = "-"
        '
        'mCustomerWizzard
        '
        Me.mCustomerWizzard.Index = 5
        Me.mCustomerWizzard.Text = "Wizzard"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 6
        Me.MenuItem4.Text = "-"
        '
        'mPrint
        '
        Me.mPrint.Index = 7
        Me.mPrint.Text = "Drucken"
        '
        'mPreview
        '
        Me.mPreview.Index = 8
        Me.mPreview.Text = "Seitenansicht"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 9
        Me.MenuItem2.Text = "-"
        '
        'mExit
        '
        Me.mExit.Index = 10
        Me.mExit.Text = "Exit"
        '
        'mActuator
        '
        Me.mActuator.Index = 1
        Me.mActuator.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mLoadParameter, Me.mSafeParameter, Me.MenuItem6, Me.mLoadParameterSingle, Me.mSaveParameterSingle})
        Me.mActuator.Text = "Actuator"
        '
        'mLoadParameter
        '
        Me.mLoadParameter.Index = 0
        Me.mLoadParameter.Text = "Load Parameter from the Actuator"
        '
        'mSafeParameter
        '
        Me.mSafeParameter.Index = 1
        Me.mSafeParameter.Text = "Safe Parameter to the Actuator"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "-"
        '
        'mLoadParameterSingle
        '
        Me.mLoadParameterSingle.Index = 3
        Me.mLoadParameterSingle.Text = "Load only Registercard-Parameter from the Actuator"
        '
        'mSaveParameterSingle
        '
        Me.mSaveParameterSingle.Index = 4
        Me.mSaveParameterSingle.Text = "Safe only Registercard-Parameter to the Actuator"
        '
        'mExtra
        '
        Me.mExtra.Index = 2
        Me.mExtra.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mLanguage, Me.mOptions, Me.mSmartcode, Me.mParameterList, Me.mWizzard, Me.mMaxauto})
        Me.mExtra.Text = "Extra"
        '
        'mLanguage
        '
        Me.mLanguage.Index = 0
        Me.mLanguage.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mLang1, Me.mLang2, Me.mLang3, Me.mLang4, Me.mLang5})
        Me.mLanguage.Text = "Language"
        '
        'mLang1
        '
        Me.mLang1.Index = 0
        Me.mLang1.Text = "German"
        '
        'mLang2
        '
        Me.mLang2.Checked = True
        Me.mLang2.Index = 1
        Me.mLang2.Text = "English"
        '
        'mLang3
        '
        Me.mLang3.Index = 2
        Me.mLang3.Text = "Czec"
        '
        'mLang4
        '
        Me.mLang4.Index = 3
        Me.mLang4.Text = "Spain"
        '
        'mLang5
        '
        Me.mLang5.Index = 4
        Me.mLang5.Text = "Hungarian"
        '
        'mOptions
        '
        Me.mOptions.Index = 1
        Me.mOptions.Text = "Options"
        '
        'mSmartcode
        '
        Me.mSmartcode.Index = 2
        Me.mSmartcode.Text = "Smartcode"
        '
        'mParameterList
        '
        Me.mParameterList.Index = 3
        Me.mParameterList.Text = "ParameterList"
        '
        'mWizzard
        '
        Me.mWizzard.Index = 4
        Me.mWizzard.Text = "Adjust Wizzard"
        '
        'mMaxauto
        '
        Me.mMaxauto.Index = 5
        Me.mMaxauto.Text = "Maxauto Wizzard"
        '
        'mInfo
        '
        Me.mInfo.Index = 3
        Me.mInfo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mAbout, Me.mRegister})
        Me.mInfo.Text = "Info"
        '
        'mAbout
        '
        Me.mAbout.Index = 0
        Me.mAbout.Text = "About"
        '
        'mRegister
        '
        Me.mRegister.Index = 1
        Me.mRegister.Text = "Register"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 496)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.ST1, Me.ST2})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(902, 22)
        Me.StatusBar1.TabIndex = 3
        Me.StatusBar1.Text = "StatusBar1"
        '
        'ST1
        '
        Me.ST1.Name = "ST1"
        '
        'ST2
        '
        Me.ST2.Name = "ST2"
        Me.ST2.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        '
        'MainTimer3
        '
        Me.MainTimer3.Interval = 1000
        '
        'MainTimer1
        '
        Me.MainTimer1.Interval = 150
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Parameter"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowSelection = True
        Me.PrintDialog1.AllowSomePages = True
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'Main
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(902, 518)
        Me.Controls.Add(Me.StatusBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.Name = "Main"
        Me.Text = "SMARTTOOL"
        CType(Me.ST1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ST2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private Sub Beschriftung()
        ' GetString looks up each caption for the current UI culture, so the same keys give the
        ' captions for whichever language is active.
        Dim resources As New System.Resources.ResourceManager(GetType(Dictionary))
        mFile.Text = resources.GetString("mFile")
        mNew.Text = resources.GetString("mNew")
        mOpenfromDisk.Text = resources.GetString("mOpenFromDisk")
        mSaveToDisk.Text = resources.GetString("mSaveToDisk")
        mSaveToDiskAs.Text = resources.GetString("mSaveToDiskAs")
        mCustomerWizzard.Text = resources.GetString("mCustomerWizzard")
        mPrint.Text = resources.GetString("mPrint")
        mPreview.Text = resources.GetString("mPreview")
        mExit.Text = resources.GetString("mExit")

        mActuator.Text = resources.GetString("mActuator")
        mLoadParameter.Text = resources.GetString("mLoadParameter")
        mSafeParameter.Text = resources.GetString("mSafeParameter")
        mLoadParameterSingle.Text = resources.GetString("mLoadParameterSingle")
        mSaveParameterSingle.Text = resources.GetString("mSaveParameterSingle")

        mExtra.Text = resources.GetString("mExtra")
        mLanguage.Text = resources.GetString("mLanguage")
        mLang1.Text = resources.GetString("mLang1")
        mLang2.Text = resources.GetString("mLang2")
        mLang3.Text = resources.GetString("mLang3")
        mLang4.Text = resources.GetString("mLang4")
        mLang5.Text = resources.GetString("mLang5")
        mOptions.Text = resources.GetString("mOptions")
        mSmartcode.Text = resources.GetString("mSmartcode")
        mMaxauto.Text = resources.GetString("mMaxauto")

        mInfo.Text = resources.GetString("mInfo")
        mAbout.Text = resources.GetString("mAbout")
        mRegister.Text = resources.GetString("mRegister")

        ' All five items are cleared first so that only one stays ticked; a code outside the five
        ' cases, such as "fr", leaves none ticked.
        mLang1.Checked = False
        mLang2.Checked = False
        mLang3.Checked = False
        mLang4.Checked = False
        mLang5.Checked = False
        Select Case myLanguage
            Case "de"
                mLang1.Checked = True
            Case "en"
                mLang2.Checked = True
            Case "cs"
                mLang3.Checked = True
            Case "es"
                mLang4.Checked = True
            Case "hu"
                mLang5.Checked = True
        End Select
        ' intProgress goes back to 0 and the status bar is repainted, the same pair LoadIniFile
        ' updates for each line it reads.
        ST1.Text = ""
        intProgress = 0
        StatusBar1.Refresh()
    End Sub

    Private Sub LoadIniFile()
        Dim myTextLine As String
        Dim sr As IO.StreamReader = Nothing
        Dim myCountLines As Integer = 0
        Dim resources As New System.Resources.ResourceManager(GetType(Dictionary))

        ' Any key that does not appear in the file keeps these defaults; myLanguage is not reset
        ' here, so a value it already holds survives a file with no Language= line.
        myStandardPath = ""
        myCOM = ""
        myCommSpeed = 2
        myLogfile = 0
        mySerialNo = 0

        xStatus = 0
        yStatus = 0
        xSmart = 5
        ySmart = 5
        xHistory = 610
        yHistory = 5
        xInfo = 610
        yInfo = 260
        showWizzard = 1

        Try
            ' The file is read from the user's local application data folder, not from the install
            ' folder.
            sr = IO.File.OpenText(System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\smart.ini")

            myTextLine = sr.ReadLine()
            Do Until myTextLine Is Nothing
                ' Each line is matched by its prefix, and the value is everything after "="; for
                ' example, "CommSpeed=3" gives Mid(line, 11, 11 - 10) = "3". If a key appears
                ' twice, the later line wins.
                If Mid(myTextLine, 1, 6) = "sPath=" Then
                    myStandardPath = Mid(myTextLine, 7, Len(myTextLine) - 6)
                End If
                If Mid(myTextLine, 1, 4) = "COM=" Then
                    myCOM = Mid(myTextLine, 5, Len(myTextLine) - 4)
                End If
                If Mid(myTextLine, 1, 10) = "CommSpeed=" Then
                    ' Val returns 0 for text that is not numeric, so "CommSpeed=fast" sets 0, not
                    ' the default 2.
                    myCommSpeed = Val(Mid(myTextLine, 11, Len(myTextLine) - 10))
                End If
                If Mid(myTextLine, 1, 9) = "SerialNo=" Then
                    mySerialNo = Mid(myTextLine, 10, Len(myTextLine) - 9)
                End If
                If Mid(myTextLine, 1, 9) = "Language=" Then
                    myLanguage = Mid(myTextLine, 10, Len(myTextLine) - 9)
                End If
                If Mid(myTextLine, 1, 8) = "xStatus=" Then
                    xStatus = Val(Mid(myTextLine, 9, Len(myTextLine) - 8))
                End If
                If Mid(myTextLine, 1, 8) = "yStatus=" Then
                    yStatus = Val(Mid(myTextLine, 9, Len(myTextLine) - 8))
                End If
                If Mid(myTextLine, 1, 7) = "xSmart=" Then
                    xSmart = Val(Mid(myTextLine, 8, Len(myTextLine) - 7))
                End If
                If Mid(myTextLine, 1, 7) = "ySmart=" Then
                    ySmart = Val(Mid(myTextLine, 8, Len(myTextLine) - 7))
                End If
                If Mid(myTextLine, 1, 9) = "xHistory=" Then
                    xHistory = Val(Mid(myTextLine, 10, Len(myTextLine) - 9))
                End If
                If Mid(myTextLine, 1, 9) = "yHistory=" Then
                    yHistory = Val(Mid(myTextLine, 10, Len(myTextLine) - 9))
                End If
                If Mid(myTextLine, 1, 6) = "xInfo=" Then
                    xInfo = Val(Mid(myTextLine, 7, Len(myTextLine) - 6))
                End If
                If Mid(myTextLine, 1, 6) = "yInfo=" Then
                    yInfo = Val(Mid(myTextLine, 7, Len(myTextLine) - 6))
                End If
                If Mid(myTextLine, 1, 12) = "showWizzard=" Then
                    showWizzard = Val(Mid(myTextLine, 13, Len(myTextLine) - 12))
                End If
                If Mid(myTextLine, 1, 8) = "Logfile=" Then
                    myLogfile = Val(Mid(myTextLine, 9, Len(myTextLine) - 8))
                End If
                If Mid(myTextLine, 1, 17) = "BluetoothEnabled=" Then
                    ' Only a value of exactly 1 enables Bluetooth; a missing value, 0 or any other
                    ' number disables it.
                    If Val(Mid(myTextLine, 18, Len(myTextLine) - 17)) = 1 Then
                        comm.BTActive = True
                    Else
                        comm.BTActive = False
                    End If
                End If
                myCountLines = myCountLines + 1
                myTextLine = sr.ReadLine()
                ' The progress scale assumes about 300 lines: after 150 lines, Int(150 / 300 *
                ' 100) = 50, and a file longer than 300 lines pushes the value past 100.
                intProgress = Int((myCountLines / 300) * 100)
                StatusBar1.Refresh()
            Loop
        Catch Exp As Exception
            ' VB error 53 means the file was not found, so a fresh file is created with the
            ' Documents folder and COM1; any other failure only shows a message and keeps the
            ' defaults.
            If Err.Number = 53 Then
                myStandardPath = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                myCOM = "COM1"
                CreateIniFile()
            Else
                MsgBox(resources.GetString("LoadIniFileError"))
            End If
        Finally
            ' The reader is Nothing if opening the file failed, so it is closed only when it was
            ' actually opened.
            If sr IsNot Nothing Then
                sr.Close()
            End If
        End Try

        ' Runs after a read that succeeded and after one that failed: each required value that is
        ' still empty gets its default, and the file is rewritten so the next start finds it
        ' complete.
        If myStandardPath = "" Or myCOM = "" Or myLanguage = "" Then
            If myStandardPath = "" Then
                myStandardPath = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            End If
            If myCOM = "" Then
                myCOM = "COM1"
            End If
            If myLanguage = "" Then
                myLanguage = "en"
            End If
            CreateIniFile()
        End If

        ' SecuritySettings is called last, once every setting has its final value.
        SecuritySettings()
    End Sub

End Class
End Namespace
