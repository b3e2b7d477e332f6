Namespace Smart_VB_Main
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetPara
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetPara))
        Me.fmReadParameterStatus = New System.Windows.Forms.ProgressBar
        Me.fmSPDLLVersion = New System.Windows.Forms.TextBox
        Me.fmSPIrdaError = New System.Windows.Forms.TextBox
        Me.fmSPTimerStatus = New System.Windows.Forms.TextBox
        Me.mySPStandardPath = New System.Windows.Forms.TextBox
        Me.fmSPmyCom = New System.Windows.Forms.TextBox
        Me.lbMaxautoWizzardText5 = New System.Windows.Forms.Label
        Me.lbMaxautoWizzardText6 = New System.Windows.Forms.Label
        Me.lbMaxautoWizzardText4 = New System.Windows.Forms.Label
        Me.lbMaxautoWizzardText1 = New System.Windows.Forms.Label
        Me.lbMaxautoWizzardText2 = New System.Windows.Forms.Label
        Me.lbMaxautoWizzardText3 = New System.Windows.Forms.Label
        Me.fmSPOK1 = New System.Windows.Forms.PictureBox
        Me.fmSPOK2 = New System.Windows.Forms.PictureBox
        Me.fmSPOK3 = New System.Windows.Forms.PictureBox
        Me.fmSPOK4 = New System.Windows.Forms.PictureBox
        Me.SP_Timer_State = New System.Windows.Forms.Timer(Me.components)
        Me.SP_Timer_Work = New System.Windows.Forms.Timer(Me.components)
        Me.fmSaveStatus = New System.Windows.Forms.ProgressBar
        Me.lbParameterList = New System.Windows.Forms.Button
        Me.lbAbort = New System.Windows.Forms.Button
        Me.lbSave = New System.Windows.Forms.Button
        CType(Me.fmSPOK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSPOK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSPOK3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSPOK4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fmReadParameterStatus
        '
        Me.fmReadParameterStatus.Location = New System.Drawing.Point(190, 90)
        Me.fmReadParameterStatus.Name = "fmReadParameterStatus"
        Me.fmReadParameterStatus.Size = New System.Drawing.Size(124, 23)
        Me.fmReadParameterStatus.TabIndex = 169
        Me.fmReadParameterStatus.Visible = False
        '
        'fmSPDLLVersion
        '
        Me.fmSPDLLVersion.Location = New System.Drawing.Point(327, 130)
        Me.fmSPDLLVersion.Name = "fmSPDLLVersion"
        Me.fmSPDLLVersion.Size = New System.Drawing.Size(100, 20)
        Me.fmSPDLLVersion.TabIndex = 168
        '
        'fmSPIrdaError
        '
        Me.fmSPIrdaError.Location = New System.Drawing.Point(327, 104)
        Me.fmSPIrdaError.Name = "fmSPIrdaError"
        Me.fmSPIrdaError.Size = New System.Drawing.Size(100, 20)
        Me.fmSPIrdaError.TabIndex = 167
        '
        'fmSPTimerStatus
        '
        Me.fmSPTimerStatus.Location = New System.Drawing.Point(327, 78)
        Me.fmSPTimerStatus.Name = "fmSPTimerStatus"
        Me.fmSPTimerStatus.Size = New System.Drawing.Size(100, 20)
        Me.fmSPTimerStatus.TabIndex = 166
        '
        'mySPStandardPath
        '
        Me.mySPStandardPath.Location = New System.Drawing.Point(327, 52)
        Me.mySPStandardPath.Name = "mySPStandardPath"
        Me.mySPStandardPath.Size = New System.Drawing.Size(100, 20)
        Me.mySPStandardPath.TabIndex = 165
        '
        'fmSPmyCom
        '
        Me.fmSPmyCom.Location = New System.Drawing.Point(327, 26)
        Me.fmSPmyCom.Name = "fmSPmyCom"
        Me.fmSPmyCom.Size = New System.Drawing.Size(100, 20)
        Me.fmSPmyCom.TabIndex = 164
        '
        'lbMaxautoWizzardText5
        '
        Me.lbMaxautoWizzardText5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMaxautoWizzardText5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbMaxautoWizzardText5.Location = New System.Drawing.Point(99, 113)
        Me.lbMaxautoWizzardText5.Name = "lbMaxautoWizzardText5"
        Me.lbMaxautoWizzardText5.Size = New System.Drawing.Size(264, 48)
        Me.lbMaxautoWizzardText5.TabIndex = 160
        '
        'lbMaxautoWizzardText6
        '
        Me.lbMaxautoWizzardText6.Location = New System.Drawing.Point(43, 161)
        Me.lbMaxautoWizzardText6.Name = "lbMaxautoWizzardText6"
        Me.lbMaxautoWizzardText6.Size = New System.Drawing.Size(320, 24)
        Me.lbMaxautoWizzardText6.TabIndex = 156
        Me.lbMaxautoWizzardText6.Text = "Bedien und Steuerschalter in Mittelstellung"
        '
        'lbMaxautoWizzardText4
        '
        Me.lbMaxautoWizzardText4.Location = New System.Drawing.Point(43, 97)
        Me.lbMaxautoWizzardText4.Name = "lbMaxautoWizzardText4"
        Me.lbMaxautoWizzardText4.Size = New System.Drawing.Size(320, 24)
        Me.lbMaxautoWizzardText4.TabIndex = 162
        Me.lbMaxautoWizzardText4.Text = "Kommunikation prüfen"
        '
        'lbMaxautoWizzardText1
        '
        Me.lbMaxautoWizzardText1.Location = New System.Drawing.Point(43, 9)
        Me.lbMaxautoWizzardText1.Name = "lbMaxautoWizzardText1"
        Me.lbMaxautoWizzardText1.Size = New System.Drawing.Size(320, 32)
        Me.lbMaxautoWizzardText1.TabIndex = 161
        Me.lbMaxautoWizzardText1.Text = "Bitte schließen Sie den Stecker des SI (Smart Interface) am PC an und montieren S" & _
            "ie das SI am Bediendeckel"
        '
        'lbMaxautoWizzardText2
        '
        Me.lbMaxautoWizzardText2.Location = New System.Drawing.Point(43, 49)
        Me.lbMaxautoWizzardText2.Name = "lbMaxautoWizzardText2"
        Me.lbMaxautoWizzardText2.Size = New System.Drawing.Size(320, 24)
        Me.lbMaxautoWizzardText2.TabIndex = 155
        Me.lbMaxautoWizzardText2.Text = "COM Port öffnen"
        '
        'lbMaxautoWizzardText3
        '
        Me.lbMaxautoWizzardText3.Location = New System.Drawing.Point(43, 73)
        Me.lbMaxautoWizzardText3.Name = "lbMaxautoWizzardText3"
        Me.lbMaxautoWizzardText3.Size = New System.Drawing.Size(320, 24)
        Me.lbMaxautoWizzardText3.TabIndex = 154
        Me.lbMaxautoWizzardText3.Text = "Smart Interface prüfen"
        '
        'fmSPOK1
        '
        Me.fmSPOK1.Image = CType(resources.GetObject("fmSPOK1.Image"), System.Drawing.Image)
        Me.fmSPOK1.Location = New System.Drawing.Point(11, 33)
        Me.fmSPOK1.Name = "fmSPOK1"
        Me.fmSPOK1.Size = New System.Drawing.Size(40, 32)
        Me.fmSPOK1.TabIndex = 157
        Me.fmSPOK1.TabStop = False
        Me.fmSPOK1.Visible = False
        '
        'fmSPOK2
        '
        Me.fmSPOK2.Image = CType(resources.GetObject("fmSPOK2.Image"), System.Drawing.Image)
        Me.fmSPOK2.Location = New System.Drawing.Point(11, 57)
        Me.fmSPOK2.Name = "fmSPOK2"
        Me.fmSPOK2.Size = New System.Drawing.Size(40, 32)
        Me.fmSPOK2.TabIndex = 158
        Me.fmSPOK2.TabStop = False
        Me.fmSPOK2.Visible = False
        '
        'fmSPOK3
        '
        Me.fmSPOK3.Image = CType(resources.GetObject("fmSPOK3.Image"), System.Drawing.Image)
        Me.fmSPOK3.Location = New System.Drawing.Point(11, 81)
        Me.fmSPOK3.Name = "fmSPOK3"
        Me.fmSPOK3.Size = New System.Drawing.Size(40, 32)
        Me.fmSPOK3.TabIndex = 163
        Me.fmSPOK3.TabStop = False
        Me.fmSPOK3.Visible = False
        '
        'fmSPOK4
        '
        Me.fmSPOK4.Image = CType(resources.GetObject("fmSPOK4.Image"), System.Drawing.Image)
        Me.fmSPOK4.Location = New System.Drawing.Point(11, 145)
        Me.fmSPOK4.Name = "fmSPOK4"
        Me.fmSPOK4.Size = New System.Drawing.Size(40, 32)
        Me.fmSPOK4.TabIndex = 159
        Me.fmSPOK4.TabStop = False
        Me.fmSPOK4.Visible = False
        '
        'SP_Timer_State
        '
        Me.SP_Timer_State.Enabled = True
        '
        'SP_Timer_Work
        '
        Me.SP_Timer_Work.Enabled = True
        '
        'fmSaveStatus
        '
        Me.fmSaveStatus.Location = New System.Drawing.Point(38, 226)
        Me.fmSaveStatus.Name = "fmSaveStatus"
        Me.fmSaveStatus.Size = New System.Drawing.Size(372, 23)
        Me.fmSaveStatus.TabIndex = 1036
        '
        'lbParameterList
        '
        Me.lbParameterList.Location = New System.Drawing.Point(36, 267)
        Me.lbParameterList.Name = "lbParameterList"
        Me.lbParameterList.Size = New System.Drawing.Size(136, 23)
        Me.lbParameterList.TabIndex = 1035
        Me.lbParameterList.Text = "Parameterliste Drucken"
        '
        'lbAbort
        '
        Me.lbAbort.Location = New System.Drawing.Point(116, 195)
        Me.lbAbort.Name = "lbAbort"
        Me.lbAbort.Size = New System.Drawing.Size(75, 23)
        Me.lbAbort.TabIndex = 1034
        Me.lbAbort.Text = "Abbrechen"
        Me.lbAbort.Visible = False
        '
        'lbSave
        '
        Me.lbSave.Location = New System.Drawing.Point(36, 195)
        Me.lbSave.Name = "lbSave"
        Me.lbSave.Size = New System.Drawing.Size(75, 23)
        Me.lbSave.TabIndex = 1033
        Me.lbSave.Text = "Speichern"
        '
        'SetPara
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 484)
        Me.Controls.Add(Me.fmSaveStatus)
        Me.Controls.Add(Me.lbParameterList)
        Me.Controls.Add(Me.lbAbort)
        Me.Controls.Add(Me.lbSave)
        Me.Controls.Add(Me.fmReadParameterStatus)
        Me.Controls.Add(Me.fmSPDLLVersion)
        Me.Controls.Add(Me.fmSPIrdaError)
        Me.Controls.Add(Me.fmSPTimerStatus)
        Me.Controls.Add(Me.mySPStandardPath)
        Me.Controls.Add(Me.fmSPmyCom)
        Me.Controls.Add(Me.lbMaxautoWizzardText5)
        Me.Controls.Add(Me.lbMaxautoWizzardText6)
        Me.Controls.Add(Me.lbMaxautoWizzardText4)
        Me.Controls.Add(Me.lbMaxautoWizzardText1)
        Me.Controls.Add(Me.lbMaxautoWizzardText2)
        Me.Controls.Add(Me.lbMaxautoWizzardText3)
        Me.Controls.Add(Me.fmSPOK1)
        Me.Controls.Add(Me.fmSPOK2)
        Me.Controls.Add(Me.fmSPOK3)
        Me.Controls.Add(Me.fmSPOK4)
        Me.Name = "SetPara"
        Me.Text = "SetPara"
        CType(Me.fmSPOK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmSPOK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmSPOK3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmSPOK4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fmReadParameterStatus As System.Windows.Forms.ProgressBar
    Friend WithEvents fmSPDLLVersion As System.Windows.Forms.TextBox
    Friend WithEvents fmSPIrdaError As System.Windows.Forms.TextBox
    Friend WithEvents fmSPTimerStatus As System.Windows.Forms.TextBox
    Friend WithEvents mySPStandardPath As System.Windows.Forms.TextBox
    Friend WithEvents fmSPmyCom As System.Windows.Forms.TextBox
    Friend WithEvents lbMaxautoWizzardText5 As System.Windows.Forms.Label
    Friend WithEvents lbMaxautoWizzardText6 As System.Windows.Forms.Label
    Friend WithEvents lbMaxautoWizzardText4 As System.Windows.Forms.Label
    Friend WithEvents lbMaxautoWizzardText1 As System.Windows.Forms.Label
    Friend WithEvents lbMaxautoWizzardText2 As System.Windows.Forms.Label
    Friend WithEvents lbMaxautoWizzardText3 As System.Windows.Forms.Label
    Friend WithEvents fmSPOK1 As System.Windows.Forms.PictureBox
    Friend WithEvents fmSPOK2 As System.Windows.Forms.PictureBox
    Friend WithEvents fmSPOK3 As System.Windows.Forms.PictureBox
    Friend WithEvents fmSPOK4 As System.Windows.Forms.PictureBox
    Friend WithEvents SP_Timer_State As System.Windows.Forms.Timer
    Friend WithEvents SP_Timer_Work As System.Windows.Forms.Timer
    Friend WithEvents fmSaveStatus As System.Windows.Forms.ProgressBar
    Friend WithEvents lbParameterList As System.Windows.Forms.Button
    Friend WithEvents lbAbort As System.Windows.Forms.Button
    Friend WithEvents lbSave As System.Windows.Forms.Button
End Class
End Namespace
