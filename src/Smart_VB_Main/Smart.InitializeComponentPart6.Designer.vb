Namespace Smart_VB_Main
Partial Public Class Smart
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'fmTable1
        '
        Me.fmTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.fmTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.fmTable1.Location = New System.Drawing.Point(123, 8)
        Me.fmTable1.Name = "fmTable1"
        Me.fmTable1.RowCount = 1
        Me.fmTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 245.0!))
        Me.fmTable1.Size = New System.Drawing.Size(421, 245)
        Me.fmTable1.TabIndex = 95
        '
        'TabPageCharacteristics
        '
        Me.TabPageCharacteristics.Controls.Add(Me.myStandardPath)
        Me.TabPageCharacteristics.Controls.Add(Me.V43)
        Me.TabPageCharacteristics.Controls.Add(Me.V42)
        Me.TabPageCharacteristics.Controls.Add(Me.V41)
        Me.TabPageCharacteristics.Controls.Add(Me.V40)
        Me.TabPageCharacteristics.Controls.Add(Me.V39)
        Me.TabPageCharacteristics.Controls.Add(Me.V38)
        Me.TabPageCharacteristics.Controls.Add(Me.V37)
        Me.TabPageCharacteristics.Controls.Add(Me.V36)
        Me.TabPageCharacteristics.Controls.Add(Me.V35)
        Me.TabPageCharacteristics.Controls.Add(Me.V34)
        Me.TabPageCharacteristics.Controls.Add(Me.V33)
        Me.TabPageCharacteristics.Controls.Add(Me.V32)
        Me.TabPageCharacteristics.Controls.Add(Me.V31)
        Me.TabPageCharacteristics.Controls.Add(Me.V30)
        Me.TabPageCharacteristics.Controls.Add(Me.V29)
        Me.TabPageCharacteristics.Controls.Add(Me.V28)
        Me.TabPageCharacteristics.Controls.Add(Me.V27)
        Me.TabPageCharacteristics.Controls.Add(Me.V26)
        Me.TabPageCharacteristics.Controls.Add(Me.V25)
        Me.TabPageCharacteristics.Controls.Add(Me.V24)
        Me.TabPageCharacteristics.Controls.Add(Me.V23)
        Me.TabPageCharacteristics.Controls.Add(Me.V22)
        Me.TabPageCharacteristics.Controls.Add(Me.V21)
        Me.TabPageCharacteristics.Controls.Add(Me.V20)
        Me.TabPageCharacteristics.Controls.Add(Me.V19)
        Me.TabPageCharacteristics.Controls.Add(Me.V18)
        Me.TabPageCharacteristics.Controls.Add(Me.V17)
        Me.TabPageCharacteristics.Controls.Add(Me.V16)
        Me.TabPageCharacteristics.Controls.Add(Me.V15)
        Me.TabPageCharacteristics.Controls.Add(Me.V14)
        Me.TabPageCharacteristics.Controls.Add(Me.V13)
        Me.TabPageCharacteristics.Controls.Add(Me.V12)
        Me.TabPageCharacteristics.Controls.Add(Me.V11)
        Me.TabPageCharacteristics.Controls.Add(Me.V10)
        Me.TabPageCharacteristics.Controls.Add(Me.V09)
        Me.TabPageCharacteristics.Controls.Add(Me.V08)
        Me.TabPageCharacteristics.Controls.Add(Me.V07)
        Me.TabPageCharacteristics.Controls.Add(Me.V06)
        Me.TabPageCharacteristics.Controls.Add(Me.V05)
        Me.TabPageCharacteristics.Controls.Add(Me.V04)
        Me.TabPageCharacteristics.Controls.Add(Me.V03)
        Me.TabPageCharacteristics.Controls.Add(Me.V02)
        Me.TabPageCharacteristics.Controls.Add(Me.V01)
        Me.TabPageCharacteristics.Controls.Add(Me.V00)
        Me.TabPageCharacteristics.Controls.Add(Me.lbEditCharacteristics)
        Me.TabPageCharacteristics.Controls.Add(Me.fmDrehmoKennZu)
        Me.TabPageCharacteristics.Controls.Add(Me.fmDrehmoKennAuf)
        Me.TabPageCharacteristics.Controls.Add(Me.lbDrehmoKennZu)
        Me.TabPageCharacteristics.Controls.Add(Me.lbDrehmoKennAuf)
        Me.TabPageCharacteristics.Location = New System.Drawing.Point(4, 58)
        Me.TabPageCharacteristics.Name = "TabPageCharacteristics"
        Me.TabPageCharacteristics.Size = New System.Drawing.Size(552, 308)
        Me.TabPageCharacteristics.TabIndex = 21
        Me.TabPageCharacteristics.Text = "Characteristics"
        Me.TabPageCharacteristics.UseVisualStyleBackColor = True
        '
        'myStandardPath
        '
        Me.myStandardPath.Location = New System.Drawing.Point(504, 36)
        Me.myStandardPath.Name = "myStandardPath"
        Me.myStandardPath.Size = New System.Drawing.Size(48, 20)
        Me.myStandardPath.TabIndex = 101
        Me.myStandardPath.Text = "TextBox1"
        Me.myStandardPath.Visible = False
        '
        'V43
        '
        Me.V43.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V43.Location = New System.Drawing.Point(512, 72)
        Me.V43.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V43.Name = "V43"
        Me.V43.Size = New System.Drawing.Size(40, 20)
        Me.V43.TabIndex = 100
        Me.V43.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V43.Visible = False
        '
        'V42
        '
        Me.V42.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V42.Location = New System.Drawing.Point(472, 168)
        Me.V42.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V42.Name = "V42"
        Me.V42.Size = New System.Drawing.Size(40, 20)
        Me.V42.TabIndex = 99
        Me.V42.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V42.Visible = False
        '
        'V41
        '
        Me.V41.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V41.Location = New System.Drawing.Point(472, 144)
        Me.V41.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V41.Name = "V41"
        Me.V41.Size = New System.Drawing.Size(40, 20)
        Me.V41.TabIndex = 98
        Me.V41.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V41.Visible = False
        '
        'V40
        '
        Me.V40.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V40.Location = New System.Drawing.Point(472, 120)
        Me.V40.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V40.Name = "V40"
        Me.V40.Size = New System.Drawing.Size(40, 20)
        Me.V40.TabIndex = 97
        Me.V40.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V40.Visible = False
        '
        'V39
        '
        Me.V39.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V39.Location = New System.Drawing.Point(472, 96)
        Me.V39.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V39.Name = "V39"
        Me.V39.Size = New System.Drawing.Size(40, 20)
        Me.V39.TabIndex = 96
        Me.V39.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V39.Visible = False
        '
        'V38
        '
        Me.V38.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V38.Location = New System.Drawing.Point(472, 72)
        Me.V38.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V38.Name = "V38"
        Me.V38.Size = New System.Drawing.Size(40, 20)
        Me.V38.TabIndex = 95
        Me.V38.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V38.Visible = False
        '
        'V37
        '
        Me.V37.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V37.Location = New System.Drawing.Point(432, 168)
        Me.V37.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V37.Name = "V37"
        Me.V37.Size = New System.Drawing.Size(40, 20)
        Me.V37.TabIndex = 94
        Me.V37.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V37.Visible = False
        '
        'V36
        '
        Me.V36.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V36.Location = New System.Drawing.Point(432, 144)
        Me.V36.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V36.Name = "V36"
        Me.V36.Size = New System.Drawing.Size(40, 20)
        Me.V36.TabIndex = 93
        Me.V36.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V36.Visible = False
        '
        'V35
        '
        Me.V35.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V35.Location = New System.Drawing.Point(432, 120)
        Me.V35.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V35.Name = "V35"
        Me.V35.Size = New System.Drawing.Size(40, 20)
        Me.V35.TabIndex = 92
        Me.V35.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V35.Visible = False
        '
        'V34
        '
        Me.V34.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V34.Location = New System.Drawing.Point(432, 96)
        Me.V34.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V34.Name = "V34"
        Me.V34.Size = New System.Drawing.Size(40, 20)
        Me.V34.TabIndex = 91
        Me.V34.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V34.Visible = False
        '
        'V33
        '
        Me.V33.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V33.Location = New System.Drawing.Point(432, 72)
        Me.V33.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V33.Name = "V33"
        Me.V33.Size = New System.Drawing.Size(40, 20)
        Me.V33.TabIndex = 90
        Me.V33.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V33.Visible = False
        '
        'V32
        '
        Me.V32.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V32.Location = New System.Drawing.Point(392, 168)
        Me.V32.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V32.Name = "V32"
        Me.V32.Size = New System.Drawing.Size(40, 20)
        Me.V32.TabIndex = 89
        Me.V32.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V32.Visible = False
        '
        'V31
        '
        Me.V31.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V31.Location = New System.Drawing.Point(392, 144)
        Me.V31.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V31.Name = "V31"
        Me.V31.Size = New System.Drawing.Size(40, 20)
        Me.V31.TabIndex = 88
        Me.V31.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V31.Visible = False
        '
        'V30
        '
        Me.V30.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V30.Location = New System.Drawing.Point(392, 120)
        Me.V30.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V30.Name = "V30"
        Me.V30.Size = New System.Drawing.Size(40, 20)
        Me.V30.TabIndex = 87
        Me.V30.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V30.Visible = False
        '
        'V29
        '
        Me.V29.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V29.Location = New System.Drawing.Point(392, 96)
        Me.V29.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V29.Name = "V29"
        Me.V29.Size = New System.Drawing.Size(40, 20)
        Me.V29.TabIndex = 86
        Me.V29.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V29.Visible = False
        '
        'V28
        '
        Me.V28.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V28.Location = New System.Drawing.Point(392, 72)
        Me.V28.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V28.Name = "V28"
        Me.V28.Size = New System.Drawing.Size(40, 20)
        Me.V28.TabIndex = 85
        Me.V28.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V28.Visible = False
        '
        'V27
        '
        Me.V27.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V27.Location = New System.Drawing.Point(352, 168)
        Me.V27.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V27.Name = "V27"
        Me.V27.Size = New System.Drawing.Size(40, 20)
        Me.V27.TabIndex = 84
        Me.V27.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V27.Visible = False
        '
        'V26
        '
        Me.V26.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V26.Location = New System.Drawing.Point(352, 144)
        Me.V26.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V26.Name = "V26"
        Me.V26.Size = New System.Drawing.Size(40, 20)
        Me.V26.TabIndex = 83
        Me.V26.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V26.Visible = False
        '
        'V25
        '
        Me.V25.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V25.Location = New System.Drawing.Point(352, 120)
        Me.V25.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V25.Name = "V25"
        Me.V25.Size = New System.Drawing.Size(40, 20)
        Me.V25.TabIndex = 82
        Me.V25.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V25.Visible = False
        '
        'V24
        '
        Me.V24.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V24.Location = New System.Drawing.Point(352, 96)
        Me.V24.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V24.Name = "V24"
        Me.V24.Size = New System.Drawing.Size(40, 20)
        Me.V24.TabIndex = 81
        Me.V24.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V24.Visible = False
        '
        'V23
        '
        Me.V23.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V23.Location = New System.Drawing.Point(352, 72)
        Me.V23.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V23.Name = "V23"
        Me.V23.Size = New System.Drawing.Size(40, 20)
        Me.V23.TabIndex = 80
        Me.V23.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V23.Visible = False
        '
        'V22
        '
        Me.V22.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V22.Location = New System.Drawing.Point(306, 72)
        Me.V22.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V22.Name = "V22"
        Me.V22.Size = New System.Drawing.Size(40, 20)
        Me.V22.TabIndex = 79
        Me.V22.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V22.Visible = False
        '
        'V21
        '
        Me.V21.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V21.Location = New System.Drawing.Point(208, 72)
        Me.V21.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V21.Name = "V21"
        Me.V21.Size = New System.Drawing.Size(40, 20)
        Me.V21.TabIndex = 78
        Me.V21.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V21.Visible = False
        '
        'V20
        '
        Me.V20.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V20.Location = New System.Drawing.Point(168, 168)
        Me.V20.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V20.Name = "V20"
        Me.V20.Size = New System.Drawing.Size(40, 20)
        Me.V20.TabIndex = 77
        Me.V20.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V20.Visible = False
        '
        'V19
        '
        Me.V19.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V19.Location = New System.Drawing.Point(168, 144)
        Me.V19.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V19.Name = "V19"
        Me.V19.Size = New System.Drawing.Size(40, 20)
        Me.V19.TabIndex = 76
        Me.V19.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V19.Visible = False
        '
        'V18
        '
        Me.V18.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V18.Location = New System.Drawing.Point(168, 120)
        Me.V18.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V18.Name = "V18"
        Me.V18.Size = New System.Drawing.Size(40, 20)
        Me.V18.TabIndex = 75
        Me.V18.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V18.Visible = False
        '
        'V17
        '
        Me.V17.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V17.Location = New System.Drawing.Point(168, 96)
        Me.V17.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V17.Name = "V17"
        Me.V17.Size = New System.Drawing.Size(40, 20)
        Me.V17.TabIndex = 74
        Me.V17.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V17.Visible = False
        '
        'V16
        '
        Me.V16.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V16.Location = New System.Drawing.Point(168, 72)
        Me.V16.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V16.Name = "V16"
        Me.V16.Size = New System.Drawing.Size(40, 20)
        Me.V16.TabIndex = 73
        Me.V16.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V16.Visible = False
        '
        'V15
        '
        Me.V15.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V15.Location = New System.Drawing.Point(128, 168)
        Me.V15.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V15.Name = "V15"
        Me.V15.Size = New System.Drawing.Size(40, 20)
        Me.V15.TabIndex = 72
        Me.V15.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V15.Visible = False
        '
        'V14
        '
        Me.V14.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V14.Location = New System.Drawing.Point(128, 144)
        Me.V14.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V14.Name = "V14"
        Me.V14.Size = New System.Drawing.Size(40, 20)
        Me.V14.TabIndex = 71
        Me.V14.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V14.Visible = False
        '
        'V13
        '
        Me.V13.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V13.Location = New System.Drawing.Point(128, 120)
        Me.V13.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V13.Name = "V13"
        Me.V13.Size = New System.Drawing.Size(40, 20)
        Me.V13.TabIndex = 70
        Me.V13.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V13.Visible = False
        '
        'V12
        '
        Me.V12.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V12.Location = New System.Drawing.Point(128, 96)
        Me.V12.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V12.Name = "V12"
        Me.V12.Size = New System.Drawing.Size(40, 20)
        Me.V12.TabIndex = 69
        Me.V12.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V12.Visible = False
        '
        'V11
        '
        Me.V11.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V11.Location = New System.Drawing.Point(128, 72)
        Me.V11.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V11.Name = "V11"
        Me.V11.Size = New System.Drawing.Size(40, 20)
        Me.V11.TabIndex = 68
        Me.V11.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V11.Visible = False
        '
        'V10
        '
        Me.V10.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V10.Location = New System.Drawing.Point(88, 168)
        Me.V10.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V10.Name = "V10"
        Me.V10.Size = New System.Drawing.Size(40, 20)
        Me.V10.TabIndex = 67
        Me.V10.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V10.Visible = False
        '
        'V09
        '
        Me.V09.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V09.Location = New System.Drawing.Point(88, 144)
        Me.V09.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V09.Name = "V09"
        Me.V09.Size = New System.Drawing.Size(40, 20)
        Me.V09.TabIndex = 66
        Me.V09.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V09.Visible = False
        '
        'V08
        '
        Me.V08.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V08.Location = New System.Drawing.Point(88, 120)
        Me.V08.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V08.Name = "V08"
        Me.V08.Size = New System.Drawing.Size(40, 20)
        Me.V08.TabIndex = 65
        Me.V08.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V08.Visible = False
        '
        'V07
        '
        Me.V07.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V07.Location = New System.Drawing.Point(88, 96)
        Me.V07.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V07.Name = "V07"
        Me.V07.Size = New System.Drawing.Size(40, 20)
        Me.V07.TabIndex = 64
        Me.V07.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V07.Visible = False
        '
        'V06
        '
        Me.V06.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V06.Location = New System.Drawing.Point(88, 72)
        Me.V06.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V06.Name = "V06"
        Me.V06.Size = New System.Drawing.Size(40, 20)
        Me.V06.TabIndex = 63
        Me.V06.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V06.Visible = False
        '
        'V05
        '
        Me.V05.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V05.Location = New System.Drawing.Point(48, 168)
        Me.V05.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V05.Name = "V05"
        Me.V05.Size = New System.Drawing.Size(40, 20)
        Me.V05.TabIndex = 62
        Me.V05.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V05.Visible = False
        '
        'V04
        '
        Me.V04.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V04.Location = New System.Drawing.Point(48, 144)
        Me.V04.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V04.Name = "V04"
        Me.V04.Size = New System.Drawing.Size(40, 20)
        Me.V04.TabIndex = 61
        Me.V04.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V04.Visible = False
        '
        'V03
        '
        Me.V03.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V03.Location = New System.Drawing.Point(48, 120)
        Me.V03.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V03.Name = "V03"
        Me.V03.Size = New System.Drawing.Size(40, 20)
        Me.V03.TabIndex = 60
        Me.V03.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V03.Visible = False
        '
        'V02
        '
        Me.V02.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V02.Location = New System.Drawing.Point(48, 96)
        Me.V02.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V02.Name = "V02"
        Me.V02.Size = New System.Drawing.Size(40, 20)
        Me.V02.TabIndex = 59
        Me.V02.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V02.Visible = False
        '
        'V01
        '
        Me.V01.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V01.Location = New System.Drawing.Point(48, 72)
        Me.V01.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V01.Name = "V01"
        Me.V01.Size = New System.Drawing.Size(40, 20)
        Me.V01.TabIndex = 58
        Me.V01.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V01.Visible = False
        '
        'V00
        '
        Me.V00.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.V00.Location = New System.Drawing.Point(8, 72)
        Me.V00.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.V00.Name = "V00"
        Me.V00.Size = New System.Drawing.Size(40, 20)
        Me.V00.TabIndex = 57
        Me.V00.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.V00.Visible = False
        '
        'lbEditCharacteristics
        '
        Me.lbEditCharacteristics.Location = New System.Drawing.Point(280, 33)
        Me.lbEditCharacteristics.Name = "lbEditCharacteristics"
        Me.lbEditCharacteristics.Size = New System.Drawing.Size(192, 23)
        Me.lbEditCharacteristics.TabIndex = 56
        Me.lbEditCharacteristics.Text = "Edit Characteristics"
        '
        'fmDrehmoKennZu
        '
        Me.fmDrehmoKennZu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmDrehmoKennZu.ItemHeight = 13
        Me.fmDrehmoKennZu.Items.AddRange(New Object() {"No function", "Open", "Close", "Stop", "Open lock", "Close lock", "Emerg. Open", "Emerg. Close", "Release", "Open/Close", "Close/Open", "Poitioner on", "Open inv.", "Close inv.", "Stop inv.", "Open lock inv.", "Close lock inv.", "Em. Open inv.", "Em. Close inv.", "Block", "Positioner off"})
        Me.fmDrehmoKennZu.Location = New System.Drawing.Point(140, 48)
        Me.fmDrehmoKennZu.Name = "fmDrehmoKennZu"
        Me.fmDrehmoKennZu.Size = New System.Drawing.Size(120, 21)
        Me.fmDrehmoKennZu.TabIndex = 55
        '
        'fmDrehmoKennAuf
        '
        Me.fmDrehmoKennAuf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmDrehmoKennAuf.ItemHeight = 13
        Me.fmDrehmoKennAuf.Items.AddRange(New Object() {"No function", "Open", "Close", "Stop", "Open lock", "Close lock", "Emerg. Open", "Emerg. Close", "Release", "Open/Close", "Close/Open", "Poitioner on", "Open inv.", "Close inv.", "Stop inv.", "Open lock inv.", "Close lock inv.", "Em. Open inv.", "Em. Close inv.", "Block", "Positioner off"})
        Me.fmDrehmoKennAuf.Location = New System.Drawing.Point(140, 18)
        Me.fmDrehmoKennAuf.Name = "fmDrehmoKennAuf"
        Me.fmDrehmoKennAuf.Size = New System.Drawing.Size(120, 21)
        Me.fmDrehmoKennAuf.TabIndex = 54
        '
        'lbDrehmoKennZu
        '
        Me.lbDrehmoKennZu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDrehmoKennZu.Location = New System.Drawing.Point(15, 45)
        Me.lbDrehmoKennZu.Name = "lbDrehmoKennZu"
        Me.lbDrehmoKennZu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbDrehmoKennZu.Size = New System.Drawing.Size(120, 25)
        Me.lbDrehmoKennZu.TabIndex = 53
        Me.lbDrehmoKennZu.Text = "Torque Close"
        Me.lbDrehmoKennZu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbDrehmoKennAuf
        '
        Me.lbDrehmoKennAuf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDrehmoKennAuf.Location = New System.Drawing.Point(15, 15)
        Me.lbDrehmoKennAuf.Name = "lbDrehmoKennAuf"
        Me.lbDrehmoKennAuf.Size = New System.Drawing.Size(120, 25)
        Me.lbDrehmoKennAuf.TabIndex = 52
        Me.lbDrehmoKennAuf.Text = "Torque Open"
        Me.lbDrehmoKennAuf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageSpeed
        '
        Me.TabPageSpeed.Controls.Add(Me.fmfZuNot)
        Me.TabPageSpeed.Controls.Add(Me.fmfZuFern)
        Me.TabPageSpeed.Controls.Add(Me.fmfZuOrt)
        Me.TabPageSpeed.Controls.Add(Me.lbfZuNotE)
        Me.TabPageSpeed.Controls.Add(Me.lbfZuFernE)
        Me.TabPageSpeed.Controls.Add(Me.lbfZuOrtE)
        Me.TabPageSpeed.Controls.Add(Me.lbfZuNot)
        Me.TabPageSpeed.Controls.Add(Me.lbfZuFern)
        Me.TabPageSpeed.Controls.Add(Me.lbfZuOrt)
        Me.TabPageSpeed.Controls.Add(Me.fmfMin)
        Me.TabPageSpeed.Controls.Add(Me.fmfDicht)
        Me.TabPageSpeed.Controls.Add(Me.fmfAufNot)
        Me.TabPageSpeed.Controls.Add(Me.fmfAufFern)
        Me.TabPageSpeed.Controls.Add(Me.fmfAufOrt)
        Me.TabPageSpeed.Controls.Add(Me.lbfMinE)
        Me.TabPageSpeed.Controls.Add(Me.lbfMin)
        Me.TabPageSpeed.Controls.Add(Me.lbfDichtE)
        Me.TabPageSpeed.Controls.Add(Me.lbfDicht)
        Me.TabPageSpeed.Controls.Add(Me.lbfAufNotE)
        Me.TabPageSpeed.Controls.Add(Me.lbfAufFernE)
        Me.TabPageSpeed.Controls.Add(Me.lbfAufOrtE)
        Me.TabPageSpeed.Controls.Add(Me.lbfAufNot)
        Me.TabPageSpeed.Controls.Add(Me.lbfAufFern)
        Me.TabPageSpeed.Controls.Add(Me.lbfAufOrt)
        Me.TabPageSpeed.Location = New System.Drawing.Point(4, 58)
        Me.TabPageSpeed.Name = "TabPageSpeed"
        Me.TabPageSpeed.Size = New System.Drawing.Size(552, 308)
        Me.TabPageSpeed.TabIndex = 25
        Me.TabPageSpeed.Text = "Speed"
        Me.TabPageSpeed.UseVisualStyleBackColor = True
        '
        'fmfZuNot
        '
        Me.fmfZuNot.DecimalPlaces = 2
        Me.fmfZuNot.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmfZuNot.Location = New System.Drawing.Point(405, 79)
        Me.fmfZuNot.Name = "fmfZuNot"
        Me.fmfZuNot.Size = New System.Drawing.Size(100, 20)
        Me.fmfZuNot.TabIndex = 68
        Me.fmfZuNot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmfZuNot.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'fmfZuFern
        '
        Me.fmfZuFern.DecimalPlaces = 2
        Me.fmfZuFern.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmfZuFern.Location = New System.Drawing.Point(405, 49)
        Me.fmfZuFern.Name = "fmfZuFern"
        Me.fmfZuFern.Size = New System.Drawing.Size(100, 20)
        Me.fmfZuFern.TabIndex = 67
        Me.fmfZuFern.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmfZuFern.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'fmfZuOrt
        '
        Me.fmfZuOrt.DecimalPlaces = 2
        Me.fmfZuOrt.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.fmfZuOrt.Location = New System.Drawing.Point(405, 19)
        Me.fmfZuOrt.Name = "fmfZuOrt"
    End Sub

End Class
End Namespace
