Namespace Smart_VB_Main
Partial Public Class Smart
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me.fmBoostAUF.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.fmBoostAUF.Name = "fmBoostAUF"
        Me.fmBoostAUF.Size = New System.Drawing.Size(100, 20)
        Me.fmBoostAUF.TabIndex = 4
        Me.fmBoostAUF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbBoostZU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBoostZU.Location = New System.Drawing.Point(277, 45)
        Me.lbBoostZU.Name = "lbBoostZU"
        Me.lbBoostZU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbBoostZU.Size = New System.Drawing.Size(120, 25)
        Me.lbBoostZU.TabIndex = 60
        Me.lbBoostZU.Text = "Boost CLOSE"
        Me.lbBoostZU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbBoostAUFE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBoostAUFE.Location = New System.Drawing.Point(507, 16)
        Me.lbBoostAUFE.Name = "lbBoostAUFE"
        Me.lbBoostAUFE.Size = New System.Drawing.Size(40, 25)
        Me.lbBoostAUFE.TabIndex = 61
        Me.lbBoostAUFE.Text = "%"
        Me.lbBoostAUFE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbBoostAUF.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBoostAUF.Location = New System.Drawing.Point(277, 16)
        Me.lbBoostAUF.Name = "lbBoostAUF"
        Me.lbBoostAUF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbBoostAUF.Size = New System.Drawing.Size(120, 25)
        Me.lbBoostAUF.TabIndex = 60
        Me.lbBoostAUF.Text = "Boost OPEN"
        Me.lbBoostAUF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbHystereseM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbHystereseM.Location = New System.Drawing.Point(277, 75)
        Me.lbHystereseM.Name = "lbHystereseM"
        Me.lbHystereseM.Size = New System.Drawing.Size(120, 25)
        Me.lbHystereseM.TabIndex = 58
        Me.lbHystereseM.Text = "Hysteresis"
        Me.lbHystereseM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbBoolNSH.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBoolNSH.Location = New System.Drawing.Point(15, 105)
        Me.lbBoolNSH.Name = "lbBoolNSH"
        Me.lbBoolNSH.Size = New System.Drawing.Size(120, 25)
        Me.lbBoolNSH.TabIndex = 58
        Me.lbBoolNSH.Text = "Selbsthaltung"
        Me.lbBoolNSH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.fmHystereseM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmHystereseM.ItemHeight = 13
        Me.fmHystereseM.Location = New System.Drawing.Point(402, 79)
        Me.fmHystereseM.Name = "fmHystereseM"
        Me.fmHystereseM.Size = New System.Drawing.Size(100, 21)
        Me.fmHystereseM.TabIndex = 6
        Me.fmBoolNSH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmBoolNSH.ItemHeight = 13
        Me.fmBoolNSH.Location = New System.Drawing.Point(140, 109)
        Me.fmBoolNSH.Name = "fmBoolNSH"
        Me.fmBoolNSH.Size = New System.Drawing.Size(100, 21)
        Me.fmBoolNSH.TabIndex = 3
        Me.fmLimitM.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.fmLimitM.Location = New System.Drawing.Point(140, 79)
        Me.fmLimitM.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.fmLimitM.Name = "fmLimitM"
        Me.fmLimitM.Size = New System.Drawing.Size(100, 20)
        Me.fmLimitM.TabIndex = 2
        Me.fmLimitM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmLimitM.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.fmMaxMZu.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.fmMaxMZu.Location = New System.Drawing.Point(140, 49)
        Me.fmMaxMZu.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.fmMaxMZu.Name = "fmMaxMZu"
        Me.fmMaxMZu.Size = New System.Drawing.Size(100, 20)
        Me.fmMaxMZu.TabIndex = 1
        Me.fmMaxMZu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmMaxMZu.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.fmMaxMAuf.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.fmMaxMAuf.Location = New System.Drawing.Point(140, 19)
        Me.fmMaxMAuf.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.fmMaxMAuf.Name = "fmMaxMAuf"
        Me.fmMaxMAuf.Size = New System.Drawing.Size(100, 20)
        Me.fmMaxMAuf.TabIndex = 0
        Me.fmMaxMAuf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmMaxMAuf.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.lbLimitME.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbLimitME.Location = New System.Drawing.Point(245, 75)
        Me.lbLimitME.Name = "lbLimitME"
        Me.lbLimitME.Size = New System.Drawing.Size(40, 25)
        Me.lbLimitME.TabIndex = 20
        Me.lbLimitME.Text = "%"
        Me.lbLimitME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbMaxMZuE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbMaxMZuE.Location = New System.Drawing.Point(245, 45)
        Me.lbMaxMZuE.Name = "lbMaxMZuE"
        Me.lbMaxMZuE.Size = New System.Drawing.Size(40, 25)
        Me.lbMaxMZuE.TabIndex = 19
        Me.lbMaxMZuE.Text = "%"
        Me.lbMaxMZuE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbMaxMAufE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbMaxMAufE.Location = New System.Drawing.Point(245, 15)
        Me.lbMaxMAufE.Name = "lbMaxMAufE"
        Me.lbMaxMAufE.Size = New System.Drawing.Size(40, 25)
        Me.lbMaxMAufE.TabIndex = 18
        Me.lbMaxMAufE.Text = "%"
        Me.lbMaxMAufE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbLimitM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbLimitM.Location = New System.Drawing.Point(15, 75)
        Me.lbLimitM.Name = "lbLimitM"
        Me.lbLimitM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbLimitM.Size = New System.Drawing.Size(120, 25)
        Me.lbLimitM.TabIndex = 17
        Me.lbLimitM.Text = "Torque Limit"
        Me.lbLimitM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbMaxMZu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbMaxMZu.Location = New System.Drawing.Point(15, 45)
        Me.lbMaxMZu.Name = "lbMaxMZu"
        Me.lbMaxMZu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbMaxMZu.Size = New System.Drawing.Size(120, 25)
        Me.lbMaxMZu.TabIndex = 15
        Me.lbMaxMZu.Text = "CLOSE"
        Me.lbMaxMZu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbMaxMAuf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbMaxMAuf.Location = New System.Drawing.Point(15, 15)
        Me.lbMaxMAuf.Name = "lbMaxMAuf"
        Me.lbMaxMAuf.Size = New System.Drawing.Size(120, 25)
        Me.lbMaxMAuf.TabIndex = 13
        Me.lbMaxMAuf.Text = "OPEN"
        Me.lbMaxMAuf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TabPagePosition.Controls.Add(Me.fmPosZwiHyst)
        Me.TabPagePosition.Controls.Add(Me.lbPosZwiHystE)
        Me.TabPagePosition.Controls.Add(Me.lbPosZwiHyst)
        Me.TabPagePosition.Controls.Add(Me.fmSRGPosNot1)
        Me.TabPagePosition.Controls.Add(Me.fmPosZwi4)
        Me.TabPagePosition.Controls.Add(Me.fmPosZwi3)
        Me.TabPagePosition.Controls.Add(Me.fmPosZwi2)
        Me.TabPagePosition.Controls.Add(Me.fmPosZwi1)
        Me.TabPagePosition.Controls.Add(Me.Label24)
        Me.TabPagePosition.Controls.Add(Me.lbSRGPosNot1)
        Me.TabPagePosition.Controls.Add(Me.Label22)
        Me.TabPagePosition.Controls.Add(Me.lbPosZwi4)
        Me.TabPagePosition.Controls.Add(Me.Label14)
        Me.TabPagePosition.Controls.Add(Me.Label15)
        Me.TabPagePosition.Controls.Add(Me.Label16)
        Me.TabPagePosition.Controls.Add(Me.lbPosZwi3)
        Me.TabPagePosition.Controls.Add(Me.lbPosZwi2)
        Me.TabPagePosition.Controls.Add(Me.lbPosZwi1)
        Me.TabPagePosition.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePosition.Name = "TabPagePosition"
        Me.TabPagePosition.Size = New System.Drawing.Size(552, 344)
        Me.TabPagePosition.TabIndex = 8
        Me.TabPagePosition.Text = "Position"
        Me.TabPagePosition.UseVisualStyleBackColor = True
        Me.fmPosZwiHyst.DecimalPlaces = 1
        Me.fmPosZwiHyst.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPosZwiHyst.Location = New System.Drawing.Point(140, 170)
        Me.fmPosZwiHyst.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmPosZwiHyst.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPosZwiHyst.Name = "fmPosZwiHyst"
        Me.fmPosZwiHyst.Size = New System.Drawing.Size(100, 20)
        Me.fmPosZwiHyst.TabIndex = 81
        Me.fmPosZwiHyst.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPosZwiHyst.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.lbPosZwiHystE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosZwiHystE.Location = New System.Drawing.Point(245, 166)
        Me.lbPosZwiHystE.Name = "lbPosZwiHystE"
        Me.lbPosZwiHystE.Size = New System.Drawing.Size(40, 25)
        Me.lbPosZwiHystE.TabIndex = 83
        Me.lbPosZwiHystE.Text = "%"
        Me.lbPosZwiHystE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbPosZwiHyst.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosZwiHyst.Location = New System.Drawing.Point(15, 166)
        Me.lbPosZwiHyst.Name = "lbPosZwiHyst"
        Me.lbPosZwiHyst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPosZwiHyst.Size = New System.Drawing.Size(120, 25)
        Me.lbPosZwiHyst.TabIndex = 82
        Me.lbPosZwiHyst.Text = "End limit hyst."
        Me.lbPosZwiHyst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.fmSRGPosNot1.DecimalPlaces = 1
        Me.fmSRGPosNot1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmSRGPosNot1.Location = New System.Drawing.Point(140, 139)
        Me.fmSRGPosNot1.Name = "fmSRGPosNot1"
        Me.fmSRGPosNot1.Size = New System.Drawing.Size(100, 20)
        Me.fmSRGPosNot1.TabIndex = 40
        Me.fmSRGPosNot1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSRGPosNot1.Value = New Decimal(New Integer() {50, 0, 0, 0})
        Me.fmPosZwi4.DecimalPlaces = 1
        Me.fmPosZwi4.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmPosZwi4.Location = New System.Drawing.Point(140, 109)
        Me.fmPosZwi4.Name = "fmPosZwi4"
        Me.fmPosZwi4.Size = New System.Drawing.Size(100, 20)
        Me.fmPosZwi4.TabIndex = 39
        Me.fmPosZwi4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPosZwi4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.fmPosZwi3.DecimalPlaces = 1
        Me.fmPosZwi3.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmPosZwi3.Location = New System.Drawing.Point(140, 79)
        Me.fmPosZwi3.Name = "fmPosZwi3"
        Me.fmPosZwi3.Size = New System.Drawing.Size(100, 20)
        Me.fmPosZwi3.TabIndex = 38
        Me.fmPosZwi3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPosZwi3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.fmPosZwi2.DecimalPlaces = 1
        Me.fmPosZwi2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmPosZwi2.Location = New System.Drawing.Point(140, 49)
        Me.fmPosZwi2.Name = "fmPosZwi2"
        Me.fmPosZwi2.Size = New System.Drawing.Size(100, 20)
        Me.fmPosZwi2.TabIndex = 37
        Me.fmPosZwi2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPosZwi2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.fmPosZwi1.DecimalPlaces = 1
        Me.fmPosZwi1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmPosZwi1.Location = New System.Drawing.Point(140, 19)
        Me.fmPosZwi1.Name = "fmPosZwi1"
        Me.fmPosZwi1.Size = New System.Drawing.Size(100, 20)
        Me.fmPosZwi1.TabIndex = 36
        Me.fmPosZwi1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPosZwi1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(245, 135)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 25)
        Me.Label24.TabIndex = 35
        Me.Label24.Text = "%"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSRGPosNot1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGPosNot1.Location = New System.Drawing.Point(15, 135)
        Me.lbSRGPosNot1.Name = "lbSRGPosNot1"
        Me.lbSRGPosNot1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSRGPosNot1.Size = New System.Drawing.Size(120, 25)
        Me.lbSRGPosNot1.TabIndex = 34
        Me.lbSRGPosNot1.Text = "Emergency position"
        Me.lbSRGPosNot1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(245, 105)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 25)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "%"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbPosZwi4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosZwi4.Location = New System.Drawing.Point(15, 105)
        Me.lbPosZwi4.Name = "lbPosZwi4"
        Me.lbPosZwi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPosZwi4.Size = New System.Drawing.Size(120, 25)
        Me.lbPosZwi4.TabIndex = 31
        Me.lbPosZwi4.Text = "Intermediate pos. 4"
        Me.lbPosZwi4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(245, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 25)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "%"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(245, 45)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 25)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "%"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(245, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 25)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "%"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbPosZwi3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosZwi3.Location = New System.Drawing.Point(15, 75)
        Me.lbPosZwi3.Name = "lbPosZwi3"
        Me.lbPosZwi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPosZwi3.Size = New System.Drawing.Size(120, 25)
        Me.lbPosZwi3.TabIndex = 26
        Me.lbPosZwi3.Text = "Intermediate pos. 3"
        Me.lbPosZwi3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPosZwi2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosZwi2.Location = New System.Drawing.Point(15, 45)
        Me.lbPosZwi2.Name = "lbPosZwi2"
        Me.lbPosZwi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPosZwi2.Size = New System.Drawing.Size(120, 25)
        Me.lbPosZwi2.TabIndex = 24
        Me.lbPosZwi2.Text = "Intermediate pos. 2"
        Me.lbPosZwi2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPosZwi1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosZwi1.Location = New System.Drawing.Point(15, 15)
        Me.lbPosZwi1.Name = "lbPosZwi1"
        Me.lbPosZwi1.Size = New System.Drawing.Size(120, 25)
        Me.lbPosZwi1.TabIndex = 22
        Me.lbPosZwi1.Text = "Intermediate pos. 1"
        Me.lbPosZwi1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TabPageStepMode.Controls.Add(Me.fmTaktPauseZu)
        Me.TabPageStepMode.Controls.Add(Me.fmTaktLaufZu)
        Me.TabPageStepMode.Controls.Add(Me.fmTaktEndeZu)
        Me.TabPageStepMode.Controls.Add(Me.fmTaktBeginnZu)
        Me.TabPageStepMode.Controls.Add(Me.fmTaktPauseAuf)
        Me.TabPageStepMode.Controls.Add(Me.fmTaktLaufAuf)
        Me.TabPageStepMode.Controls.Add(Me.fmTaktEndeAuf)
        Me.TabPageStepMode.Controls.Add(Me.fmTaktBeginnAuf)
        Me.TabPageStepMode.Controls.Add(Me.lbTakeTimeBase)
        Me.TabPageStepMode.Controls.Add(Me.lbTaktfunktion)
        Me.TabPageStepMode.Controls.Add(Me.fmTakeTimeBase)
        Me.TabPageStepMode.Controls.Add(Me.fmTaktfunktion)
        Me.TabPageStepMode.Controls.Add(Me.lbTaktPauseZu)
        Me.TabPageStepMode.Controls.Add(Me.lbTaktLaufZu)
        Me.TabPageStepMode.Controls.Add(Me.Label61)
        Me.TabPageStepMode.Controls.Add(Me.Label62)
        Me.TabPageStepMode.Controls.Add(Me.lbTaktEndeZu)
        Me.TabPageStepMode.Controls.Add(Me.lbTaktBeginnZu)
        Me.TabPageStepMode.Controls.Add(Me.lbTaktPauseAuf)
        Me.TabPageStepMode.Controls.Add(Me.lbTaktLaufAuf)
        Me.TabPageStepMode.Controls.Add(Me.Label50)
        Me.TabPageStepMode.Controls.Add(Me.Label51)
        Me.TabPageStepMode.Controls.Add(Me.lbTaktEndeAuf)
        Me.TabPageStepMode.Controls.Add(Me.lbTaktBeginnAuf)
        Me.TabPageStepMode.Location = New System.Drawing.Point(4, 22)
        Me.TabPageStepMode.Name = "TabPageStepMode"
        Me.TabPageStepMode.Size = New System.Drawing.Size(552, 344)
        Me.TabPageStepMode.TabIndex = 12
        Me.TabPageStepMode.Text = "Step mode"
        Me.TabPageStepMode.UseVisualStyleBackColor = True
        Me.fmTaktPauseZu.DecimalPlaces = 1
        Me.fmTaktPauseZu.Location = New System.Drawing.Point(405, 139)
        Me.fmTaktPauseZu.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.fmTaktPauseZu.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.fmTaktPauseZu.Name = "fmTaktPauseZu"
        Me.fmTaktPauseZu.Size = New System.Drawing.Size(100, 20)
        Me.fmTaktPauseZu.TabIndex = 64
        Me.fmTaktPauseZu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmTaktPauseZu.Value = New Decimal(New Integer() {4, 0, 0, 0})
        Me.fmTaktLaufZu.DecimalPlaces = 1
        Me.fmTaktLaufZu.Location = New System.Drawing.Point(405, 109)
        Me.fmTaktLaufZu.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.fmTaktLaufZu.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmTaktLaufZu.Name = "fmTaktLaufZu"
        Me.fmTaktLaufZu.Size = New System.Drawing.Size(100, 20)
        Me.fmTaktLaufZu.TabIndex = 63
        Me.fmTaktLaufZu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmTaktLaufZu.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.fmTaktEndeZu.DecimalPlaces = 1
        Me.fmTaktEndeZu.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmTaktEndeZu.Location = New System.Drawing.Point(405, 79)
        Me.fmTaktEndeZu.Name = "fmTaktEndeZu"
        Me.fmTaktEndeZu.Size = New System.Drawing.Size(100, 20)
        Me.fmTaktEndeZu.TabIndex = 62
        Me.fmTaktEndeZu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmTaktBeginnZu.DecimalPlaces = 1
        Me.fmTaktBeginnZu.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmTaktBeginnZu.Location = New System.Drawing.Point(405, 49)
        Me.fmTaktBeginnZu.Name = "fmTaktBeginnZu"
        Me.fmTaktBeginnZu.Size = New System.Drawing.Size(100, 20)
        Me.fmTaktBeginnZu.TabIndex = 61
        Me.fmTaktBeginnZu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmTaktBeginnZu.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.fmTaktPauseAuf.DecimalPlaces = 1
        Me.fmTaktPauseAuf.Location = New System.Drawing.Point(140, 139)
        Me.fmTaktPauseAuf.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.fmTaktPauseAuf.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.fmTaktPauseAuf.Name = "fmTaktPauseAuf"
        Me.fmTaktPauseAuf.Size = New System.Drawing.Size(100, 20)
        Me.fmTaktPauseAuf.TabIndex = 60
        Me.fmTaktPauseAuf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmTaktPauseAuf.Value = New Decimal(New Integer() {4, 0, 0, 0})
        Me.fmTaktLaufAuf.DecimalPlaces = 1
        Me.fmTaktLaufAuf.Location = New System.Drawing.Point(140, 109)
        Me.fmTaktLaufAuf.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.fmTaktLaufAuf.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmTaktLaufAuf.Name = "fmTaktLaufAuf"
        Me.fmTaktLaufAuf.Size = New System.Drawing.Size(100, 20)
        Me.fmTaktLaufAuf.TabIndex = 59
        Me.fmTaktLaufAuf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmTaktLaufAuf.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.fmTaktEndeAuf.DecimalPlaces = 1
        Me.fmTaktEndeAuf.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmTaktEndeAuf.Location = New System.Drawing.Point(140, 79)
        Me.fmTaktEndeAuf.Name = "fmTaktEndeAuf"
        Me.fmTaktEndeAuf.Size = New System.Drawing.Size(100, 20)
        Me.fmTaktEndeAuf.TabIndex = 58
        Me.fmTaktEndeAuf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmTaktEndeAuf.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.fmTaktBeginnAuf.DecimalPlaces = 1
        Me.fmTaktBeginnAuf.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmTaktBeginnAuf.Location = New System.Drawing.Point(140, 49)
        Me.fmTaktBeginnAuf.Name = "fmTaktBeginnAuf"
        Me.fmTaktBeginnAuf.Size = New System.Drawing.Size(100, 20)
        Me.fmTaktBeginnAuf.TabIndex = 57
        Me.fmTaktBeginnAuf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbTakeTimeBase.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTakeTimeBase.Location = New System.Drawing.Point(280, 14)
        Me.lbTakeTimeBase.Name = "lbTakeTimeBase"
        Me.lbTakeTimeBase.Size = New System.Drawing.Size(120, 25)
        Me.lbTakeTimeBase.TabIndex = 56
        Me.lbTakeTimeBase.Text = "time base"
        Me.lbTakeTimeBase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbTaktfunktion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTaktfunktion.Location = New System.Drawing.Point(15, 15)
        Me.lbTaktfunktion.Name = "lbTaktfunktion"
        Me.lbTaktfunktion.Size = New System.Drawing.Size(120, 25)
        Me.lbTaktfunktion.TabIndex = 56
        Me.lbTaktfunktion.Text = "Function"
        Me.lbTaktfunktion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.fmTakeTimeBase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmTakeTimeBase.ItemHeight = 13
        Me.fmTakeTimeBase.Location = New System.Drawing.Point(405, 18)
        Me.fmTakeTimeBase.Name = "fmTakeTimeBase"
        Me.fmTakeTimeBase.Size = New System.Drawing.Size(100, 21)
        Me.fmTakeTimeBase.TabIndex = 30
        Me.fmTaktfunktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmTaktfunktion.ItemHeight = 13
        Me.fmTaktfunktion.Location = New System.Drawing.Point(140, 19)
        Me.fmTaktfunktion.Name = "fmTaktfunktion"
        Me.fmTaktfunktion.Size = New System.Drawing.Size(100, 21)
        Me.fmTaktfunktion.TabIndex = 30
        Me.lbTaktPauseZu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTaktPauseZu.Location = New System.Drawing.Point(280, 135)
        Me.lbTaktPauseZu.Name = "lbTaktPauseZu"
        Me.lbTaktPauseZu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTaktPauseZu.Size = New System.Drawing.Size(120, 25)
        Me.lbTaktPauseZu.TabIndex = 53
        Me.lbTaktPauseZu.Text = "OFF Time CLOSE"
        Me.lbTaktPauseZu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbTaktLaufZu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTaktLaufZu.Location = New System.Drawing.Point(280, 105)
        Me.lbTaktLaufZu.Name = "lbTaktLaufZu"
        Me.lbTaktLaufZu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTaktLaufZu.Size = New System.Drawing.Size(120, 25)
        Me.lbTaktLaufZu.TabIndex = 50
        Me.lbTaktLaufZu.Text = "On Time CLOSE"
        Me.lbTaktLaufZu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(510, 75)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(40, 25)
        Me.Label61.TabIndex = 48
        Me.Label61.Text = "%"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(510, 45)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(40, 25)
        Me.Label62.TabIndex = 47
        Me.Label62.Text = "%"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTaktEndeZu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTaktEndeZu.Location = New System.Drawing.Point(280, 75)
        Me.lbTaktEndeZu.Name = "lbTaktEndeZu"
        Me.lbTaktEndeZu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTaktEndeZu.Size = New System.Drawing.Size(120, 25)
        Me.lbTaktEndeZu.TabIndex = 46
        Me.lbTaktEndeZu.Text = "End CLOSE"
        Me.lbTaktEndeZu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbTaktBeginnZu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTaktBeginnZu.Location = New System.Drawing.Point(280, 45)
        Me.lbTaktBeginnZu.Name = "lbTaktBeginnZu"
        Me.lbTaktBeginnZu.Size = New System.Drawing.Size(120, 25)
        Me.lbTaktBeginnZu.TabIndex = 44
        Me.lbTaktBeginnZu.Text = "Start CLOSE"
        Me.lbTaktBeginnZu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbTaktPauseAuf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTaktPauseAuf.Location = New System.Drawing.Point(15, 135)
        Me.lbTaktPauseAuf.Name = "lbTaktPauseAuf"
        Me.lbTaktPauseAuf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTaktPauseAuf.Size = New System.Drawing.Size(120, 25)
        Me.lbTaktPauseAuf.TabIndex = 41
        Me.lbTaktPauseAuf.Text = "OFF Time OPEN"
        Me.lbTaktPauseAuf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbTaktLaufAuf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTaktLaufAuf.Location = New System.Drawing.Point(15, 105)
        Me.lbTaktLaufAuf.Name = "lbTaktLaufAuf"
        Me.lbTaktLaufAuf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTaktLaufAuf.Size = New System.Drawing.Size(120, 25)
        Me.lbTaktLaufAuf.TabIndex = 38
        Me.lbTaktLaufAuf.Text = "On Time OPEN"
        Me.lbTaktLaufAuf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(245, 75)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(40, 25)
        Me.Label50.TabIndex = 36
        Me.Label50.Text = "%"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(245, 45)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 25)
        Me.Label51.TabIndex = 35
        Me.Label51.Text = "%"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTaktEndeAuf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTaktEndeAuf.Location = New System.Drawing.Point(15, 75)
        Me.lbTaktEndeAuf.Name = "lbTaktEndeAuf"
        Me.lbTaktEndeAuf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTaktEndeAuf.Size = New System.Drawing.Size(120, 25)
        Me.lbTaktEndeAuf.TabIndex = 34
        Me.lbTaktEndeAuf.Text = "End OPEN"
        Me.lbTaktEndeAuf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbTaktBeginnAuf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTaktBeginnAuf.Location = New System.Drawing.Point(15, 45)
        Me.lbTaktBeginnAuf.Name = "lbTaktBeginnAuf"
        Me.lbTaktBeginnAuf.Size = New System.Drawing.Size(120, 25)
        Me.lbTaktBeginnAuf.TabIndex = 32
        Me.lbTaktBeginnAuf.Text = "Start OPEN"
        Me.lbTaktBeginnAuf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TabPagePositionSignal.Controls.Add(Me.fmOut20mAKorr)
        Me.TabPagePositionSignal.Controls.Add(Me.fmOut20mAEnd)
        Me.TabPagePositionSignal.Controls.Add(Me.fmOut20mAAnf)
        Me.TabPagePositionSignal.Controls.Add(Me.lbOut20mAKorr)
        Me.TabPagePositionSignal.Controls.Add(Me.Label3)
        Me.TabPagePositionSignal.Controls.Add(Me.Label4)
        Me.TabPagePositionSignal.Controls.Add(Me.lbOut20mAEnd)
        Me.TabPagePositionSignal.Controls.Add(Me.lbOut20mAAnf)
        Me.TabPagePositionSignal.Controls.Add(Me.fmBoolOut20mA)
        Me.TabPagePositionSignal.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePositionSignal.Name = "TabPagePositionSignal"
        Me.TabPagePositionSignal.Size = New System.Drawing.Size(552, 344)
        Me.TabPagePositionSignal.TabIndex = 11
        Me.TabPagePositionSignal.Text = "Position signal"
        Me.TabPagePositionSignal.UseVisualStyleBackColor = True
        Me.fmOut20mAKorr.DecimalPlaces = 2
        Me.fmOut20mAKorr.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.fmOut20mAKorr.Location = New System.Drawing.Point(140, 109)
        Me.fmOut20mAKorr.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmOut20mAKorr.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.fmOut20mAKorr.Name = "fmOut20mAKorr"
        Me.fmOut20mAKorr.Size = New System.Drawing.Size(100, 20)
        Me.fmOut20mAKorr.TabIndex = 32
        Me.fmOut20mAKorr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmOut20mAEnd.DecimalPlaces = 2
        Me.fmOut20mAEnd.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.fmOut20mAEnd.Location = New System.Drawing.Point(140, 79)
        Me.fmOut20mAEnd.Maximum = New Decimal(New Integer() {205, 0, 0, 65536})
        Me.fmOut20mAEnd.Name = "fmOut20mAEnd"
        Me.fmOut20mAEnd.Size = New System.Drawing.Size(100, 20)
        Me.fmOut20mAEnd.TabIndex = 31
        Me.fmOut20mAEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmOut20mAEnd.Value = New Decimal(New Integer() {20, 0, 0, 0})
        Me.fmOut20mAAnf.DecimalPlaces = 2
        Me.fmOut20mAAnf.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.fmOut20mAAnf.Location = New System.Drawing.Point(140, 49)
        Me.fmOut20mAAnf.Maximum = New Decimal(New Integer() {205, 0, 0, 65536})
        Me.fmOut20mAAnf.Name = "fmOut20mAAnf"
        Me.fmOut20mAAnf.Size = New System.Drawing.Size(100, 20)
        Me.fmOut20mAAnf.TabIndex = 30
        Me.fmOut20mAAnf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmOut20mAAnf.Value = New Decimal(New Integer() {4, 0, 0, 0})
        Me.lbOut20mAKorr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbOut20mAKorr.Location = New System.Drawing.Point(15, 105)
        Me.lbOut20mAKorr.Name = "lbOut20mAKorr"
        Me.lbOut20mAKorr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbOut20mAKorr.Size = New System.Drawing.Size(120, 25)
        Me.lbOut20mAKorr.TabIndex = 29
        Me.lbOut20mAKorr.Text = "Calib. 20mA"
        Me.lbOut20mAKorr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(245, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 25)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "mA"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(245, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 25)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "mA"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbOut20mAEnd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbOut20mAEnd.Location = New System.Drawing.Point(15, 75)
        Me.lbOut20mAEnd.Name = "lbOut20mAEnd"
        Me.lbOut20mAEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbOut20mAEnd.Size = New System.Drawing.Size(120, 25)
        Me.lbOut20mAEnd.TabIndex = 25
        Me.lbOut20mAEnd.Text = "End (at 100%)"
        Me.lbOut20mAEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbOut20mAAnf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbOut20mAAnf.Location = New System.Drawing.Point(15, 45)
        Me.lbOut20mAAnf.Name = "lbOut20mAAnf"
        Me.lbOut20mAAnf.Size = New System.Drawing.Size(120, 25)
        Me.lbOut20mAAnf.TabIndex = 23
        Me.lbOut20mAAnf.Text = "Begin (at 0%)"
        Me.lbOut20mAAnf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.fmBoolOut20mA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fmBoolOut20mA.Location = New System.Drawing.Point(15, 15)
        Me.fmBoolOut20mA.Name = "fmBoolOut20mA"
        Me.fmBoolOut20mA.Size = New System.Drawing.Size(200, 25)
        Me.fmBoolOut20mA.TabIndex = 0
        Me.fmBoolOut20mA.Text = "Position signal enabled"
        Me.TabPagePositioner.Controls.Add(Me.Label9)
        Me.TabPagePositioner.Controls.Add(Me.Label2)
        Me.TabPagePositioner.Controls.Add(Me.lbSRGSollProzEndE)
        Me.TabPagePositioner.Controls.Add(Me.lbSRGSollProzAnfE)
        Me.TabPagePositioner.Controls.Add(Me.lbSRGPosProzEndE)
        Me.TabPagePositioner.Controls.Add(Me.lbSRGPosProzAnfE)
        Me.TabPagePositioner.Controls.Add(Me.Label1)
        Me.TabPagePositioner.Controls.Add(Me.fmPIDPer1)
        Me.TabPagePositioner.Controls.Add(Me.fmPIDMinImp1)
        Me.TabPagePositioner.Controls.Add(Me.fmSRG20mAKorr)
        Me.TabPagePositioner.Controls.Add(Me.fmSRGSteig)
        Me.TabPagePositioner.Controls.Add(Me.fmSRGSollProzEnd)
        Me.TabPagePositioner.Controls.Add(Me.fmSRGSollProzAnf)
        Me.TabPagePositioner.Controls.Add(Me.fmSRGPosProzEnd)
        Me.TabPagePositioner.Controls.Add(Me.fmSRGPosProzAnf)
        Me.TabPagePositioner.Controls.Add(Me.fmSRGTot)
        Me.TabPagePositioner.Controls.Add(Me.fmSRGPosNot3)
        Me.TabPagePositioner.Controls.Add(Me.fmSRG20mAEnd)
        Me.TabPagePositioner.Controls.Add(Me.fmSRG20mAAnf)
        Me.TabPagePositioner.Controls.Add(Me.Label91)
        Me.TabPagePositioner.Controls.Add(Me.lbPIDPer1)
        Me.TabPagePositioner.Controls.Add(Me.lbPIDMinImp1)
        Me.TabPagePositioner.Controls.Add(Me.lbSRG20mAKorr)
        Me.TabPagePositioner.Controls.Add(Me.Label82)
        Me.TabPagePositioner.Controls.Add(Me.lbSRGSollProzEnd)
        Me.TabPagePositioner.Controls.Add(Me.lbSRGPosNot3)
        Me.TabPagePositioner.Controls.Add(Me.lbSRGSollProzAnf)
        Me.TabPagePositioner.Controls.Add(Me.fmBoolSRGUeber)
        Me.TabPagePositioner.Controls.Add(Me.lbSRGPosProzEnd)
        Me.TabPagePositioner.Controls.Add(Me.lbBoolSRGUeber)
        Me.TabPagePositioner.Controls.Add(Me.lbSRGPosProzAnf)
        Me.TabPagePositioner.Controls.Add(Me.lbSRGSteig)
        Me.TabPagePositioner.Controls.Add(Me.lbSRGTot)
        Me.TabPagePositioner.Controls.Add(Me.Label87)
        Me.TabPagePositioner.Controls.Add(Me.Label88)
        Me.TabPagePositioner.Controls.Add(Me.lbSRG20mAEnd)
        Me.TabPagePositioner.Controls.Add(Me.lbSRG20mAAnf)
        Me.TabPagePositioner.Controls.Add(Me.fmBoolSRG)
        Me.TabPagePositioner.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePositioner.Name = "TabPagePositioner"
        Me.TabPagePositioner.Size = New System.Drawing.Size(552, 344)
        Me.TabPagePositioner.TabIndex = 13
        Me.TabPagePositioner.Text = "Positioner"
        Me.TabPagePositioner.UseVisualStyleBackColor = True
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(510, 105)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 25)
        Me.Label9.TabIndex = 126
        Me.Label9.Text = "s"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(245, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 25)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "%"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSRGSollProzEndE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGSollProzEndE.Location = New System.Drawing.Point(510, 227)
        Me.lbSRGSollProzEndE.Name = "lbSRGSollProzEndE"
        Me.lbSRGSollProzEndE.Size = New System.Drawing.Size(40, 25)
        Me.lbSRGSollProzEndE.TabIndex = 124
        Me.lbSRGSollProzEndE.Text = "%"
        Me.lbSRGSollProzEndE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSRGSollProzAnfE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGSollProzAnfE.Location = New System.Drawing.Point(510, 196)
        Me.lbSRGSollProzAnfE.Name = "lbSRGSollProzAnfE"
        Me.lbSRGSollProzAnfE.Size = New System.Drawing.Size(40, 25)
        Me.lbSRGSollProzAnfE.TabIndex = 124
        Me.lbSRGSollProzAnfE.Text = "%"
        Me.lbSRGSollProzAnfE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSRGPosProzEndE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGPosProzEndE.Location = New System.Drawing.Point(510, 166)
        Me.lbSRGPosProzEndE.Name = "lbSRGPosProzEndE"
        Me.lbSRGPosProzEndE.Size = New System.Drawing.Size(40, 25)
        Me.lbSRGPosProzEndE.TabIndex = 124
        Me.lbSRGPosProzEndE.Text = "%"
        Me.lbSRGPosProzEndE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSRGPosProzAnfE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRGPosProzAnfE.Location = New System.Drawing.Point(510, 135)
        Me.lbSRGPosProzAnfE.Name = "lbSRGPosProzAnfE"
        Me.lbSRGPosProzAnfE.Size = New System.Drawing.Size(40, 25)
        Me.lbSRGPosProzAnfE.TabIndex = 124
        Me.lbSRGPosProzAnfE.Text = "%"
        Me.lbSRGPosProzAnfE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(245, 105)
        Me.Label1.Name = "Label1"
    End Sub

End Class
End Namespace
