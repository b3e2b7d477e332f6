Namespace Smart_VB_Main
Partial Public Class Smart
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'TabPageOutput
        '
        Me.TabPageOutput.Name = "TabPageOutput"
        Me.TabPageOutput.Size = New System.Drawing.Size(552, 344)
        Me.TabPageOutput.TabIndex = 10
        Me.TabPageOutput.Text = "Binary output"
        Me.TabPageOutput.UseVisualStyleBackColor = True
        '
        'fmReal17ConfSelect
        '
        Me.fmReal17ConfSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmReal17ConfSelect.ItemHeight = 13
        Me.fmReal17ConfSelect.Location = New System.Drawing.Point(405, 229)
        Me.fmReal17ConfSelect.Name = "fmReal17ConfSelect"
        Me.fmReal17ConfSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmReal17ConfSelect.TabIndex = 15
        '
        'lbReal17ConfSelect
        '
        Me.lbReal17ConfSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbReal17ConfSelect.Location = New System.Drawing.Point(280, 225)
        Me.lbReal17ConfSelect.Name = "lbReal17ConfSelect"
        Me.lbReal17ConfSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbReal17ConfSelect.TabIndex = 85
        Me.lbReal17ConfSelect.Text = "Conf."
        Me.lbReal17ConfSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmRel17MaskSelect
        '
        Me.fmRel17MaskSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmRel17MaskSelect.ItemHeight = 13
        Me.fmRel17MaskSelect.Location = New System.Drawing.Point(140, 229)
        Me.fmRel17MaskSelect.Name = "fmRel17MaskSelect"
        Me.fmRel17MaskSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmRel17MaskSelect.TabIndex = 7
        '
        'lbRel17MaskSelect
        '
        Me.lbRel17MaskSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbRel17MaskSelect.Location = New System.Drawing.Point(15, 225)
        Me.lbRel17MaskSelect.Name = "lbRel17MaskSelect"
        Me.lbRel17MaskSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbRel17MaskSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbRel17MaskSelect.TabIndex = 83
        Me.lbRel17MaskSelect.Text = "Output 8"
        Me.lbRel17MaskSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmReal16ConfSelect
        '
        Me.fmReal16ConfSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmReal16ConfSelect.ItemHeight = 13
        Me.fmReal16ConfSelect.Location = New System.Drawing.Point(405, 199)
        Me.fmReal16ConfSelect.Name = "fmReal16ConfSelect"
        Me.fmReal16ConfSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmReal16ConfSelect.TabIndex = 14
        '
        'lbReal16ConfSelect
        '
        Me.lbReal16ConfSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbReal16ConfSelect.Location = New System.Drawing.Point(280, 190)
        Me.lbReal16ConfSelect.Name = "lbReal16ConfSelect"
        Me.lbReal16ConfSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbReal16ConfSelect.TabIndex = 81
        Me.lbReal16ConfSelect.Text = "Conf."
        Me.lbReal16ConfSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmRel16MaskSelect
        '
        Me.fmRel16MaskSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmRel16MaskSelect.ItemHeight = 13
        Me.fmRel16MaskSelect.Location = New System.Drawing.Point(140, 199)
        Me.fmRel16MaskSelect.Name = "fmRel16MaskSelect"
        Me.fmRel16MaskSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmRel16MaskSelect.TabIndex = 6
        '
        'lbRel16MaskSelect
        '
        Me.lbRel16MaskSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbRel16MaskSelect.Location = New System.Drawing.Point(15, 195)
        Me.lbRel16MaskSelect.Name = "lbRel16MaskSelect"
        Me.lbRel16MaskSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbRel16MaskSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbRel16MaskSelect.TabIndex = 79
        Me.lbRel16MaskSelect.Text = "Output 7"
        Me.lbRel16MaskSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmReal15ConfSelect
        '
        Me.fmReal15ConfSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmReal15ConfSelect.ItemHeight = 13
        Me.fmReal15ConfSelect.Location = New System.Drawing.Point(405, 169)
        Me.fmReal15ConfSelect.Name = "fmReal15ConfSelect"
        Me.fmReal15ConfSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmReal15ConfSelect.TabIndex = 13
        '
        'lbReal15ConfSelect
        '
        Me.lbReal15ConfSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbReal15ConfSelect.Location = New System.Drawing.Point(280, 165)
        Me.lbReal15ConfSelect.Name = "lbReal15ConfSelect"
        Me.lbReal15ConfSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbReal15ConfSelect.TabIndex = 77
        Me.lbReal15ConfSelect.Text = "Conf."
        Me.lbReal15ConfSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmRel15MaskSelect
        '
        Me.fmRel15MaskSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmRel15MaskSelect.ItemHeight = 13
        Me.fmRel15MaskSelect.Location = New System.Drawing.Point(140, 169)
        Me.fmRel15MaskSelect.Name = "fmRel15MaskSelect"
        Me.fmRel15MaskSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmRel15MaskSelect.TabIndex = 5
        '
        'lbRel15MaskSelect
        '
        Me.lbRel15MaskSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbRel15MaskSelect.Location = New System.Drawing.Point(15, 165)
        Me.lbRel15MaskSelect.Name = "lbRel15MaskSelect"
        Me.lbRel15MaskSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbRel15MaskSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbRel15MaskSelect.TabIndex = 75
        Me.lbRel15MaskSelect.Text = "Output 6"
        Me.lbRel15MaskSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmReal14ConfSelect
        '
        Me.fmReal14ConfSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmReal14ConfSelect.ItemHeight = 13
        Me.fmReal14ConfSelect.Location = New System.Drawing.Point(405, 139)
        Me.fmReal14ConfSelect.Name = "fmReal14ConfSelect"
        Me.fmReal14ConfSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmReal14ConfSelect.TabIndex = 12
        '
        'lbReal14ConfSelect
        '
        Me.lbReal14ConfSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbReal14ConfSelect.Location = New System.Drawing.Point(280, 135)
        Me.lbReal14ConfSelect.Name = "lbReal14ConfSelect"
        Me.lbReal14ConfSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbReal14ConfSelect.TabIndex = 73
        Me.lbReal14ConfSelect.Text = "Conf."
        Me.lbReal14ConfSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmReal13ConfSelect
        '
        Me.fmReal13ConfSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmReal13ConfSelect.ItemHeight = 13
        Me.fmReal13ConfSelect.Location = New System.Drawing.Point(405, 109)
        Me.fmReal13ConfSelect.Name = "fmReal13ConfSelect"
        Me.fmReal13ConfSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmReal13ConfSelect.TabIndex = 11
        '
        'lbReal13ConfSelect
        '
        Me.lbReal13ConfSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbReal13ConfSelect.Location = New System.Drawing.Point(280, 105)
        Me.lbReal13ConfSelect.Name = "lbReal13ConfSelect"
        Me.lbReal13ConfSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbReal13ConfSelect.TabIndex = 71
        Me.lbReal13ConfSelect.Text = "Conf."
        Me.lbReal13ConfSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmReal12ConfSelect
        '
        Me.fmReal12ConfSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmReal12ConfSelect.ItemHeight = 13
        Me.fmReal12ConfSelect.Location = New System.Drawing.Point(405, 79)
        Me.fmReal12ConfSelect.Name = "fmReal12ConfSelect"
        Me.fmReal12ConfSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmReal12ConfSelect.TabIndex = 10
        '
        'lbReal12ConfSelect
        '
        Me.lbReal12ConfSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbReal12ConfSelect.Location = New System.Drawing.Point(280, 75)
        Me.lbReal12ConfSelect.Name = "lbReal12ConfSelect"
        Me.lbReal12ConfSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbReal12ConfSelect.TabIndex = 69
        Me.lbReal12ConfSelect.Text = "Conf."
        Me.lbReal12ConfSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmReal11ConfSelect
        '
        Me.fmReal11ConfSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmReal11ConfSelect.ItemHeight = 13
        Me.fmReal11ConfSelect.Location = New System.Drawing.Point(405, 49)
        Me.fmReal11ConfSelect.Name = "fmReal11ConfSelect"
        Me.fmReal11ConfSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmReal11ConfSelect.TabIndex = 9
        '
        'lbReal11ConfSelect
        '
        Me.lbReal11ConfSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbReal11ConfSelect.Location = New System.Drawing.Point(280, 45)
        Me.lbReal11ConfSelect.Name = "lbReal11ConfSelect"
        Me.lbReal11ConfSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbReal11ConfSelect.TabIndex = 67
        Me.lbReal11ConfSelect.Text = "Conf."
        Me.lbReal11ConfSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmReal10ConfSelect
        '
        Me.fmReal10ConfSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmReal10ConfSelect.ItemHeight = 13
        Me.fmReal10ConfSelect.Location = New System.Drawing.Point(405, 20)
        Me.fmReal10ConfSelect.Name = "fmReal10ConfSelect"
        Me.fmReal10ConfSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmReal10ConfSelect.TabIndex = 8
        '
        'lbReal10ConfSelect
        '
        Me.lbReal10ConfSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbReal10ConfSelect.Location = New System.Drawing.Point(280, 15)
        Me.lbReal10ConfSelect.Name = "lbReal10ConfSelect"
        Me.lbReal10ConfSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbReal10ConfSelect.TabIndex = 65
        Me.lbReal10ConfSelect.Text = "Conf."
        Me.lbReal10ConfSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmRel14MaskSelect
        '
        Me.fmRel14MaskSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmRel14MaskSelect.ItemHeight = 13
        Me.fmRel14MaskSelect.Location = New System.Drawing.Point(140, 139)
        Me.fmRel14MaskSelect.Name = "fmRel14MaskSelect"
        Me.fmRel14MaskSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmRel14MaskSelect.TabIndex = 4
        '
        'fmRel12MaskSelect
        '
        Me.fmRel12MaskSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmRel12MaskSelect.ItemHeight = 13
        Me.fmRel12MaskSelect.Location = New System.Drawing.Point(140, 79)
        Me.fmRel12MaskSelect.Name = "fmRel12MaskSelect"
        Me.fmRel12MaskSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmRel12MaskSelect.TabIndex = 2
        '
        'fmRel13MaskSelect
        '
        Me.fmRel13MaskSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmRel13MaskSelect.ItemHeight = 13
        Me.fmRel13MaskSelect.Location = New System.Drawing.Point(140, 109)
        Me.fmRel13MaskSelect.Name = "fmRel13MaskSelect"
        Me.fmRel13MaskSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmRel13MaskSelect.TabIndex = 3
        '
        'fmRel11MaskSelect
        '
        Me.fmRel11MaskSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmRel11MaskSelect.ItemHeight = 13
        Me.fmRel11MaskSelect.Location = New System.Drawing.Point(140, 49)
        Me.fmRel11MaskSelect.Name = "fmRel11MaskSelect"
        Me.fmRel11MaskSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmRel11MaskSelect.TabIndex = 1
        '
        'fmRel10MaskSelect
        '
        Me.fmRel10MaskSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmRel10MaskSelect.ItemHeight = 13
        Me.fmRel10MaskSelect.Location = New System.Drawing.Point(140, 19)
        Me.fmRel10MaskSelect.Name = "fmRel10MaskSelect"
        Me.fmRel10MaskSelect.Size = New System.Drawing.Size(130, 21)
        Me.fmRel10MaskSelect.TabIndex = 0
        '
        'lbRel14MaskSelect
        '
        Me.lbRel14MaskSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbRel14MaskSelect.Location = New System.Drawing.Point(15, 135)
        Me.lbRel14MaskSelect.Name = "lbRel14MaskSelect"
        Me.lbRel14MaskSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbRel14MaskSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbRel14MaskSelect.TabIndex = 59
        Me.lbRel14MaskSelect.Text = "Output 5"
        Me.lbRel14MaskSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbRel13MaskSelect
        '
        Me.lbRel13MaskSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbRel13MaskSelect.Location = New System.Drawing.Point(15, 105)
        Me.lbRel13MaskSelect.Name = "lbRel13MaskSelect"
        Me.lbRel13MaskSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbRel13MaskSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbRel13MaskSelect.TabIndex = 58
        Me.lbRel13MaskSelect.Text = "Output 4"
        Me.lbRel13MaskSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbRel12MaskSelect
        '
        Me.lbRel12MaskSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbRel12MaskSelect.Location = New System.Drawing.Point(15, 75)
        Me.lbRel12MaskSelect.Name = "lbRel12MaskSelect"
        Me.lbRel12MaskSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbRel12MaskSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbRel12MaskSelect.TabIndex = 57
        Me.lbRel12MaskSelect.Text = "Output 3"
        Me.lbRel12MaskSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbRel11MaskSelect
        '
        Me.lbRel11MaskSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbRel11MaskSelect.Location = New System.Drawing.Point(15, 45)
        Me.lbRel11MaskSelect.Name = "lbRel11MaskSelect"
        Me.lbRel11MaskSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbRel11MaskSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbRel11MaskSelect.TabIndex = 56
        Me.lbRel11MaskSelect.Text = "Output 2"
        Me.lbRel11MaskSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbRel10MaskSelect
        '
        Me.lbRel10MaskSelect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbRel10MaskSelect.Location = New System.Drawing.Point(15, 15)
        Me.lbRel10MaskSelect.Name = "lbRel10MaskSelect"
        Me.lbRel10MaskSelect.Size = New System.Drawing.Size(120, 25)
        Me.lbRel10MaskSelect.TabIndex = 55
        Me.lbRel10MaskSelect.Text = "Output 1"
        Me.lbRel10MaskSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageIdentification
        '
        Me.TabPageIdentification.Controls.Add(Me.lbKKS)
        Me.TabPageIdentification.Controls.Add(Me.fmKKS)
        Me.TabPageIdentification.Location = New System.Drawing.Point(4, 40)
        Me.TabPageIdentification.Name = "TabPageIdentification"
        Me.TabPageIdentification.Size = New System.Drawing.Size(552, 326)
        Me.TabPageIdentification.TabIndex = 18
        Me.TabPageIdentification.Text = "Identification"
        Me.TabPageIdentification.UseVisualStyleBackColor = True
        '
        'lbKKS
        '
        Me.lbKKS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbKKS.Location = New System.Drawing.Point(15, 15)
        Me.lbKKS.Name = "lbKKS"
        Me.lbKKS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbKKS.Size = New System.Drawing.Size(120, 25)
        Me.lbKKS.TabIndex = 26
        Me.lbKKS.Text = "KKS-number"
        Me.lbKKS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmKKS
        '
        Me.fmKKS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.fmKKS.Location = New System.Drawing.Point(140, 18)
        Me.fmKKS.MaxLength = 15
        Me.fmKKS.Name = "fmKKS"
        Me.fmKKS.Size = New System.Drawing.Size(100, 20)
        Me.fmKKS.TabIndex = 25
        '
        'TabPagePassword
        '
        Me.TabPagePassword.Controls.Add(Me.chPWDs)
        Me.TabPagePassword.Controls.Add(Me.chPWDl)
        Me.TabPagePassword.Controls.Add(Me.lbsPasswort)
        Me.TabPagePassword.Controls.Add(Me.fmsPasswort)
        Me.TabPagePassword.Controls.Add(Me.lblPasswort)
        Me.TabPagePassword.Controls.Add(Me.fmlPasswort)
        Me.TabPagePassword.Location = New System.Drawing.Point(4, 40)
        Me.TabPagePassword.Name = "TabPagePassword"
        Me.TabPagePassword.Size = New System.Drawing.Size(552, 326)
        Me.TabPagePassword.TabIndex = 7
        Me.TabPagePassword.Text = "Password"
        Me.TabPagePassword.UseVisualStyleBackColor = True
        '
        'chPWDs
        '
        Me.chPWDs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chPWDs.Location = New System.Drawing.Point(245, 45)
        Me.chPWDs.Name = "chPWDs"
        Me.chPWDs.Size = New System.Drawing.Size(160, 25)
        Me.chPWDs.TabIndex = 26
        Me.chPWDs.Text = "change Password"
        '
        'chPWDl
        '
        Me.chPWDl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chPWDl.Location = New System.Drawing.Point(245, 15)
        Me.chPWDl.Name = "chPWDl"
        Me.chPWDl.Size = New System.Drawing.Size(160, 25)
        Me.chPWDl.TabIndex = 25
        Me.chPWDl.Text = "change Password"
        '
        'lbsPasswort
        '
        Me.lbsPasswort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbsPasswort.Location = New System.Drawing.Point(15, 45)
        Me.lbsPasswort.Name = "lbsPasswort"
        Me.lbsPasswort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbsPasswort.Size = New System.Drawing.Size(120, 25)
        Me.lbsPasswort.TabIndex = 24
        Me.lbsPasswort.Text = "Writing PWD"
        Me.lbsPasswort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmsPasswort
        '
        Me.fmsPasswort.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.fmsPasswort.Enabled = False
        Me.fmsPasswort.Location = New System.Drawing.Point(140, 48)
        Me.fmsPasswort.Name = "fmsPasswort"
        Me.fmsPasswort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.fmsPasswort.Size = New System.Drawing.Size(100, 20)
        Me.fmsPasswort.TabIndex = 23
        Me.fmsPasswort.Text = "000"
        '
        'lblPasswort
        '
        Me.lblPasswort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPasswort.Location = New System.Drawing.Point(15, 15)
        Me.lblPasswort.Name = "lblPasswort"
        Me.lblPasswort.Size = New System.Drawing.Size(120, 25)
        Me.lblPasswort.TabIndex = 22
        Me.lblPasswort.Text = "Reading PWD"
        Me.lblPasswort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmlPasswort
        '
        Me.fmlPasswort.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.fmlPasswort.Enabled = False
        Me.fmlPasswort.Location = New System.Drawing.Point(140, 18)
        Me.fmlPasswort.Name = "fmlPasswort"
        Me.fmlPasswort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.fmlPasswort.Size = New System.Drawing.Size(100, 20)
        Me.fmlPasswort.TabIndex = 21
        Me.fmlPasswort.Text = "000"
        '
        'TabPageProfibus
        '
        Me.TabPageProfibus.Controls.Add(Me.fmProfibusInfo4)
        Me.TabPageProfibus.Controls.Add(Me.lbProfibusInfo4)
        Me.TabPageProfibus.Controls.Add(Me.fmProfibusInfo3)
        Me.TabPageProfibus.Controls.Add(Me.lbProfibusInfo3)
        Me.TabPageProfibus.Controls.Add(Me.fmProfibusInfo2)
        Me.TabPageProfibus.Controls.Add(Me.lbProfibusInfo2)
        Me.TabPageProfibus.Controls.Add(Me.lbSetpointSource)
        Me.TabPageProfibus.Controls.Add(Me.fmSetpointSource)
        Me.TabPageProfibus.Controls.Add(Me.fmProfibusWDT)
        Me.TabPageProfibus.Controls.Add(Me.lbProfibusWDTE)
        Me.TabPageProfibus.Controls.Add(Me.lbProfibusWDT)
        Me.TabPageProfibus.Controls.Add(Me.fmProfibusAdr2)
        Me.TabPageProfibus.Controls.Add(Me.fmProfibusAdr1)
        Me.TabPageProfibus.Controls.Add(Me.lbBoolProfibus)
        Me.TabPageProfibus.Controls.Add(Me.fmBoolProfibus)
        Me.TabPageProfibus.Controls.Add(Me.lbProfibusAdr2)
        Me.TabPageProfibus.Controls.Add(Me.lbProfibusAdr1)
        Me.TabPageProfibus.Location = New System.Drawing.Point(4, 40)
        Me.TabPageProfibus.Name = "TabPageProfibus"
        Me.TabPageProfibus.Size = New System.Drawing.Size(552, 326)
        Me.TabPageProfibus.TabIndex = 15
        Me.TabPageProfibus.Text = "Profibus"
        Me.TabPageProfibus.UseVisualStyleBackColor = True
        '
        'fmProfibusInfo4
        '
        Me.fmProfibusInfo4.Location = New System.Drawing.Point(421, 111)
        Me.fmProfibusInfo4.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.fmProfibusInfo4.Name = "fmProfibusInfo4"
        Me.fmProfibusInfo4.Size = New System.Drawing.Size(100, 20)
        Me.fmProfibusInfo4.TabIndex = 136
        Me.fmProfibusInfo4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbProfibusInfo4
        '
        Me.lbProfibusInfo4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbProfibusInfo4.Location = New System.Drawing.Point(296, 107)
        Me.lbProfibusInfo4.Name = "lbProfibusInfo4"
        Me.lbProfibusInfo4.Size = New System.Drawing.Size(120, 25)
        Me.lbProfibusInfo4.TabIndex = 135
        Me.lbProfibusInfo4.Text = "State 4"
        Me.lbProfibusInfo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmProfibusInfo3
        '
        Me.fmProfibusInfo3.Location = New System.Drawing.Point(421, 80)
        Me.fmProfibusInfo3.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.fmProfibusInfo3.Name = "fmProfibusInfo3"
        Me.fmProfibusInfo3.Size = New System.Drawing.Size(100, 20)
        Me.fmProfibusInfo3.TabIndex = 136
        Me.fmProfibusInfo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbProfibusInfo3
        '
        Me.lbProfibusInfo3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbProfibusInfo3.Location = New System.Drawing.Point(296, 76)
        Me.lbProfibusInfo3.Name = "lbProfibusInfo3"
        Me.lbProfibusInfo3.Size = New System.Drawing.Size(120, 25)
        Me.lbProfibusInfo3.TabIndex = 135
        Me.lbProfibusInfo3.Text = "State 3"
        Me.lbProfibusInfo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmProfibusInfo2
        '
        Me.fmProfibusInfo2.Location = New System.Drawing.Point(421, 49)
        Me.fmProfibusInfo2.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.fmProfibusInfo2.Name = "fmProfibusInfo2"
        Me.fmProfibusInfo2.Size = New System.Drawing.Size(100, 20)
        Me.fmProfibusInfo2.TabIndex = 136
        Me.fmProfibusInfo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbProfibusInfo2
        '
        Me.lbProfibusInfo2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbProfibusInfo2.Location = New System.Drawing.Point(296, 45)
        Me.lbProfibusInfo2.Name = "lbProfibusInfo2"
        Me.lbProfibusInfo2.Size = New System.Drawing.Size(120, 25)
        Me.lbProfibusInfo2.TabIndex = 135
        Me.lbProfibusInfo2.Text = "State 2"
        Me.lbProfibusInfo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSetpointSource
        '
        Me.lbSetpointSource.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSetpointSource.Location = New System.Drawing.Point(15, 138)
        Me.lbSetpointSource.Name = "lbSetpointSource"
        Me.lbSetpointSource.Size = New System.Drawing.Size(120, 25)
        Me.lbSetpointSource.TabIndex = 134
        Me.lbSetpointSource.Text = "Setpoint source"
        Me.lbSetpointSource.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmSetpointSource
        '
        Me.fmSetpointSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmSetpointSource.Location = New System.Drawing.Point(140, 141)
        Me.fmSetpointSource.Name = "fmSetpointSource"
        Me.fmSetpointSource.Size = New System.Drawing.Size(100, 21)
        Me.fmSetpointSource.TabIndex = 133
        '
        'fmProfibusWDT
        '
        Me.fmProfibusWDT.DecimalPlaces = 1
        Me.fmProfibusWDT.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmProfibusWDT.Location = New System.Drawing.Point(140, 110)
        Me.fmProfibusWDT.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmProfibusWDT.Name = "fmProfibusWDT"
        Me.fmProfibusWDT.Size = New System.Drawing.Size(100, 20)
        Me.fmProfibusWDT.TabIndex = 130
        Me.fmProfibusWDT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbProfibusWDTE
        '
        Me.lbProfibusWDTE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbProfibusWDTE.Location = New System.Drawing.Point(245, 106)
        Me.lbProfibusWDTE.Name = "lbProfibusWDTE"
        Me.lbProfibusWDTE.Size = New System.Drawing.Size(40, 25)
        Me.lbProfibusWDTE.TabIndex = 132
        Me.lbProfibusWDTE.Text = "s"
        Me.lbProfibusWDTE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbProfibusWDT
        '
        Me.lbProfibusWDT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbProfibusWDT.Location = New System.Drawing.Point(15, 106)
        Me.lbProfibusWDT.Name = "lbProfibusWDT"
        Me.lbProfibusWDT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbProfibusWDT.Size = New System.Drawing.Size(120, 25)
        Me.lbProfibusWDT.TabIndex = 131
        Me.lbProfibusWDT.Text = "Watchdigtime"
        Me.lbProfibusWDT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmProfibusAdr2
        '
        Me.fmProfibusAdr2.Location = New System.Drawing.Point(140, 79)
        Me.fmProfibusAdr2.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.fmProfibusAdr2.Name = "fmProfibusAdr2"
        Me.fmProfibusAdr2.Size = New System.Drawing.Size(100, 20)
        Me.fmProfibusAdr2.TabIndex = 129
        Me.fmProfibusAdr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fmProfibusAdr1
        '
        Me.fmProfibusAdr1.Location = New System.Drawing.Point(140, 49)
        Me.fmProfibusAdr1.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.fmProfibusAdr1.Name = "fmProfibusAdr1"
        Me.fmProfibusAdr1.Size = New System.Drawing.Size(100, 20)
        Me.fmProfibusAdr1.TabIndex = 128
        Me.fmProfibusAdr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbBoolProfibus
        '
        Me.lbBoolProfibus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBoolProfibus.Location = New System.Drawing.Point(15, 15)
        Me.lbBoolProfibus.Name = "lbBoolProfibus"
        Me.lbBoolProfibus.Size = New System.Drawing.Size(120, 25)
        Me.lbBoolProfibus.TabIndex = 105
        Me.lbBoolProfibus.Text = "Function"
        Me.lbBoolProfibus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmBoolProfibus
        '
        Me.fmBoolProfibus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmBoolProfibus.Location = New System.Drawing.Point(140, 18)
        Me.fmBoolProfibus.Name = "fmBoolProfibus"
        Me.fmBoolProfibus.Size = New System.Drawing.Size(100, 21)
        Me.fmBoolProfibus.TabIndex = 104
        '
        'lbProfibusAdr2
        '
        Me.lbProfibusAdr2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbProfibusAdr2.Location = New System.Drawing.Point(15, 75)
        Me.lbProfibusAdr2.Name = "lbProfibusAdr2"
        Me.lbProfibusAdr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbProfibusAdr2.Size = New System.Drawing.Size(120, 25)
        Me.lbProfibusAdr2.TabIndex = 103
        Me.lbProfibusAdr2.Text = "Adress channel B"
        Me.lbProfibusAdr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbProfibusAdr1
        '
        Me.lbProfibusAdr1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbProfibusAdr1.Location = New System.Drawing.Point(15, 45)
        Me.lbProfibusAdr1.Name = "lbProfibusAdr1"
        Me.lbProfibusAdr1.Size = New System.Drawing.Size(120, 25)
        Me.lbProfibusAdr1.TabIndex = 101
        Me.lbProfibusAdr1.Text = "Adress channel A"
        Me.lbProfibusAdr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageMotor
        '
        Me.TabPageMotor.Controls.Add(Me.fmUser24VOut)
        Me.TabPageMotor.Controls.Add(Me.lbUser24VOut)
        Me.TabPageMotor.Controls.Add(Me.fmFailSafe)
        Me.TabPageMotor.Controls.Add(Me.lbFailSafe)
        Me.TabPageMotor.Controls.Add(Me.lbFailSafeUnit)
        Me.TabPageMotor.Controls.Add(Me.fmFailSafeUnit)
        Me.TabPageMotor.Controls.Add(Me.fmBereitVerz)
        Me.TabPageMotor.Controls.Add(Me.lbBereitVerzE)
        Me.TabPageMotor.Controls.Add(Me.lbBereitVerz)
        Me.TabPageMotor.Controls.Add(Me.lbPhaseDetection)
        Me.TabPageMotor.Controls.Add(Me.fmPhaseDetection)
        Me.TabPageMotor.Location = New System.Drawing.Point(4, 40)
        Me.TabPageMotor.Name = "TabPageMotor"
        Me.TabPageMotor.Size = New System.Drawing.Size(552, 326)
        Me.TabPageMotor.TabIndex = 23
        Me.TabPageMotor.Text = "Steuerung"
        Me.TabPageMotor.UseVisualStyleBackColor = True
        '
        'fmUser24VOut
        '
        Me.fmUser24VOut.Location = New System.Drawing.Point(140, 150)
        Me.fmUser24VOut.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.fmUser24VOut.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.fmUser24VOut.Name = "fmUser24VOut"
        Me.fmUser24VOut.Size = New System.Drawing.Size(100, 20)
        Me.fmUser24VOut.TabIndex = 115
        Me.fmUser24VOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmUser24VOut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbUser24VOut
        '
        Me.lbUser24VOut.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbUser24VOut.Location = New System.Drawing.Point(15, 146)
        Me.lbUser24VOut.Name = "lbUser24VOut"
        Me.lbUser24VOut.Size = New System.Drawing.Size(120, 25)
        Me.lbUser24VOut.TabIndex = 116
        Me.lbUser24VOut.Text = "User24VOut"
        Me.lbUser24VOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmFailSafe
        '
        Me.fmFailSafe.Location = New System.Drawing.Point(140, 83)
        Me.fmFailSafe.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.fmFailSafe.Name = "fmFailSafe"
        Me.fmFailSafe.Size = New System.Drawing.Size(100, 20)
        Me.fmFailSafe.TabIndex = 113
        Me.fmFailSafe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbFailSafe
        '
        Me.lbFailSafe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbFailSafe.Location = New System.Drawing.Point(15, 79)
        Me.lbFailSafe.Name = "lbFailSafe"
        Me.lbFailSafe.Size = New System.Drawing.Size(120, 25)
        Me.lbFailSafe.TabIndex = 114
        Me.lbFailSafe.Text = "FailSafe"
        Me.lbFailSafe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbFailSafeUnit
        '
        Me.lbFailSafeUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbFailSafeUnit.Location = New System.Drawing.Point(15, 113)
        Me.lbFailSafeUnit.Name = "lbFailSafeUnit"
        Me.lbFailSafeUnit.Size = New System.Drawing.Size(120, 25)
        Me.lbFailSafeUnit.TabIndex = 112
        Me.lbFailSafeUnit.Text = "FailSafeUnit"
        Me.lbFailSafeUnit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmFailSafeUnit
        '
        Me.fmFailSafeUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmFailSafeUnit.Location = New System.Drawing.Point(140, 116)
        Me.fmFailSafeUnit.Name = "fmFailSafeUnit"
        Me.fmFailSafeUnit.Size = New System.Drawing.Size(100, 21)
        Me.fmFailSafeUnit.TabIndex = 111
        '
        'fmBereitVerz
        '
        Me.fmBereitVerz.Location = New System.Drawing.Point(140, 50)
        Me.fmBereitVerz.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmBereitVerz.Name = "fmBereitVerz"
        Me.fmBereitVerz.Size = New System.Drawing.Size(100, 20)
        Me.fmBereitVerz.TabIndex = 108
        Me.fmBereitVerz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbBereitVerzE
        '
        Me.lbBereitVerzE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBereitVerzE.Location = New System.Drawing.Point(245, 46)
        Me.lbBereitVerzE.Name = "lbBereitVerzE"
        Me.lbBereitVerzE.Size = New System.Drawing.Size(40, 25)
        Me.lbBereitVerzE.TabIndex = 110
        Me.lbBereitVerzE.Text = "s"
        Me.lbBereitVerzE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbBereitVerz
        '
        Me.lbBereitVerz.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBereitVerz.Location = New System.Drawing.Point(15, 46)
        Me.lbBereitVerz.Name = "lbBereitVerz"
        Me.lbBereitVerz.Size = New System.Drawing.Size(120, 25)
        Me.lbBereitVerz.TabIndex = 109
        Me.lbBereitVerz.Text = "Ready delay"
        Me.lbBereitVerz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPhaseDetection
        '
        Me.lbPhaseDetection.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPhaseDetection.Location = New System.Drawing.Point(15, 15)
        Me.lbPhaseDetection.Name = "lbPhaseDetection"
        Me.lbPhaseDetection.Size = New System.Drawing.Size(120, 25)
        Me.lbPhaseDetection.TabIndex = 107
        Me.lbPhaseDetection.Text = "Function"
        Me.lbPhaseDetection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmPhaseDetection
        '
        Me.fmPhaseDetection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmPhaseDetection.Location = New System.Drawing.Point(140, 18)
        Me.fmPhaseDetection.Name = "fmPhaseDetection"
        Me.fmPhaseDetection.Size = New System.Drawing.Size(100, 21)
        Me.fmPhaseDetection.TabIndex = 106
        '
        'TabPageMiscanellanous
        '
        Me.TabPageMiscanellanous.Controls.Add(Me.fmLUXIdle)
        Me.TabPageMiscanellanous.Controls.Add(Me.lbLUXIdle)
        Me.TabPageMiscanellanous.Controls.Add(Me.fmLUXOperation)
        Me.TabPageMiscanellanous.Controls.Add(Me.lbLUXOperation)
        Me.TabPageMiscanellanous.Controls.Add(Me.fmInfozeile)
        Me.TabPageMiscanellanous.Controls.Add(Me.lbInfozeile)
        Me.TabPageMiscanellanous.Controls.Add(Me.fmLCDInvers)
        Me.TabPageMiscanellanous.Controls.Add(Me.fmLCDMirror)
        Me.TabPageMiscanellanous.Controls.Add(Me.fmSprache)
        Me.TabPageMiscanellanous.Controls.Add(Me.lbSprache)
        Me.TabPageMiscanellanous.Location = New System.Drawing.Point(4, 40)
        Me.TabPageMiscanellanous.Name = "TabPageMiscanellanous"
        Me.TabPageMiscanellanous.Size = New System.Drawing.Size(552, 326)
        Me.TabPageMiscanellanous.TabIndex = 20
        Me.TabPageMiscanellanous.Text = "Miscellaneous"
        Me.TabPageMiscanellanous.UseVisualStyleBackColor = True
        '
        'fmLUXIdle
        '
        Me.fmLUXIdle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmLUXIdle.ItemHeight = 13
        Me.fmLUXIdle.Location = New System.Drawing.Point(140, 168)
        Me.fmLUXIdle.Name = "fmLUXIdle"
        Me.fmLUXIdle.Size = New System.Drawing.Size(130, 21)
        Me.fmLUXIdle.TabIndex = 71
        '
        'lbLUXIdle
        '
        Me.lbLUXIdle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbLUXIdle.Location = New System.Drawing.Point(15, 165)
        Me.lbLUXIdle.Name = "lbLUXIdle"
        Me.lbLUXIdle.Size = New System.Drawing.Size(120, 25)
        Me.lbLUXIdle.TabIndex = 70
        Me.lbLUXIdle.Text = "Brightness"
        Me.lbLUXIdle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmLUXOperation
        '
        Me.fmLUXOperation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmLUXOperation.ItemHeight = 13
        Me.fmLUXOperation.Location = New System.Drawing.Point(140, 138)
        Me.fmLUXOperation.Name = "fmLUXOperation"
        Me.fmLUXOperation.Size = New System.Drawing.Size(130, 21)
        Me.fmLUXOperation.TabIndex = 69
        '
        'lbLUXOperation
        '
        Me.lbLUXOperation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbLUXOperation.Location = New System.Drawing.Point(15, 135)
        Me.lbLUXOperation.Name = "lbLUXOperation"
        Me.lbLUXOperation.Size = New System.Drawing.Size(120, 25)
        Me.lbLUXOperation.TabIndex = 68
        Me.lbLUXOperation.Text = "Brightness"
        Me.lbLUXOperation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmInfozeile
        '
        Me.fmInfozeile.Location = New System.Drawing.Point(140, 109)
        Me.fmInfozeile.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.fmInfozeile.Name = "fmInfozeile"
        Me.fmInfozeile.Size = New System.Drawing.Size(130, 20)
        Me.fmInfozeile.TabIndex = 67
        Me.fmInfozeile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbInfozeile
        '
        Me.lbInfozeile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbInfozeile.Location = New System.Drawing.Point(15, 105)
        Me.lbInfozeile.Name = "lbInfozeile"
        Me.lbInfozeile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbInfozeile.Size = New System.Drawing.Size(120, 25)
        Me.lbInfozeile.TabIndex = 66
        Me.lbInfozeile.Text = "Info display"
        Me.lbInfozeile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmLCDInvers
        '
        Me.fmLCDInvers.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fmLCDInvers.Location = New System.Drawing.Point(140, 75)
        Me.fmLCDInvers.Name = "fmLCDInvers"
        Me.fmLCDInvers.Size = New System.Drawing.Size(200, 25)
        Me.fmLCDInvers.TabIndex = 64
        Me.fmLCDInvers.Text = "Invert Display"
        '
        'fmLCDMirror
        '
        Me.fmLCDMirror.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fmLCDMirror.Location = New System.Drawing.Point(140, 45)
        Me.fmLCDMirror.Name = "fmLCDMirror"
        Me.fmLCDMirror.Size = New System.Drawing.Size(200, 25)
        Me.fmLCDMirror.TabIndex = 63
        Me.fmLCDMirror.Text = "Rotate Display"
        '
        'fmSprache
        '
        Me.fmSprache.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmSprache.ItemHeight = 13
        Me.fmSprache.Location = New System.Drawing.Point(140, 18)
        Me.fmSprache.Name = "fmSprache"
        Me.fmSprache.Size = New System.Drawing.Size(130, 21)
        Me.fmSprache.TabIndex = 62
        '
        'lbSprache
        '
        Me.lbSprache.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSprache.Location = New System.Drawing.Point(15, 15)
        Me.lbSprache.Name = "lbSprache"
        Me.lbSprache.Size = New System.Drawing.Size(120, 25)
        Me.lbSprache.TabIndex = 61
        Me.lbSprache.Text = "Language"
        Me.lbSprache.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageSystem1
        '
        Me.TabPageSystem1.Controls.Add(Me.PanelSystem)
        Me.TabPageSystem1.Controls.Add(Me.fmSmartcode)
        Me.TabPageSystem1.Controls.Add(Me.lbSmartcode)
        Me.TabPageSystem1.Controls.Add(Me.lbGMRType)
        Me.TabPageSystem1.Controls.Add(Me.fmGMRType)
        Me.TabPageSystem1.Controls.Add(Me.lbLCDGain)
        Me.TabPageSystem1.Controls.Add(Me.fmLCDGain)
        Me.TabPageSystem1.Controls.Add(Me.lbCodes)
        Me.TabPageSystem1.Controls.Add(Me.fmSmartcodeHigh)
        Me.TabPageSystem1.Controls.Add(Me.fmSmartcodeLow)
        Me.TabPageSystem1.Controls.Add(Me.fmLCDKontrast)
        Me.TabPageSystem1.Controls.Add(Me.fmPotiSinn)
        Me.TabPageSystem1.Controls.Add(Me.fmFUnr)
        Me.TabPageSystem1.Controls.Add(Me.fmPID20mAKorr2)
        Me.TabPageSystem1.Controls.Add(Me.fmSRG20mAKorr2)
        Me.TabPageSystem1.Controls.Add(Me.fmOut20mAKorr2)
        Me.TabPageSystem1.Controls.Add(Me.fmDrehmoOffsetRechts)
        Me.TabPageSystem1.Controls.Add(Me.fmDrehmoOffsetLinks)
        Me.TabPageSystem1.Controls.Add(Me.fmDrehmoKalibRechts)
        Me.TabPageSystem1.Controls.Add(Me.fmDrehmoKalibLinks)
        Me.TabPageSystem1.Controls.Add(Me.lbSmartcodeHigh)
        Me.TabPageSystem1.Controls.Add(Me.lbSmartcodeLow)
        Me.TabPageSystem1.Controls.Add(Me.lbLCDKontrast)
        Me.TabPageSystem1.Controls.Add(Me.lbPotiSinn)
        Me.TabPageSystem1.Controls.Add(Me.lbFUnr)
        Me.TabPageSystem1.Controls.Add(Me.Label111)
        Me.TabPageSystem1.Controls.Add(Me.lbPID20mAKorr2)
        Me.TabPageSystem1.Controls.Add(Me.Label109)
        Me.TabPageSystem1.Controls.Add(Me.lbSRG20mAKorr2)
        Me.TabPageSystem1.Controls.Add(Me.Label107)
        Me.TabPageSystem1.Controls.Add(Me.lbOut20mAKorr2)
        Me.TabPageSystem1.Controls.Add(Me.lbDrehmoOffsetRechts)
        Me.TabPageSystem1.Controls.Add(Me.Label100)
        Me.TabPageSystem1.Controls.Add(Me.Label101)
        Me.TabPageSystem1.Controls.Add(Me.lbDrehmoOffsetLinks)
        Me.TabPageSystem1.Controls.Add(Me.lbDrehmoKalibRechts)
        Me.TabPageSystem1.Controls.Add(Me.lbDrehmoKalibLinks)
        Me.TabPageSystem1.Location = New System.Drawing.Point(4, 40)
        Me.TabPageSystem1.Name = "TabPageSystem1"
        Me.TabPageSystem1.Size = New System.Drawing.Size(552, 326)
        Me.TabPageSystem1.TabIndex = 19
        Me.TabPageSystem1.Text = "System parameter 1"
        Me.TabPageSystem1.UseVisualStyleBackColor = True
        '
        'PanelSystem
        '
        Me.PanelSystem.Location = New System.Drawing.Point(8, 8)
        Me.PanelSystem.Name = "PanelSystem"
        Me.PanelSystem.Size = New System.Drawing.Size(11, 10)
        Me.PanelSystem.TabIndex = 73
        '
        'fmSmartcode
        '
        Me.fmSmartcode.Location = New System.Drawing.Point(406, 79)
        Me.fmSmartcode.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.fmSmartcode.Name = "fmSmartcode"
        Me.fmSmartcode.Size = New System.Drawing.Size(100, 20)
        Me.fmSmartcode.TabIndex = 1103
        Me.fmSmartcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSmartcode.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lbSmartcode
        '
        Me.lbSmartcode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSmartcode.Location = New System.Drawing.Point(280, 75)
        Me.lbSmartcode.Name = "lbSmartcode"
        Me.lbSmartcode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSmartcode.Size = New System.Drawing.Size(120, 25)
        Me.lbSmartcode.TabIndex = 1102
        Me.lbSmartcode.Text = "Smartcode"
        Me.lbSmartcode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbGMRType
        '
        Me.lbGMRType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbGMRType.Location = New System.Drawing.Point(280, 225)
        Me.lbGMRType.Name = "lbGMRType"
        Me.lbGMRType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbGMRType.Size = New System.Drawing.Size(120, 25)
        Me.lbGMRType.TabIndex = 1100
        Me.lbGMRType.Text = "GMR type"
        Me.lbGMRType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmGMRType
        '
        Me.fmGMRType.Location = New System.Drawing.Point(405, 229)
        Me.fmGMRType.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.fmGMRType.Name = "fmGMRType"
        Me.fmGMRType.Size = New System.Drawing.Size(100, 20)
        Me.fmGMRType.TabIndex = 1101
        Me.fmGMRType.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmGMRType.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lbLCDGain
        '
        Me.lbLCDGain.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbLCDGain.Location = New System.Drawing.Point(280, 195)
        Me.lbLCDGain.Name = "lbLCDGain"
        Me.lbLCDGain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbLCDGain.Size = New System.Drawing.Size(120, 25)
        Me.lbLCDGain.TabIndex = 1098
        Me.lbLCDGain.Text = "LCD gain"
        Me.lbLCDGain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmLCDGain
        '
        Me.fmLCDGain.Location = New System.Drawing.Point(405, 199)
        Me.fmLCDGain.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.fmLCDGain.Name = "fmLCDGain"
        Me.fmLCDGain.Size = New System.Drawing.Size(100, 20)
        Me.fmLCDGain.TabIndex = 1099
        Me.fmLCDGain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmLCDGain.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'lbCodes
        '
        Me.lbCodes.Location = New System.Drawing.Point(405, 169)
        Me.lbCodes.Name = "lbCodes"
        Me.lbCodes.Size = New System.Drawing.Size(100, 20)
        Me.lbCodes.TabIndex = 74
        Me.lbCodes.Text = "Codes"
        '
        'fmSmartcodeHigh
        '
        Me.fmSmartcodeHigh.Location = New System.Drawing.Point(406, 140)
        Me.fmSmartcodeHigh.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.fmSmartcodeHigh.Name = "fmSmartcodeHigh"

    End Sub

End Class
End Namespace
