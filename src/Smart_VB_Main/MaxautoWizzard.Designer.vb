Namespace Smart_VB_Main
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaxautoWizzard
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer_State As System.Windows.Forms.Timer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MaxautoWizzard))
        Me.Timer_State = New System.Windows.Forms.Timer(Me.components)
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.lbTabPage8Forward = New System.Windows.Forms.Button
        Me.fmSaveStatus = New System.Windows.Forms.ProgressBar
        Me.lbParameterList = New System.Windows.Forms.Button
        Me.lbAbort = New System.Windows.Forms.Button
        Me.lbSave = New System.Windows.Forms.Button
        Me.lbTabPage8Info1 = New System.Windows.Forms.Label
        Me.lbTabPage8Back = New System.Windows.Forms.Button
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.StateBackup = New System.Windows.Forms.Label
        Me.lbTabPage7Info1 = New System.Windows.Forms.Label
        Me.fmBackup = New System.Windows.Forms.Button
        Me.lbTabPage7Forward = New System.Windows.Forms.Button
        Me.lbTabPage7Back = New System.Windows.Forms.Button
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.lbTabPage6Info1 = New System.Windows.Forms.Label
        Me.lbTabPage6Info6 = New System.Windows.Forms.Label
        Me.lbTabPage6Info5 = New System.Windows.Forms.Label
        Me.lbTabPage6Info4 = New System.Windows.Forms.Label
        Me.lbTabPage6Info3 = New System.Windows.Forms.Label
        Me.StateTorque = New System.Windows.Forms.Label
        Me.StateDrehmoKalibRechts = New System.Windows.Forms.Label
        Me.StateDrehmoKalibLinks = New System.Windows.Forms.Label
        Me.lbTabPage6Forward = New System.Windows.Forms.Button
        Me.lbTabPage6Back = New System.Windows.Forms.Button
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.lbTabPage6Info2 = New System.Windows.Forms.Label
        Me.SetT = New System.Windows.Forms.Button
        Me.SetDERCal = New System.Windows.Forms.Button
        Me.SetDELCal = New System.Windows.Forms.Button
        Me.fmLimitM = New System.Windows.Forms.NumericUpDown
        Me.fmMaxMZu = New System.Windows.Forms.NumericUpDown
        Me.fmMaxMAuf = New System.Windows.Forms.NumericUpDown
        Me.lbLimitM = New System.Windows.Forms.Label
        Me.lbMaxMZu = New System.Windows.Forms.Label
        Me.lbMaxMAuf = New System.Windows.Forms.Label
        Me.fmDrehmoKalibRechts = New System.Windows.Forms.NumericUpDown
        Me.fmDrehmoKalibLinks = New System.Windows.Forms.NumericUpDown
        Me.lbDrehmoKalibRechts = New System.Windows.Forms.Label
        Me.lbDrehmoKalibLinks = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.StateDrehmoOffsetRechts = New System.Windows.Forms.Label
        Me.StateDrehmoOffsetLinks = New System.Windows.Forms.Label
        Me.lbTabPage5Forward = New System.Windows.Forms.Button
        Me.lbTabPage5Back = New System.Windows.Forms.Button
        Me.lbTabPage5Info4 = New System.Windows.Forms.Label
        Me.lbTabPage5Info3 = New System.Windows.Forms.Label
        Me.lbTabPage5Info2 = New System.Windows.Forms.Label
        Me.lbTabPage5Info1 = New System.Windows.Forms.Label
        Me.SetDEROffset = New System.Windows.Forms.Button
        Me.SetDELOffset = New System.Windows.Forms.Button
        Me.AutoDEROffset = New System.Windows.Forms.Button
        Me.AutoDELOffset = New System.Windows.Forms.Button
        Me.fmDrehmoOffsetRechts = New System.Windows.Forms.NumericUpDown
        Me.fmDrehmoOffsetLinks = New System.Windows.Forms.NumericUpDown
        Me.lbDrehmoOffsetRechts = New System.Windows.Forms.Label
        Me.lbDrehmoOffsetLinks = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.StatePotiSinn = New System.Windows.Forms.Label
        Me.StateSprache = New System.Windows.Forms.Label
        Me.SetRot = New System.Windows.Forms.Button
        Me.lbPotiSinn = New System.Windows.Forms.Label
        Me.fmPotiSinn = New System.Windows.Forms.NumericUpDown
        Me.SetLanguage = New System.Windows.Forms.Button
        Me.lbTabPage4Forward = New System.Windows.Forms.Button
        Me.lbTabPage4Back = New System.Windows.Forms.Button
        Me.lbSprache = New System.Windows.Forms.Label
        Me.fmSprache = New System.Windows.Forms.ComboBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.StateS4Set = New System.Windows.Forms.Label
        Me.lbTabPage3Forward = New System.Windows.Forms.Button
        Me.lbTabPage3Back = New System.Windows.Forms.Button
        Me.lbTabPage3Info1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lbCalibGMR = New System.Windows.Forms.Button
        Me.lbTabPage2Forward = New System.Windows.Forms.Button
        Me.lbTabPage2Back = New System.Windows.Forms.Button
        Me.lbTabPage2Info1 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.fmRefresh = New System.Windows.Forms.Button
        Me.fmElFabNrH = New System.Windows.Forms.TextBox
        Me.fmFabNrH = New System.Windows.Forms.TextBox
        Me.fmElFabNrL = New System.Windows.Forms.TextBox
        Me.fmFabNrL = New System.Windows.Forms.TextBox
        Me.StateFabNo = New System.Windows.Forms.Label
        Me.SetFabNo = New System.Windows.Forms.Button
        Me.lbTabPage1Forward = New System.Windows.Forms.Button
        Me.lbElFabNr = New System.Windows.Forms.Label
        Me.lbFabNr = New System.Windows.Forms.Label
        Me.lbTabPage = New System.Windows.Forms.TabControl
        Me.lbMaxautoWizzardText5 = New System.Windows.Forms.Label
        Me.lbMaxautoWizzardText6 = New System.Windows.Forms.Label
        Me.lbMaxautoWizzardText4 = New System.Windows.Forms.Label
        Me.lbMaxautoWizzardText1 = New System.Windows.Forms.Label
        Me.lbMaxautoWizzardText2 = New System.Windows.Forms.Label
        Me.lbMaxautoWizzardText3 = New System.Windows.Forms.Label
        Me.fmMaxautoWizzardOK1 = New System.Windows.Forms.PictureBox
        Me.fmMaxautoWizzardOK2 = New System.Windows.Forms.PictureBox
        Me.fmMaxautoWizzardOK3 = New System.Windows.Forms.PictureBox
        Me.fmMaxautoWizzardOK4 = New System.Windows.Forms.PictureBox
        Me.fmmyCom = New System.Windows.Forms.TextBox
        Me.myStandardPath = New System.Windows.Forms.TextBox
        Me.Timer_Work = New System.Windows.Forms.Timer(Me.components)
        Me.fmTimerStatus = New System.Windows.Forms.TextBox
        Me.fmIrdaError = New System.Windows.Forms.TextBox
        Me.fmDLLVersion = New System.Windows.Forms.TextBox
        Me.fmReadParameterStatus = New System.Windows.Forms.ProgressBar
        Me.TabPage8.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmLimitM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMaxMZu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMaxMAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDrehmoKalibRechts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDrehmoKalibLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.fmDrehmoOffsetRechts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDrehmoOffsetLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.fmPotiSinn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.lbTabPage.SuspendLayout()
        CType(Me.fmMaxautoWizzardOK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMaxautoWizzardOK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMaxautoWizzardOK3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMaxautoWizzardOK4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer_State
        '
        Me.Timer_State.Enabled = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.lbTabPage8Forward)
        Me.TabPage8.Controls.Add(Me.fmSaveStatus)
        Me.TabPage8.Controls.Add(Me.lbParameterList)
        Me.TabPage8.Controls.Add(Me.lbAbort)
        Me.TabPage8.Controls.Add(Me.lbSave)
        Me.TabPage8.Controls.Add(Me.lbTabPage8Info1)
        Me.TabPage8.Controls.Add(Me.lbTabPage8Back)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(408, 294)
        Me.TabPage8.TabIndex = 12
        Me.TabPage8.Text = "Save"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'lbTabPage8Forward
        '
        Me.lbTabPage8Forward.Location = New System.Drawing.Point(328, 264)
        Me.lbTabPage8Forward.Name = "lbTabPage8Forward"
        Me.lbTabPage8Forward.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage8Forward.TabIndex = 1033
        Me.lbTabPage8Forward.Text = "Neu"
        '
        'fmSaveStatus
        '
        Me.fmSaveStatus.Location = New System.Drawing.Point(18, 79)
        Me.fmSaveStatus.Name = "fmSaveStatus"
        Me.fmSaveStatus.Size = New System.Drawing.Size(372, 23)
        Me.fmSaveStatus.TabIndex = 1032
        '
        'lbParameterList
        '
        Me.lbParameterList.Location = New System.Drawing.Point(16, 120)
        Me.lbParameterList.Name = "lbParameterList"
        Me.lbParameterList.Size = New System.Drawing.Size(136, 23)
        Me.lbParameterList.TabIndex = 1031
        Me.lbParameterList.Text = "Parameterliste Drucken"
        '
        'lbAbort
        '
        Me.lbAbort.Location = New System.Drawing.Point(96, 48)
        Me.lbAbort.Name = "lbAbort"
        Me.lbAbort.Size = New System.Drawing.Size(75, 23)
        Me.lbAbort.TabIndex = 1010
        Me.lbAbort.Text = "Abbrechen"
        Me.lbAbort.Visible = False
        '
        'lbSave
        '
        Me.lbSave.Location = New System.Drawing.Point(16, 48)
        Me.lbSave.Name = "lbSave"
        Me.lbSave.Size = New System.Drawing.Size(75, 23)
        Me.lbSave.TabIndex = 1000
        Me.lbSave.Text = "Speichern"
        '
        'lbTabPage8Info1
        '
        Me.lbTabPage8Info1.Location = New System.Drawing.Point(16, 16)
        Me.lbTabPage8Info1.Name = "lbTabPage8Info1"
        Me.lbTabPage8Info1.Size = New System.Drawing.Size(352, 32)
        Me.lbTabPage8Info1.TabIndex = 109
        Me.lbTabPage8Info1.Text = "Speichern Sie jetzt alle Parameter ab"
        '
        'lbTabPage8Back
        '
        Me.lbTabPage8Back.Location = New System.Drawing.Point(256, 264)
        Me.lbTabPage8Back.Name = "lbTabPage8Back"
        Me.lbTabPage8Back.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage8Back.TabIndex = 1020
        Me.lbTabPage8Back.Text = "Zurück"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.StateBackup)
        Me.TabPage7.Controls.Add(Me.lbTabPage7Info1)
        Me.TabPage7.Controls.Add(Me.fmBackup)
        Me.TabPage7.Controls.Add(Me.lbTabPage7Forward)
        Me.TabPage7.Controls.Add(Me.lbTabPage7Back)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(408, 294)
        Me.TabPage7.TabIndex = 11
        Me.TabPage7.Text = "Backup"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'StateBackup
        '
        Me.StateBackup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateBackup.Location = New System.Drawing.Point(136, 56)
        Me.StateBackup.Name = "StateBackup"
        Me.StateBackup.Size = New System.Drawing.Size(100, 23)
        Me.StateBackup.TabIndex = 147
        Me.StateBackup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTabPage7Info1
        '
        Me.lbTabPage7Info1.Location = New System.Drawing.Point(16, 16)
        Me.lbTabPage7Info1.Name = "lbTabPage7Info1"
        Me.lbTabPage7Info1.Size = New System.Drawing.Size(352, 32)
        Me.lbTabPage7Info1.TabIndex = 111
        Me.lbTabPage7Info1.Text = "Drücken Sie auf Backup und warten Sie bis ""OK"" erscheint"
        '
        'fmBackup
        '
        Me.fmBackup.Location = New System.Drawing.Point(16, 56)
        Me.fmBackup.Name = "fmBackup"
        Me.fmBackup.Size = New System.Drawing.Size(112, 23)
        Me.fmBackup.TabIndex = 1000
        Me.fmBackup.Text = "Backup"
        '
        'lbTabPage7Forward
        '
        Me.lbTabPage7Forward.Location = New System.Drawing.Point(328, 264)
        Me.lbTabPage7Forward.Name = "lbTabPage7Forward"
        Me.lbTabPage7Forward.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage7Forward.TabIndex = 1020
        Me.lbTabPage7Forward.Text = "Weiter"
        '
        'lbTabPage7Back
        '
        Me.lbTabPage7Back.Location = New System.Drawing.Point(256, 264)
        Me.lbTabPage7Back.Name = "lbTabPage7Back"
        Me.lbTabPage7Back.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage7Back.TabIndex = 1010
        Me.lbTabPage7Back.Text = "Zurück"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.lbTabPage6Info1)
        Me.TabPage6.Controls.Add(Me.lbTabPage6Info6)
        Me.TabPage6.Controls.Add(Me.lbTabPage6Info5)
        Me.TabPage6.Controls.Add(Me.lbTabPage6Info4)
        Me.TabPage6.Controls.Add(Me.lbTabPage6Info3)
        Me.TabPage6.Controls.Add(Me.StateTorque)
        Me.TabPage6.Controls.Add(Me.StateDrehmoKalibRechts)
        Me.TabPage6.Controls.Add(Me.StateDrehmoKalibLinks)
        Me.TabPage6.Controls.Add(Me.lbTabPage6Forward)
        Me.TabPage6.Controls.Add(Me.lbTabPage6Back)
        Me.TabPage6.Controls.Add(Me.TrackBar2)
        Me.TabPage6.Controls.Add(Me.TrackBar1)
        Me.TabPage6.Controls.Add(Me.lbTabPage6Info2)
        Me.TabPage6.Controls.Add(Me.SetT)
        Me.TabPage6.Controls.Add(Me.SetDERCal)
        Me.TabPage6.Controls.Add(Me.SetDELCal)
        Me.TabPage6.Controls.Add(Me.fmLimitM)
        Me.TabPage6.Controls.Add(Me.fmMaxMZu)
        Me.TabPage6.Controls.Add(Me.fmMaxMAuf)
        Me.TabPage6.Controls.Add(Me.lbLimitM)
        Me.TabPage6.Controls.Add(Me.lbMaxMZu)
        Me.TabPage6.Controls.Add(Me.lbMaxMAuf)
        Me.TabPage6.Controls.Add(Me.fmDrehmoKalibRechts)
        Me.TabPage6.Controls.Add(Me.fmDrehmoKalibLinks)
        Me.TabPage6.Controls.Add(Me.lbDrehmoKalibRechts)
        Me.TabPage6.Controls.Add(Me.lbDrehmoKalibLinks)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(408, 294)
        Me.TabPage6.TabIndex = 10
        Me.TabPage6.Text = "Torque"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lbTabPage6Info1
        '
        Me.lbTabPage6Info1.Location = New System.Drawing.Point(16, 15)
        Me.lbTabPage6Info1.Name = "lbTabPage6Info1"
        Me.lbTabPage6Info1.Size = New System.Drawing.Size(352, 23)
        Me.lbTabPage6Info1.TabIndex = 1115
        Me.lbTabPage6Info1.Text = "Drehmomenteinstellung mittels Prüfstand durchführen"
        '
        'lbTabPage6Info6
        '
        Me.lbTabPage6Info6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTabPage6Info6.Location = New System.Drawing.Point(266, 196)
        Me.lbTabPage6Info6.Name = "lbTabPage6Info6"
        Me.lbTabPage6Info6.Size = New System.Drawing.Size(134, 17)
        Me.lbTabPage6Info6.TabIndex = 1114
        Me.lbTabPage6Info6.Text = "weniger Drehmoment"
        Me.lbTabPage6Info6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbTabPage6Info5
        '
        Me.lbTabPage6Info5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTabPage6Info5.Location = New System.Drawing.Point(266, 111)
        Me.lbTabPage6Info5.Name = "lbTabPage6Info5"
        Me.lbTabPage6Info5.Size = New System.Drawing.Size(134, 17)
        Me.lbTabPage6Info5.TabIndex = 1113
        Me.lbTabPage6Info5.Text = "weniger Drehmoment"
        Me.lbTabPage6Info5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbTabPage6Info4
        '
        Me.lbTabPage6Info4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTabPage6Info4.Location = New System.Drawing.Point(13, 196)
        Me.lbTabPage6Info4.Name = "lbTabPage6Info4"
        Me.lbTabPage6Info4.Size = New System.Drawing.Size(134, 17)
        Me.lbTabPage6Info4.TabIndex = 1112
        Me.lbTabPage6Info4.Text = "mehr Drehmoment"
        '
        'lbTabPage6Info3
        '
        Me.lbTabPage6Info3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTabPage6Info3.Location = New System.Drawing.Point(13, 111)
        Me.lbTabPage6Info3.Name = "lbTabPage6Info3"
        Me.lbTabPage6Info3.Size = New System.Drawing.Size(134, 17)
        Me.lbTabPage6Info3.TabIndex = 1111
        Me.lbTabPage6Info3.Text = "mehr Drehmoment"
        '
        'StateTorque
        '
        Me.StateTorque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateTorque.Location = New System.Drawing.Point(232, 240)
        Me.StateTorque.Name = "StateTorque"
        Me.StateTorque.Size = New System.Drawing.Size(100, 23)
        Me.StateTorque.TabIndex = 148
        Me.StateTorque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateDrehmoKalibRechts
        '
        Me.StateDrehmoKalibRechts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateDrehmoKalibRechts.Location = New System.Drawing.Point(200, 144)
        Me.StateDrehmoKalibRechts.Name = "StateDrehmoKalibRechts"
        Me.StateDrehmoKalibRechts.Size = New System.Drawing.Size(100, 23)
        Me.StateDrehmoKalibRechts.TabIndex = 147
        Me.StateDrehmoKalibRechts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateDrehmoKalibLinks
        '
        Me.StateDrehmoKalibLinks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateDrehmoKalibLinks.Location = New System.Drawing.Point(200, 59)
        Me.StateDrehmoKalibLinks.Name = "StateDrehmoKalibLinks"
        Me.StateDrehmoKalibLinks.Size = New System.Drawing.Size(100, 23)
        Me.StateDrehmoKalibLinks.TabIndex = 146
        Me.StateDrehmoKalibLinks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTabPage6Forward
        '
        Me.lbTabPage6Forward.Location = New System.Drawing.Point(328, 264)
        Me.lbTabPage6Forward.Name = "lbTabPage6Forward"
        Me.lbTabPage6Forward.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage6Forward.TabIndex = 1110
        Me.lbTabPage6Forward.Text = "Weiter"
        '
        'lbTabPage6Back
        '
        Me.lbTabPage6Back.Location = New System.Drawing.Point(256, 264)
        Me.lbTabPage6Back.Name = "lbTabPage6Back"
        Me.lbTabPage6Back.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage6Back.TabIndex = 1100
        Me.lbTabPage6Back.Text = "Zurück"
        '
        'TrackBar2
        '
        Me.TrackBar2.LargeChange = 100
        Me.TrackBar2.Location = New System.Drawing.Point(16, 168)
        Me.TrackBar2.Maximum = 400
        Me.TrackBar2.Minimum = 25
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar2.Size = New System.Drawing.Size(384, 45)
        Me.TrackBar2.TabIndex = 1050
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar2.Value = 100
        '
        'TrackBar1
        '
        Me.TrackBar1.LargeChange = 100
        Me.TrackBar1.Location = New System.Drawing.Point(16, 83)
        Me.TrackBar1.Maximum = 400
        Me.TrackBar1.Minimum = 25
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar1.Size = New System.Drawing.Size(384, 45)
        Me.TrackBar1.TabIndex = 1020
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar1.Value = 100
        '
        'lbTabPage6Info2
        '
        Me.lbTabPage6Info2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTabPage6Info2.ForeColor = System.Drawing.Color.Black
        Me.lbTabPage6Info2.Location = New System.Drawing.Point(13, 36)
        Me.lbTabPage6Info2.Name = "lbTabPage6Info2"
        Me.lbTabPage6Info2.Size = New System.Drawing.Size(352, 23)
        Me.lbTabPage6Info2.TabIndex = 141
        Me.lbTabPage6Info2.Text = "ACHTUNG: bitte den Wahlschalter in Stellung AUS bringen"
        '
        'SetT
        '
        Me.SetT.Location = New System.Drawing.Point(200, 216)
        Me.SetT.Name = "SetT"
        Me.SetT.Size = New System.Drawing.Size(32, 72)
        Me.SetT.TabIndex = 1090
        Me.SetT.Text = "Set"
        '
        'SetDERCal
        '
        Me.SetDERCal.Location = New System.Drawing.Point(168, 144)
        Me.SetDERCal.Name = "SetDERCal"
        Me.SetDERCal.Size = New System.Drawing.Size(32, 23)
        Me.SetDERCal.TabIndex = 1040
        Me.SetDERCal.Text = "Set"
        '
        'SetDELCal
        '
        Me.SetDELCal.Location = New System.Drawing.Point(168, 59)
        Me.SetDELCal.Name = "SetDELCal"
        Me.SetDELCal.Size = New System.Drawing.Size(32, 23)
        Me.SetDELCal.TabIndex = 1010
        Me.SetDELCal.Text = "Set"
        '
        'fmLimitM
        '
        Me.fmLimitM.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.fmLimitM.Location = New System.Drawing.Point(144, 264)
        Me.fmLimitM.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.fmLimitM.Name = "fmLimitM"
        Me.fmLimitM.Size = New System.Drawing.Size(56, 20)
        Me.fmLimitM.TabIndex = 1080
        Me.fmLimitM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmLimitM.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'fmMaxMZu
        '
        Me.fmMaxMZu.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.fmMaxMZu.Location = New System.Drawing.Point(144, 240)
        Me.fmMaxMZu.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.fmMaxMZu.Name = "fmMaxMZu"
        Me.fmMaxMZu.Size = New System.Drawing.Size(56, 20)
        Me.fmMaxMZu.TabIndex = 1070
        Me.fmMaxMZu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmMaxMZu.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'fmMaxMAuf
        '
        Me.fmMaxMAuf.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.fmMaxMAuf.Location = New System.Drawing.Point(144, 216)
        Me.fmMaxMAuf.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.fmMaxMAuf.Name = "fmMaxMAuf"
        Me.fmMaxMAuf.Size = New System.Drawing.Size(56, 20)
        Me.fmMaxMAuf.TabIndex = 1060
        Me.fmMaxMAuf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmMaxMAuf.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lbLimitM
        '
        Me.lbLimitM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbLimitM.Location = New System.Drawing.Point(48, 264)
        Me.lbLimitM.Name = "lbLimitM"
        Me.lbLimitM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbLimitM.Size = New System.Drawing.Size(96, 16)
        Me.lbLimitM.TabIndex = 132
        Me.lbLimitM.Text = "Torque Limit"
        Me.lbLimitM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbMaxMZu
        '
        Me.lbMaxMZu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbMaxMZu.Location = New System.Drawing.Point(48, 240)
        Me.lbMaxMZu.Name = "lbMaxMZu"
        Me.lbMaxMZu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbMaxMZu.Size = New System.Drawing.Size(96, 16)
        Me.lbMaxMZu.TabIndex = 131
        Me.lbMaxMZu.Text = "CLOSE"
        Me.lbMaxMZu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbMaxMAuf
        '
        Me.lbMaxMAuf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbMaxMAuf.Location = New System.Drawing.Point(48, 216)
        Me.lbMaxMAuf.Name = "lbMaxMAuf"
        Me.lbMaxMAuf.Size = New System.Drawing.Size(96, 16)
        Me.lbMaxMAuf.TabIndex = 130
        Me.lbMaxMAuf.Text = "OPEN"
        Me.lbMaxMAuf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmDrehmoKalibRechts
        '
        Me.fmDrehmoKalibRechts.DecimalPlaces = 2
        Me.fmDrehmoKalibRechts.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.fmDrehmoKalibRechts.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.fmDrehmoKalibRechts.Location = New System.Drawing.Point(112, 144)
        Me.fmDrehmoKalibRechts.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.fmDrehmoKalibRechts.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.fmDrehmoKalibRechts.Name = "fmDrehmoKalibRechts"
        Me.fmDrehmoKalibRechts.Size = New System.Drawing.Size(56, 20)
        Me.fmDrehmoKalibRechts.TabIndex = 1030
        Me.fmDrehmoKalibRechts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmDrehmoKalibRechts.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'fmDrehmoKalibLinks
        '
        Me.fmDrehmoKalibLinks.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmDrehmoKalibLinks.DecimalPlaces = 2
        Me.fmDrehmoKalibLinks.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.fmDrehmoKalibLinks.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.fmDrehmoKalibLinks.Location = New System.Drawing.Point(112, 59)
        Me.fmDrehmoKalibLinks.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.fmDrehmoKalibLinks.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.fmDrehmoKalibLinks.Name = "fmDrehmoKalibLinks"
        Me.fmDrehmoKalibLinks.Size = New System.Drawing.Size(56, 20)
        Me.fmDrehmoKalibLinks.TabIndex = 1000
        Me.fmDrehmoKalibLinks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmDrehmoKalibLinks.Value = New Decimal(New Integer() {100, 0, 0, 131072})
        '
        'lbDrehmoKalibRechts
        '
        Me.lbDrehmoKalibRechts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDrehmoKalibRechts.Location = New System.Drawing.Point(16, 144)
        Me.lbDrehmoKalibRechts.Name = "lbDrehmoKalibRechts"
        Me.lbDrehmoKalibRechts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbDrehmoKalibRechts.Size = New System.Drawing.Size(96, 16)
        Me.lbDrehmoKalibRechts.TabIndex = 127
        Me.lbDrehmoKalibRechts.Text = "Calibration DER"
        Me.lbDrehmoKalibRechts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbDrehmoKalibLinks
        '
        Me.lbDrehmoKalibLinks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDrehmoKalibLinks.Location = New System.Drawing.Point(16, 59)
        Me.lbDrehmoKalibLinks.Name = "lbDrehmoKalibLinks"
        Me.lbDrehmoKalibLinks.Size = New System.Drawing.Size(96, 16)
        Me.lbDrehmoKalibLinks.TabIndex = 126
        Me.lbDrehmoKalibLinks.Text = "Calibration DEL"
        Me.lbDrehmoKalibLinks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.StateDrehmoOffsetRechts)
        Me.TabPage5.Controls.Add(Me.StateDrehmoOffsetLinks)
        Me.TabPage5.Controls.Add(Me.lbTabPage5Forward)
        Me.TabPage5.Controls.Add(Me.lbTabPage5Back)
        Me.TabPage5.Controls.Add(Me.lbTabPage5Info4)
        Me.TabPage5.Controls.Add(Me.lbTabPage5Info3)
        Me.TabPage5.Controls.Add(Me.lbTabPage5Info2)
        Me.TabPage5.Controls.Add(Me.lbTabPage5Info1)
        Me.TabPage5.Controls.Add(Me.SetDEROffset)
        Me.TabPage5.Controls.Add(Me.SetDELOffset)
        Me.TabPage5.Controls.Add(Me.AutoDEROffset)
        Me.TabPage5.Controls.Add(Me.AutoDELOffset)
        Me.TabPage5.Controls.Add(Me.fmDrehmoOffsetRechts)
        Me.TabPage5.Controls.Add(Me.fmDrehmoOffsetLinks)
        Me.TabPage5.Controls.Add(Me.lbDrehmoOffsetRechts)
        Me.TabPage5.Controls.Add(Me.lbDrehmoOffsetLinks)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(408, 294)
        Me.TabPage5.TabIndex = 9
        Me.TabPage5.Text = "Offest"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'StateDrehmoOffsetRechts
        '
        Me.StateDrehmoOffsetRechts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateDrehmoOffsetRechts.Location = New System.Drawing.Point(272, 176)
        Me.StateDrehmoOffsetRechts.Name = "StateDrehmoOffsetRechts"
        Me.StateDrehmoOffsetRechts.Size = New System.Drawing.Size(100, 23)
        Me.StateDrehmoOffsetRechts.TabIndex = 146
        Me.StateDrehmoOffsetRechts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateDrehmoOffsetLinks
        '
        Me.StateDrehmoOffsetLinks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateDrehmoOffsetLinks.Location = New System.Drawing.Point(272, 72)
        Me.StateDrehmoOffsetLinks.Name = "StateDrehmoOffsetLinks"
        Me.StateDrehmoOffsetLinks.Size = New System.Drawing.Size(100, 23)
        Me.StateDrehmoOffsetLinks.TabIndex = 145
        Me.StateDrehmoOffsetLinks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTabPage5Forward
        '
        Me.lbTabPage5Forward.Location = New System.Drawing.Point(328, 264)
        Me.lbTabPage5Forward.Name = "lbTabPage5Forward"
        Me.lbTabPage5Forward.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage5Forward.TabIndex = 1070
        Me.lbTabPage5Forward.Text = "Weiter"
        '
        'lbTabPage5Back
        '
        Me.lbTabPage5Back.Location = New System.Drawing.Point(256, 264)
        Me.lbTabPage5Back.Name = "lbTabPage5Back"
        Me.lbTabPage5Back.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage5Back.TabIndex = 1060
        Me.lbTabPage5Back.Text = "Zurück"
        '
        'lbTabPage5Info4
        '
        Me.lbTabPage5Info4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTabPage5Info4.ForeColor = System.Drawing.Color.Black
        Me.lbTabPage5Info4.Location = New System.Drawing.Point(16, 136)
        Me.lbTabPage5Info4.Name = "lbTabPage5Info4"
        Me.lbTabPage5Info4.Size = New System.Drawing.Size(352, 23)
        Me.lbTabPage5Info4.TabIndex = 136
        Me.lbTabPage5Info4.Text = "ACHTUNG: bitte den Wahlschalter in Stellung AUS bringen"
        '
        'lbTabPage5Info3
        '
        Me.lbTabPage5Info3.Location = New System.Drawing.Point(16, 104)
        Me.lbTabPage5Info3.Name = "lbTabPage5Info3"
        Me.lbTabPage5Info3.Size = New System.Drawing.Size(352, 32)
        Me.lbTabPage5Info3.TabIndex = 135
        Me.lbTabPage5Info3.Text = "Danach mittels der Steuerung den Antrieb kurz den Befehl Rechtslauf - ZU geben u" & _
            "nd danach auf Auto DER klicken "
        '
        'lbTabPage5Info2
        '
        Me.lbTabPage5Info2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTabPage5Info2.ForeColor = System.Drawing.Color.Black
        Me.lbTabPage5Info2.Location = New System.Drawing.Point(16, 48)
        Me.lbTabPage5Info2.Name = "lbTabPage5Info2"
        Me.lbTabPage5Info2.Size = New System.Drawing.Size(352, 23)
        Me.lbTabPage5Info2.TabIndex = 134
        Me.lbTabPage5Info2.Text = "ACHTUNG: bitte den Wahlschalter in Stellung AUS bringen"
        '
        'lbTabPage5Info1
        '
        Me.lbTabPage5Info1.Location = New System.Drawing.Point(16, 16)
        Me.lbTabPage5Info1.Name = "lbTabPage5Info1"
        Me.lbTabPage5Info1.Size = New System.Drawing.Size(352, 32)
        Me.lbTabPage5Info1.TabIndex = 133
        Me.lbTabPage5Info1.Text = "Bitte mittels der Steuerung am Antrieb kurz den Befehl Linkslauf - AUF geben und " & _
            "danach auf Auto DEL klicken"
        '
        'SetDEROffset
        '
        Me.SetDEROffset.Location = New System.Drawing.Point(240, 176)
        Me.SetDEROffset.Name = "SetDEROffset"
        Me.SetDEROffset.Size = New System.Drawing.Size(32, 23)
        Me.SetDEROffset.TabIndex = 1050
        Me.SetDEROffset.Text = "Set"
        '
        'SetDELOffset
        '
        Me.SetDELOffset.Location = New System.Drawing.Point(240, 72)
        Me.SetDELOffset.Name = "SetDELOffset"
        Me.SetDELOffset.Size = New System.Drawing.Size(32, 23)
        Me.SetDELOffset.TabIndex = 1020
        Me.SetDELOffset.Text = "Set"
        '
        'AutoDEROffset
        '
        Me.AutoDEROffset.Location = New System.Drawing.Point(168, 176)
        Me.AutoDEROffset.Name = "AutoDEROffset"
        Me.AutoDEROffset.Size = New System.Drawing.Size(72, 23)
        Me.AutoDEROffset.TabIndex = 1040
        Me.AutoDEROffset.Text = "Auto DER"
        '
        'AutoDELOffset
        '
        Me.AutoDELOffset.Location = New System.Drawing.Point(168, 72)
        Me.AutoDELOffset.Name = "AutoDELOffset"
        Me.AutoDELOffset.Size = New System.Drawing.Size(72, 23)
        Me.AutoDELOffset.TabIndex = 1010
        Me.AutoDELOffset.Text = "Auto DEL"
        '
        'fmDrehmoOffsetRechts
        '
        Me.fmDrehmoOffsetRechts.Location = New System.Drawing.Point(112, 176)
        Me.fmDrehmoOffsetRechts.Maximum = New Decimal(New Integer() {520, 0, 0, 0})
        Me.fmDrehmoOffsetRechts.Minimum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.fmDrehmoOffsetRechts.Name = "fmDrehmoOffsetRechts"
        Me.fmDrehmoOffsetRechts.Size = New System.Drawing.Size(56, 20)
        Me.fmDrehmoOffsetRechts.TabIndex = 1030
        Me.fmDrehmoOffsetRechts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmDrehmoOffsetRechts.Value = New Decimal(New Integer() {460, 0, 0, 0})
        '
        'fmDrehmoOffsetLinks
        '
        Me.fmDrehmoOffsetLinks.Location = New System.Drawing.Point(112, 72)
        Me.fmDrehmoOffsetLinks.Maximum = New Decimal(New Integer() {520, 0, 0, 0})
        Me.fmDrehmoOffsetLinks.Minimum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.fmDrehmoOffsetLinks.Name = "fmDrehmoOffsetLinks"
        Me.fmDrehmoOffsetLinks.Size = New System.Drawing.Size(56, 20)
        Me.fmDrehmoOffsetLinks.TabIndex = 1000
        Me.fmDrehmoOffsetLinks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmDrehmoOffsetLinks.Value = New Decimal(New Integer() {460, 0, 0, 0})
        '
        'lbDrehmoOffsetRechts
        '
        Me.lbDrehmoOffsetRechts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDrehmoOffsetRechts.Location = New System.Drawing.Point(16, 176)
        Me.lbDrehmoOffsetRechts.Name = "lbDrehmoOffsetRechts"
        Me.lbDrehmoOffsetRechts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbDrehmoOffsetRechts.Size = New System.Drawing.Size(96, 16)
        Me.lbDrehmoOffsetRechts.TabIndex = 126
        Me.lbDrehmoOffsetRechts.Text = "Calib. DER Offset"
        Me.lbDrehmoOffsetRechts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbDrehmoOffsetLinks
        '
        Me.lbDrehmoOffsetLinks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDrehmoOffsetLinks.Location = New System.Drawing.Point(16, 72)
        Me.lbDrehmoOffsetLinks.Name = "lbDrehmoOffsetLinks"
        Me.lbDrehmoOffsetLinks.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbDrehmoOffsetLinks.Size = New System.Drawing.Size(96, 16)
        Me.lbDrehmoOffsetLinks.TabIndex = 125
        Me.lbDrehmoOffsetLinks.Text = "Calib. DEL Offset"
        Me.lbDrehmoOffsetLinks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.StatePotiSinn)
        Me.TabPage4.Controls.Add(Me.StateSprache)
        Me.TabPage4.Controls.Add(Me.SetRot)
        Me.TabPage4.Controls.Add(Me.lbPotiSinn)
        Me.TabPage4.Controls.Add(Me.fmPotiSinn)
        Me.TabPage4.Controls.Add(Me.SetLanguage)
        Me.TabPage4.Controls.Add(Me.lbTabPage4Forward)
        Me.TabPage4.Controls.Add(Me.lbTabPage4Back)
        Me.TabPage4.Controls.Add(Me.lbSprache)
        Me.TabPage4.Controls.Add(Me.fmSprache)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(408, 294)
        Me.TabPage4.TabIndex = 6
        Me.TabPage4.Text = "Language"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'StatePotiSinn
        '
        Me.StatePotiSinn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatePotiSinn.Location = New System.Drawing.Point(200, 46)
        Me.StatePotiSinn.Name = "StatePotiSinn"
        Me.StatePotiSinn.Size = New System.Drawing.Size(100, 23)
        Me.StatePotiSinn.TabIndex = 139
        Me.StatePotiSinn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateSprache
        '
        Me.StateSprache.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateSprache.Location = New System.Drawing.Point(200, 16)
        Me.StateSprache.Name = "StateSprache"
        Me.StateSprache.Size = New System.Drawing.Size(100, 23)
        Me.StateSprache.TabIndex = 137
        Me.StateSprache.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetRot
        '
        Me.SetRot.Location = New System.Drawing.Point(168, 46)
        Me.SetRot.Name = "SetRot"
        Me.SetRot.Size = New System.Drawing.Size(32, 24)
        Me.SetRot.TabIndex = 1050
        Me.SetRot.Text = "Set"
        '
        'lbPotiSinn
        '
        Me.lbPotiSinn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPotiSinn.Location = New System.Drawing.Point(16, 46)
        Me.lbPotiSinn.Name = "lbPotiSinn"
        Me.lbPotiSinn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPotiSinn.Size = New System.Drawing.Size(96, 16)
        Me.lbPotiSinn.TabIndex = 130
        Me.lbPotiSinn.Text = "Rot. sense pos."
        Me.lbPotiSinn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmPotiSinn
        '
        Me.fmPotiSinn.Location = New System.Drawing.Point(112, 46)
        Me.fmPotiSinn.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.fmPotiSinn.Name = "fmPotiSinn"
        Me.fmPotiSinn.Size = New System.Drawing.Size(56, 20)
        Me.fmPotiSinn.TabIndex = 1040
        Me.fmPotiSinn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SetLanguage
        '
        Me.SetLanguage.Location = New System.Drawing.Point(168, 16)
        Me.SetLanguage.Name = "SetLanguage"
        Me.SetLanguage.Size = New System.Drawing.Size(32, 24)
        Me.SetLanguage.TabIndex = 1010
        Me.SetLanguage.Text = "Set"
        '
        'lbTabPage4Forward
        '
        Me.lbTabPage4Forward.Location = New System.Drawing.Point(328, 264)
        Me.lbTabPage4Forward.Name = "lbTabPage4Forward"
        Me.lbTabPage4Forward.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage4Forward.TabIndex = 1090
        Me.lbTabPage4Forward.Text = "Weiter"
        '
        'lbTabPage4Back
        '
        Me.lbTabPage4Back.Location = New System.Drawing.Point(256, 264)
        Me.lbTabPage4Back.Name = "lbTabPage4Back"
        Me.lbTabPage4Back.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage4Back.TabIndex = 1080
        Me.lbTabPage4Back.Text = "Zurück"
        '
        'lbSprache
        '
        Me.lbSprache.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSprache.Location = New System.Drawing.Point(16, 16)
        Me.lbSprache.Name = "lbSprache"
        Me.lbSprache.Size = New System.Drawing.Size(56, 16)
        Me.lbSprache.TabIndex = 114
        Me.lbSprache.Text = "Language"
        Me.lbSprache.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmSprache
        '
        Me.fmSprache.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmSprache.ItemHeight = 13
        Me.fmSprache.Location = New System.Drawing.Point(72, 16)
        Me.fmSprache.Name = "fmSprache"
        Me.fmSprache.Size = New System.Drawing.Size(96, 21)
        Me.fmSprache.TabIndex = 1000
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.StateS4Set)
        Me.TabPage3.Controls.Add(Me.lbTabPage3Forward)
        Me.TabPage3.Controls.Add(Me.lbTabPage3Back)
        Me.TabPage3.Controls.Add(Me.lbTabPage3Info1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(408, 294)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Menu S4"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'StateS4Set
        '
        Me.StateS4Set.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateS4Set.Location = New System.Drawing.Point(16, 40)
        Me.StateS4Set.Name = "StateS4Set"
        Me.StateS4Set.Size = New System.Drawing.Size(264, 23)
        Me.StateS4Set.TabIndex = 147
        Me.StateS4Set.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTabPage3Forward
        '
        Me.lbTabPage3Forward.Location = New System.Drawing.Point(328, 264)
        Me.lbTabPage3Forward.Name = "lbTabPage3Forward"
        Me.lbTabPage3Forward.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage3Forward.TabIndex = 1010
        Me.lbTabPage3Forward.Text = "Weiter"
        '
        'lbTabPage3Back
        '
        Me.lbTabPage3Back.Location = New System.Drawing.Point(256, 264)
        Me.lbTabPage3Back.Name = "lbTabPage3Back"
        Me.lbTabPage3Back.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage3Back.TabIndex = 1000
        Me.lbTabPage3Back.Text = "Zurück"
        '
        'lbTabPage3Info1
        '
        Me.lbTabPage3Info1.Location = New System.Drawing.Point(16, 16)
        Me.lbTabPage3Info1.Name = "lbTabPage3Info1"
        Me.lbTabPage3Info1.Size = New System.Drawing.Size(352, 24)
        Me.lbTabPage3Info1.TabIndex = 0
        Me.lbTabPage3Info1.Text = "Im Menü S4 das Drehmoment-Potentiometer gegen ""0"" einstellen"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lbCalibGMR)
        Me.TabPage2.Controls.Add(Me.lbTabPage2Forward)
        Me.TabPage2.Controls.Add(Me.lbTabPage2Back)
        Me.TabPage2.Controls.Add(Me.lbTabPage2Info1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(408, 294)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "GMR"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lbCalibGMR
        '
        Me.lbCalibGMR.Location = New System.Drawing.Point(16, 56)
        Me.lbCalibGMR.Name = "lbCalibGMR"
        Me.lbCalibGMR.Size = New System.Drawing.Size(112, 23)
        Me.lbCalibGMR.TabIndex = 1000
        Me.lbCalibGMR.Text = "GMR Kalib."
        '
        'lbTabPage2Forward
        '
        Me.lbTabPage2Forward.Location = New System.Drawing.Point(328, 264)
        Me.lbTabPage2Forward.Name = "lbTabPage2Forward"
        Me.lbTabPage2Forward.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage2Forward.TabIndex = 1020
        Me.lbTabPage2Forward.Text = "Weiter"
        '
        'lbTabPage2Back
        '
        Me.lbTabPage2Back.Location = New System.Drawing.Point(256, 264)
        Me.lbTabPage2Back.Name = "lbTabPage2Back"
        Me.lbTabPage2Back.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage2Back.TabIndex = 1010
        Me.lbTabPage2Back.Text = "Zurück"
        '
        'lbTabPage2Info1
        '
        Me.lbTabPage2Info1.Location = New System.Drawing.Point(16, 16)
        Me.lbTabPage2Info1.Name = "lbTabPage2Info1"
        Me.lbTabPage2Info1.Size = New System.Drawing.Size(352, 32)
        Me.lbTabPage2Info1.TabIndex = 0
        Me.lbTabPage2Info1.Text = "Drücken Sie auf Kalibrieren und befolgen Sie die Anweisungen am Display"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.fmRefresh)
        Me.TabPage1.Controls.Add(Me.fmElFabNrH)
        Me.TabPage1.Controls.Add(Me.fmFabNrH)
        Me.TabPage1.Controls.Add(Me.fmElFabNrL)
        Me.TabPage1.Controls.Add(Me.fmFabNrL)
        Me.TabPage1.Controls.Add(Me.StateFabNo)
        Me.TabPage1.Controls.Add(Me.SetFabNo)
        Me.TabPage1.Controls.Add(Me.lbTabPage1Forward)
        Me.TabPage1.Controls.Add(Me.lbElFabNr)
        Me.TabPage1.Controls.Add(Me.lbFabNr)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(408, 294)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "FabNo"
        '
        'fmRefresh
        '
        Me.fmRefresh.Location = New System.Drawing.Point(256, 264)
        Me.fmRefresh.Name = "fmRefresh"
        Me.fmRefresh.Size = New System.Drawing.Size(72, 23)
        Me.fmRefresh.TabIndex = 148
        Me.fmRefresh.Text = "Aktualisieren"
        '
        'fmElFabNrH
        '
        Me.fmElFabNrH.Location = New System.Drawing.Point(128, 54)
        Me.fmElFabNrH.Name = "fmElFabNrH"
        Me.fmElFabNrH.Size = New System.Drawing.Size(64, 20)
        Me.fmElFabNrH.TabIndex = 2
        Me.fmElFabNrH.Text = "0"
        '
        'fmFabNrH
        '
        Me.fmFabNrH.Location = New System.Drawing.Point(128, 16)
        Me.fmFabNrH.Name = "fmFabNrH"
        Me.fmFabNrH.Size = New System.Drawing.Size(64, 20)
        Me.fmFabNrH.TabIndex = 0
        Me.fmFabNrH.Text = "0"
        '
        'fmElFabNrL
        '
        Me.fmElFabNrL.Location = New System.Drawing.Point(200, 54)
        Me.fmElFabNrL.Name = "fmElFabNrL"
        Me.fmElFabNrL.Size = New System.Drawing.Size(64, 20)
        Me.fmElFabNrL.TabIndex = 3
        Me.fmElFabNrL.Text = "0"
        '
        'fmFabNrL
        '
        Me.fmFabNrL.Location = New System.Drawing.Point(200, 16)
        Me.fmFabNrL.Name = "fmFabNrL"
        Me.fmFabNrL.Size = New System.Drawing.Size(64, 20)
        Me.fmFabNrL.TabIndex = 1
        Me.fmFabNrL.Text = "0"
        '
        'StateFabNo
        '
        Me.StateFabNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateFabNo.Location = New System.Drawing.Point(305, 16)
        Me.StateFabNo.Name = "StateFabNo"
        Me.StateFabNo.Size = New System.Drawing.Size(100, 58)
        Me.StateFabNo.TabIndex = 147
        Me.StateFabNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetFabNo
        '
        Me.SetFabNo.Location = New System.Drawing.Point(267, 16)
        Me.SetFabNo.Name = "SetFabNo"
        Me.SetFabNo.Size = New System.Drawing.Size(32, 58)
        Me.SetFabNo.TabIndex = 14
        Me.SetFabNo.Text = "Set"
        '
        'lbTabPage1Forward
        '
        Me.lbTabPage1Forward.Location = New System.Drawing.Point(328, 264)
        Me.lbTabPage1Forward.Name = "lbTabPage1Forward"
        Me.lbTabPage1Forward.Size = New System.Drawing.Size(72, 23)
        Me.lbTabPage1Forward.TabIndex = 16
        Me.lbTabPage1Forward.Text = "Weiter"
        '
        'lbElFabNr
        '
        Me.lbElFabNr.Location = New System.Drawing.Point(16, 54)
        Me.lbElFabNr.Name = "lbElFabNr"
        Me.lbElFabNr.Size = New System.Drawing.Size(112, 23)
        Me.lbElFabNr.TabIndex = 5
        Me.lbElFabNr.Text = "FabNr - SOLSAREX"
        Me.lbElFabNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbFabNr
        '
        Me.lbFabNr.Location = New System.Drawing.Point(16, 16)
        Me.lbFabNr.Name = "lbFabNr"
        Me.lbFabNr.Size = New System.Drawing.Size(112, 23)
        Me.lbFabNr.TabIndex = 4
        Me.lbFabNr.Text = "FabNr - Antrieb"
        Me.lbFabNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTabPage
        '
        Me.lbTabPage.Controls.Add(Me.TabPage1)
        Me.lbTabPage.Controls.Add(Me.TabPage2)
        Me.lbTabPage.Controls.Add(Me.TabPage3)
        Me.lbTabPage.Controls.Add(Me.TabPage4)
        Me.lbTabPage.Controls.Add(Me.TabPage5)
        Me.lbTabPage.Controls.Add(Me.TabPage6)
        Me.lbTabPage.Controls.Add(Me.TabPage7)
        Me.lbTabPage.Controls.Add(Me.TabPage8)
        Me.lbTabPage.HotTrack = True
        Me.lbTabPage.Location = New System.Drawing.Point(9, 188)
        Me.lbTabPage.Name = "lbTabPage"
        Me.lbTabPage.SelectedIndex = 0
        Me.lbTabPage.Size = New System.Drawing.Size(416, 320)
        Me.lbTabPage.TabIndex = 0
        '
        'lbMaxautoWizzardText5
        '
        Me.lbMaxautoWizzardText5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMaxautoWizzardText5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbMaxautoWizzardText5.Location = New System.Drawing.Point(97, 113)
        Me.lbMaxautoWizzardText5.Name = "lbMaxautoWizzardText5"
        Me.lbMaxautoWizzardText5.Size = New System.Drawing.Size(264, 48)
        Me.lbMaxautoWizzardText5.TabIndex = 144
        '
        'lbMaxautoWizzardText6
        '
        Me.lbMaxautoWizzardText6.Location = New System.Drawing.Point(41, 161)
        Me.lbMaxautoWizzardText6.Name = "lbMaxautoWizzardText6"
        Me.lbMaxautoWizzardText6.Size = New System.Drawing.Size(320, 24)
        Me.lbMaxautoWizzardText6.TabIndex = 140
        Me.lbMaxautoWizzardText6.Text = "Bedien und Steuerschalter in Mittelstellung"
        '
        'lbMaxautoWizzardText4
        '
        Me.lbMaxautoWizzardText4.Location = New System.Drawing.Point(41, 97)
        Me.lbMaxautoWizzardText4.Name = "lbMaxautoWizzardText4"
        Me.lbMaxautoWizzardText4.Size = New System.Drawing.Size(320, 24)
        Me.lbMaxautoWizzardText4.TabIndex = 146
        Me.lbMaxautoWizzardText4.Text = "Kommunikation prüfen"
        '
        'lbMaxautoWizzardText1
        '
        Me.lbMaxautoWizzardText1.Location = New System.Drawing.Point(41, 9)
        Me.lbMaxautoWizzardText1.Name = "lbMaxautoWizzardText1"
        Me.lbMaxautoWizzardText1.Size = New System.Drawing.Size(320, 32)
        Me.lbMaxautoWizzardText1.TabIndex = 145
        Me.lbMaxautoWizzardText1.Text = "Bitte schließen Sie den Stecker des SI (Smart Interface) am PC an und montieren S" & _
            "ie das SI am Bediendeckel"
        '
        'lbMaxautoWizzardText2
        '
        Me.lbMaxautoWizzardText2.Location = New System.Drawing.Point(41, 49)
        Me.lbMaxautoWizzardText2.Name = "lbMaxautoWizzardText2"
        Me.lbMaxautoWizzardText2.Size = New System.Drawing.Size(320, 24)
        Me.lbMaxautoWizzardText2.TabIndex = 139
        Me.lbMaxautoWizzardText2.Text = "COM Port öffnen"
        '
        'lbMaxautoWizzardText3
        '
        Me.lbMaxautoWizzardText3.Location = New System.Drawing.Point(41, 73)
        Me.lbMaxautoWizzardText3.Name = "lbMaxautoWizzardText3"
        Me.lbMaxautoWizzardText3.Size = New System.Drawing.Size(320, 24)
        Me.lbMaxautoWizzardText3.TabIndex = 138
        Me.lbMaxautoWizzardText3.Text = "Smart Interface prüfen"
        '
        'fmMaxautoWizzardOK1
        '
        Me.fmMaxautoWizzardOK1.Image = CType(resources.GetObject("fmMaxautoWizzardOK1.Image"), System.Drawing.Image)
        Me.fmMaxautoWizzardOK1.Location = New System.Drawing.Point(9, 33)
        Me.fmMaxautoWizzardOK1.Name = "fmMaxautoWizzardOK1"
        Me.fmMaxautoWizzardOK1.Size = New System.Drawing.Size(40, 32)
        Me.fmMaxautoWizzardOK1.TabIndex = 141
        Me.fmMaxautoWizzardOK1.TabStop = False
        Me.fmMaxautoWizzardOK1.Visible = False
        '
        'fmMaxautoWizzardOK2
        '
        Me.fmMaxautoWizzardOK2.Image = CType(resources.GetObject("fmMaxautoWizzardOK2.Image"), System.Drawing.Image)
        Me.fmMaxautoWizzardOK2.Location = New System.Drawing.Point(9, 57)
        Me.fmMaxautoWizzardOK2.Name = "fmMaxautoWizzardOK2"
        Me.fmMaxautoWizzardOK2.Size = New System.Drawing.Size(40, 32)
        Me.fmMaxautoWizzardOK2.TabIndex = 142
        Me.fmMaxautoWizzardOK2.TabStop = False
        Me.fmMaxautoWizzardOK2.Visible = False
        '
        'fmMaxautoWizzardOK3
        '
        Me.fmMaxautoWizzardOK3.Image = CType(resources.GetObject("fmMaxautoWizzardOK3.Image"), System.Drawing.Image)
        Me.fmMaxautoWizzardOK3.Location = New System.Drawing.Point(9, 81)
        Me.fmMaxautoWizzardOK3.Name = "fmMaxautoWizzardOK3"
        Me.fmMaxautoWizzardOK3.Size = New System.Drawing.Size(40, 32)
        Me.fmMaxautoWizzardOK3.TabIndex = 147
        Me.fmMaxautoWizzardOK3.TabStop = False
        Me.fmMaxautoWizzardOK3.Visible = False
        '
        'fmMaxautoWizzardOK4
        '
        Me.fmMaxautoWizzardOK4.Image = CType(resources.GetObject("fmMaxautoWizzardOK4.Image"), System.Drawing.Image)
        Me.fmMaxautoWizzardOK4.Location = New System.Drawing.Point(9, 145)
        Me.fmMaxautoWizzardOK4.Name = "fmMaxautoWizzardOK4"
        Me.fmMaxautoWizzardOK4.Size = New System.Drawing.Size(40, 32)
        Me.fmMaxautoWizzardOK4.TabIndex = 143
        Me.fmMaxautoWizzardOK4.TabStop = False
        Me.fmMaxautoWizzardOK4.Visible = False
        '
        'fmmyCom
        '
        Me.fmmyCom.Location = New System.Drawing.Point(325, 26)
        Me.fmmyCom.Name = "fmmyCom"
        Me.fmmyCom.Size = New System.Drawing.Size(100, 20)
        Me.fmmyCom.TabIndex = 148
        Me.fmmyCom.Visible = False
        '
        'myStandardPath
        '
        Me.myStandardPath.Location = New System.Drawing.Point(325, 52)
        Me.myStandardPath.Name = "myStandardPath"
        Me.myStandardPath.Size = New System.Drawing.Size(100, 20)
        Me.myStandardPath.TabIndex = 149
        Me.myStandardPath.Visible = False
        '
        'Timer_Work
        '
        Me.Timer_Work.Enabled = True
        '
        'fmTimerStatus
        '
        Me.fmTimerStatus.Location = New System.Drawing.Point(325, 78)
        Me.fmTimerStatus.Name = "fmTimerStatus"
        Me.fmTimerStatus.Size = New System.Drawing.Size(100, 20)
        Me.fmTimerStatus.TabIndex = 150
        Me.fmTimerStatus.Visible = False
        '
        'fmIrdaError
        '
        Me.fmIrdaError.Location = New System.Drawing.Point(325, 104)
        Me.fmIrdaError.Name = "fmIrdaError"
        Me.fmIrdaError.Size = New System.Drawing.Size(100, 20)
        Me.fmIrdaError.TabIndex = 151
        Me.fmIrdaError.Visible = False
        '
        'fmDLLVersion
        '
        Me.fmDLLVersion.Location = New System.Drawing.Point(325, 130)
        Me.fmDLLVersion.Name = "fmDLLVersion"
        Me.fmDLLVersion.Size = New System.Drawing.Size(100, 20)
        Me.fmDLLVersion.TabIndex = 152
        Me.fmDLLVersion.Visible = False
        '
        'fmReadParameterStatus
        '
        Me.fmReadParameterStatus.Location = New System.Drawing.Point(188, 90)
        Me.fmReadParameterStatus.Name = "fmReadParameterStatus"
        Me.fmReadParameterStatus.Size = New System.Drawing.Size(124, 23)
        Me.fmReadParameterStatus.TabIndex = 153
        Me.fmReadParameterStatus.Visible = False
        '
        'MaxautoWizzard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(433, 514)
        Me.Controls.Add(Me.fmReadParameterStatus)
        Me.Controls.Add(Me.fmDLLVersion)
        Me.Controls.Add(Me.fmIrdaError)
        Me.Controls.Add(Me.fmTimerStatus)
        Me.Controls.Add(Me.myStandardPath)
        Me.Controls.Add(Me.fmmyCom)
        Me.Controls.Add(Me.lbMaxautoWizzardText5)
        Me.Controls.Add(Me.lbMaxautoWizzardText6)
        Me.Controls.Add(Me.lbMaxautoWizzardText4)
        Me.Controls.Add(Me.lbMaxautoWizzardText1)
        Me.Controls.Add(Me.lbMaxautoWizzardText2)
        Me.Controls.Add(Me.lbMaxautoWizzardText3)
        Me.Controls.Add(Me.fmMaxautoWizzardOK1)
        Me.Controls.Add(Me.fmMaxautoWizzardOK2)
        Me.Controls.Add(Me.fmMaxautoWizzardOK3)
        Me.Controls.Add(Me.fmMaxautoWizzardOK4)
        Me.Controls.Add(Me.lbTabPage)
        Me.Name = "MaxautoWizzard"
        Me.ShowInTaskbar = False
        Me.Text = "Maxauto Wizzard"
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmLimitM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmMaxMZu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmMaxMAuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmDrehmoKalibRechts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmDrehmoKalibLinks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.fmDrehmoOffsetRechts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmDrehmoOffsetLinks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.fmPotiSinn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.lbTabPage.ResumeLayout(False)
        CType(Me.fmMaxautoWizzardOK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmMaxautoWizzardOK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmMaxautoWizzardOK3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmMaxautoWizzardOK4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents lbParameterList As System.Windows.Forms.Button
    Friend WithEvents lbAbort As System.Windows.Forms.Button
    Friend WithEvents lbSave As System.Windows.Forms.Button
    Friend WithEvents lbTabPage8Info1 As System.Windows.Forms.Label
    Friend WithEvents lbTabPage8Back As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents StateBackup As System.Windows.Forms.Label
    Friend WithEvents lbTabPage7Info1 As System.Windows.Forms.Label
    Friend WithEvents fmBackup As System.Windows.Forms.Button
    Friend WithEvents lbTabPage7Forward As System.Windows.Forms.Button
    Friend WithEvents lbTabPage7Back As System.Windows.Forms.Button
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents StateTorque As System.Windows.Forms.Label
    Friend WithEvents StateDrehmoKalibRechts As System.Windows.Forms.Label
    Friend WithEvents StateDrehmoKalibLinks As System.Windows.Forms.Label
    Friend WithEvents lbTabPage6Forward As System.Windows.Forms.Button
    Friend WithEvents lbTabPage6Back As System.Windows.Forms.Button
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents lbTabPage6Info2 As System.Windows.Forms.Label
    Friend WithEvents SetT As System.Windows.Forms.Button
    Friend WithEvents SetDERCal As System.Windows.Forms.Button
    Friend WithEvents SetDELCal As System.Windows.Forms.Button
    Friend WithEvents fmLimitM As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmMaxMZu As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmMaxMAuf As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbLimitM As System.Windows.Forms.Label
    Friend WithEvents lbMaxMZu As System.Windows.Forms.Label
    Friend WithEvents lbMaxMAuf As System.Windows.Forms.Label
    Friend WithEvents fmDrehmoKalibRechts As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmDrehmoKalibLinks As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbDrehmoKalibRechts As System.Windows.Forms.Label
    Friend WithEvents lbDrehmoKalibLinks As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents StateDrehmoOffsetRechts As System.Windows.Forms.Label
    Friend WithEvents StateDrehmoOffsetLinks As System.Windows.Forms.Label
    Friend WithEvents lbTabPage5Forward As System.Windows.Forms.Button
    Friend WithEvents lbTabPage5Back As System.Windows.Forms.Button
    Friend WithEvents lbTabPage5Info4 As System.Windows.Forms.Label
    Friend WithEvents lbTabPage5Info3 As System.Windows.Forms.Label
    Friend WithEvents lbTabPage5Info2 As System.Windows.Forms.Label
    Friend WithEvents lbTabPage5Info1 As System.Windows.Forms.Label
    Friend WithEvents SetDEROffset As System.Windows.Forms.Button
    Friend WithEvents SetDELOffset As System.Windows.Forms.Button
    Friend WithEvents AutoDEROffset As System.Windows.Forms.Button
    Friend WithEvents AutoDELOffset As System.Windows.Forms.Button
    Friend WithEvents fmDrehmoOffsetRechts As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmDrehmoOffsetLinks As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbDrehmoOffsetRechts As System.Windows.Forms.Label
    Friend WithEvents lbDrehmoOffsetLinks As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents StatePotiSinn As System.Windows.Forms.Label
    Friend WithEvents StateSprache As System.Windows.Forms.Label
    Friend WithEvents SetRot As System.Windows.Forms.Button
    Friend WithEvents SetLanguage As System.Windows.Forms.Button
    Friend WithEvents lbTabPage4Forward As System.Windows.Forms.Button
    Friend WithEvents lbTabPage4Back As System.Windows.Forms.Button
    Friend WithEvents lbSprache As System.Windows.Forms.Label
    Friend WithEvents fmSprache As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents StateS4Set As System.Windows.Forms.Label
    Friend WithEvents lbTabPage3Forward As System.Windows.Forms.Button
    Friend WithEvents lbTabPage3Back As System.Windows.Forms.Button
    Friend WithEvents lbTabPage3Info1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lbCalibGMR As System.Windows.Forms.Button
    Friend WithEvents lbTabPage2Forward As System.Windows.Forms.Button
    Friend WithEvents lbTabPage2Back As System.Windows.Forms.Button
    Friend WithEvents lbTabPage2Info1 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents fmElFabNrH As System.Windows.Forms.TextBox
    Friend WithEvents fmFabNrH As System.Windows.Forms.TextBox
    Friend WithEvents fmElFabNrL As System.Windows.Forms.TextBox
    Friend WithEvents fmFabNrL As System.Windows.Forms.TextBox
    Friend WithEvents StateFabNo As System.Windows.Forms.Label
    Friend WithEvents SetFabNo As System.Windows.Forms.Button
    Friend WithEvents lbTabPage1Forward As System.Windows.Forms.Button
    Friend WithEvents lbElFabNr As System.Windows.Forms.Label
    Friend WithEvents lbFabNr As System.Windows.Forms.Label
    Friend WithEvents lbTabPage As System.Windows.Forms.TabControl
    Friend WithEvents lbPotiSinn As System.Windows.Forms.Label
    Friend WithEvents fmPotiSinn As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbMaxautoWizzardText5 As System.Windows.Forms.Label
    Friend WithEvents lbMaxautoWizzardText6 As System.Windows.Forms.Label
    Friend WithEvents lbMaxautoWizzardText4 As System.Windows.Forms.Label
    Friend WithEvents lbMaxautoWizzardText1 As System.Windows.Forms.Label
    Friend WithEvents lbMaxautoWizzardText2 As System.Windows.Forms.Label
    Friend WithEvents lbMaxautoWizzardText3 As System.Windows.Forms.Label
    Friend WithEvents fmMaxautoWizzardOK1 As System.Windows.Forms.PictureBox
    Friend WithEvents fmMaxautoWizzardOK2 As System.Windows.Forms.PictureBox
    Friend WithEvents fmMaxautoWizzardOK3 As System.Windows.Forms.PictureBox
    Friend WithEvents fmMaxautoWizzardOK4 As System.Windows.Forms.PictureBox
    Friend WithEvents fmmyCom As System.Windows.Forms.TextBox
    Friend WithEvents myStandardPath As System.Windows.Forms.TextBox
    Friend WithEvents Timer_Work As System.Windows.Forms.Timer
    Friend WithEvents lbTabPage8Forward As System.Windows.Forms.Button
    Friend WithEvents fmTimerStatus As System.Windows.Forms.TextBox
    Friend WithEvents fmIrdaError As System.Windows.Forms.TextBox
    Friend WithEvents fmDLLVersion As System.Windows.Forms.TextBox
    Friend WithEvents lbTabPage6Info3 As System.Windows.Forms.Label
    Friend WithEvents lbTabPage6Info6 As System.Windows.Forms.Label
    Friend WithEvents lbTabPage6Info5 As System.Windows.Forms.Label
    Friend WithEvents lbTabPage6Info4 As System.Windows.Forms.Label
    Friend WithEvents lbTabPage6Info1 As System.Windows.Forms.Label
    Friend WithEvents fmReadParameterStatus As System.Windows.Forms.ProgressBar
    Friend WithEvents fmRefresh As System.Windows.Forms.Button
    Friend WithEvents fmSaveStatus As System.Windows.Forms.ProgressBar
End Class
End Namespace
