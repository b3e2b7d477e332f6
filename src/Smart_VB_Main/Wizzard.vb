Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Namespace Smart_VB_Main
Partial Public Class Wizzard
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Integer fields start at 0 when the form is created, so 0 is what any reader sees until code
	''' stores a value. From this field alone, a stored ID of 0 cannot be told apart from no ID at
	''' all.
	''' </summary>
	Dim ShortID As Integer 'Kurz ID speicher
	''' <summary>
	''' Dim at class level makes this field Private to Wizzard, as ShortID is, so only this class
	''' can read or change it. It also starts at 0.
	''' </summary>
	Dim LongID As Integer
	
	''' <summary>
	''' Nothing until assigned, so code using it as a path must check it first.
	''' </summary>
	Dim myFileName As String

	''' <summary>
	''' Like the ID fields, this is Private through Dim and reads 0 until set, so other forms cannot
	''' read it directly.
	''' </summary>
	Dim FirmwareVersion As Integer
	''' <summary>
	''' This is its own Integer, separate from FirmwareVersion, so code that compares the two must
	''' read each field. Both start at 0.
	''' </summary>
	Dim BFirmwareVersion As Integer

	''' <summary>
	''' Public, so other forms can read or set it while this form exists. It starts at 0.
	''' </summary>
	Public openWizzard As Integer

	''' <summary>
	''' With WithEvents, any Handles clause binds to whichever control object the field holds.
	''' Assigning a new control to a field moves its handlers from the old object to the new one.
	''' </summary>
	Friend WithEvents Label20 As System.Windows.Forms.Label
	''' <summary>
	''' Friend scope lets any code in this assembly reach this label and the controls declared after
	''' it, not only Wizzard itself.
	''' </summary>
	Friend WithEvents StateElCode As System.Windows.Forms.Label
	Friend WithEvents SetElCode As System.Windows.Forms.Button
	Friend WithEvents StateElSerie As System.Windows.Forms.Label
	Friend WithEvents SetElSerie As System.Windows.Forms.Button
	''' <summary>
	''' A Panel is a container: controls added to it are shown, hidden, moved and disabled together
	''' with it.
	''' </summary>
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
	''' <summary>
	''' A TableLayoutPanel places its child controls in row and column cells. A control's position
	''' inside it comes from its cell, and setting the control's Location does not move it.
	''' </summary>
	Friend WithEvents fmTable1 As System.Windows.Forms.TableLayoutPanel
	
	Friend WithEvents Button33 As System.Windows.Forms.Button
	''' <summary>
	''' Text is a String. With Option Strict Off, using it as a number converts it implicitly, and
	''' non-numeric or empty input throws an InvalidCastException.
	''' </summary>
	Friend WithEvents fmSerialSMART As System.Windows.Forms.TextBox
	Friend WithEvents lbSerialSMART As System.Windows.Forms.Label
	''' <summary>
	''' This box is separate from fmSerialSMART, so each Text is read and converted on its own. The
	''' implicit conversion noted above applies here as well.
	''' </summary>
	Friend WithEvents fmSerialSMARTStart As System.Windows.Forms.TextBox
	Friend WithEvents Label26 As System.Windows.Forms.Label
	''' <summary>
	''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen. This holds for
	''' every ComboBox here, so code reading them must allow for it.
	''' </summary>
	Friend WithEvents fmElFabNrCode As System.Windows.Forms.ComboBox
	Friend WithEvents fmFabNrCode As System.Windows.Forms.ComboBox
	Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
	''' <summary>
	''' These CheckBox fields are declared out of numeric order. That has no effect at run time,
	''' because each is a separate field and nothing shown here groups them into an array.
	''' </summary>
	Friend WithEvents fmBasisConfcb12 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb12 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb11 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb10 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb09 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb08 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb07 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb06 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb05 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb04 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb03 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb02 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb01 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb08 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb07 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb06 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb05 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb04 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb03 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb02 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb01 As System.Windows.Forms.CheckBox
	Friend WithEvents SetConfigCode As System.Windows.Forms.Button
	Friend WithEvents Button38 As System.Windows.Forms.Button
	Friend WithEvents Button39 As System.Windows.Forms.Button
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents Label29 As System.Windows.Forms.Label
	''' <summary>
	''' NumericUpDown.Value is a Decimal kept between Minimum and Maximum. Setting Value outside
	''' that range throws ArgumentOutOfRangeException, so any computed value written here must be
	''' kept in range first. With Option Strict Off, assigning Value to an Integer converts
	''' implicitly and rounds any fraction.
	''' </summary>
	Friend WithEvents fmHWConfig As System.Windows.Forms.NumericUpDown
	Friend WithEvents fmBasisConf As System.Windows.Forms.NumericUpDown
	Friend WithEvents StateConfigCode As System.Windows.Forms.Label
	Friend WithEvents fmHWConfcb15 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb14 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb13 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb16 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb15 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb14 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb13 As System.Windows.Forms.CheckBox
	Friend WithEvents fmHWConfcb16 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfcb11 As System.Windows.Forms.CheckBox
	Friend WithEvents fmBasisConfdb As System.Windows.Forms.ComboBox
	Friend WithEvents Button34 As System.Windows.Forms.Button

	''' <summary>
	''' Unlike the controls, this field is Private and has no WithEvents, so no Handles clause can
	''' bind to it. It stays Nothing until something assigns it.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	
	Friend WithEvents fmcb12 As System.Windows.Forms.CheckBox
	Friend WithEvents fmcb11 As System.Windows.Forms.CheckBox
	Friend WithEvents fmcb10 As System.Windows.Forms.CheckBox
	Friend WithEvents fmcb09 As System.Windows.Forms.CheckBox
	Friend WithEvents fmcb16 As System.Windows.Forms.CheckBox
	Friend WithEvents fmcb15 As System.Windows.Forms.CheckBox
	Friend WithEvents fmcb14 As System.Windows.Forms.CheckBox
	Friend WithEvents fmcb13 As System.Windows.Forms.CheckBox
	Friend WithEvents lbselectnone As System.Windows.Forms.Button
	Friend WithEvents lbselectall As System.Windows.Forms.Button
	Friend WithEvents Button30 As System.Windows.Forms.Button
	''' <summary>
	''' The four fmElSerie text boxes are separate fields, each with its own Text, so code that
	''' needs all four must read each field.
	''' </summary>
	Friend WithEvents fmElSerie1 As System.Windows.Forms.TextBox
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents fmElSerie2 As System.Windows.Forms.TextBox
	Friend WithEvents fmElSerie3 As System.Windows.Forms.TextBox
	Friend WithEvents fmElSerie4 As System.Windows.Forms.TextBox
	Friend WithEvents Button31 As System.Windows.Forms.Button
	Friend WithEvents fmSmartcode As System.Windows.Forms.TextBox
	Friend WithEvents StateLCDGain As System.Windows.Forms.Label
	Friend WithEvents SetLCDGain As System.Windows.Forms.Button
	Friend WithEvents Label21 As System.Windows.Forms.Label
	''' <summary>
	''' The range rule described for fmHWConfig also holds here and for fmGMRType, fmFUnr and
	''' fmAntriebsnr: writing a Value outside Minimum to Maximum throws.
	''' </summary>
	Friend WithEvents fmLCDGain As System.Windows.Forms.NumericUpDown
	Friend WithEvents StateGMRType As System.Windows.Forms.Label
	Friend WithEvents SetGMRType As System.Windows.Forms.Button
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents fmGMRType As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents fmFUnr As System.Windows.Forms.NumericUpDown
	Friend WithEvents StateAntriebsnr As System.Windows.Forms.Label
	Friend WithEvents SetAntriebsnr As System.Windows.Forms.Button
	Friend WithEvents fmAntriebsnr As System.Windows.Forms.NumericUpDown
	Friend WithEvents StateFUnr As System.Windows.Forms.Label
	Friend WithEvents SetFUnr As System.Windows.Forms.Button
	Friend WithEvents Button32 As System.Windows.Forms.Button
	Friend WithEvents StateProjekt As System.Windows.Forms.Label
	Friend WithEvents SetProjekt As System.Windows.Forms.Button
	Friend WithEvents Label24 As System.Windows.Forms.Label
	''' <summary>
	''' fmProjekt and fmProjektSub are independent ComboBoxes. Choosing an entry in one changes the
	''' other only if an event handler does so.
	''' </summary>
	Friend WithEvents fmProjekt As System.Windows.Forms.ComboBox
	Friend WithEvents lbKKS As System.Windows.Forms.Label
	Friend WithEvents fmKKS As System.Windows.Forms.TextBox
	Friend WithEvents StateKKS As System.Windows.Forms.Label
	Friend WithEvents SetKKS As System.Windows.Forms.Button
	Friend WithEvents fmProjektSub As System.Windows.Forms.ComboBox
End Class
End Namespace
