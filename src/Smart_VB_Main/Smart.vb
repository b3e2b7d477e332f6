Namespace Smart_VB_Main
Partial Public Class Smart
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every control field here is Friend WithEvents. Friend lets any code in the same assembly
    ''' read and change these controls directly, so renaming or retyping a field breaks those
    ''' callers as well as every Handles clause that names it. Because of WithEvents, assigning a
    ''' new instance to a field moves its Handles-clause handlers to the new object, and assigning
    ''' Nothing detaches them. Windows Forms controls may only be used on the thread that created
    ''' them. Work running on another thread has to go through Invoke or BeginInvoke before touching
    ''' any of these fields.
    ''' </summary>
    Friend WithEvents fmBFirmware As System.Windows.Forms.TextBox
    ''' <summary>
    ''' None of these declarations has an initializer, so each field holds Nothing until some code
    ''' assigns a control to it. Reading a property such as lbBFirmware.Text before that raises
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents lbBFirmware As System.Windows.Forms.Label
    ''' <summary>
    ''' Moving handlers on reassignment applies to Handles clauses alone. A handler attached with
    ''' AddHandler stays on the old control object, so if fmFirmware gets a new instance, that
    ''' handler has to be removed with RemoveHandler and added again on the new one.
    ''' </summary>
    Friend WithEvents fmFirmware As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextChanged fires when code assigns Text a different string as well as when the user types.
    ''' Assigning the same string again raises nothing, so a handler on fmSerialSMART cannot tell a
    ''' load from an edit by the event alone.
    ''' </summary>
    Friend WithEvents fmSerialSMART As System.Windows.Forms.TextBox
    ''' <summary>
    ''' While UseMnemonic is True, Label text is scanned for access keys, so an ampersand in the
    ''' caption is not drawn. "A&amp;B" shows AB with B underlined, and "A&amp;&amp;B" is needed to
    ''' show A&amp;B. Captions taken from translations or device data pass through the same rule.
    ''' </summary>
    Friend WithEvents lbSerialSMART As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBox.SelectedIndex is -1 while nothing is selected. Setting it at or beyond Items.Count
    ''' throws ArgumentOutOfRangeException, so an index taken from stored settings must be checked
    ''' against the item count. SelectedIndexChanged fires when code sets the index as well as when
    ''' the user picks an entry, so handlers also run while settings are being loaded.
    ''' </summary>
    Friend WithEvents fmFabNrCode As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' With DropDownStyle set to DropDown, the user may type text that matches no item, which
    ''' leaves SelectedIndex at -1 while Text holds the typed characters. With DropDownList, the
    ''' shown text can only come from Items. Reading fmElFabNrCode through Text or through
    ''' SelectedIndex can therefore give different answers.
    ''' </summary>
    Friend WithEvents fmElFabNrCode As System.Windows.Forms.ComboBox
    Friend WithEvents lbDichtAuf As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedItem is Nothing while SelectedIndex is -1, so fmDichtAuf.SelectedItem.ToString()
    ''' throws NullReferenceException when nothing is selected. SelectedItem returns the object that
    ''' was added to Items, not the string the list draws.
    ''' </summary>
    Friend WithEvents fmDichtAuf As System.Windows.Forms.ComboBox
    Friend WithEvents lbDichtZu As System.Windows.Forms.Label
    ''' <summary>
    ''' Items.Clear leaves SelectedIndex at -1, so after the list of fmDichtZu is refilled no entry
    ''' is selected until an index is assigned again. An index saved before the clear then points at
    ''' whatever item now sits at that position.
    ''' </summary>
    Friend WithEvents fmDichtZu As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal held between Minimum and Maximum. Setting Value outside
    ''' that range throws ArgumentOutOfRangeException rather than clamping, so a value loaded from a
    ''' device or a file needs a range check before it is assigned. Converting Value with CInt or
    ''' CShort rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4. A result that does not fit
    ''' the target type throws OverflowException. ValueChanged also fires when code sets Value, not
    ''' only when the user edits the field.
    ''' </summary>
    Friend WithEvents fmPosHyst As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' A Label cannot take the keyboard focus. When its caption holds an access key, pressing that
    ''' key moves focus to the next control in tab order that can take it, so the TabIndex values of
    ''' lbPosHystE and the controls around it decide where the cursor lands.
    ''' </summary>
    Friend WithEvents lbPosHystE As System.Windows.Forms.Label
    Friend WithEvents lbPosHyst As System.Windows.Forms.Label
    Friend WithEvents lbLEDfunct As System.Windows.Forms.Label
    Friend WithEvents fmLEDfunct As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Setting Minimum or Maximum pulls Value into the new range and raises ValueChanged when Value
    ''' moves. With Value at 80, setting Maximum to 50 leaves Value at 50, and setting Maximum back
    ''' to 100 does not restore 80. Limits loaded for fmBoostZU therefore have to be in place before
    ''' Value is assigned.
    ''' </summary>
    Friend WithEvents fmBoostZU As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbBoostZUE As System.Windows.Forms.Label
    ''' <summary>
    ''' DecimalPlaces changes what is shown, not what Value holds. With DecimalPlaces 0, code that
    ''' assigns 2.7 to fmBoostAUF makes the field display 3 while Value still returns 2.7, so a
    ''' number written back from Value can carry digits that never appeared on screen.
    ''' </summary>
    Friend WithEvents fmBoostAUF As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbBoostZU As System.Windows.Forms.Label
    Friend WithEvents lbBoostAUFE As System.Windows.Forms.Label
    Friend WithEvents lbBoostAUF As System.Windows.Forms.Label
    Friend WithEvents lbHystereseM As System.Windows.Forms.Label
    ''' <summary>
    ''' Items holds objects, not just strings. The list draws each item through ToString unless
    ''' DisplayMember names a property, and SelectedItem returns the stored object. An item added to
    ''' fmHystereseM as an Integer therefore comes back as an Integer, not as text.
    ''' </summary>
    Friend WithEvents fmHystereseM As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The arrow buttons add or subtract Increment and clamp to the range. With Value 98, Increment
    ''' 5 and Maximum 100, one click up gives 100, and one click down from there gives 95, not 93.
    ''' </summary>
    Friend WithEvents fmBereitVerz As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbBereitVerzE As System.Windows.Forms.Label
    Friend WithEvents lbBereitVerz As System.Windows.Forms.Label
    ''' <summary>
    ''' Decimal.ToInt32 and Math.Truncate cut off the fraction, while CInt rounds it. fmPosZwiHyst
    ''' at 2.7 becomes 2 through Decimal.ToInt32 and 3 through CInt, so code that reads the same
    ''' field in two places must use the same conversion to get the same number.
    ''' </summary>
    Friend WithEvents fmPosZwiHyst As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbPosZwiHystE As System.Windows.Forms.Label
    Friend WithEvents lbPosZwiHyst As System.Windows.Forms.Label
    Friend WithEvents lbTakeTimeBase As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectionChangeCommitted is raised when the user commits a choice in the list and not when
    ''' code assigns SelectedIndex. A handler on that event of fmTakeTimeBase therefore stays quiet
    ''' while code loads a selection, unlike one on SelectedIndexChanged.
    ''' </summary>
    Friend WithEvents fmTakeTimeBase As System.Windows.Forms.ComboBox
    Friend WithEvents lbSRGSollProzEndE As System.Windows.Forms.Label
    Friend WithEvents lbSRGSollProzAnfE As System.Windows.Forms.Label
    Friend WithEvents lbSRGPosProzEndE As System.Windows.Forms.Label
    Friend WithEvents lbSRGPosProzAnfE As System.Windows.Forms.Label
    ''' <summary>
    ''' With Hexadecimal set to True, a NumericUpDown draws and accepts its value in base 16, so 255
    ''' shows as FF. Value stays an ordinary Decimal, and the range check does not change.
    ''' </summary>
    Friend WithEvents fmSRGSollProzEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSRGSollProzAnf As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSRGPosProzEnd As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Setting Minimum above the current Maximum raises Maximum to match, and setting Maximum below
    ''' Minimum lowers Minimum to match, so the order of the two assignments decides the resulting
    ''' range. With limits 0 to 100, setting Maximum of fmSRGPosProzAnf to -10 also drops Minimum to
    ''' -10, and a later Minimum of -20 gives -20 to -10.
    ''' </summary>
    Friend WithEvents fmSRGPosProzAnf As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbSRGSollProzEnd As System.Windows.Forms.Label
    Friend WithEvents lbSRGSollProzAnf As System.Windows.Forms.Label
    Friend WithEvents lbSRGPosProzEnd As System.Windows.Forms.Label
    Friend WithEvents lbSRGPosProzAnf As System.Windows.Forms.Label
    ''' <summary>
    ''' A Label still raises Click and DoubleClick when the mouse hits it, even though it cannot
    ''' hold the focus. A handler on Label10 can therefore run without any change in which control
    ''' is focused.
    ''' </summary>
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text the user types is clamped when it is committed, unlike a value that code assigns.
    ''' Typing 500 into a field with Maximum 100 ends with Value 100, while code assigning 500
    ''' throws. Reading Value also commits pending typed text first, so fmProfibusWDT yields the
    ''' typed number even before focus leaves it, and text that does not parse puts the previous
    ''' value back.
    ''' </summary>
    Friend WithEvents fmProfibusWDT As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbProfibusWDTE As System.Windows.Forms.Label
    Friend WithEvents lbProfibusWDT As System.Windows.Forms.Label
    Friend WithEvents lbSetpointSource As System.Windows.Forms.Label
    ''' <summary>
    ''' With Sorted True, the list reorders its entries alphabetically as they are added. An index
    ''' then stops matching the order of the Add calls, and a stored index for fmSetpointSource
    ''' selects a different entry than the one it was saved for.
    ''' </summary>
    Friend WithEvents fmSetpointSource As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' ThousandsSeparator affects only the drawn text. 12345 appears as 12,345 under a culture that
    ''' groups digits with commas, and Value remains 12345.
    ''' </summary>
    Friend WithEvents fmProfibusInfo4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbProfibusInfo4 As System.Windows.Forms.Label
    Friend WithEvents fmProfibusInfo3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbProfibusInfo3 As System.Windows.Forms.Label
    Friend WithEvents fmProfibusInfo2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbProfibusInfo2 As System.Windows.Forms.Label
    ''' <summary>
    ''' CByte accepts 0 through 255, so fmDisplayInfo at 256 throws OverflowException when converted
    ''' with CByte. A value of 255.5 rounds half to even to 256 first and throws as well.
    ''' </summary>
    Friend WithEvents fmDisplayInfo As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbDisplayInfo As System.Windows.Forms.Label
    ''' <summary>
    ''' Decimal arithmetic on Value is exact for decimal fractions, so 0.1 + 0.2 equals 0.3 as a
    ''' Decimal, while the same sum in Double does not. A comparison between two such fields stays
    ''' exact until a value passes through Double or Single.
    ''' </summary>
    Friend WithEvents fmfZuLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmfAufLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbfZuLimitE As System.Windows.Forms.Label
    Friend WithEvents lbfAufLimitE As System.Windows.Forms.Label
    Friend WithEvents lbfZuLimit As System.Windows.Forms.Label
    Friend WithEvents lbfAufLimit As System.Windows.Forms.Label
    ''' <summary>
    ''' With AutoSize True, a Label resizes to its text whenever Text changes, so a longer caption
    ''' in lbProjekt can grow over the control beside it. With AutoSize False, the text is wrapped
    ''' and clipped at the label's bounds instead.
    ''' </summary>
    Friend WithEvents lbProjekt As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a NumericUpDown the value it already holds raises no ValueChanged. Setting
    ''' fmProjektSub to 5 while it holds 5 runs no handler, so a handler that refreshes other fields
    ''' only runs on a real change.
    ''' </summary>
    Friend WithEvents fmProjektSub As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmProjekt As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' CShort accepts -32768 through 32767, so fmFailSafe at 40000 throws OverflowException when
    ''' converted with CShort, while CInt handles the same value.
    ''' </summary>
    Friend WithEvents fmFailSafe As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbFailSafe As System.Windows.Forms.Label
    Friend WithEvents lbFailSafeUnit As System.Windows.Forms.Label
    ''' <summary>
    ''' FindStringExact returns the index of the first item whose text equals the given string,
    ''' ignoring case, or -1 when no item matches. Its result can go straight to SelectedIndex of
    ''' fmFailSafeUnit, because -1 clears the selection instead of throwing.
    ''' </summary>
    Friend WithEvents fmFailSafeUnit As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Enabled False stops the user, not code. Assigning fmUser24VOut.Value still changes it,
    ''' raises ValueChanged and applies the range check.
    ''' </summary>
    Friend WithEvents fmUser24VOut As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbUser24VOut As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Visible to False or calling Hide on a TabPage does not remove its tab from the
    ''' strip. To take TabPageOutput2 out of view, it has to be removed from Panel.TabPages and
    ''' later put back with TabPages.Insert at the wanted index, since Add appends it at the end.
    ''' </summary>
    Friend WithEvents TabPageOutput2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Once DataSource is set, the list shows the data source's entries, and Items.Add or
    ''' Items.Clear throws ArgumentException. fmRelOut6Conf can be filled through DataSource or
    ''' through Items, not both at once.
    ''' </summary>
    Friend WithEvents fmRelOut6Conf As System.Windows.Forms.ComboBox
    Friend WithEvents lbRelOut6Conf As System.Windows.Forms.Label
    ''' <summary>
    ''' Items.AddRange adds a batch in one call. Wrapping many Items.Add calls between BeginUpdate
    ''' and EndUpdate keeps the list from redrawing after each entry, and the resulting list is the
    ''' same.
    ''' </summary>
    Friend WithEvents fmRelOut6Mask As System.Windows.Forms.ComboBox
    Friend WithEvents lbRelOut6Mask As System.Windows.Forms.Label
    Friend WithEvents fmRelOut5Conf As System.Windows.Forms.ComboBox
    Friend WithEvents lbRelOut5Conf As System.Windows.Forms.Label
    Friend WithEvents fmRelOut4Conf As System.Windows.Forms.ComboBox
    Friend WithEvents lbRelOut4Conf As System.Windows.Forms.Label
    Friend WithEvents fmRelOut3Conf As System.Windows.Forms.ComboBox
    Friend WithEvents lbRelOut3Conf As System.Windows.Forms.Label
    Friend WithEvents fmRelOut2Conf As System.Windows.Forms.ComboBox
    Friend WithEvents lbRelOut2Conf As System.Windows.Forms.Label
    Friend WithEvents fmRelOut1Conf As System.Windows.Forms.ComboBox
    Friend WithEvents lbRelOut1Conf As System.Windows.Forms.Label
    ''' <summary>
    ''' Me.Controls("fmRelOut5Mask") searches only the form's direct children, and a control placed
    ''' on a TabPage or Panel is not one of them. Controls.Find(name, True) searches nested children
    ''' and returns an array that is empty when no control matches. Both lookups compare against the
    ''' Name property, not the field.
    ''' </summary>
    Friend WithEvents fmRelOut5Mask As System.Windows.Forms.ComboBox
    Friend WithEvents fmRelOut3Mask As System.Windows.Forms.ComboBox
    Friend WithEvents fmRelOut4Mask As System.Windows.Forms.ComboBox
    Friend WithEvents fmRelOut2Mask As System.Windows.Forms.ComboBox
    Friend WithEvents fmRelOut1Mask As System.Windows.Forms.ComboBox
    Friend WithEvents lbRelOut5Mask As System.Windows.Forms.Label
    Friend WithEvents lbRelOut4Mask As System.Windows.Forms.Label
    Friend WithEvents lbRelOut3Mask As System.Windows.Forms.Label
    Friend WithEvents lbRelOut2Mask As System.Windows.Forms.Label
    Friend WithEvents lbRelOut1Mask As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning SelectedIndex the index it already has raises no SelectedIndexChanged. A handler
    ''' on fmFernInput7 therefore runs on a real change of selection, whether code or the user makes
    ''' it.
    ''' </summary>
    Friend WithEvents fmFernInput7 As System.Windows.Forms.ComboBox
    Friend WithEvents fmFernInput6 As System.Windows.Forms.ComboBox
    Friend WithEvents lbFernInput7 As System.Windows.Forms.Label
    Friend WithEvents lbFernInput6 As System.Windows.Forms.Label
    Friend WithEvents fmfFSLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbfFSLimit As System.Windows.Forms.Label
    ''' <summary>
    ''' A Decimal keeps the scale of its operands, so 1.50 * 2 gives 3.00, and ToString shows
    ''' "3.00". A format string such as "0.##" is needed to drop the trailing zeros.
    ''' </summary>
    Friend WithEvents fmScaleNm As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbScaleNm As System.Windows.Forms.Label
    Friend WithEvents fmFernInput8 As System.Windows.Forms.ComboBox
    Friend WithEvents lbFernInput8 As System.Windows.Forms.Label
    Friend WithEvents fmHWConf As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbHWConf As System.Windows.Forms.Label
    Friend WithEvents fmBasisConf As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbBasisConf As System.Windows.Forms.Label
    Friend WithEvents fmFSUnitVerz As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbFSUnitVerz As System.Windows.Forms.Label
    Friend WithEvents lbFirmware As System.Windows.Forms.Label
    ''' <summary>
    ''' components is Private, unlike the control fields, so nothing outside this class can read it
    ''' or add to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Despite its name, Panel is a TabControl, not a Panel. Code that selects or walks tab pages
    ''' works through this field. The fields of type Panel are PanelSystem, PanelSystem3 and
    ''' PanelSystem4.
    ''' </summary>
    Friend WithEvents Panel As System.Windows.Forms.TabControl
    Friend WithEvents lbPosZuE As System.Windows.Forms.Label
    Friend WithEvents lbPosAufE As System.Windows.Forms.Label
    ''' <summary>
    ''' PasswordChar and UseSystemPasswordChar change only how fmsPasswort draws its text. Text
    ''' still returns the typed characters, and while masking is on, the box does not allow copying
    ''' or cutting its content.
    ''' </summary>
    Friend WithEvents fmsPasswort As System.Windows.Forms.TextBox
    Friend WithEvents fmlPasswort As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckBox.Checked is a plain Boolean. CheckedChanged fires when code sets Checked as well as
    ''' on user clicks, so its handlers run during loading too.
    ''' </summary>
    Friend WithEvents fmBoolOut20mA As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents fmFernInput5 As System.Windows.Forms.ComboBox
    Friend WithEvents fmFernInput3 As System.Windows.Forms.ComboBox
    Friend WithEvents fmFernInput4 As System.Windows.Forms.ComboBox
    Friend WithEvents fmFernInput2 As System.Windows.Forms.ComboBox
    Friend WithEvents fmFernInput1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' fmReal17ConfSelect and fmRel17MaskSelect spell the part before the number differently. A
    ''' name built from a single pattern, such as "fmRel" &amp; n &amp; "ConfSelect", matches none
    ''' of the ConfSelect fields declared here.
    ''' </summary>
    Friend WithEvents fmReal17ConfSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmRel17MaskSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmReal16ConfSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmRel16MaskSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmReal15ConfSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmRel15MaskSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmReal14ConfSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmReal13ConfSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmReal12ConfSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmReal11ConfSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmReal10ConfSelect As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The MaskSelect fields for 10 to 14 are declared in the order 14, 12, 13, 11, 10, so their
    ''' position in this list carries no meaning.
    ''' </summary>
    Friend WithEvents fmRel14MaskSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmRel12MaskSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmRel13MaskSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmRel11MaskSelect As System.Windows.Forms.ComboBox
    Friend WithEvents fmRel10MaskSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Bool prefix does not fix the type. fmBoolPIDUeber, fmBoolSRGUeber, fmBoolPID,
    ''' fmBoolProfibus, fmBoolNSH and fmBoolLiArm are ComboBoxes, read through SelectedIndex or
    ''' SelectedItem. fmBoolPIDSollExt, fmBoolSRG and fmBoolOut20mA are CheckBoxes, read through
    ''' Checked.
    ''' </summary>
    Friend WithEvents fmBoolPIDUeber As System.Windows.Forms.ComboBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    ''' <summary>
    ''' With ThreeState True, a CheckBox can also be Indeterminate, and Checked then returns True.
    ''' Code that must tell the third state apart on fmBoolPIDSollExt has to read CheckState.
    ''' </summary>
    Friend WithEvents fmBoolPIDSollExt As System.Windows.Forms.CheckBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents fmBoolSRGUeber As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' With AutoCheck False, a click does not toggle the box, and Checked changes through code
    ''' alone. Assigning Checked a new value raises CheckedChanged and CheckStateChanged.
    ''' </summary>
    Friend WithEvents fmBoolSRG As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Text.Length counts UTF-16 characters, not bytes. "Ä" has length 1 but takes 2 bytes in
    ''' UTF-8, so a length check on fmKKS does not bound the size after encoding.
    ''' </summary>
    Friend WithEvents fmKKS As System.Windows.Forms.TextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    ''' <summary>
    ''' Items.IndexOf finds an item by Equals, which is case sensitive for strings, so "abc" does
    ''' not find "ABC". FindStringExact ignores case, so the two lookups can disagree on fmSprache.
    ''' </summary>
    Friend WithEvents fmSprache As System.Windows.Forms.ComboBox
    Friend WithEvents fmTaktfunktion As System.Windows.Forms.ComboBox
    Friend WithEvents fmBoolPID As System.Windows.Forms.ComboBox
    Friend WithEvents fmBoolProfibus As System.Windows.Forms.ComboBox
    Friend WithEvents fmLCDInvers As System.Windows.Forms.CheckBox
    Friend WithEvents fmLCDMirror As System.Windows.Forms.CheckBox
    Friend WithEvents lbPosZu As System.Windows.Forms.Label
    Friend WithEvents lbPosAuf As System.Windows.Forms.Label
    Friend WithEvents fmMaxMAuf As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmLimitM As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmMaxMZu As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' fmPosZwi1 through fmPosZwi4 are declared in numeric order, while lbPosZwi4 down to lbPosZwi1
    ''' are declared in reverse, so neither list order can stand in for the number.
    ''' </summary>
    Friend WithEvents fmPosZwi1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPosZwi2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPosZwi3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPosZwi4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSRGPosNot1 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Each NumericUpDown checks its value against its own Minimum and Maximum alone. Nothing in
    ''' these controls keeps fmOut20mAAnf below fmOut20mAEnd, so equal or reversed values both pass
    ''' the range check.
    ''' </summary>
    Friend WithEvents fmOut20mAAnf As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmOut20mAEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmOut20mAKorr As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Text on a NumericUpDown is the value formatted by the current culture, so 1.5 appears as
    ''' "1,5" under a culture that uses a comma as decimal separator. Value gives the number without
    ''' any text parsing.
    ''' </summary>
    Friend WithEvents fmTaktBeginnAuf As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmTaktEndeAuf As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmTaktLaufAuf As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmTaktPauseAuf As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmTaktBeginnZu As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmTaktEndeZu As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmTaktLaufZu As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmTaktPauseZu As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSRG20mAEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSRG20mAAnf As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSRGPosNot3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSRGTot As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSRGSteig As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPIDPer1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPIDMinImp1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSRG20mAKorr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents fmPIDSollFix As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPID20mAAnf As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPID20mAEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPIDI As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPIDD As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPIDP As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPIDS As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPIDPer2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPIDMinImp2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPID20mAKorr As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmInfozeile As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSmartcodeHigh As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSmartcodeLow As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmLCDKontrast As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPotiSinn As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmFUnr As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPID20mAKorr2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmSRG20mAKorr2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmOut20mAKorr2 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' With the default Minimum of 0, a NumericUpDown rejects negatives, so assigning -5 to
    ''' fmDrehmoOffsetRechts throws until Minimum has been lowered. The default Maximum is 100, and
    ''' assigning 150 throws the same way.
    ''' </summary>
    Friend WithEvents fmDrehmoOffsetRechts As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmDrehmoOffsetLinks As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmDrehmoKalibRechts As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmDrehmoKalibLinks As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmProfibusAdr1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmProfibusAdr2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ST1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ST2 As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' A StatusBar shows its Panels collection only while ShowPanels is True. Otherwise it displays
    ''' its own Text and the panels stay hidden.
    ''' </summary>
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents lbMaxMZu As System.Windows.Forms.Label
    Friend WithEvents lbMaxMAuf As System.Windows.Forms.Label
    Friend WithEvents lbLimitM As System.Windows.Forms.Label
    Friend WithEvents lbsPasswort As System.Windows.Forms.Label
    Friend WithEvents lblPasswort As System.Windows.Forms.Label
    ''' <summary>
    ''' PerformClick raises Click only when the button can be selected, which means visible and
    ''' enabled, so chPWDs.PerformClick on a disabled button does nothing. A focused button also
    ''' raises Click for the Space and Enter keys.
    ''' </summary>
    Friend WithEvents chPWDs As System.Windows.Forms.Button
    Friend WithEvents chPWDl As System.Windows.Forms.Button
    Friend WithEvents lbPosZwi4 As System.Windows.Forms.Label
    Friend WithEvents lbPosZwi3 As System.Windows.Forms.Label
    Friend WithEvents lbPosZwi2 As System.Windows.Forms.Label
    Friend WithEvents lbPosZwi1 As System.Windows.Forms.Label
    Friend WithEvents lbFernInput5 As System.Windows.Forms.Label
    Friend WithEvents lbFernInput4 As System.Windows.Forms.Label
    Friend WithEvents lbFernInput3 As System.Windows.Forms.Label
    Friend WithEvents lbFernInput2 As System.Windows.Forms.Label
    Friend WithEvents lbFernInput1 As System.Windows.Forms.Label
    Friend WithEvents lbReal17ConfSelect As System.Windows.Forms.Label
    Friend WithEvents lbRel17MaskSelect As System.Windows.Forms.Label
    Friend WithEvents lbReal16ConfSelect As System.Windows.Forms.Label
    Friend WithEvents lbRel16MaskSelect As System.Windows.Forms.Label
    Friend WithEvents lbReal15ConfSelect As System.Windows.Forms.Label
    Friend WithEvents lbRel15MaskSelect As System.Windows.Forms.Label
    Friend WithEvents lbReal14ConfSelect As System.Windows.Forms.Label
    Friend WithEvents lbReal13ConfSelect As System.Windows.Forms.Label
    Friend WithEvents lbReal12ConfSelect As System.Windows.Forms.Label
    Friend WithEvents lbReal11ConfSelect As System.Windows.Forms.Label
    Friend WithEvents lbReal10ConfSelect As System.Windows.Forms.Label
    Friend WithEvents lbRel14MaskSelect As System.Windows.Forms.Label
    Friend WithEvents lbRel13MaskSelect As System.Windows.Forms.Label
    Friend WithEvents lbRel12MaskSelect As System.Windows.Forms.Label
    Friend WithEvents lbRel11MaskSelect As System.Windows.Forms.Label
    Friend WithEvents lbRel10MaskSelect As System.Windows.Forms.Label
    Friend WithEvents lbOut20mAKorr As System.Windows.Forms.Label
    Friend WithEvents lbOut20mAEnd As System.Windows.Forms.Label
    Friend WithEvents lbOut20mAAnf As System.Windows.Forms.Label
    Friend WithEvents lbTaktfunktion As System.Windows.Forms.Label
    Friend WithEvents lbTaktPauseZu As System.Windows.Forms.Label
    Friend WithEvents lbTaktLaufZu As System.Windows.Forms.Label
    Friend WithEvents lbTaktEndeZu As System.Windows.Forms.Label
    Friend WithEvents lbTaktBeginnZu As System.Windows.Forms.Label
    Friend WithEvents lbTaktPauseAuf As System.Windows.Forms.Label
    Friend WithEvents lbTaktLaufAuf As System.Windows.Forms.Label
    Friend WithEvents lbTaktEndeAuf As System.Windows.Forms.Label
    Friend WithEvents lbTaktBeginnAuf As System.Windows.Forms.Label
    Friend WithEvents lbSRGPosNot1 As System.Windows.Forms.Label
    Friend WithEvents lbPIDPer1 As System.Windows.Forms.Label
    Friend WithEvents lbPIDMinImp1 As System.Windows.Forms.Label
    Friend WithEvents lbSRG20mAKorr As System.Windows.Forms.Label
    Friend WithEvents lbSRGPosNot3 As System.Windows.Forms.Label
    Friend WithEvents lbBoolSRGUeber As System.Windows.Forms.Label
    Friend WithEvents lbSRGSteig As System.Windows.Forms.Label
    Friend WithEvents lbSRGTot As System.Windows.Forms.Label
    Friend WithEvents lbSRG20mAEnd As System.Windows.Forms.Label
    Friend WithEvents lbSRG20mAAnf As System.Windows.Forms.Label
    Friend WithEvents lbBoolPID As System.Windows.Forms.Label
    Friend WithEvents lbPIDSollFix As System.Windows.Forms.Label
    Friend WithEvents lbPID20mAKorr As System.Windows.Forms.Label
    Friend WithEvents lbBoolPIDUeber As System.Windows.Forms.Label
    Friend WithEvents lbPIDD As System.Windows.Forms.Label
    Friend WithEvents lbPIDMinImp2 As System.Windows.Forms.Label
    Friend WithEvents lbPIDPer2 As System.Windows.Forms.Label
    Friend WithEvents lbPIDS As System.Windows.Forms.Label
    Friend WithEvents lbPIDI As System.Windows.Forms.Label
    Friend WithEvents lbPIDP As System.Windows.Forms.Label
    Friend WithEvents lbPID20mAEnd As System.Windows.Forms.Label
    Friend WithEvents lbPID20mAAnf As System.Windows.Forms.Label
    Friend WithEvents lbBoolProfibus As System.Windows.Forms.Label
    Friend WithEvents lbProfibusAdr2 As System.Windows.Forms.Label
    Friend WithEvents lbProfibusAdr1 As System.Windows.Forms.Label
    Friend WithEvents lbKKS As System.Windows.Forms.Label
    Friend WithEvents lbSmartcodeHigh As System.Windows.Forms.Label
    Friend WithEvents lbSmartcodeLow As System.Windows.Forms.Label
    Friend WithEvents lbLCDKontrast As System.Windows.Forms.Label
    Friend WithEvents lbPotiSinn As System.Windows.Forms.Label
    Friend WithEvents lbFUnr As System.Windows.Forms.Label
    Friend WithEvents lbPID20mAKorr2 As System.Windows.Forms.Label
    Friend WithEvents lbSRG20mAKorr2 As System.Windows.Forms.Label
    Friend WithEvents lbOut20mAKorr2 As System.Windows.Forms.Label
    Friend WithEvents lbDrehmoOffsetRechts As System.Windows.Forms.Label
    Friend WithEvents lbDrehmoOffsetLinks As System.Windows.Forms.Label
    Friend WithEvents lbDrehmoKalibRechts As System.Windows.Forms.Label
    Friend WithEvents lbDrehmoKalibLinks As System.Windows.Forms.Label
    Friend WithEvents lbInfozeile As System.Windows.Forms.Label
    Friend WithEvents lbSprache As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Enabled to False on PanelSystem disables its child controls too, and a child's
    ''' Enabled then reads False even though its own setting is True. Setting the panel back to True
    ''' restores the children that were enabled before, and Visible follows the parent the same way.
    ''' </summary>
    Friend WithEvents PanelSystem As System.Windows.Forms.Panel
    Friend WithEvents fmDrehmoKennZu As System.Windows.Forms.ComboBox
    Friend WithEvents fmDrehmoKennAuf As System.Windows.Forms.ComboBox
    Friend WithEvents lbDrehmoKennZu As System.Windows.Forms.Label
    Friend WithEvents lbDrehmoKennAuf As System.Windows.Forms.Label
    ''' <summary>
    ''' lbEditCharacteristics is a Button, not a Label, whatever its prefix says, so it raises
    ''' button events such as Click. The same holds for lbElCodeRandom, lbCodes and lbElSerieRandom.
    ''' </summary>
    Friend WithEvents lbEditCharacteristics As System.Windows.Forms.Button
    ''' <summary>
    ''' V00 through V43 are 44 NumericUpDown fields, and they are declared out of numeric order.
    ''' Code that reaches one by its number has to build the name, for example "V" &amp;
    ''' i.ToString("00") gives V07 for 7, instead of relying on where the field sits in this list.
    ''' </summary>
    Friend WithEvents V00 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V05 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V04 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V03 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V02 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V01 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V09 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V08 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V07 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V06 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V43 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V42 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V41 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V40 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V39 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V38 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V37 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V36 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V35 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V34 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V33 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V32 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V31 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V29 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V28 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V27 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents V22 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' myStandardPath holds a path as plain text. The TextBox itself does not check that the path
    ''' exists or is well formed.
    ''' </summary>
    Friend WithEvents myStandardPath As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These TextBoxes hold free text, so any number in them only exists after parsing.
    ''' Integer.Parse throws FormatException on text that is not a number, while Integer.TryParse
    ''' returns False and leaves the result at zero.
    ''' </summary>
    Friend WithEvents fmElCodeH As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Integer.Parse with its default style accepts surrounding spaces and a leading sign, so " 42
    ''' " gives 42 and "-7" gives -7. "4 2" and "1,000" throw FormatException, and TryParse returns
    ''' False for the same inputs.
    ''' </summary>
    Friend WithEvents fmElFabNrH As System.Windows.Forms.TextBox
    Friend WithEvents fmFabNrH As System.Windows.Forms.TextBox
    Friend WithEvents lbElCode As System.Windows.Forms.Label
    Friend WithEvents lbElFabNr As System.Windows.Forms.Label
    Friend WithEvents lbFabNr As System.Windows.Forms.Label
    ''' <summary>
    ''' Integer ends at 2147483647, so "3000000000" in fmElCodeL throws OverflowException with
    ''' Integer.Parse, and TryParse returns False for it. Long.Parse accepts the same text.
    ''' </summary>
    Friend WithEvents fmElCodeL As System.Windows.Forms.TextBox
    Friend WithEvents fmElFabNrL As System.Windows.Forms.TextBox
    Friend WithEvents fmFabNrL As System.Windows.Forms.TextBox
    ''' <summary>
    ''' lbElCodeRandom and lbCodes are Buttons despite the lb prefix, so they raise button events
    ''' such as Click.
    ''' </summary>
    Friend WithEvents lbElCodeRandom As System.Windows.Forms.Button
    Friend WithEvents lbCodes As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaxLength limits what the user can type or paste into fmElSerie1 through fmElSerie4, not
    ''' what code assigns. Setting Text to ten characters in a box with MaxLength 4 keeps all ten.
    ''' </summary>
    Friend WithEvents fmElSerie1 As System.Windows.Forms.TextBox
    Friend WithEvents fmElSerie2 As System.Windows.Forms.TextBox
    Friend WithEvents fmElSerie3 As System.Windows.Forms.TextBox
    Friend WithEvents fmElSerie4 As System.Windows.Forms.TextBox
    Friend WithEvents lbElSerieRandom As System.Windows.Forms.Button
    Friend WithEvents lbElSerie As System.Windows.Forms.Label
    Friend WithEvents lbBoolNSH As System.Windows.Forms.Label
    Friend WithEvents fmBoolNSH As System.Windows.Forms.ComboBox
    Friend WithEvents fmBoolLiArm As System.Windows.Forms.ComboBox
    Friend WithEvents lbBoolLiArm As System.Windows.Forms.Label
    Friend WithEvents lbPotiSinn2 As System.Windows.Forms.Label
    Friend WithEvents fmPotiSinn2 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' A TabPage with Enabled False disables the controls on it, but its tab can still be selected
    ''' and shown. The Selecting event of Panel offers Cancel to keep the user off a page such as
    ''' TabPageEndLimit.
    ''' </summary>
    Friend WithEvents TabPageEndLimit As System.Windows.Forms.TabPage
    Friend WithEvents TabPagePosition As System.Windows.Forms.TabPage
    Friend WithEvents TabPagePositionSignal As System.Windows.Forms.TabPage
    Friend WithEvents TabPageStepMode As System.Windows.Forms.TabPage
    Friend WithEvents TabPagePositioner As System.Windows.Forms.TabPage
    Friend WithEvents TabPageInput As System.Windows.Forms.TabPage
    Friend WithEvents TabPageSystem2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPageOutput As System.Windows.Forms.TabPage
    Friend WithEvents TabPageSystem1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPageIdentification As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A TabPage taken out of Panel.TabPages is no longer a child of the form, so it is not
    ''' disposed when the form is. A page such as TabPageMiscanellanous that stays removed has to be
    ''' disposed by the code that holds it.
    ''' </summary>
    Friend WithEvents TabPageMiscanellanous As System.Windows.Forms.TabPage
    Friend WithEvents TabPageCharacteristics As System.Windows.Forms.TabPage
    Friend WithEvents TabPagePID As System.Windows.Forms.TabPage
    Friend WithEvents TabPagePassword As System.Windows.Forms.TabPage
    Friend WithEvents TabPageTorque As System.Windows.Forms.TabPage
    Friend WithEvents TabPageProfibus As System.Windows.Forms.TabPage
    Friend WithEvents lbGMRType As System.Windows.Forms.Label
    Friend WithEvents fmGMRType As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbLCDGain As System.Windows.Forms.Label
    Friend WithEvents fmLCDGain As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' TabPages("TabPageMotor") and TabPages.IndexOfKey look pages up by their Name. A removed page
    ''' is not found, so IndexOfKey returns -1 for it.
    ''' </summary>
    Friend WithEvents TabPageMotor As System.Windows.Forms.TabPage
    Friend WithEvents fmPhaseDetection As System.Windows.Forms.ComboBox
    Friend WithEvents lbPhaseDetection As System.Windows.Forms.Label
    Friend WithEvents fmLUXOperation As System.Windows.Forms.ComboBox
    Friend WithEvents lbLUXOperation As System.Windows.Forms.Label
    Friend WithEvents fmLUXIdle As System.Windows.Forms.ComboBox
    Friend WithEvents lbLUXIdle As System.Windows.Forms.Label
    Friend WithEvents TabPageSystem3 As System.Windows.Forms.TabPage
    Friend WithEvents PanelSystem3 As System.Windows.Forms.Panel
    Friend WithEvents fmDER As System.Windows.Forms.ComboBox
    Friend WithEvents lbDER As System.Windows.Forms.Label
    Friend WithEvents fmDEL As System.Windows.Forms.ComboBox
    Friend WithEvents lbDEL As System.Windows.Forms.Label
    Friend WithEvents fmWER As System.Windows.Forms.ComboBox
    Friend WithEvents lbWER As System.Windows.Forms.Label
    Friend WithEvents fmWEL As System.Windows.Forms.ComboBox
    Friend WithEvents lbWEL As System.Windows.Forms.Label
    Friend WithEvents fmPosMode As System.Windows.Forms.ComboBox
    Friend WithEvents lbPosMode As System.Windows.Forms.Label
    Friend WithEvents fmPosDisplay As System.Windows.Forms.ComboBox
    Friend WithEvents lbPosDisplay As System.Windows.Forms.Label
    Friend WithEvents fmSmartcode As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbSmartcode As System.Windows.Forms.Label
    Friend WithEvents lbLimitME As System.Windows.Forms.Label
    Friend WithEvents lbMaxMZuE As System.Windows.Forms.Label
    Friend WithEvents lbMaxMAufE As System.Windows.Forms.Label
    Friend WithEvents TabPageSpeed As System.Windows.Forms.TabPage
    Friend WithEvents TabPageRamp As System.Windows.Forms.TabPage
    Friend WithEvents fmfMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmfDicht As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmfAufNot As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmfAufFern As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmfAufOrt As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbfMinE As System.Windows.Forms.Label
    Friend WithEvents lbfMin As System.Windows.Forms.Label
    Friend WithEvents lbfDichtE As System.Windows.Forms.Label
    Friend WithEvents lbfDicht As System.Windows.Forms.Label
    Friend WithEvents lbfAufNotE As System.Windows.Forms.Label
    Friend WithEvents lbfAufFernE As System.Windows.Forms.Label
    Friend WithEvents lbfAufOrtE As System.Windows.Forms.Label
    Friend WithEvents lbfAufNot As System.Windows.Forms.Label
    Friend WithEvents lbfAufFern As System.Windows.Forms.Label
    Friend WithEvents lbfAufOrt As System.Windows.Forms.Label
    Friend WithEvents fmfZuNot As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmfZuFern As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmfZuOrt As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbfZuNotE As System.Windows.Forms.Label
    Friend WithEvents lbfZuFernE As System.Windows.Forms.Label
    Friend WithEvents lbfZuOrtE As System.Windows.Forms.Label
    Friend WithEvents lbfZuNot As System.Windows.Forms.Label
    Friend WithEvents lbfZuFern As System.Windows.Forms.Label
    Friend WithEvents lbfZuOrt As System.Windows.Forms.Label
    Friend WithEvents fmRampNot As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmRampFern As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmRampOrt As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbRampNotE As System.Windows.Forms.Label
    Friend WithEvents lbRampFernE As System.Windows.Forms.Label
    Friend WithEvents lbRampOrtE As System.Windows.Forms.Label
    Friend WithEvents lbRampNot As System.Windows.Forms.Label
    Friend WithEvents lbRampFern As System.Windows.Forms.Label
    Friend WithEvents lbRampOrt As System.Windows.Forms.Label
    Friend WithEvents fmPIDExtIstEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPIDExtIstAnf As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbPIDExtIstEnd As System.Windows.Forms.Label
    Friend WithEvents fmAntriebsnr As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbAntriebsnr As System.Windows.Forms.Label
    Friend WithEvents fmPosZu As System.Windows.Forms.NumericUpDown
    Friend WithEvents fmPosAuf As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPageSystem4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' AutoScrollPosition reads back negative. After PanelSystem4 has scrolled 120 pixels down,
    ''' AutoScrollPosition.Y is -120, and restoring that position takes New Point(0, 120) with
    ''' positive numbers.
    ''' </summary>
    Friend WithEvents PanelSystem4 As System.Windows.Forms.Panel
#End Region

End Class
End Namespace
