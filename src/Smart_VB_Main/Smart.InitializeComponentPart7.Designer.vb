Imports System.Threading

Namespace Smart_VB_Main
    Partial Public Class Smart
        Inherits System.Windows.Forms.Form

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart7()
            '
            'fmfZuOrt
            '
            Me.fmfZuOrt.Size = New System.Drawing.Size(100, 20)
            Me.fmfZuOrt.TabIndex = 66
            Me.fmfZuOrt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.fmfZuOrt.Value = New Decimal(New Integer() {100, 0, 0, 0})
            '
            'lbfZuNotE
            '
            Me.lbfZuNotE.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfZuNotE.Location = New System.Drawing.Point(510, 75)
            Me.lbfZuNotE.Name = "lbfZuNotE"
            Me.lbfZuNotE.Size = New System.Drawing.Size(40, 25)
            Me.lbfZuNotE.TabIndex = 61
            Me.lbfZuNotE.Text = "%"
            Me.lbfZuNotE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lbfZuFernE
            '
            Me.lbfZuFernE.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfZuFernE.Location = New System.Drawing.Point(510, 45)
            Me.lbfZuFernE.Name = "lbfZuFernE"
            Me.lbfZuFernE.Size = New System.Drawing.Size(40, 25)
            Me.lbfZuFernE.TabIndex = 60
            Me.lbfZuFernE.Text = "%"
            Me.lbfZuFernE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lbfZuOrtE
            '
            Me.lbfZuOrtE.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfZuOrtE.Location = New System.Drawing.Point(510, 15)
            Me.lbfZuOrtE.Name = "lbfZuOrtE"
            Me.lbfZuOrtE.Size = New System.Drawing.Size(40, 25)
            Me.lbfZuOrtE.TabIndex = 59
            Me.lbfZuOrtE.Text = "%"
            Me.lbfZuOrtE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lbfZuNot
            '
            Me.lbfZuNot.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfZuNot.Location = New System.Drawing.Point(280, 75)
            Me.lbfZuNot.Name = "lbfZuNot"
            Me.lbfZuNot.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbfZuNot.Size = New System.Drawing.Size(120, 25)
            Me.lbfZuNot.TabIndex = 58
            Me.lbfZuNot.Text = "EMERGENCY CLOSE"
            Me.lbfZuNot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbfZuFern
            '
            Me.lbfZuFern.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfZuFern.Location = New System.Drawing.Point(280, 45)
            Me.lbfZuFern.Name = "lbfZuFern"
            Me.lbfZuFern.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbfZuFern.Size = New System.Drawing.Size(120, 25)
            Me.lbfZuFern.TabIndex = 57
            Me.lbfZuFern.Text = "REMOTE CLOSE"
            Me.lbfZuFern.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbfZuOrt
            '
            Me.lbfZuOrt.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfZuOrt.Location = New System.Drawing.Point(280, 15)
            Me.lbfZuOrt.Name = "lbfZuOrt"
            Me.lbfZuOrt.Size = New System.Drawing.Size(120, 25)
            Me.lbfZuOrt.TabIndex = 56
            Me.lbfZuOrt.Text = "LOCAL CLOSE"
            Me.lbfZuOrt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'fmfMin
            '
            Me.fmfMin.DecimalPlaces = 2
            Me.fmfMin.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
            Me.fmfMin.Location = New System.Drawing.Point(140, 139)
            Me.fmfMin.Name = "fmfMin"
            Me.fmfMin.Size = New System.Drawing.Size(100, 20)
            Me.fmfMin.TabIndex = 55
            Me.fmfMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.fmfMin.Value = New Decimal(New Integer() {100, 0, 0, 0})
            '
            'fmfDicht
            '
            Me.fmfDicht.DecimalPlaces = 2
            Me.fmfDicht.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
            Me.fmfDicht.Location = New System.Drawing.Point(141, 109)
            Me.fmfDicht.Name = "fmfDicht"
            Me.fmfDicht.Size = New System.Drawing.Size(100, 20)
            Me.fmfDicht.TabIndex = 54
            Me.fmfDicht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.fmfDicht.Value = New Decimal(New Integer() {100, 0, 0, 0})
            '
            'fmfAufNot
            '
            Me.fmfAufNot.DecimalPlaces = 2
            Me.fmfAufNot.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
            Me.fmfAufNot.Location = New System.Drawing.Point(141, 79)
            Me.fmfAufNot.Name = "fmfAufNot"
            Me.fmfAufNot.Size = New System.Drawing.Size(100, 20)
            Me.fmfAufNot.TabIndex = 53
            Me.fmfAufNot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.fmfAufNot.Value = New Decimal(New Integer() {100, 0, 0, 0})
            '
            'fmfAufFern
            '
            Me.fmfAufFern.DecimalPlaces = 2
            Me.fmfAufFern.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
            Me.fmfAufFern.Location = New System.Drawing.Point(141, 49)
            Me.fmfAufFern.Name = "fmfAufFern"
            Me.fmfAufFern.Size = New System.Drawing.Size(100, 20)
            Me.fmfAufFern.TabIndex = 52
            Me.fmfAufFern.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.fmfAufFern.Value = New Decimal(New Integer() {100, 0, 0, 0})
            '
            'fmfAufOrt
            '
            Me.fmfAufOrt.DecimalPlaces = 2
            Me.fmfAufOrt.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
            Me.fmfAufOrt.Location = New System.Drawing.Point(140, 19)
            Me.fmfAufOrt.Name = "fmfAufOrt"
            Me.fmfAufOrt.Size = New System.Drawing.Size(100, 20)
            Me.fmfAufOrt.TabIndex = 51
            Me.fmfAufOrt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.fmfAufOrt.Value = New Decimal(New Integer() {100, 0, 0, 0})
            '
            'lbfMinE
            '
            Me.lbfMinE.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfMinE.Location = New System.Drawing.Point(245, 139)
            Me.lbfMinE.Name = "lbfMinE"
            Me.lbfMinE.Size = New System.Drawing.Size(40, 25)
            Me.lbfMinE.TabIndex = 50
            Me.lbfMinE.Text = "%"
            Me.lbfMinE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lbfMin
            '
            Me.lbfMin.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfMin.Location = New System.Drawing.Point(15, 135)
            Me.lbfMin.Name = "lbfMin"
            Me.lbfMin.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbfMin.Size = New System.Drawing.Size(120, 25)
            Me.lbfMin.TabIndex = 49
            Me.lbfMin.Text = "Minimal"
            Me.lbfMin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbfDichtE
            '
            Me.lbfDichtE.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfDichtE.Location = New System.Drawing.Point(245, 109)
            Me.lbfDichtE.Name = "lbfDichtE"
            Me.lbfDichtE.Size = New System.Drawing.Size(40, 25)
            Me.lbfDichtE.TabIndex = 48
            Me.lbfDichtE.Text = "%"
            Me.lbfDichtE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lbfDicht
            '
            Me.lbfDicht.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfDicht.Location = New System.Drawing.Point(15, 105)
            Me.lbfDicht.Name = "lbfDicht"
            Me.lbfDicht.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbfDicht.Size = New System.Drawing.Size(120, 25)
            Me.lbfDicht.TabIndex = 47
            Me.lbfDicht.Text = "torquedep. oper."
            Me.lbfDicht.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbfAufNotE
            '
            Me.lbfAufNotE.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfAufNotE.Location = New System.Drawing.Point(245, 79)
            Me.lbfAufNotE.Name = "lbfAufNotE"
            Me.lbfAufNotE.Size = New System.Drawing.Size(40, 25)
            Me.lbfAufNotE.TabIndex = 46
            Me.lbfAufNotE.Text = "%"
            Me.lbfAufNotE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lbfAufFernE
            '
            Me.lbfAufFernE.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfAufFernE.Location = New System.Drawing.Point(245, 49)
            Me.lbfAufFernE.Name = "lbfAufFernE"
            Me.lbfAufFernE.Size = New System.Drawing.Size(40, 25)
            Me.lbfAufFernE.TabIndex = 45
            Me.lbfAufFernE.Text = "%"
            Me.lbfAufFernE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lbfAufOrtE
            '
            Me.lbfAufOrtE.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfAufOrtE.Location = New System.Drawing.Point(245, 19)
            Me.lbfAufOrtE.Name = "lbfAufOrtE"
            Me.lbfAufOrtE.Size = New System.Drawing.Size(40, 25)
            Me.lbfAufOrtE.TabIndex = 44
            Me.lbfAufOrtE.Text = "%"
            Me.lbfAufOrtE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lbfAufNot
            '
            Me.lbfAufNot.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfAufNot.Location = New System.Drawing.Point(15, 75)
            Me.lbfAufNot.Name = "lbfAufNot"
            Me.lbfAufNot.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbfAufNot.Size = New System.Drawing.Size(120, 25)
            Me.lbfAufNot.TabIndex = 43
            Me.lbfAufNot.Text = "EMERGENCY OPEN"
            Me.lbfAufNot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbfAufFern
            '
            Me.lbfAufFern.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfAufFern.Location = New System.Drawing.Point(15, 45)
            Me.lbfAufFern.Name = "lbfAufFern"
            Me.lbfAufFern.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbfAufFern.Size = New System.Drawing.Size(120, 25)
            Me.lbfAufFern.TabIndex = 42
            Me.lbfAufFern.Text = "REMOTE OPEN"
            Me.lbfAufFern.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbfAufOrt
            '
            Me.lbfAufOrt.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbfAufOrt.Location = New System.Drawing.Point(15, 15)
            Me.lbfAufOrt.Name = "lbfAufOrt"
            Me.lbfAufOrt.Size = New System.Drawing.Size(120, 25)
            Me.lbfAufOrt.TabIndex = 41
            Me.lbfAufOrt.Text = "LOCAL OPEN"
            Me.lbfAufOrt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'TabPageRamp
            '
            Me.TabPageRamp.Controls.Add(Me.fmRampNot)
            Me.TabPageRamp.Controls.Add(Me.fmRampFern)
            Me.TabPageRamp.Controls.Add(Me.fmRampOrt)
            Me.TabPageRamp.Controls.Add(Me.lbRampNotE)
            Me.TabPageRamp.Controls.Add(Me.lbRampFernE)
            Me.TabPageRamp.Controls.Add(Me.lbRampOrtE)
            Me.TabPageRamp.Controls.Add(Me.lbRampNot)
            Me.TabPageRamp.Controls.Add(Me.lbRampFern)
            Me.TabPageRamp.Controls.Add(Me.lbRampOrt)
            Me.TabPageRamp.Location = New System.Drawing.Point(4, 58)
            Me.TabPageRamp.Name = "TabPageRamp"
            Me.TabPageRamp.Size = New System.Drawing.Size(552, 308)
            Me.TabPageRamp.TabIndex = 26
            Me.TabPageRamp.Text = "Ramp"
            Me.TabPageRamp.UseVisualStyleBackColor = True
            '
            'fmRampNot
            '
            Me.fmRampNot.DecimalPlaces = 2
            Me.fmRampNot.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
            Me.fmRampNot.Location = New System.Drawing.Point(140, 79)
            Me.fmRampNot.Name = "fmRampNot"
            Me.fmRampNot.Size = New System.Drawing.Size(100, 20)
            Me.fmRampNot.TabIndex = 68
            Me.fmRampNot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.fmRampNot.Value = New Decimal(New Integer() {100, 0, 0, 0})
            '
            'fmRampFern
            '
            Me.fmRampFern.DecimalPlaces = 2
            Me.fmRampFern.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
            Me.fmRampFern.Location = New System.Drawing.Point(140, 49)
            Me.fmRampFern.Name = "fmRampFern"
            Me.fmRampFern.Size = New System.Drawing.Size(100, 20)
            Me.fmRampFern.TabIndex = 67
            Me.fmRampFern.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.fmRampFern.Value = New Decimal(New Integer() {100, 0, 0, 0})
            '
            'fmRampOrt
            '
            Me.fmRampOrt.DecimalPlaces = 2
            Me.fmRampOrt.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
            Me.fmRampOrt.Location = New System.Drawing.Point(140, 19)
            Me.fmRampOrt.Name = "fmRampOrt"
            Me.fmRampOrt.Size = New System.Drawing.Size(100, 20)
            Me.fmRampOrt.TabIndex = 66
            Me.fmRampOrt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.fmRampOrt.Value = New Decimal(New Integer() {100, 0, 0, 0})
            '
            'lbRampNotE
            '
            Me.lbRampNotE.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRampNotE.Location = New System.Drawing.Point(245, 75)
            Me.lbRampNotE.Name = "lbRampNotE"
            Me.lbRampNotE.Size = New System.Drawing.Size(40, 25)
            Me.lbRampNotE.TabIndex = 61
            Me.lbRampNotE.Text = "%"
            Me.lbRampNotE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lbRampFernE
            '
            Me.lbRampFernE.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRampFernE.Location = New System.Drawing.Point(245, 45)
            Me.lbRampFernE.Name = "lbRampFernE"
            Me.lbRampFernE.Size = New System.Drawing.Size(40, 25)
            Me.lbRampFernE.TabIndex = 60
            Me.lbRampFernE.Text = "%"
            Me.lbRampFernE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lbRampOrtE
            '
            Me.lbRampOrtE.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRampOrtE.Location = New System.Drawing.Point(245, 15)
            Me.lbRampOrtE.Name = "lbRampOrtE"
            Me.lbRampOrtE.Size = New System.Drawing.Size(40, 25)
            Me.lbRampOrtE.TabIndex = 59
            Me.lbRampOrtE.Text = "%"
            Me.lbRampOrtE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lbRampNot
            '
            Me.lbRampNot.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRampNot.Location = New System.Drawing.Point(15, 75)
            Me.lbRampNot.Name = "lbRampNot"
            Me.lbRampNot.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbRampNot.Size = New System.Drawing.Size(120, 25)
            Me.lbRampNot.TabIndex = 58
            Me.lbRampNot.Text = "EMERGENCY"
            Me.lbRampNot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbRampFern
            '
            Me.lbRampFern.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRampFern.Location = New System.Drawing.Point(15, 45)
            Me.lbRampFern.Name = "lbRampFern"
            Me.lbRampFern.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbRampFern.Size = New System.Drawing.Size(120, 25)
            Me.lbRampFern.TabIndex = 57
            Me.lbRampFern.Text = "REMOTE"
            Me.lbRampFern.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbRampOrt
            '
            Me.lbRampOrt.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRampOrt.Location = New System.Drawing.Point(15, 15)
            Me.lbRampOrt.Name = "lbRampOrt"
            Me.lbRampOrt.Size = New System.Drawing.Size(120, 25)
            Me.lbRampOrt.TabIndex = 56
            Me.lbRampOrt.Text = "LOCAL"
            Me.lbRampOrt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'TabPageInput
            '
            Me.TabPageInput.Controls.Add(Me.fmFernInput8)
            Me.TabPageInput.Controls.Add(Me.lbFernInput8)
            Me.TabPageInput.Controls.Add(Me.fmFernInput7)
            Me.TabPageInput.Controls.Add(Me.fmFernInput6)
            Me.TabPageInput.Controls.Add(Me.lbFernInput7)
            Me.TabPageInput.Controls.Add(Me.lbFernInput6)
            Me.TabPageInput.Controls.Add(Me.fmFernInput5)
            Me.TabPageInput.Controls.Add(Me.fmFernInput3)
            Me.TabPageInput.Controls.Add(Me.fmFernInput4)
            Me.TabPageInput.Controls.Add(Me.fmFernInput2)
            Me.TabPageInput.Controls.Add(Me.fmFernInput1)
            Me.TabPageInput.Controls.Add(Me.lbFernInput5)
            Me.TabPageInput.Controls.Add(Me.lbFernInput4)
            Me.TabPageInput.Controls.Add(Me.lbFernInput3)
            Me.TabPageInput.Controls.Add(Me.lbFernInput2)
            Me.TabPageInput.Controls.Add(Me.lbFernInput1)
            Me.TabPageInput.Location = New System.Drawing.Point(4, 58)
            Me.TabPageInput.Name = "TabPageInput"
            Me.TabPageInput.Size = New System.Drawing.Size(552, 308)
            Me.TabPageInput.TabIndex = 9
            Me.TabPageInput.Text = "Binary input"
            Me.TabPageInput.UseVisualStyleBackColor = True
            '
            'fmFernInput8
            '
            Me.fmFernInput8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmFernInput8.ItemHeight = 13
            Me.fmFernInput8.Location = New System.Drawing.Point(141, 230)
            Me.fmFernInput8.Name = "fmFernInput8"
            Me.fmFernInput8.Size = New System.Drawing.Size(130, 21)
            Me.fmFernInput8.TabIndex = 54
            '
            'lbFernInput8
            '
            Me.lbFernInput8.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbFernInput8.Location = New System.Drawing.Point(16, 227)
            Me.lbFernInput8.Name = "lbFernInput8"
            Me.lbFernInput8.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbFernInput8.Size = New System.Drawing.Size(120, 25)
            Me.lbFernInput8.TabIndex = 55
            Me.lbFernInput8.Text = "Input 8"
            Me.lbFernInput8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'fmFernInput7
            '
            Me.fmFernInput7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmFernInput7.ItemHeight = 13
            Me.fmFernInput7.Location = New System.Drawing.Point(140, 199)
            Me.fmFernInput7.Name = "fmFernInput7"
            Me.fmFernInput7.Size = New System.Drawing.Size(130, 21)
            Me.fmFernInput7.TabIndex = 51
            '
            'fmFernInput6
            '
            Me.fmFernInput6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmFernInput6.ItemHeight = 13
            Me.fmFernInput6.Location = New System.Drawing.Point(140, 169)
            Me.fmFernInput6.Name = "fmFernInput6"
            Me.fmFernInput6.Size = New System.Drawing.Size(130, 21)
            Me.fmFernInput6.TabIndex = 50
            '
            'lbFernInput7
            '
            Me.lbFernInput7.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbFernInput7.Location = New System.Drawing.Point(15, 196)
            Me.lbFernInput7.Name = "lbFernInput7"
            Me.lbFernInput7.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbFernInput7.Size = New System.Drawing.Size(120, 25)
            Me.lbFernInput7.TabIndex = 53
            Me.lbFernInput7.Text = "Input 7"
            Me.lbFernInput7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbFernInput6
            '
            Me.lbFernInput6.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbFernInput6.Location = New System.Drawing.Point(15, 166)
            Me.lbFernInput6.Name = "lbFernInput6"
            Me.lbFernInput6.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbFernInput6.Size = New System.Drawing.Size(120, 25)
            Me.lbFernInput6.TabIndex = 52
            Me.lbFernInput6.Text = "Input 6"
            Me.lbFernInput6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'fmFernInput5
            '
            Me.fmFernInput5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmFernInput5.ItemHeight = 13
            Me.fmFernInput5.Location = New System.Drawing.Point(140, 138)
            Me.fmFernInput5.Name = "fmFernInput5"
            Me.fmFernInput5.Size = New System.Drawing.Size(130, 21)
            Me.fmFernInput5.TabIndex = 4
            '
            'fmFernInput3
            '
            Me.fmFernInput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmFernInput3.ItemHeight = 13
            Me.fmFernInput3.Location = New System.Drawing.Point(140, 78)
            Me.fmFernInput3.Name = "fmFernInput3"
            Me.fmFernInput3.Size = New System.Drawing.Size(130, 21)
            Me.fmFernInput3.TabIndex = 2
            '
            'fmFernInput4
            '
            Me.fmFernInput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmFernInput4.ItemHeight = 13
            Me.fmFernInput4.Location = New System.Drawing.Point(140, 108)
            Me.fmFernInput4.Name = "fmFernInput4"
            Me.fmFernInput4.Size = New System.Drawing.Size(130, 21)
            Me.fmFernInput4.TabIndex = 3
            '
            'fmFernInput2
            '
            Me.fmFernInput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmFernInput2.ItemHeight = 13
            Me.fmFernInput2.Items.AddRange(New Object() {"No function", "Open", "Close", "Stop", "Open lock", "Close lock", "Emerg. Open", "Emerg. Close", "Release", "Open/Close", "Close/Open", "Poitioner on", "Open inv.", "Close inv.", "Stop inv.", "Open lock inv.", "Close lock inv.", "Em. Open inv.", "Em. Close inv.", "Block", "Positioner off"})
            Me.fmFernInput2.Location = New System.Drawing.Point(141, 48)
            Me.fmFernInput2.Name = "fmFernInput2"
            Me.fmFernInput2.Size = New System.Drawing.Size(130, 21)
            Me.fmFernInput2.TabIndex = 1
            '
            'fmFernInput1
            '
            Me.fmFernInput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmFernInput1.ItemHeight = 13
            Me.fmFernInput1.Items.AddRange(New Object() {"No function", "Open", "Close", "Stop", "Open lock", "Close lock", "Emerg. Open", "Emerg. Close", "Release", "Open/Close", "Close/Open", "Poitioner on", "Open inv.", "Close inv.", "Stop inv.", "Open lock inv.", "Close lock inv.", "Em. Open inv.", "Em. Close inv.", "Block", "Positioner off"})
            Me.fmFernInput1.Location = New System.Drawing.Point(140, 18)
            Me.fmFernInput1.Name = "fmFernInput1"
            Me.fmFernInput1.Size = New System.Drawing.Size(130, 21)
            Me.fmFernInput1.TabIndex = 0
            '
            'lbFernInput5
            '
            Me.lbFernInput5.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbFernInput5.Location = New System.Drawing.Point(15, 135)
            Me.lbFernInput5.Name = "lbFernInput5"
            Me.lbFernInput5.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbFernInput5.Size = New System.Drawing.Size(120, 25)
            Me.lbFernInput5.TabIndex = 49
            Me.lbFernInput5.Text = "Input 5"
            Me.lbFernInput5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbFernInput4
            '
            Me.lbFernInput4.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbFernInput4.Location = New System.Drawing.Point(15, 105)
            Me.lbFernInput4.Name = "lbFernInput4"
            Me.lbFernInput4.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbFernInput4.Size = New System.Drawing.Size(120, 25)
            Me.lbFernInput4.TabIndex = 46
            Me.lbFernInput4.Text = "Input 4"
            Me.lbFernInput4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbFernInput3
            '
            Me.lbFernInput3.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbFernInput3.Location = New System.Drawing.Point(15, 75)
            Me.lbFernInput3.Name = "lbFernInput3"
            Me.lbFernInput3.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbFernInput3.Size = New System.Drawing.Size(120, 25)
            Me.lbFernInput3.TabIndex = 41
            Me.lbFernInput3.Text = "Input 3"
            Me.lbFernInput3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbFernInput2
            '
            Me.lbFernInput2.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbFernInput2.Location = New System.Drawing.Point(15, 45)
            Me.lbFernInput2.Name = "lbFernInput2"
            Me.lbFernInput2.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbFernInput2.Size = New System.Drawing.Size(120, 25)
            Me.lbFernInput2.TabIndex = 39
            Me.lbFernInput2.Text = "Input 2"
            Me.lbFernInput2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbFernInput1
            '
            Me.lbFernInput1.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbFernInput1.Location = New System.Drawing.Point(15, 15)
            Me.lbFernInput1.Name = "lbFernInput1"
            Me.lbFernInput1.Size = New System.Drawing.Size(120, 25)
            Me.lbFernInput1.TabIndex = 37
            Me.lbFernInput1.Text = "Input 1"
            Me.lbFernInput1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'TabPageOutput2
            '
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut6Conf)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut6Conf)
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut6Mask)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut6Mask)
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut5Conf)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut5Conf)
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut4Conf)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut4Conf)
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut3Conf)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut3Conf)
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut2Conf)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut2Conf)
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut1Conf)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut1Conf)
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut5Mask)
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut3Mask)
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut4Mask)
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut2Mask)
            Me.TabPageOutput2.Controls.Add(Me.fmRelOut1Mask)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut5Mask)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut4Mask)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut3Mask)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut2Mask)
            Me.TabPageOutput2.Controls.Add(Me.lbRelOut1Mask)
            Me.TabPageOutput2.Location = New System.Drawing.Point(4, 58)
            Me.TabPageOutput2.Name = "TabPageOutput2"
            Me.TabPageOutput2.Size = New System.Drawing.Size(552, 308)
            Me.TabPageOutput2.TabIndex = 28
            Me.TabPageOutput2.Text = "Relais Ausgänge"
            Me.TabPageOutput2.UseVisualStyleBackColor = True
            '
            'fmRelOut6Conf
            '
            Me.fmRelOut6Conf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut6Conf.ItemHeight = 13
            Me.fmRelOut6Conf.Location = New System.Drawing.Point(405, 169)
            Me.fmRelOut6Conf.Name = "fmRelOut6Conf"
            Me.fmRelOut6Conf.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut6Conf.TabIndex = 89
            '
            'lbRelOut6Conf
            '
            Me.lbRelOut6Conf.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRelOut6Conf.Location = New System.Drawing.Point(280, 165)
            Me.lbRelOut6Conf.Name = "lbRelOut6Conf"
            Me.lbRelOut6Conf.Size = New System.Drawing.Size(120, 25)
            Me.lbRelOut6Conf.TabIndex = 101
            Me.lbRelOut6Conf.Text = "Conf."
            Me.lbRelOut6Conf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'fmRelOut6Mask
            '
            Me.fmRelOut6Mask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut6Mask.ItemHeight = 13
            Me.fmRelOut6Mask.Location = New System.Drawing.Point(140, 169)
            Me.fmRelOut6Mask.Name = "fmRelOut6Mask"
            Me.fmRelOut6Mask.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut6Mask.TabIndex = 83
            '
            'lbRelOut6Mask
            '
            Me.lbRelOut6Mask.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRelOut6Mask.Location = New System.Drawing.Point(15, 165)
            Me.lbRelOut6Mask.Name = "lbRelOut6Mask"
            Me.lbRelOut6Mask.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbRelOut6Mask.Size = New System.Drawing.Size(120, 25)
            Me.lbRelOut6Mask.TabIndex = 100
            Me.lbRelOut6Mask.Text = "Output 6"
            Me.lbRelOut6Mask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'fmRelOut5Conf
            '
            Me.fmRelOut5Conf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut5Conf.ItemHeight = 13
            Me.fmRelOut5Conf.Location = New System.Drawing.Point(405, 139)
            Me.fmRelOut5Conf.Name = "fmRelOut5Conf"
            Me.fmRelOut5Conf.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut5Conf.TabIndex = 88
            '
            'lbRelOut5Conf
            '
            Me.lbRelOut5Conf.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRelOut5Conf.Location = New System.Drawing.Point(280, 135)
            Me.lbRelOut5Conf.Name = "lbRelOut5Conf"
            Me.lbRelOut5Conf.Size = New System.Drawing.Size(120, 25)
            Me.lbRelOut5Conf.TabIndex = 99
            Me.lbRelOut5Conf.Text = "Conf."
            Me.lbRelOut5Conf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'fmRelOut4Conf
            '
            Me.fmRelOut4Conf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut4Conf.ItemHeight = 13
            Me.fmRelOut4Conf.Location = New System.Drawing.Point(405, 109)
            Me.fmRelOut4Conf.Name = "fmRelOut4Conf"
            Me.fmRelOut4Conf.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut4Conf.TabIndex = 87
            '
            'lbRelOut4Conf
            '
            Me.lbRelOut4Conf.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRelOut4Conf.Location = New System.Drawing.Point(280, 105)
            Me.lbRelOut4Conf.Name = "lbRelOut4Conf"
            Me.lbRelOut4Conf.Size = New System.Drawing.Size(120, 25)
            Me.lbRelOut4Conf.TabIndex = 98
            Me.lbRelOut4Conf.Text = "Conf."
            Me.lbRelOut4Conf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'fmRelOut3Conf
            '
            Me.fmRelOut3Conf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut3Conf.ItemHeight = 13
            Me.fmRelOut3Conf.Location = New System.Drawing.Point(405, 79)
            Me.fmRelOut3Conf.Name = "fmRelOut3Conf"
            Me.fmRelOut3Conf.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut3Conf.TabIndex = 86
            '
            'lbRelOut3Conf
            '
            Me.lbRelOut3Conf.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRelOut3Conf.Location = New System.Drawing.Point(280, 75)
            Me.lbRelOut3Conf.Name = "lbRelOut3Conf"
            Me.lbRelOut3Conf.Size = New System.Drawing.Size(120, 25)
            Me.lbRelOut3Conf.TabIndex = 97
            Me.lbRelOut3Conf.Text = "Conf."
            Me.lbRelOut3Conf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'fmRelOut2Conf
            '
            Me.fmRelOut2Conf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut2Conf.ItemHeight = 13
            Me.fmRelOut2Conf.Location = New System.Drawing.Point(405, 49)
            Me.fmRelOut2Conf.Name = "fmRelOut2Conf"
            Me.fmRelOut2Conf.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut2Conf.TabIndex = 85
            '
            'lbRelOut2Conf
            '
            Me.lbRelOut2Conf.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRelOut2Conf.Location = New System.Drawing.Point(280, 45)
            Me.lbRelOut2Conf.Name = "lbRelOut2Conf"
            Me.lbRelOut2Conf.Size = New System.Drawing.Size(120, 25)
            Me.lbRelOut2Conf.TabIndex = 96
            Me.lbRelOut2Conf.Text = "Conf."
            Me.lbRelOut2Conf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'fmRelOut1Conf
            '
            Me.fmRelOut1Conf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut1Conf.ItemHeight = 13
            Me.fmRelOut1Conf.Location = New System.Drawing.Point(405, 20)
            Me.fmRelOut1Conf.Name = "fmRelOut1Conf"
            Me.fmRelOut1Conf.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut1Conf.TabIndex = 84
            '
            'lbRelOut1Conf
            '
            Me.lbRelOut1Conf.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRelOut1Conf.Location = New System.Drawing.Point(280, 15)
            Me.lbRelOut1Conf.Name = "lbRelOut1Conf"
            Me.lbRelOut1Conf.Size = New System.Drawing.Size(120, 25)
            Me.lbRelOut1Conf.TabIndex = 95
            Me.lbRelOut1Conf.Text = "Conf."
            Me.lbRelOut1Conf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'fmRelOut5Mask
            '
            Me.fmRelOut5Mask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut5Mask.ItemHeight = 13
            Me.fmRelOut5Mask.Location = New System.Drawing.Point(140, 139)
            Me.fmRelOut5Mask.Name = "fmRelOut5Mask"
            Me.fmRelOut5Mask.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut5Mask.TabIndex = 82
            '
            'fmRelOut3Mask
            '
            Me.fmRelOut3Mask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut3Mask.ItemHeight = 13
            Me.fmRelOut3Mask.Location = New System.Drawing.Point(140, 79)
            Me.fmRelOut3Mask.Name = "fmRelOut3Mask"
            Me.fmRelOut3Mask.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut3Mask.TabIndex = 80
            '
            'fmRelOut4Mask
            '
            Me.fmRelOut4Mask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut4Mask.ItemHeight = 13
            Me.fmRelOut4Mask.Location = New System.Drawing.Point(140, 109)
            Me.fmRelOut4Mask.Name = "fmRelOut4Mask"
            Me.fmRelOut4Mask.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut4Mask.TabIndex = 81
            '
            'fmRelOut2Mask
            '
            Me.fmRelOut2Mask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut2Mask.ItemHeight = 13
            Me.fmRelOut2Mask.Location = New System.Drawing.Point(140, 49)
            Me.fmRelOut2Mask.Name = "fmRelOut2Mask"
            Me.fmRelOut2Mask.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut2Mask.TabIndex = 79
            '
            'fmRelOut1Mask
            '
            Me.fmRelOut1Mask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.fmRelOut1Mask.ItemHeight = 13
            Me.fmRelOut1Mask.Location = New System.Drawing.Point(140, 19)
            Me.fmRelOut1Mask.Name = "fmRelOut1Mask"
            Me.fmRelOut1Mask.Size = New System.Drawing.Size(130, 21)
            Me.fmRelOut1Mask.TabIndex = 78
            '
            'lbRelOut5Mask
            '
            Me.lbRelOut5Mask.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRelOut5Mask.Location = New System.Drawing.Point(15, 135)
            Me.lbRelOut5Mask.Name = "lbRelOut5Mask"
            Me.lbRelOut5Mask.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbRelOut5Mask.Size = New System.Drawing.Size(120, 25)
            Me.lbRelOut5Mask.TabIndex = 94
            Me.lbRelOut5Mask.Text = "Output 5"
            Me.lbRelOut5Mask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lbRelOut4Mask
            '
            Me.lbRelOut4Mask.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.lbRelOut4Mask.Location = New System.Drawing.Point(15, 105)
            Me.lbRelOut4Mask.Name = "lbRelOut4Mask"
            Me.lbRelOut4Mask.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lbRelOut4Mask.Size = New System.Drawing.Size(120, 25)
            Me.lbRelOut4Mask.TabIndex = 93
        End Sub

    End Class

End Namespace
