Namespace Smart_VB_Main
Partial Public Class Smart
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'Label1
        '
        Me.Label1.Size = New System.Drawing.Size(40, 25)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "%"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fmPIDPer1
        '
        Me.fmPIDPer1.DecimalPlaces = 1
        Me.fmPIDPer1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDPer1.Location = New System.Drawing.Point(405, 109)
        Me.fmPIDPer1.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.fmPIDPer1.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.fmPIDPer1.Name = "fmPIDPer1"
        Me.fmPIDPer1.Size = New System.Drawing.Size(100, 20)
        Me.fmPIDPer1.TabIndex = 125
        Me.fmPIDPer1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPIDPer1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'fmPIDMinImp1
        '
        Me.fmPIDMinImp1.DecimalPlaces = 1
        Me.fmPIDMinImp1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDMinImp1.Location = New System.Drawing.Point(405, 79)
        Me.fmPIDMinImp1.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.fmPIDMinImp1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDMinImp1.Name = "fmPIDMinImp1"
        Me.fmPIDMinImp1.Size = New System.Drawing.Size(100, 20)
        Me.fmPIDMinImp1.TabIndex = 124
        Me.fmPIDMinImp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPIDMinImp1.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'fmSRG20mAKorr
        '
        Me.fmSRG20mAKorr.DecimalPlaces = 2
        Me.fmSRG20mAKorr.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.fmSRG20mAKorr.Location = New System.Drawing.Point(405, 49)
        Me.fmSRG20mAKorr.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmSRG20mAKorr.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.fmSRG20mAKorr.Name = "fmSRG20mAKorr"
        Me.fmSRG20mAKorr.Size = New System.Drawing.Size(100, 20)
        Me.fmSRG20mAKorr.TabIndex = 123
        Me.fmSRG20mAKorr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fmSRGSteig
        '
        Me.fmSRGSteig.Location = New System.Drawing.Point(140, 139)
        Me.fmSRGSteig.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.fmSRGSteig.Name = "fmSRGSteig"
        Me.fmSRGSteig.Size = New System.Drawing.Size(100, 20)
        Me.fmSRGSteig.TabIndex = 120
        Me.fmSRGSteig.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSRGSteig.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'fmSRGSollProzEnd
        '
        Me.fmSRGSollProzEnd.DecimalPlaces = 1
        Me.fmSRGSollProzEnd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmSRGSollProzEnd.Location = New System.Drawing.Point(405, 231)
        Me.fmSRGSollProzEnd.Minimum = New Decimal(New Integer() {75, 0, 0, 0})
        Me.fmSRGSollProzEnd.Name = "fmSRGSollProzEnd"
        Me.fmSRGSollProzEnd.Size = New System.Drawing.Size(100, 20)
        Me.fmSRGSollProzEnd.TabIndex = 119
        Me.fmSRGSollProzEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSRGSollProzEnd.Value = New Decimal(New Integer() {98, 0, 0, 0})
        '
        'fmSRGSollProzAnf
        '
        Me.fmSRGSollProzAnf.DecimalPlaces = 1
        Me.fmSRGSollProzAnf.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmSRGSollProzAnf.Location = New System.Drawing.Point(405, 200)
        Me.fmSRGSollProzAnf.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.fmSRGSollProzAnf.Name = "fmSRGSollProzAnf"
        Me.fmSRGSollProzAnf.Size = New System.Drawing.Size(100, 20)
        Me.fmSRGSollProzAnf.TabIndex = 119
        Me.fmSRGSollProzAnf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSRGSollProzAnf.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'fmSRGPosProzEnd
        '
        Me.fmSRGPosProzEnd.DecimalPlaces = 1
        Me.fmSRGPosProzEnd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmSRGPosProzEnd.Location = New System.Drawing.Point(405, 170)
        Me.fmSRGPosProzEnd.Minimum = New Decimal(New Integer() {75, 0, 0, 0})
        Me.fmSRGPosProzEnd.Name = "fmSRGPosProzEnd"
        Me.fmSRGPosProzEnd.Size = New System.Drawing.Size(100, 20)
        Me.fmSRGPosProzEnd.TabIndex = 119
        Me.fmSRGPosProzEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSRGPosProzEnd.Value = New Decimal(New Integer() {98, 0, 0, 0})
        '
        'fmSRGPosProzAnf
        '
        Me.fmSRGPosProzAnf.DecimalPlaces = 1
        Me.fmSRGPosProzAnf.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmSRGPosProzAnf.Location = New System.Drawing.Point(405, 139)
        Me.fmSRGPosProzAnf.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.fmSRGPosProzAnf.Name = "fmSRGPosProzAnf"
        Me.fmSRGPosProzAnf.Size = New System.Drawing.Size(100, 20)
        Me.fmSRGPosProzAnf.TabIndex = 119
        Me.fmSRGPosProzAnf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSRGPosProzAnf.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'fmSRGTot
        '
        Me.fmSRGTot.DecimalPlaces = 1
        Me.fmSRGTot.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmSRGTot.Location = New System.Drawing.Point(140, 109)
        Me.fmSRGTot.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmSRGTot.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmSRGTot.Name = "fmSRGTot"
        Me.fmSRGTot.Size = New System.Drawing.Size(100, 20)
        Me.fmSRGTot.TabIndex = 119
        Me.fmSRGTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSRGTot.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'fmSRGPosNot3
        '
        Me.fmSRGPosNot3.DecimalPlaces = 1
        Me.fmSRGPosNot3.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmSRGPosNot3.Location = New System.Drawing.Point(140, 199)
        Me.fmSRGPosNot3.Name = "fmSRGPosNot3"
        Me.fmSRGPosNot3.Size = New System.Drawing.Size(100, 20)
        Me.fmSRGPosNot3.TabIndex = 122
        Me.fmSRGPosNot3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSRGPosNot3.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'fmSRG20mAEnd
        '
        Me.fmSRG20mAEnd.DecimalPlaces = 2
        Me.fmSRG20mAEnd.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.fmSRG20mAEnd.Location = New System.Drawing.Point(140, 79)
        Me.fmSRG20mAEnd.Maximum = New Decimal(New Integer() {205, 0, 0, 65536})
        Me.fmSRG20mAEnd.Name = "fmSRG20mAEnd"
        Me.fmSRG20mAEnd.Size = New System.Drawing.Size(100, 20)
        Me.fmSRG20mAEnd.TabIndex = 117
        Me.fmSRG20mAEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSRG20mAEnd.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'fmSRG20mAAnf
        '
        Me.fmSRG20mAAnf.DecimalPlaces = 2
        Me.fmSRG20mAAnf.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.fmSRG20mAAnf.Location = New System.Drawing.Point(140, 49)
        Me.fmSRG20mAAnf.Maximum = New Decimal(New Integer() {205, 0, 0, 65536})
        Me.fmSRG20mAAnf.Name = "fmSRG20mAAnf"
        Me.fmSRG20mAAnf.Size = New System.Drawing.Size(100, 20)
        Me.fmSRG20mAAnf.TabIndex = 116
        Me.fmSRG20mAAnf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSRG20mAAnf.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label91
        '
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(510, 75)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(40, 25)
        Me.Label91.TabIndex = 115
        Me.Label91.Text = "s"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPIDPer1
        '
        Me.lbPIDPer1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPIDPer1.Location = New System.Drawing.Point(280, 105)
        Me.lbPIDPer1.Name = "lbPIDPer1"
        Me.lbPIDPer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPIDPer1.Size = New System.Drawing.Size(120, 25)
        Me.lbPIDPer1.TabIndex = 113
        Me.lbPIDPer1.Text = "Period"
        Me.lbPIDPer1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPIDMinImp1
        '
        Me.lbPIDMinImp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPIDMinImp1.Location = New System.Drawing.Point(280, 75)
        Me.lbPIDMinImp1.Name = "lbPIDMinImp1"
        Me.lbPIDMinImp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPIDMinImp1.Size = New System.Drawing.Size(120, 25)
        Me.lbPIDMinImp1.TabIndex = 111
        Me.lbPIDMinImp1.Text = "Min. Impuls"
        Me.lbPIDMinImp1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSRG20mAKorr
        '
        Me.lbSRG20mAKorr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRG20mAKorr.Location = New System.Drawing.Point(280, 45)
        Me.lbSRG20mAKorr.Name = "lbSRG20mAKorr"
        Me.lbSRG20mAKorr.Size = New System.Drawing.Size(120, 25)
        Me.lbSRG20mAKorr.TabIndex = 109
        Me.lbSRG20mAKorr.Text = "Calib. set point"
        Me.lbSRG20mAKorr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(245, 195)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(40, 25)
        Me.Label82.TabIndex = 107
        Me.Label82.Text = "%"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSRGSollProzEnd
        '
        Me.lbSRGSollProzEnd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGSollProzEnd.Location = New System.Drawing.Point(280, 227)
        Me.lbSRGSollProzEnd.Name = "lbSRGSollProzEnd"
        Me.lbSRGSollProzEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSRGSollProzEnd.Size = New System.Drawing.Size(120, 25)
        Me.lbSRGSollProzEnd.TabIndex = 100
        Me.lbSRGSollProzEnd.Text = "End setp.(e1)"
        Me.lbSRGSollProzEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSRGPosNot3
        '
        Me.lbSRGPosNot3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGPosNot3.Location = New System.Drawing.Point(15, 195)
        Me.lbSRGPosNot3.Name = "lbSRGPosNot3"
        Me.lbSRGPosNot3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSRGPosNot3.Size = New System.Drawing.Size(120, 25)
        Me.lbSRGPosNot3.TabIndex = 106
        Me.lbSRGPosNot3.Text = "Emergency position"
        Me.lbSRGPosNot3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSRGSollProzAnf
        '
        Me.lbSRGSollProzAnf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGSollProzAnf.Location = New System.Drawing.Point(280, 196)
        Me.lbSRGSollProzAnf.Name = "lbSRGSollProzAnf"
        Me.lbSRGSollProzAnf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSRGSollProzAnf.Size = New System.Drawing.Size(120, 25)
        Me.lbSRGSollProzAnf.TabIndex = 100
        Me.lbSRGSollProzAnf.Text = "Begin setp.(a1)"
        Me.lbSRGSollProzAnf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmBoolSRGUeber
        '
        Me.fmBoolSRGUeber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmBoolSRGUeber.ItemHeight = 13
        Me.fmBoolSRGUeber.Location = New System.Drawing.Point(140, 168)
        Me.fmBoolSRGUeber.Name = "fmBoolSRGUeber"
        Me.fmBoolSRGUeber.Size = New System.Drawing.Size(100, 21)
        Me.fmBoolSRGUeber.TabIndex = 121
        '
        'lbSRGPosProzEnd
        '
        Me.lbSRGPosProzEnd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGPosProzEnd.Location = New System.Drawing.Point(280, 166)
        Me.lbSRGPosProzEnd.Name = "lbSRGPosProzEnd"
        Me.lbSRGPosProzEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSRGPosProzEnd.Size = New System.Drawing.Size(120, 25)
        Me.lbSRGPosProzEnd.TabIndex = 100
        Me.lbSRGPosProzEnd.Text = "End pos.(e0)"
        Me.lbSRGPosProzEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbBoolSRGUeber
        '
        Me.lbBoolSRGUeber.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBoolSRGUeber.Location = New System.Drawing.Point(15, 165)
        Me.lbBoolSRGUeber.Name = "lbBoolSRGUeber"
        Me.lbBoolSRGUeber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbBoolSRGUeber.Size = New System.Drawing.Size(120, 25)
        Me.lbBoolSRGUeber.TabIndex = 103
        Me.lbBoolSRGUeber.Text = "Live zero detection"
        Me.lbBoolSRGUeber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSRGPosProzAnf
        '
        Me.lbSRGPosProzAnf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGPosProzAnf.Location = New System.Drawing.Point(280, 135)
        Me.lbSRGPosProzAnf.Name = "lbSRGPosProzAnf"
        Me.lbSRGPosProzAnf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSRGPosProzAnf.Size = New System.Drawing.Size(120, 25)
        Me.lbSRGPosProzAnf.TabIndex = 100
        Me.lbSRGPosProzAnf.Text = "Begin pos.(a0)"
        Me.lbSRGPosProzAnf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSRGSteig
        '
        Me.lbSRGSteig.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGSteig.Location = New System.Drawing.Point(15, 135)
        Me.lbSRGSteig.Name = "lbSRGSteig"
        Me.lbSRGSteig.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSRGSteig.Size = New System.Drawing.Size(120, 25)
        Me.lbSRGSteig.TabIndex = 102
        Me.lbSRGSteig.Text = "Gain"
        Me.lbSRGSteig.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSRGTot
        '
        Me.lbSRGTot.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGTot.Location = New System.Drawing.Point(15, 105)
        Me.lbSRGTot.Name = "lbSRGTot"
        Me.lbSRGTot.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSRGTot.Size = New System.Drawing.Size(120, 25)
        Me.lbSRGTot.TabIndex = 100
        Me.lbSRGTot.Text = "Dead Band"
        Me.lbSRGTot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label87
        '
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(245, 75)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(40, 25)
        Me.Label87.TabIndex = 98
        Me.Label87.Text = "mA"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(245, 45)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(40, 25)
        Me.Label88.TabIndex = 97
        Me.Label88.Text = "mA"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSRG20mAEnd
        '
        Me.lbSRG20mAEnd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRG20mAEnd.Location = New System.Drawing.Point(15, 75)
        Me.lbSRG20mAEnd.Name = "lbSRG20mAEnd"
        Me.lbSRG20mAEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSRG20mAEnd.Size = New System.Drawing.Size(120, 25)
        Me.lbSRG20mAEnd.TabIndex = 96
        Me.lbSRG20mAEnd.Text = "End (at 100%)"
        Me.lbSRG20mAEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSRG20mAAnf
        '
        Me.lbSRG20mAAnf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRG20mAAnf.Location = New System.Drawing.Point(15, 45)
        Me.lbSRG20mAAnf.Name = "lbSRG20mAAnf"
        Me.lbSRG20mAAnf.Size = New System.Drawing.Size(120, 25)
        Me.lbSRG20mAAnf.TabIndex = 94
        Me.lbSRG20mAAnf.Text = "Begin (at 0%)"
        Me.lbSRG20mAAnf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmBoolSRG
        '
        Me.fmBoolSRG.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fmBoolSRG.Location = New System.Drawing.Point(15, 15)
        Me.fmBoolSRG.Name = "fmBoolSRG"
        Me.fmBoolSRG.Size = New System.Drawing.Size(200, 25)
        Me.fmBoolSRG.TabIndex = 92
        Me.fmBoolSRG.Text = "Positioner enabled"
        '
        'TabPagePID
        '
        Me.TabPagePID.Controls.Add(Me.Label10)
        Me.TabPagePID.Controls.Add(Me.fmPIDExtIstEnd)
        Me.TabPagePID.Controls.Add(Me.fmPIDExtIstAnf)
        Me.TabPagePID.Controls.Add(Me.Label7)
        Me.TabPagePID.Controls.Add(Me.Label8)
        Me.TabPagePID.Controls.Add(Me.lbPIDExtIstEnd)
        Me.TabPagePID.Controls.Add(Me.lbPIDExtIstAnf)
        Me.TabPagePID.Controls.Add(Me.Label6)
        Me.TabPagePID.Controls.Add(Me.Label5)
        Me.TabPagePID.Controls.Add(Me.fmPID20mAKorr)
        Me.TabPagePID.Controls.Add(Me.fmPIDMinImp2)
        Me.TabPagePID.Controls.Add(Me.fmPIDPer2)
        Me.TabPagePID.Controls.Add(Me.fmPIDS)
        Me.TabPagePID.Controls.Add(Me.fmPIDP)
        Me.TabPagePID.Controls.Add(Me.fmPIDD)
        Me.TabPagePID.Controls.Add(Me.fmPIDI)
        Me.TabPagePID.Controls.Add(Me.fmPID20mAEnd)
        Me.TabPagePID.Controls.Add(Me.fmPID20mAAnf)
        Me.TabPagePID.Controls.Add(Me.fmPIDSollFix)
        Me.TabPagePID.Controls.Add(Me.lbBoolPID)
        Me.TabPagePID.Controls.Add(Me.fmBoolPID)
        Me.TabPagePID.Controls.Add(Me.Label67)
        Me.TabPagePID.Controls.Add(Me.lbPIDSollFix)
        Me.TabPagePID.Controls.Add(Me.fmBoolPIDSollExt)
        Me.TabPagePID.Controls.Add(Me.Label94)
        Me.TabPagePID.Controls.Add(Me.lbPID20mAKorr)
        Me.TabPagePID.Controls.Add(Me.fmBoolPIDUeber)
        Me.TabPagePID.Controls.Add(Me.lbBoolPIDUeber)
        Me.TabPagePID.Controls.Add(Me.lbPIDD)
        Me.TabPagePID.Controls.Add(Me.lbPIDMinImp2)
        Me.TabPagePID.Controls.Add(Me.Label75)
        Me.TabPagePID.Controls.Add(Me.Label76)
        Me.TabPagePID.Controls.Add(Me.lbPIDPer2)
        Me.TabPagePID.Controls.Add(Me.lbPIDS)
        Me.TabPagePID.Controls.Add(Me.lbPIDI)
        Me.TabPagePID.Controls.Add(Me.lbPIDP)
        Me.TabPagePID.Controls.Add(Me.Label69)
        Me.TabPagePID.Controls.Add(Me.Label70)
        Me.TabPagePID.Controls.Add(Me.lbPID20mAEnd)
        Me.TabPagePID.Controls.Add(Me.lbPID20mAAnf)
        Me.TabPagePID.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePID.Name = "TabPagePID"
        Me.TabPagePID.Size = New System.Drawing.Size(552, 344)
        Me.TabPagePID.TabIndex = 14
        Me.TabPagePID.Text = "PID-controller"
        Me.TabPagePID.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(246, 228)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 25)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "s"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fmPIDExtIstEnd
        '
        Me.fmPIDExtIstEnd.DecimalPlaces = 1
        Me.fmPIDExtIstEnd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDExtIstEnd.Location = New System.Drawing.Point(405, 79)
        Me.fmPIDExtIstEnd.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.fmPIDExtIstEnd.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.fmPIDExtIstEnd.Name = "fmPIDExtIstEnd"
        Me.fmPIDExtIstEnd.Size = New System.Drawing.Size(100, 20)
        Me.fmPIDExtIstEnd.TabIndex = 9
        Me.fmPIDExtIstEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fmPIDExtIstAnf
        '
        Me.fmPIDExtIstAnf.DecimalPlaces = 1
        Me.fmPIDExtIstAnf.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDExtIstAnf.Location = New System.Drawing.Point(405, 49)
        Me.fmPIDExtIstAnf.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.fmPIDExtIstAnf.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.fmPIDExtIstAnf.Name = "fmPIDExtIstAnf"
        Me.fmPIDExtIstAnf.Size = New System.Drawing.Size(100, 20)
        Me.fmPIDExtIstAnf.TabIndex = 8
        Me.fmPIDExtIstAnf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(510, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 25)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "°C"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(510, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 25)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "°C"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPIDExtIstEnd
        '
        Me.lbPIDExtIstEnd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPIDExtIstEnd.Location = New System.Drawing.Point(280, 75)
        Me.lbPIDExtIstEnd.Name = "lbPIDExtIstEnd"
        Me.lbPIDExtIstEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPIDExtIstEnd.Size = New System.Drawing.Size(120, 25)
        Me.lbPIDExtIstEnd.TabIndex = 24
        Me.lbPIDExtIstEnd.Text = "Prozessgröße Ende"
        Me.lbPIDExtIstEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPIDExtIstAnf
        '
        Me.lbPIDExtIstAnf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPIDExtIstAnf.Location = New System.Drawing.Point(280, 45)
        Me.lbPIDExtIstAnf.Name = "lbPIDExtIstAnf"
        Me.lbPIDExtIstAnf.Size = New System.Drawing.Size(120, 25)
        Me.lbPIDExtIstAnf.TabIndex = 21
        Me.lbPIDExtIstAnf.Text = "Prozessgröße Anf."
        Me.lbPIDExtIstAnf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(510, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 25)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "s"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(245, 195)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 25)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "s"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fmPID20mAKorr
        '
        Me.fmPID20mAKorr.DecimalPlaces = 2
        Me.fmPID20mAKorr.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.fmPID20mAKorr.Location = New System.Drawing.Point(405, 199)
        Me.fmPID20mAKorr.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmPID20mAKorr.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.fmPID20mAKorr.Name = "fmPID20mAKorr"
        Me.fmPID20mAKorr.Size = New System.Drawing.Size(100, 20)
        Me.fmPID20mAKorr.TabIndex = 13
        Me.fmPID20mAKorr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fmPIDMinImp2
        '
        Me.fmPIDMinImp2.DecimalPlaces = 1
        Me.fmPIDMinImp2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDMinImp2.Location = New System.Drawing.Point(405, 169)
        Me.fmPIDMinImp2.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.fmPIDMinImp2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDMinImp2.Name = "fmPIDMinImp2"
        Me.fmPIDMinImp2.Size = New System.Drawing.Size(100, 20)
        Me.fmPIDMinImp2.TabIndex = 12
        Me.fmPIDMinImp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPIDMinImp2.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'fmPIDPer2
        '
        Me.fmPIDPer2.DecimalPlaces = 1
        Me.fmPIDPer2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDPer2.Location = New System.Drawing.Point(405, 139)
        Me.fmPIDPer2.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.fmPIDPer2.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.fmPIDPer2.Name = "fmPIDPer2"
        Me.fmPIDPer2.Size = New System.Drawing.Size(100, 20)
        Me.fmPIDPer2.TabIndex = 11
        Me.fmPIDPer2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPIDPer2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'fmPIDS
        '
        Me.fmPIDS.DecimalPlaces = 1
        Me.fmPIDS.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDS.Location = New System.Drawing.Point(405, 109)
        Me.fmPIDS.Name = "fmPIDS"
        Me.fmPIDS.Size = New System.Drawing.Size(100, 20)
        Me.fmPIDS.TabIndex = 10
        Me.fmPIDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fmPIDP
        '
        Me.fmPIDP.DecimalPlaces = 2
        Me.fmPIDP.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.fmPIDP.Location = New System.Drawing.Point(140, 169)
        Me.fmPIDP.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.fmPIDP.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.fmPIDP.Name = "fmPIDP"
        Me.fmPIDP.Size = New System.Drawing.Size(100, 20)
        Me.fmPIDP.TabIndex = 5
        Me.fmPIDP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPIDP.Value = New Decimal(New Integer() {50, 0, 0, 131072})
        '
        'fmPIDD
        '
        Me.fmPIDD.DecimalPlaces = 1
        Me.fmPIDD.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDD.Location = New System.Drawing.Point(140, 229)
        Me.fmPIDD.Name = "fmPIDD"
        Me.fmPIDD.Size = New System.Drawing.Size(100, 20)
        Me.fmPIDD.TabIndex = 7
        Me.fmPIDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fmPIDI
        '
        Me.fmPIDI.DecimalPlaces = 1
        Me.fmPIDI.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDI.Location = New System.Drawing.Point(140, 199)
        Me.fmPIDI.Name = "fmPIDI"
        Me.fmPIDI.Size = New System.Drawing.Size(100, 20)
        Me.fmPIDI.TabIndex = 6
        Me.fmPIDI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPIDI.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'fmPID20mAEnd
        '
        Me.fmPID20mAEnd.DecimalPlaces = 2
        Me.fmPID20mAEnd.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.fmPID20mAEnd.Location = New System.Drawing.Point(140, 139)
        Me.fmPID20mAEnd.Maximum = New Decimal(New Integer() {205, 0, 0, 65536})
        Me.fmPID20mAEnd.Name = "fmPID20mAEnd"
        Me.fmPID20mAEnd.Size = New System.Drawing.Size(100, 20)
        Me.fmPID20mAEnd.TabIndex = 4
        Me.fmPID20mAEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPID20mAEnd.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'fmPID20mAAnf
        '
        Me.fmPID20mAAnf.DecimalPlaces = 2
        Me.fmPID20mAAnf.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.fmPID20mAAnf.Location = New System.Drawing.Point(140, 109)
        Me.fmPID20mAAnf.Maximum = New Decimal(New Integer() {205, 0, 0, 65536})
        Me.fmPID20mAAnf.Name = "fmPID20mAAnf"
        Me.fmPID20mAAnf.Size = New System.Drawing.Size(100, 20)
        Me.fmPID20mAAnf.TabIndex = 3
        Me.fmPID20mAAnf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPID20mAAnf.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'fmPIDSollFix
        '
        Me.fmPIDSollFix.DecimalPlaces = 1
        Me.fmPIDSollFix.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPIDSollFix.Location = New System.Drawing.Point(140, 49)
        Me.fmPIDSollFix.Name = "fmPIDSollFix"
        Me.fmPIDSollFix.Size = New System.Drawing.Size(100, 20)
        Me.fmPIDSollFix.TabIndex = 1
        Me.fmPIDSollFix.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPIDSollFix.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lbBoolPID
        '
        Me.lbBoolPID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBoolPID.Location = New System.Drawing.Point(15, 15)
        Me.lbBoolPID.Name = "lbBoolPID"
        Me.lbBoolPID.Size = New System.Drawing.Size(120, 25)
        Me.lbBoolPID.TabIndex = 0
        Me.lbBoolPID.Text = "Function"
        Me.lbBoolPID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmBoolPID
        '
        Me.fmBoolPID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmBoolPID.ItemHeight = 13
        Me.fmBoolPID.Location = New System.Drawing.Point(140, 19)
        Me.fmBoolPID.Name = "fmBoolPID"
        Me.fmBoolPID.Size = New System.Drawing.Size(100, 21)
        Me.fmBoolPID.TabIndex = 0
        '
        'Label67
        '
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(245, 45)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(40, 25)
        Me.Label67.TabIndex = 4
        Me.Label67.Text = "%"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPIDSollFix
        '
        Me.lbPIDSollFix.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPIDSollFix.Location = New System.Drawing.Point(15, 45)
        Me.lbPIDSollFix.Name = "lbPIDSollFix"
        Me.lbPIDSollFix.Size = New System.Drawing.Size(120, 25)
        Me.lbPIDSollFix.TabIndex = 2
        Me.lbPIDSollFix.Text = "setpoint value"
        Me.lbPIDSollFix.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmBoolPIDSollExt
        '
        Me.fmBoolPIDSollExt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fmBoolPIDSollExt.Location = New System.Drawing.Point(140, 75)
        Me.fmBoolPIDSollExt.Name = "fmBoolPIDSollExt"
        Me.fmBoolPIDSollExt.Size = New System.Drawing.Size(145, 25)
        Me.fmBoolPIDSollExt.TabIndex = 2
        Me.fmBoolPIDSollExt.Text = "Ext. setpoint"
        '
        'Label94
        '
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(510, 195)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(40, 25)
        Me.Label94.TabIndex = 38
        Me.Label94.Text = "mA"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPID20mAKorr
        '
        Me.lbPID20mAKorr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPID20mAKorr.Location = New System.Drawing.Point(280, 195)
        Me.lbPID20mAKorr.Name = "lbPID20mAKorr"
        Me.lbPID20mAKorr.Size = New System.Drawing.Size(120, 25)
        Me.lbPID20mAKorr.TabIndex = 36
        Me.lbPID20mAKorr.Text = "Calib. set point"
        Me.lbPID20mAKorr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmBoolPIDUeber
        '
        Me.fmBoolPIDUeber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmBoolPIDUeber.ItemHeight = 13
        Me.fmBoolPIDUeber.Location = New System.Drawing.Point(405, 228)
        Me.fmBoolPIDUeber.Name = "fmBoolPIDUeber"
        Me.fmBoolPIDUeber.Size = New System.Drawing.Size(100, 21)
        Me.fmBoolPIDUeber.TabIndex = 14
        '
        'lbBoolPIDUeber
        '
        Me.lbBoolPIDUeber.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBoolPIDUeber.Location = New System.Drawing.Point(280, 225)
        Me.lbBoolPIDUeber.Name = "lbBoolPIDUeber"
        Me.lbBoolPIDUeber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbBoolPIDUeber.Size = New System.Drawing.Size(120, 25)
        Me.lbBoolPIDUeber.TabIndex = 19
        Me.lbBoolPIDUeber.Text = "Live zero detection"
        Me.lbBoolPIDUeber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPIDD
        '
        Me.lbPIDD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPIDD.Location = New System.Drawing.Point(15, 225)
        Me.lbPIDD.Name = "lbPIDD"
        Me.lbPIDD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPIDD.Size = New System.Drawing.Size(120, 25)
        Me.lbPIDD.TabIndex = 17
        Me.lbPIDD.Text = "Differential"
        Me.lbPIDD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPIDMinImp2
        '
        Me.lbPIDMinImp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPIDMinImp2.Location = New System.Drawing.Point(280, 165)
        Me.lbPIDMinImp2.Name = "lbPIDMinImp2"
        Me.lbPIDMinImp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPIDMinImp2.Size = New System.Drawing.Size(120, 25)
        Me.lbPIDMinImp2.TabIndex = 33
        Me.lbPIDMinImp2.Text = "Min. Impuls"
        Me.lbPIDMinImp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(510, 135)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(40, 25)
        Me.Label75.TabIndex = 32
        Me.Label75.Text = "s"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(510, 105)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(40, 25)
        Me.Label76.TabIndex = 29
        Me.Label76.Text = "%"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPIDPer2
        '
        Me.lbPIDPer2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPIDPer2.Location = New System.Drawing.Point(280, 135)
        Me.lbPIDPer2.Name = "lbPIDPer2"
        Me.lbPIDPer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPIDPer2.Size = New System.Drawing.Size(120, 25)
        Me.lbPIDPer2.TabIndex = 30
        Me.lbPIDPer2.Text = "Period"
        Me.lbPIDPer2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPIDS
        '
        Me.lbPIDS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPIDS.Location = New System.Drawing.Point(280, 105)
        Me.lbPIDS.Name = "lbPIDS"
        Me.lbPIDS.Size = New System.Drawing.Size(120, 25)
        Me.lbPIDS.TabIndex = 27
        Me.lbPIDS.Text = "Startup"
        Me.lbPIDS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPIDI
        '
        Me.lbPIDI.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPIDI.Location = New System.Drawing.Point(15, 195)
        Me.lbPIDI.Name = "lbPIDI"
        Me.lbPIDI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPIDI.Size = New System.Drawing.Size(120, 25)
        Me.lbPIDI.TabIndex = 14
        Me.lbPIDI.Text = "Integral"
        Me.lbPIDI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPIDP
        '
        Me.lbPIDP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPIDP.Location = New System.Drawing.Point(15, 165)
        Me.lbPIDP.Name = "lbPIDP"
        Me.lbPIDP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPIDP.Size = New System.Drawing.Size(120, 25)
        Me.lbPIDP.TabIndex = 12
        Me.lbPIDP.Text = "Proportional"
        Me.lbPIDP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(245, 135)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(40, 25)
        Me.Label69.TabIndex = 11
        Me.Label69.Text = "mA"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(245, 105)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(40, 25)
        Me.Label70.TabIndex = 8
        Me.Label70.Text = "mA"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPID20mAEnd
        '
        Me.lbPID20mAEnd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPID20mAEnd.Location = New System.Drawing.Point(15, 135)
        Me.lbPID20mAEnd.Name = "lbPID20mAEnd"
        Me.lbPID20mAEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPID20mAEnd.Size = New System.Drawing.Size(120, 25)
        Me.lbPID20mAEnd.TabIndex = 9
        Me.lbPID20mAEnd.Text = "End (at 100%)"
        Me.lbPID20mAEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPID20mAAnf
        '
        Me.lbPID20mAAnf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPID20mAAnf.Location = New System.Drawing.Point(15, 105)
        Me.lbPID20mAAnf.Name = "lbPID20mAAnf"
        Me.lbPID20mAAnf.Size = New System.Drawing.Size(120, 25)
        Me.lbPID20mAAnf.TabIndex = 6
        Me.lbPID20mAAnf.Text = "Begin (at 0%)"
        Me.lbPID20mAAnf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageOutput
        '
        Me.TabPageOutput.Controls.Add(Me.fmReal17ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.lbReal17ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.fmRel17MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.lbRel17MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.fmReal16ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.lbReal16ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.fmRel16MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.lbRel16MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.fmReal15ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.lbReal15ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.fmRel15MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.lbRel15MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.fmReal14ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.lbReal14ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.fmReal13ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.lbReal13ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.fmReal12ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.lbReal12ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.fmReal11ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.lbReal11ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.fmReal10ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.lbReal10ConfSelect)
        Me.TabPageOutput.Controls.Add(Me.fmRel14MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.fmRel12MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.fmRel13MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.fmRel11MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.fmRel10MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.lbRel14MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.lbRel13MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.lbRel12MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.lbRel11MaskSelect)
        Me.TabPageOutput.Controls.Add(Me.lbRel10MaskSelect)
        Me.TabPageOutput.Location = New System.Drawing.Point(4, 22)

    End Sub

End Class
End Namespace
