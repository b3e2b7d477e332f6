' Draws one printed page that lists values read from pL, with a framed header and two columns of
' labelled rows. The handler for PrintDocument1.PrintPage first draws the header box: the title,
' the lbFabNr and lbElFabNr number pairs and today's date at the foot of the page. It then fills
' the left column, moves the x coordinates to the page midpoint and fills the right column. Each
' row pairs a localized caption from a ResourceManager with a pL(n, 1) value that is scaled,
' formatted or mapped through Choose to a localized text. Vertical placement comes from a running
' Index times a fixed 12-unit spacing, so inserting or removing a row shifts every row below it.
' Some right-column sections depend on visibility flags kept outside this method, and the drawing
' objects are released in Finally.
Imports System.IO.Ports                                 'Notwendiges Imports System.IO.Ports für das serielle Portobjekt der SerialPort Klasse
Imports System.Collections                              'Notwendiges Imports System.Collections
Imports System.Windows.Forms.Control
Imports System.Threading.Thread
Imports System.Resources
Imports System.Drawing.Printing
Imports System.Drawing.Graphics

Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Printing"



    '** EVENTS HANDLED BY Main
    Public Sub PrintDocument1_PrintPage( _
         ByVal sender As System.Object, _
         ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
         Handles PrintDocument1.PrintPage


        'CREATE A RESOURCE MANAGER.
        Dim LangResources As New Resources.ResourceManager(GetType(Dictionary))

        ' Pen, brush, fonts and string format are declared without New, so each stays Nothing
        ' until its constructor runs inside Try. The Finally block tests each one for Nothing
        ' before calling Dispose. If a constructor part-way through throws, for example the
        ' 20-point title font, the objects not yet built are skipped instead of causing a second
        ' exception during cleanup.
        Dim myPen As Pen
        Dim myBrush As SolidBrush
        Dim myFont As Font
        Dim FontTitle As Font
        Dim myStringFormat As StringFormat
        ' LineSpace is the fixed row pitch, and Index counts rows within the current column. Every
        ' row's y is CurrentY + Index * LineSpace: with the top margin of 100, Index 0 sits at
        ' page top + 100 and Index 10 sits at top + 220. Index is a Short, which is far more than
        ' a single page of rows needs.
        Dim LineSpace As Single, Index As Short
        ' These act as column guides rather than what the names suggest. CurrentX is the x of
        ' section headings, LeftX the x of row captions and CenterX the x of row values. CenterY
        ' is the horizontal page midpoint used as the left edge of the second column. LeftY,
        ' CurrentY and BottomY are the vertical anchors for the header, the first row and the
        ' column divider's end.
        Dim CurrentX As Single, CenterX As Single, LeftX As Single, CurrentY As Single, CenterY As Single
        Dim LeftY As Single, BottomY As Single

        ' All drawing is wrapped so that an exception thrown while building any row ends this page
        ' with a message box instead of leaving the print event through an unhandled exception.
        Try
            ' Captions and values use Arial 8 and the title uses Arial 20. Font sizes default to
            ' points, while the positions passed to DrawString are in the print Graphics' page
            ' units; PageBounds of a printed page are in hundredths of an inch.
            myFont = New Font("Arial", 8)
            FontTitle = New Font("Arial", 20)
            myBrush = New SolidBrush(Color.Black)
            ' The 2-unit black pen draws the three lines on the page: the header frame, the header
            ' divider and the column divider. The solid black brush fills every piece of text.
            myPen = New Pen(Color.Black, 2)
            ' 7. Bestimme alle relevanten Koordinaten um Linien und Texte darzustellen
            CurrentX = e.PageBounds.Left + 50
            ' Captions are indented 20 units further than section headings (70 versus 50 from the
            ' page's left edge), which sets each row off under its heading.
            LeftX = e.PageBounds.Left + 70
            ' Values begin 150 units right of captions. DrawString is given only a point here, not
            ' a layout rectangle, so text is neither wrapped nor clipped at this boundary.
            CenterX = e.PageBounds.Left + 220
            ' LeftY is the top edge of the header box, 40 units below the top of the page. The two
            ' header text rows sit at LeftY and LeftY + LineSpace.
            LeftY = e.PageBounds.Top + 40
            ' CurrentY is the y of row Index 0 in both columns, 100 units below the top. The
            ' 30-unit header box ends at top + 70, which leaves a 30-unit gap above the first row.
            CurrentY = e.PageBounds.Top + 100
            ' This is the page's horizontal midpoint despite the name. Int truncates the halved
            ' sum of the left and right bounds: a page running from 0 to 827 gives Int(413.5) =
            ' 413. The value becomes the divider's x and the base for the second column's x
            ' coordinates.
            CenterY = Int((e.PageBounds.Left + e.PageBounds.Right) / 2)
            ' BottomY, 100 units above the bottom edge, only marks where the vertical column
            ' divider stops. The date is drawn lower, at Bottom - 50.
            BottomY = e.PageBounds.Bottom - 100
            ' 8. Zeilenausrichtung
            LineSpace = 12
            ' This default StringFormat is passed to every DrawString call, so all text is left-
            ' and top-aligned at its given point. Setting Alignment or LineAlignment on this one
            ' object would move every caption and value on the page together.
            myStringFormat = New StringFormat()
            'SPECIFY ALIGNMENT ON THE PAGE VIA THE STRING FORMAT OBJECT

            'TITEL, FABRIKATIONSNUMMER, ELFABRIKATIONSNUMMER
            e.Graphics.DrawString(LangResources.GetString("lbParameterlist"), FontTitle, myBrush, CurrentX + 200, LeftY, myStringFormat)
            ' Each caption is fetched by key from the resources for the current UI culture, and
            ' GetString returns Nothing for a key that is not present. The title drawn just above
            ' uses the large font at x = left + 250, while the number captions begin at left +
            ' 530, inside the right-hand header cell.
            e.Graphics.DrawString(LangResources.GetString("lbFabNr"), myFont, myBrush, CurrentX + 480, LeftY, myStringFormat)
            ' Two pL values are each padded to at least four digits and joined by a space, with
            ' entry 21 before entry 20. For example, 12 and 345 give "0012 0345". A five-digit
            ' value such as 12345 prints whole, because "0000" sets only a minimum width.
            e.Graphics.DrawString(Format(pL(21, 1), "0000") & " " & Format(pL(20, 1), "0000"), myFont, myBrush, CurrentX + 630, LeftY, myStringFormat)
            e.Graphics.DrawString(LangResources.GetString("lbElFabNr"), myFont, myBrush, CurrentX + 480, LeftY + LineSpace, myStringFormat)
            ' The second header row sits one LineSpace lower and repeats the pattern, with pL(28,
            ' 1) printed before pL(27, 1).
            e.Graphics.DrawString(Format(pL(28, 1), "0000") & " " & Format(pL(27, 1), "0000"), myFont, myBrush, CurrentX + 630, LeftY + LineSpace, myStringFormat)
            ' Rechteck der Eintragungszeile von allen Blattseiten in voller breite und nur zwei Zeilen
            e.Graphics.DrawRectangle(myPen, CurrentX, LeftY, e.PageBounds.Right - 50 - CurrentX, 30)
            ' The rectangle drawn just above runs from left + 50 to 50 units short of the right
            ' edge and is 30 units high, so it encloses both header rows. This vertical line at
            ' CurrentX + 450 splits the box so that the captions at +480 and the values at +630
            ' fall in the right-hand cell.
            e.Graphics.DrawLine(myPen, CurrentX + 450, LeftY, CurrentX + 450, LeftY + 30)
            ' The current date is formatted as two-digit day, two-digit month and four-digit year
            ' joined by dots. It is drawn at x = left + 380, 50 units above the page bottom and so
            ' below where the column divider stops.
            e.Graphics.DrawString(Format(Now, "dd.MM.yyyy"), myFont, myBrush, CurrentX + 330, e.PageBounds.Bottom - 50, myStringFormat)

            'STELLUNGSREGLER EINSTELLUNGEN

            Index = 0
            ' The left column starts here. Headings are drawn at CurrentX, and each following row
            ' draws its caption at LeftX and its value at CenterX. Both use the same y, because
            ' Index is advanced only after a caption-and-value pair is complete.
            e.Graphics.DrawString(LangResources.GetString("lbEndLimit"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbDichtAuf"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Choose is 1-based, so the value is shifted by one: 0 selects lbFalse and 1 selects
            ' lbTrue. Any other value falls outside the list, and Choose then returns Nothing
            ' rather than raising an error.
            e.Graphics.DrawString(Choose(pL(13, 1) + 1, LangResources.GetString("lbFalse"), LangResources.GetString("lbTrue")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbDichtZu"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The same 0/1 mapping to lbFalse/lbTrue, applied here to pL(12, 1).
            e.Graphics.DrawString(Choose(pL(12, 1) + 1, LangResources.GetString("lbFalse"), LangResources.GetString("lbTrue")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbBoolLiArm"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The same offset-by-one selection, here between the BoolLiArm0 text (value 0) and the
            ' BoolLiArm1 text (value 1) for pL(14, 1).
            e.Graphics.DrawString(Choose(pL(14, 1) + 1, LangResources.GetString("BoolLiArm0"), LangResources.GetString("BoolLiArm1")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPotiSinn"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Format "0" prints the number with no decimal places, rounding any fraction to the
            ' nearest whole unit. The same value is printed again under system parameter 1 when
            ' that section is visible.
            e.Graphics.DrawString(Format(pL(11, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            ' Two increments in a row leave one empty line before the next heading. Every blank
            ' gap on the page is made this way, so dropping one of the increments would put a
            ' heading directly under the previous row.
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbTorque"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbMaxMAuf"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The value is divided by a factor returned by A_Faktor_Abschaltmoment for pL(297, 1),
            ' and the text returned by A_EH_Abschaltmoment for the same key is appended. All three
            ' torque rows therefore share one scale and one unit. For example, a raw 500 with a
            ' factor of 10 prints "50.00" followed by that unit text.
            e.Graphics.DrawString(Format(pL(2, 1) / A_Faktor_Abschaltmoment(pL(297, 1)), "0.00") & " " & A_EH_Abschaltmoment(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbMaxMZu"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Same scaling and unit as the row above, applied to pL(3, 1).
            e.Graphics.DrawString(Format(pL(3, 1) / A_Faktor_Abschaltmoment(pL(297, 1)), "0.00") & " " & A_EH_Abschaltmoment(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbLimitM"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The third torque row uses pL(15, 1) with the identical factor and unit lookup, so
            ' changing pL(297, 1) changes how all three rows read.
            e.Graphics.DrawString(Format(pL(15, 1) / A_Faktor_Abschaltmoment(pL(297, 1)), "0.00") & " " & A_EH_Abschaltmoment(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbBoolNSH"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' pL(34, 1) selects the Aus text for 0 and the Ein text for 1.
            e.Graphics.DrawString(Choose(pL(34, 1) + 1, LangResources.GetString("Aus"), LangResources.GetString("Ein")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            Index += 1
            ' The speed heading is preceded by a blank line made by the double increment just
            ' above.
            e.Graphics.DrawString(LangResources.GetString("lbSpeed"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbfAufOrt"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Speed rows follow the torque scheme with A_Faktor_Drehzahl and A_EH_Drehzahl, again
            ' looked up with pL(297, 1). This section reads pL(4, 1) through pL(10, 1) and then
            ' pL(31, 1), each shown with two decimals and the shared unit text.
            e.Graphics.DrawString(Format(pL(4, 1) / A_Faktor_Drehzahl(pL(297, 1)), "0.00") & " " & A_EH_Drehzahl(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbfZuOrt"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(5, 1) / A_Faktor_Drehzahl(pL(297, 1)), "0.00") & " " & A_EH_Drehzahl(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbfAufFern"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(6, 1) / A_Faktor_Drehzahl(pL(297, 1)), "0.00") & " " & A_EH_Drehzahl(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbfZuFern"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(7, 1) / A_Faktor_Drehzahl(pL(297, 1)), "0.00") & " " & A_EH_Drehzahl(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbfAufNot"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The entries come in pairs of open and close captions, read from consecutive pL
            ' indices: 4/5, 6/7 and 8/9.
            e.Graphics.DrawString(Format(pL(8, 1) / A_Faktor_Drehzahl(pL(297, 1)), "0.00") & " " & A_EH_Drehzahl(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbfZuNot"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(9, 1) / A_Faktor_Drehzahl(pL(297, 1)), "0.00") & " " & A_EH_Drehzahl(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbfDicht"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(10, 1) / A_Faktor_Drehzahl(pL(297, 1)), "0.00") & " " & A_EH_Drehzahl(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbfMin"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The last speed row comes from pL(31, 1), not from the next index after 10.
            e.Graphics.DrawString(Format(pL(31, 1) / A_Faktor_Drehzahl(pL(297, 1)), "0.00") & " " & A_EH_Drehzahl(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRamp"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRampOrt"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Ramp rows use the A_Faktor_Rampe and A_EH_Rampe pair, keyed by the same pL(297, 1),
            ' for pL(24, 1), pL(25, 1) and pL(26, 1).
            e.Graphics.DrawString(Format(pL(24, 1) / A_Faktor_Rampe(pL(297, 1)), "0.00") & " " & A_EH_Rampe(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRampFern"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(25, 1) / A_Faktor_Rampe(pL(297, 1)), "0.00") & " " & A_EH_Rampe(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRampNot"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(26, 1) / A_Faktor_Rampe(pL(297, 1)), "0.00") & " " & A_EH_Rampe(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            Index += 1
            ' The password block has two rows whose values are produced by ConvPasswordParamToForm
            ' rather than by Format.
            e.Graphics.DrawString(LangResources.GetString("lbPassword"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lblPasswort"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' ConvPasswordParamToForm turns pL(18, 1) into the printed text. When that entry is 0,
            ' the lbnoPassword text is appended in parentheses. IIf evaluates both of its branches
            ' before choosing one, so the resource lookup runs even when the suffix is left out.
            e.Graphics.DrawString(ConvPasswordParamToForm(pL(18, 1)) + IIf(pL(18, 1) = 0, " (" & LangResources.GetString("lbnoPassword") & ")", ""), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbsPasswort"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(ConvPasswordParamToForm(pL(17, 1)) + IIf(pL(18, 1) = 0, " (" & LangResources.GetString("lbnoPassword") & ")", ""), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPosition"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPosZwi1"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Position values are divided by 10 and shown with one decimal: a raw 455 prints "45.5
            ' %". Four such rows come from pL(150, 1) through pL(153, 1).
            e.Graphics.DrawString(Format(pL(150, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPosZwi2"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(151, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPosZwi3"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(152, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPosZwi4"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(153, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbSRGPosNot1"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' This row takes pL(275, 1) with the same tenth-of-a-percent scaling. The same entry
            ' is printed in the right column under lbSRGPosNot3.
            e.Graphics.DrawString(Format(pL(275, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbBinaryInput"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbFernInput1"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Each input maps its value through 21 texts, FernInput0 to FernInput20, so the listed
            ' range is 0 to 20. For example, pL(37, 1) = 4 gives Choose index 5 and the FernInput4
            ' text. The full list of 21 resource lookups is evaluated again for each input row.
            e.Graphics.DrawString(Choose(pL(37, 1) + 1, LangResources.GetString("FernInput0"), LangResources.GetString("FernInput1"), LangResources.GetString("FernInput2"), LangResources.GetString("FernInput3"), LangResources.GetString("FernInput4"), LangResources.GetString("FernInput5"), LangResources.GetString("FernInput6"), LangResources.GetString("FernInput7"), LangResources.GetString("FernInput8"), LangResources.GetString("FernInput9"), LangResources.GetString("FernInput10"), LangResources.GetString("FernInput11"), LangResources.GetString("FernInput12"), LangResources.GetString("FernInput13"), LangResources.GetString("FernInput14"), LangResources.GetString("FernInput15"), LangResources.GetString("FernInput16"), LangResources.GetString("FernInput17"), LangResources.GetString("FernInput18"), LangResources.GetString("FernInput19"), LangResources.GetString("FernInput20")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbFernInput2"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The input rows read pL(37), pL(38), pL(41), pL(42) and pL(46), not consecutive
            ' indices, so each row's index must be kept in step with its lbFernInput caption.
            e.Graphics.DrawString(Choose(pL(38, 1) + 1, LangResources.GetString("FernInput0"), LangResources.GetString("FernInput1"), LangResources.GetString("FernInput2"), LangResources.GetString("FernInput3"), LangResources.GetString("FernInput4"), LangResources.GetString("FernInput5"), LangResources.GetString("FernInput6"), LangResources.GetString("FernInput7"), LangResources.GetString("FernInput8"), LangResources.GetString("FernInput9"), LangResources.GetString("FernInput10"), LangResources.GetString("FernInput11"), LangResources.GetString("FernInput12"), LangResources.GetString("FernInput13"), LangResources.GetString("FernInput14"), LangResources.GetString("FernInput15"), LangResources.GetString("FernInput16"), LangResources.GetString("FernInput17"), LangResources.GetString("FernInput18"), LangResources.GetString("FernInput19"), LangResources.GetString("FernInput20")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbFernInput3"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Choose(pL(41, 1) + 1, LangResources.GetString("FernInput0"), LangResources.GetString("FernInput1"), LangResources.GetString("FernInput2"), LangResources.GetString("FernInput3"), LangResources.GetString("FernInput4"), LangResources.GetString("FernInput5"), LangResources.GetString("FernInput6"), LangResources.GetString("FernInput7"), LangResources.GetString("FernInput8"), LangResources.GetString("FernInput9"), LangResources.GetString("FernInput10"), LangResources.GetString("FernInput11"), LangResources.GetString("FernInput12"), LangResources.GetString("FernInput13"), LangResources.GetString("FernInput14"), LangResources.GetString("FernInput15"), LangResources.GetString("FernInput16"), LangResources.GetString("FernInput17"), LangResources.GetString("FernInput18"), LangResources.GetString("FernInput19"), LangResources.GetString("FernInput20")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbFernInput4"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Choose(pL(42, 1) + 1, LangResources.GetString("FernInput0"), LangResources.GetString("FernInput1"), LangResources.GetString("FernInput2"), LangResources.GetString("FernInput3"), LangResources.GetString("FernInput4"), LangResources.GetString("FernInput5"), LangResources.GetString("FernInput6"), LangResources.GetString("FernInput7"), LangResources.GetString("FernInput8"), LangResources.GetString("FernInput9"), LangResources.GetString("FernInput10"), LangResources.GetString("FernInput11"), LangResources.GetString("FernInput12"), LangResources.GetString("FernInput13"), LangResources.GetString("FernInput14"), LangResources.GetString("FernInput15"), LangResources.GetString("FernInput16"), LangResources.GetString("FernInput17"), LangResources.GetString("FernInput18"), LangResources.GetString("FernInput19"), LangResources.GetString("FernInput20")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbFernInput5"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Choose(pL(46, 1) + 1, LangResources.GetString("FernInput0"), LangResources.GetString("FernInput1"), LangResources.GetString("FernInput2"), LangResources.GetString("FernInput3"), LangResources.GetString("FernInput4"), LangResources.GetString("FernInput5"), LangResources.GetString("FernInput6"), LangResources.GetString("FernInput7"), LangResources.GetString("FernInput8"), LangResources.GetString("FernInput9"), LangResources.GetString("FernInput10"), LangResources.GetString("FernInput11"), LangResources.GetString("FernInput12"), LangResources.GetString("FernInput13"), LangResources.GetString("FernInput14"), LangResources.GetString("FernInput15"), LangResources.GetString("FernInput16"), LangResources.GetString("FernInput17"), LangResources.GetString("FernInput18"), LangResources.GetString("FernInput19"), LangResources.GetString("FernInput20")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbBinaryOutput"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRel10MaskSelect"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Each relay row joins two lookups. The function text comes from 37 choices,
            ' FernOutput0 to FernOutput36, selected by pL(50, 1). One of four FernOutputMask
            ' texts, selected by pL(70, 1), follows in parentheses. For example, values 3 and 1
            ' print the FernOutput3 text followed by the FernOutputMask1 text in brackets.
            e.Graphics.DrawString(Choose(pL(50, 1) + 1, LangResources.GetString("FernOutput0"), LangResources.GetString("FernOutput1"), LangResources.GetString("FernOutput2"), LangResources.GetString("FernOutput3"), LangResources.GetString("FernOutput4"), LangResources.GetString("FernOutput5"), LangResources.GetString("FernOutput6"), LangResources.GetString("FernOutput7"), LangResources.GetString("FernOutput8"), LangResources.GetString("FernOutput9"), LangResources.GetString("FernOutput10"), LangResources.GetString("FernOutput11"), LangResources.GetString("FernOutput12"), LangResources.GetString("FernOutput13"), LangResources.GetString("FernOutput14"), LangResources.GetString("FernOutput15"), LangResources.GetString("FernOutput16"), LangResources.GetString("FernOutput17"), LangResources.GetString("FernOutput18"), LangResources.GetString("FernOutput19"), LangResources.GetString("FernOutput20"), LangResources.GetString("FernOutput21"), LangResources.GetString("FernOutput22"), LangResources.GetString("FernOutput23"), LangResources.GetString("FernOutput24"), LangResources.GetString("FernOutput25"), LangResources.GetString("FernOutput26"), LangResources.GetString("FernOutput27"), LangResources.GetString("FernOutput28"), LangResources.GetString("FernOutput29"), LangResources.GetString("FernOutput30"), LangResources.GetString("FernOutput31"), LangResources.GetString("FernOutput32"), LangResources.GetString("FernOutput33"), LangResources.GetString("FernOutput34"), LangResources.GetString("FernOutput35"), LangResources.GetString("FernOutput36")) + " (" + Choose(pL(70, 1) + 1, LangResources.GetString("FernOutputMask0"), LangResources.GetString("FernOutputMask1"), LangResources.GetString("FernOutputMask2"), LangResources.GetString("FernOutputMask3")) + ")", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRel11MaskSelect"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The following relay rows step both indices together: the function comes from pL(51,
            ' 1) to pL(57, 1) and the mask from pL(71, 1) to pL(77, 1), one pair per caption from
            ' lbRel11MaskSelect to lbRel17MaskSelect.
            e.Graphics.DrawString(Choose(pL(51, 1) + 1, LangResources.GetString("FernOutput0"), LangResources.GetString("FernOutput1"), LangResources.GetString("FernOutput2"), LangResources.GetString("FernOutput3"), LangResources.GetString("FernOutput4"), LangResources.GetString("FernOutput5"), LangResources.GetString("FernOutput6"), LangResources.GetString("FernOutput7"), LangResources.GetString("FernOutput8"), LangResources.GetString("FernOutput9"), LangResources.GetString("FernOutput10"), LangResources.GetString("FernOutput11"), LangResources.GetString("FernOutput12"), LangResources.GetString("FernOutput13"), LangResources.GetString("FernOutput14"), LangResources.GetString("FernOutput15"), LangResources.GetString("FernOutput16"), LangResources.GetString("FernOutput17"), LangResources.GetString("FernOutput18"), LangResources.GetString("FernOutput19"), LangResources.GetString("FernOutput20"), LangResources.GetString("FernOutput21"), LangResources.GetString("FernOutput22"), LangResources.GetString("FernOutput23"), LangResources.GetString("FernOutput24"), LangResources.GetString("FernOutput25"), LangResources.GetString("FernOutput26"), LangResources.GetString("FernOutput27"), LangResources.GetString("FernOutput28"), LangResources.GetString("FernOutput29"), LangResources.GetString("FernOutput30"), LangResources.GetString("FernOutput31"), LangResources.GetString("FernOutput32"), LangResources.GetString("FernOutput33"), LangResources.GetString("FernOutput34"), LangResources.GetString("FernOutput35"), LangResources.GetString("FernOutput36")) + " (" + Choose(pL(71, 1) + 1, LangResources.GetString("FernOutputMask0"), LangResources.GetString("FernOutputMask1"), LangResources.GetString("FernOutputMask2"), LangResources.GetString("FernOutputMask3")) + ")", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRel12MaskSelect"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Choose(pL(52, 1) + 1, LangResources.GetString("FernOutput0"), LangResources.GetString("FernOutput1"), LangResources.GetString("FernOutput2"), LangResources.GetString("FernOutput3"), LangResources.GetString("FernOutput4"), LangResources.GetString("FernOutput5"), LangResources.GetString("FernOutput6"), LangResources.GetString("FernOutput7"), LangResources.GetString("FernOutput8"), LangResources.GetString("FernOutput9"), LangResources.GetString("FernOutput10"), LangResources.GetString("FernOutput11"), LangResources.GetString("FernOutput12"), LangResources.GetString("FernOutput13"), LangResources.GetString("FernOutput14"), LangResources.GetString("FernOutput15"), LangResources.GetString("FernOutput16"), LangResources.GetString("FernOutput17"), LangResources.GetString("FernOutput18"), LangResources.GetString("FernOutput19"), LangResources.GetString("FernOutput20"), LangResources.GetString("FernOutput21"), LangResources.GetString("FernOutput22"), LangResources.GetString("FernOutput23"), LangResources.GetString("FernOutput24"), LangResources.GetString("FernOutput25"), LangResources.GetString("FernOutput26"), LangResources.GetString("FernOutput27"), LangResources.GetString("FernOutput28"), LangResources.GetString("FernOutput29"), LangResources.GetString("FernOutput30"), LangResources.GetString("FernOutput31"), LangResources.GetString("FernOutput32"), LangResources.GetString("FernOutput33"), LangResources.GetString("FernOutput34"), LangResources.GetString("FernOutput35"), LangResources.GetString("FernOutput36")) + " (" + Choose(pL(72, 1) + 1, LangResources.GetString("FernOutputMask0"), LangResources.GetString("FernOutputMask1"), LangResources.GetString("FernOutputMask2"), LangResources.GetString("FernOutputMask3")) + ")", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRel13MaskSelect"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Choose(pL(53, 1) + 1, LangResources.GetString("FernOutput0"), LangResources.GetString("FernOutput1"), LangResources.GetString("FernOutput2"), LangResources.GetString("FernOutput3"), LangResources.GetString("FernOutput4"), LangResources.GetString("FernOutput5"), LangResources.GetString("FernOutput6"), LangResources.GetString("FernOutput7"), LangResources.GetString("FernOutput8"), LangResources.GetString("FernOutput9"), LangResources.GetString("FernOutput10"), LangResources.GetString("FernOutput11"), LangResources.GetString("FernOutput12"), LangResources.GetString("FernOutput13"), LangResources.GetString("FernOutput14"), LangResources.GetString("FernOutput15"), LangResources.GetString("FernOutput16"), LangResources.GetString("FernOutput17"), LangResources.GetString("FernOutput18"), LangResources.GetString("FernOutput19"), LangResources.GetString("FernOutput20"), LangResources.GetString("FernOutput21"), LangResources.GetString("FernOutput22"), LangResources.GetString("FernOutput23"), LangResources.GetString("FernOutput24"), LangResources.GetString("FernOutput25"), LangResources.GetString("FernOutput26"), LangResources.GetString("FernOutput27"), LangResources.GetString("FernOutput28"), LangResources.GetString("FernOutput29"), LangResources.GetString("FernOutput30"), LangResources.GetString("FernOutput31"), LangResources.GetString("FernOutput32"), LangResources.GetString("FernOutput33"), LangResources.GetString("FernOutput34"), LangResources.GetString("FernOutput35"), LangResources.GetString("FernOutput36")) + " (" + Choose(pL(73, 1) + 1, LangResources.GetString("FernOutputMask0"), LangResources.GetString("FernOutputMask1"), LangResources.GetString("FernOutputMask2"), LangResources.GetString("FernOutputMask3")) + ")", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRel14MaskSelect"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Choose(pL(54, 1) + 1, LangResources.GetString("FernOutput0"), LangResources.GetString("FernOutput1"), LangResources.GetString("FernOutput2"), LangResources.GetString("FernOutput3"), LangResources.GetString("FernOutput4"), LangResources.GetString("FernOutput5"), LangResources.GetString("FernOutput6"), LangResources.GetString("FernOutput7"), LangResources.GetString("FernOutput8"), LangResources.GetString("FernOutput9"), LangResources.GetString("FernOutput10"), LangResources.GetString("FernOutput11"), LangResources.GetString("FernOutput12"), LangResources.GetString("FernOutput13"), LangResources.GetString("FernOutput14"), LangResources.GetString("FernOutput15"), LangResources.GetString("FernOutput16"), LangResources.GetString("FernOutput17"), LangResources.GetString("FernOutput18"), LangResources.GetString("FernOutput19"), LangResources.GetString("FernOutput20"), LangResources.GetString("FernOutput21"), LangResources.GetString("FernOutput22"), LangResources.GetString("FernOutput23"), LangResources.GetString("FernOutput24"), LangResources.GetString("FernOutput25"), LangResources.GetString("FernOutput26"), LangResources.GetString("FernOutput27"), LangResources.GetString("FernOutput28"), LangResources.GetString("FernOutput29"), LangResources.GetString("FernOutput30"), LangResources.GetString("FernOutput31"), LangResources.GetString("FernOutput32"), LangResources.GetString("FernOutput33"), LangResources.GetString("FernOutput34"), LangResources.GetString("FernOutput35"), LangResources.GetString("FernOutput36")) + " (" + Choose(pL(74, 1) + 1, LangResources.GetString("FernOutputMask0"), LangResources.GetString("FernOutputMask1"), LangResources.GetString("FernOutputMask2"), LangResources.GetString("FernOutputMask3")) + ")", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRel15MaskSelect"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Choose(pL(55, 1) + 1, LangResources.GetString("FernOutput0"), LangResources.GetString("FernOutput1"), LangResources.GetString("FernOutput2"), LangResources.GetString("FernOutput3"), LangResources.GetString("FernOutput4"), LangResources.GetString("FernOutput5"), LangResources.GetString("FernOutput6"), LangResources.GetString("FernOutput7"), LangResources.GetString("FernOutput8"), LangResources.GetString("FernOutput9"), LangResources.GetString("FernOutput10"), LangResources.GetString("FernOutput11"), LangResources.GetString("FernOutput12"), LangResources.GetString("FernOutput13"), LangResources.GetString("FernOutput14"), LangResources.GetString("FernOutput15"), LangResources.GetString("FernOutput16"), LangResources.GetString("FernOutput17"), LangResources.GetString("FernOutput18"), LangResources.GetString("FernOutput19"), LangResources.GetString("FernOutput20"), LangResources.GetString("FernOutput21"), LangResources.GetString("FernOutput22"), LangResources.GetString("FernOutput23"), LangResources.GetString("FernOutput24"), LangResources.GetString("FernOutput25"), LangResources.GetString("FernOutput26"), LangResources.GetString("FernOutput27"), LangResources.GetString("FernOutput28"), LangResources.GetString("FernOutput29"), LangResources.GetString("FernOutput30"), LangResources.GetString("FernOutput31"), LangResources.GetString("FernOutput32"), LangResources.GetString("FernOutput33"), LangResources.GetString("FernOutput34"), LangResources.GetString("FernOutput35"), LangResources.GetString("FernOutput36")) + " (" + Choose(pL(75, 1) + 1, LangResources.GetString("FernOutputMask0"), LangResources.GetString("FernOutputMask1"), LangResources.GetString("FernOutputMask2"), LangResources.GetString("FernOutputMask3")) + ")", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRel16MaskSelect"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Choose(pL(56, 1) + 1, LangResources.GetString("FernOutput0"), LangResources.GetString("FernOutput1"), LangResources.GetString("FernOutput2"), LangResources.GetString("FernOutput3"), LangResources.GetString("FernOutput4"), LangResources.GetString("FernOutput5"), LangResources.GetString("FernOutput6"), LangResources.GetString("FernOutput7"), LangResources.GetString("FernOutput8"), LangResources.GetString("FernOutput9"), LangResources.GetString("FernOutput10"), LangResources.GetString("FernOutput11"), LangResources.GetString("FernOutput12"), LangResources.GetString("FernOutput13"), LangResources.GetString("FernOutput14"), LangResources.GetString("FernOutput15"), LangResources.GetString("FernOutput16"), LangResources.GetString("FernOutput17"), LangResources.GetString("FernOutput18"), LangResources.GetString("FernOutput19"), LangResources.GetString("FernOutput20"), LangResources.GetString("FernOutput21"), LangResources.GetString("FernOutput22"), LangResources.GetString("FernOutput23"), LangResources.GetString("FernOutput24"), LangResources.GetString("FernOutput25"), LangResources.GetString("FernOutput26"), LangResources.GetString("FernOutput27"), LangResources.GetString("FernOutput28"), LangResources.GetString("FernOutput29"), LangResources.GetString("FernOutput30"), LangResources.GetString("FernOutput31"), LangResources.GetString("FernOutput32"), LangResources.GetString("FernOutput33"), LangResources.GetString("FernOutput34"), LangResources.GetString("FernOutput35"), LangResources.GetString("FernOutput36")) + " (" + Choose(pL(76, 1) + 1, LangResources.GetString("FernOutputMask0"), LangResources.GetString("FernOutputMask1"), LangResources.GetString("FernOutputMask2"), LangResources.GetString("FernOutputMask3")) + ")", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbRel17MaskSelect"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' This is the last relay row, using function index 57 and mask index 77. The two
            ' increments after it open a blank line before the position signal heading.
            e.Graphics.DrawString(Choose(pL(57, 1) + 1, LangResources.GetString("FernOutput0"), LangResources.GetString("FernOutput1"), LangResources.GetString("FernOutput2"), LangResources.GetString("FernOutput3"), LangResources.GetString("FernOutput4"), LangResources.GetString("FernOutput5"), LangResources.GetString("FernOutput6"), LangResources.GetString("FernOutput7"), LangResources.GetString("FernOutput8"), LangResources.GetString("FernOutput9"), LangResources.GetString("FernOutput10"), LangResources.GetString("FernOutput11"), LangResources.GetString("FernOutput12"), LangResources.GetString("FernOutput13"), LangResources.GetString("FernOutput14"), LangResources.GetString("FernOutput15"), LangResources.GetString("FernOutput16"), LangResources.GetString("FernOutput17"), LangResources.GetString("FernOutput18"), LangResources.GetString("FernOutput19"), LangResources.GetString("FernOutput20"), LangResources.GetString("FernOutput21"), LangResources.GetString("FernOutput22"), LangResources.GetString("FernOutput23"), LangResources.GetString("FernOutput24"), LangResources.GetString("FernOutput25"), LangResources.GetString("FernOutput26"), LangResources.GetString("FernOutput27"), LangResources.GetString("FernOutput28"), LangResources.GetString("FernOutput29"), LangResources.GetString("FernOutput30"), LangResources.GetString("FernOutput31"), LangResources.GetString("FernOutput32"), LangResources.GetString("FernOutput33"), LangResources.GetString("FernOutput34"), LangResources.GetString("FernOutput35"), LangResources.GetString("FernOutput36")) + " (" + Choose(pL(77, 1) + 1, LangResources.GetString("FernOutputMask0"), LangResources.GetString("FernOutputMask1"), LangResources.GetString("FernOutputMask2"), LangResources.GetString("FernOutputMask3")) + ")", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPositionSignal"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbFunction"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The lbFunction caption is reused in several sections. Here pL(162, 1) selects
            ' lbinaktiv for 0 and lbaktiviert for 1.
            e.Graphics.DrawString(Choose(pL(162, 1) + 1, LangResources.GetString("lbinaktiv"), LangResources.GetString("lbaktiviert")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbOut20mAAnf"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Current values are divided by 100 and shown with two decimals: a raw 400 prints
            ' "4.00 mA" and 2000 prints "20.00 mA".
            e.Graphics.DrawString(Format(pL(160, 1) / 100, "0.00") & " mA", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbOut20mAEnd"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(161, 1) / 100, "0.00") & " mA", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbOut20mAKorr"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The correction value first goes through ConvParamToForm and is then divided by 100
            ' and shown with two decimals as a percent. The same expression for pL(163, 1) appears
            ' again in system parameter 1.
            e.Graphics.DrawString(Format(ConvParamToForm(pL(163, 1)) / 100, "0.00") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbStepMode"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbTaktfunktion"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The mode text is one of five Takten entries, so pL(60, 1) values 0 to 4 map to
            ' Takten0 to Takten4. Larger values make Choose return Nothing.
            e.Graphics.DrawString(Choose(pL(60, 1) + 1, LangResources.GetString("Takten0"), LangResources.GetString("Takten1"), LangResources.GetString("Takten2"), LangResources.GetString("Takten3"), LangResources.GetString("Takten4")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbTaktBeginnAuf"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Begin and end points are in tenths of a percent, like the intermediate positions: a
            ' raw 250 prints "25.0 %".
            e.Graphics.DrawString(Format(pL(61, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbTaktEndeAuf"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(62, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbTaktLaufAuf"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Run and pause times are printed unscaled as whole seconds with an "s" suffix. Only
            ' the percentage rows in this block are divided by 10.
            e.Graphics.DrawString(Format(pL(63, 1), "0") & " s", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbTaktPauseAuf"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(64, 1), "0") & " s", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbTaktBeginnZu"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The closing direction repeats the opening pattern over pL(65, 1) to pL(68, 1): begin
            ' and end in tenths of a percent, run and pause in whole seconds.
            e.Graphics.DrawString(Format(pL(65, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbTaktEndeZu"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(66, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbTaktLaufZu"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(67, 1), "0") & " s", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbTaktPauseZu"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(68, 1), "0") & " s", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            ' This is the last left-column row. Index is reset next, so the left column's length
            ' has no effect on where the right column begins.
            Index += 1


            'POSITIONER UND REGLER EINSTELLUNGEN

            'Linie zwischen Stellreglerdaten und Positionerdaten
            Index = 0 ' Zeilenindex zuruecksetzen
            ' The same x variables are reassigned relative to the page midpoint, keeping the left
            ' column's offsets of 50, 70 and 220. Everything drawn from here on lands in the right
            ' half of the page. CurrentY is not changed, so both columns measure rows from the
            ' same top.
            CurrentX = CenterY + 50
            LeftX = CenterY + 70
            CenterX = CenterY + 220
            ' The divider runs from the first row's y (top + 100) down to BottomY at x = CenterY.
            ' It depends only on CenterY, CurrentY and BottomY, so its position does not depend on
            ' whether it is drawn before or after the x reassignment.
            e.Graphics.DrawLine(myPen, CenterY, CurrentY, CenterY, BottomY) ' Begrenzungslinie Links zwischen Stellreglerdaten und Positionerdaten

            ' Positioner
            Index += 1
            ' Index was advanced once before this heading, so the right column starts one row
            ' lower than the left, at top + 112.
            e.Graphics.DrawString(LangResources.GetString("lbPositioner"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbFunction"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' pL(276, 1) selects lbinaktiv for 0 and lbaktiviert for 1.
            e.Graphics.DrawString(Choose(pL(276, 1) + 1, LangResources.GetString("lbinaktiv"), LangResources.GetString("lbaktiviert")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbSRG20mAAnf"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Start and end currents use the same divide-by-100 "mA" format as the position signal
            ' rows, here from pL(270, 1) and pL(271, 1).
            e.Graphics.DrawString(Format(pL(270, 1) / 100, "0.00") & " mA", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbSRG20mAEnd"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(271, 1) / 100, "0.00") & " mA", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbSRGTot"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' pL(272, 1) is shown in tenths of a percent and pL(273, 1) as a whole percent. Both
            ' entries are printed again under the PID captions lbPIDP and lbPIDI.
            e.Graphics.DrawString(Format(pL(272, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbSRGSteig"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(273, 1), "0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbBoolSRGUeber"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' One of five SollConfig texts is chosen by pL(274, 1). The PID block prints the same
            ' entry through the same list under lbBoolPIDUeber, and as a plain number under
            ' lbPIDD.
            e.Graphics.DrawString(Choose(pL(274, 1) + 1, LangResources.GetString("SollConfig0"), LangResources.GetString("SollConfig1"), LangResources.GetString("SollConfig2"), LangResources.GetString("SollConfig3"), LangResources.GetString("SollConfig4")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbSRGPosNot3"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The same pL(275, 1) value and scaling as the lbSRGPosNot1 row in the left column.
            e.Graphics.DrawString(Format(pL(275, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbSRG20mAKorr"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The correction value goes through ConvParamToForm before the division by 100, as in
            ' the position signal block, here for pL(277, 1).
            e.Graphics.DrawString(Format(ConvParamToForm(pL(277, 1)) / 100, "0.00") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPIDMinImp1"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Times divided by 10 are shown with one decimal in seconds: a raw 15 prints "1.5 s".
            ' The pair pL(269, 1) and pL(278, 1) appears again under lbPIDMinImp2 and lbPIDPer2.
            e.Graphics.DrawString(Format(pL(269, 1) / 10, "0.0") & " s", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPIDPer1"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(278, 1) / 10, "0.0") & " s", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            'PID-Regler
            Index += 1
            ' Unlike the left column's sections, no blank line is inserted before this heading, so
            ' the PID block follows directly after the last positioner row.
            e.Graphics.DrawString(LangResources.GetString("lbPIDcontroller"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbFunction"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The PIDConfig0, PIDConfig1 and PIDConfig2 texts cover values 0 to 2.
            e.Graphics.DrawString(Choose(pL(276, 1) + 1, LangResources.GetString("PIDConfig0"), LangResources.GetString("PIDConfig1"), LangResources.GetString("PIDConfig2")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("fmBoolPIDSollExt"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Choose(pL(13, 1) + 1, LangResources.GetString("lbFalse"), LangResources.GetString("lbTrue")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPIDSollFix"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(271, 1) / 100, "0.00") & " mA", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPID20mAAnf"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The start and end rows of this block print pL(270, 1) and pL(271, 1) with the same
            ' mA scaling as the positioner rows.
            e.Graphics.DrawString(Format(pL(270, 1) / 100, "0.00") & " mA", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPID20mAEnd"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(271, 1) / 100, "0.00") & " mA", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPIDExtIstAnf"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The actual-value range is divided by 10 and labelled in degrees Celsius: a raw 855
            ' prints "85.5 °C", from pL(267, 1) and pL(268, 1).
            e.Graphics.DrawString(Format(pL(267, 1) / 10, "0.0") & " °C", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPIDExtIstEnd"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(268, 1) / 10, "0.0") & " °C", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPIDP"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(272, 1) / 10, "0.0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPIDI"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The integral and derivative rows print their entries as whole percents, with no
            ' scaling.
            e.Graphics.DrawString(Format(pL(273, 1), "0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPIDD"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(274, 1), "0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPIDS"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' pL(279, 1) is printed as a whole percent.
            e.Graphics.DrawString(Format(pL(279, 1), "0") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPIDPer2"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(278, 1) / 10, "0.0") & " s", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPIDMinImp2"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(269, 1) / 10, "0.0") & " s", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbBoolPIDUeber"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Choose(pL(274, 1) + 1, LangResources.GetString("SollConfig0"), LangResources.GetString("SollConfig1"), LangResources.GetString("SollConfig2"), LangResources.GetString("SollConfig3"), LangResources.GetString("SollConfig4")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbPID20mAKorr"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The third correction value is ConvParamToForm of pL(289, 1) divided by 100. It
            ' appears again in system parameter 1 when that section is visible.
            e.Graphics.DrawString(Format(ConvParamToForm(pL(289, 1)) / 100, "0.00") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            'PROFIBUS
            Index += 1
            Index += 1
            ' The first of the two increments just above closes the PID block and the second
            ' leaves the blank line before the lbProfibus heading.
            e.Graphics.DrawString(LangResources.GetString("lbProfibus"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbFunction"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Four ProfiConfig texts cover pL(140, 1) values 0 to 3.
            e.Graphics.DrawString(Choose(pL(140, 1) + 1, LangResources.GetString("ProfiConfig0"), LangResources.GetString("ProfiConfig1"), LangResources.GetString("ProfiConfig2"), LangResources.GetString("ProfiConfig3")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbProfibusAdr1"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The two address rows print pL(141, 1) and pL(142, 1) as plain integers.
            e.Graphics.DrawString(Format(pL(141, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbProfibusAdr2"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(142, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1


            Index += 1
            ' The last address row already advanced Index, so the single extra increment just
            ' above is enough to leave one blank line before this heading.
            e.Graphics.DrawString(LangResources.GetString("lbIdentification"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbKKS"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Entries pL(90, 1) through pL(95, 1) are each passed to ConvKKSParamToForm, and the
            ' results are joined in ascending order with no separator into one text. Its length
            ' depends entirely on what that function returns for each entry.
            e.Graphics.DrawString(ConvKKSParamToForm(pL(90, 1)) & ConvKKSParamToForm(pL(91, 1)) & ConvKKSParamToForm(pL(92, 1)) & ConvKKSParamToForm(pL(93, 1)) & ConvKKSParamToForm(pL(94, 1)) & ConvKKSParamToForm(pL(95, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)


            Index += 1
            Index += 1
            ' A double increment separates this heading from the identification row, as in the
            ' left column.
            e.Graphics.DrawString(LangResources.GetString("lbCharacteristics"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbDrehmoKennAuf"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Only three texts are listed, Takten0, Takten1 and Takten4, so values 0, 1 and 2 map
            ' to those keys in that order. For example, pL(168, 1) = 2 prints the Takten4 text,
            ' and a value of 3 or more makes Choose return Nothing.
            e.Graphics.DrawString(Choose(pL(168, 1) + 1, LangResources.GetString("Takten0"), LangResources.GetString("Takten1"), LangResources.GetString("Takten4")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbDrehmoKennZu"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Same three-entry mapping for pL(169, 1).
            e.Graphics.DrawString(Choose(pL(169, 1) + 1, LangResources.GetString("Takten0"), LangResources.GetString("Takten1"), LangResources.GetString("Takten4")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1

            'SYSTEM PARAMETER 1
            If mySystemParameter1Visible <> 0 Then
                ' This section is drawn only when mySystemParameter1Visible is non-zero. Since
                ' Index advances only inside the block, the sections below move up with no gap
                ' when it is hidden.
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbSystemParameter1"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbDrehmoKalibLinks"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                ' Calibration values are divided by 100 and shown with two decimals and no unit.
                ' The offset rows that follow print whole numbers.
                e.Graphics.DrawString(Format(pL(138, 1) / 100, "0.00"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbDrehmoKalibRechts"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                e.Graphics.DrawString(Format(pL(139, 1) / 100, "0.00"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbDrehmoOffsetLinks"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                e.Graphics.DrawString(Format(pL(133, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbDrehmoOffsetRechts"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                e.Graphics.DrawString(Format(pL(134, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)


                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbOut20mAKorr"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                ' These three correction rows repeat the ConvParamToForm expressions for pL(163,
                ' 1), pL(277, 1) and pL(289, 1) used earlier. A change to their scaling must be
                ' made in both places to keep the two printouts consistent.
                e.Graphics.DrawString(Format(ConvParamToForm(pL(163, 1)) / 100, "0.00") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbSRG20mAKorr"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                e.Graphics.DrawString(Format(ConvParamToForm(pL(277, 1)) / 100, "0.00") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbPID20mAKorr"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                e.Graphics.DrawString(Format(ConvParamToForm(pL(289, 1)) / 100, "0.00") & " %", myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)


                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbFUnr"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                ' The lbFUnr row prints pL(136, 1) as a raw integer.
                e.Graphics.DrawString(Format(pL(136, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbAntriebsnr"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                ' This is the same pL(297, 1) that selects the factor and unit text for every
                ' torque, speed, ramp and limit row on the page.
                e.Graphics.DrawString(Format(pL(297, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbPotiSinn"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                e.Graphics.DrawString(Format(pL(11, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbLCDKontrast"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                ' The contrast value and the two lbSmartcode values below print as plain integers
                ' from pL(296, 1), pL(98, 1) and pL(99, 1).
                e.Graphics.DrawString(Format(pL(296, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbSmartcodeLow"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                e.Graphics.DrawString(Format(pL(98, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbSmartcodeHigh"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                e.Graphics.DrawString(Format(pL(99, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1

            End If

            'SYSTEM PARAMETER 2
            If (myFabNoVisible <> 0) Or (myElFabNoVisible <> 0) Or (myElSerieVisible <> 0) Or (myElCodeVisible <> 0) Then
                ' This section appears when at least one of the four flags is non-zero. Inside it,
                ' each row has its own flag test and advances Index only when drawn, so hidden
                ' rows leave no blank lines. With only myElCodeVisible set, the heading is
                ' followed directly by the lbElCode row.
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbSystemParameter2"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                If myFabNoVisible <> 0 Then
                    e.Graphics.DrawString(LangResources.GetString("lbFabNr"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                    ' The header pair printed again, padded here to five digits: 12 and 345 print
                    ' as "00012 00345", where the header shows "0012 0345".
                    e.Graphics.DrawString(Format(pL(21, 1), "00000") & " " & Format(pL(20, 1), "00000"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                    Index += 1
                End If
                If myElFabNoVisible <> 0 Then
                    e.Graphics.DrawString(LangResources.GetString("lbElFabNr"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                    ' Same five-digit padding for pL(28, 1) and pL(27, 1), in that order.
                    e.Graphics.DrawString(Format(pL(28, 1), "00000") & " " & Format(pL(27, 1), "00000"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                    Index += 1
                End If
                If myElSerieVisible <> 0 Then
                    e.Graphics.DrawString(LangResources.GetString("lbElSerie"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                    ' Hex gives uppercase hexadecimal without leading zeros, so entries 48, 49, 58
                    ' and 59 print as, for example, "1A F 0 3C". The width of each group varies
                    ' with its value.
                    e.Graphics.DrawString(Hex(pL(48, 1)) & " " & Hex(pL(49, 1)) & " " & Hex(pL(58, 1)) & " " & Hex(pL(59, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                    Index += 1
                End If
                If myElCodeVisible <> 0 Then
                    e.Graphics.DrawString(LangResources.GetString("lbElCode"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                    ' pL(30, 1) is printed before pL(29, 1), each padded to five digits.
                    e.Graphics.DrawString(Format(pL(30, 1), "00000") & " " & Format(pL(29, 1), "00000"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)

                    Index += 1
                End If

            End If

            'SYSTEM PARAMETER 3
            If mySystemParameter1Visible <> 0 Then

                ' This section shares mySystemParameter1Visible with system parameter 1, so the
                ' two appear or vanish together. When shown, it comes after system parameter 2.
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbSystemParameter3"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbDER"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                ' The value texts reuse caption keys: 0 prints the Aus text and 1 to 4 print the
                ' lbFernInput1 to lbFernInput4 captions. For example, pL(80, 1) = 3 prints the
                ' lbFernInput3 caption.
                e.Graphics.DrawString(Choose(pL(80, 1) + 1, LangResources.GetString("Aus"), LangResources.GetString("lbFernInput1"), LangResources.GetString("lbFernInput2"), LangResources.GetString("lbFernInput3"), LangResources.GetString("lbFernInput4")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbDEL"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                ' Same five-entry mapping, applied to pL(81, 1), pL(82, 1) and pL(83, 1) in the
                ' rows that follow.
                e.Graphics.DrawString(Choose(pL(81, 1) + 1, LangResources.GetString("Aus"), LangResources.GetString("lbFernInput1"), LangResources.GetString("lbFernInput2"), LangResources.GetString("lbFernInput3"), LangResources.GetString("lbFernInput4")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbWER"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                e.Graphics.DrawString(Choose(pL(82, 1) + 1, LangResources.GetString("Aus"), LangResources.GetString("lbFernInput1"), LangResources.GetString("lbFernInput2"), LangResources.GetString("lbFernInput3"), LangResources.GetString("lbFernInput4")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbWEL"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                e.Graphics.DrawString(Choose(pL(83, 1) + 1, LangResources.GetString("Aus"), LangResources.GetString("lbFernInput1"), LangResources.GetString("lbFernInput2"), LangResources.GetString("lbFernInput3"), LangResources.GetString("lbFernInput4")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbPosMode"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                ' pL(84, 1) selects Aus, lbPoti or lbESM for 0, 1 or 2.
                e.Graphics.DrawString(Choose(pL(84, 1) + 1, LangResources.GetString("Aus"), LangResources.GetString("lbPoti"), LangResources.GetString("lbESM")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("lbPosDisplay"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                ' 0 selects lbProzent and 1 selects lbKlappe.
                e.Graphics.DrawString(Choose(pL(79, 1) + 1, LangResources.GetString("lbProzent"), LangResources.GetString("lbKlappe")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("fAufLimit"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                ' The limit rows use the speed factor and unit text looked up with pL(297, 1), as
                ' in the left column's speed section, for pL(112, 1) and pL(113, 1).
                e.Graphics.DrawString(Format(pL(112, 1) / A_Faktor_Drehzahl(pL(297, 1)), "0.00") & " " & A_EH_Drehzahl(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1
                e.Graphics.DrawString(LangResources.GetString("fZuLimit"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
                e.Graphics.DrawString(Format(pL(113, 1) / A_Faktor_Drehzahl(pL(297, 1)), "0.00") & " " & A_EH_Drehzahl(pL(297, 1)), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
                Index += 1

            End If

            'SYSTEM PARAMETER SONSTIGES
            Index += 1
            ' This section is not behind any flag, so it is drawn on every page. Its y depends on
            ' how many optional rows were shown above it.
            e.Graphics.DrawString(LangResources.GetString("lbMiscellaneous"), myFont, myBrush, CurrentX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbSprache"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' Four Language texts cover pL(19, 1) values 0 to 3.
            e.Graphics.DrawString(Choose(pL(19, 1) + 1, LangResources.GetString("Language0"), LangResources.GetString("Language1"), LangResources.GetString("Language2"), LangResources.GetString("Language3")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("fmLCDMirror"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The mirror, invert and info-line rows print pL(22, 1), pL(23, 1) and pL(135, 1) as
            ' plain integers.
            e.Graphics.DrawString(Format(pL(22, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("fmLCDInvers"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(23, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbInfozeile"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            e.Graphics.DrawString(Format(pL(135, 1), "0"), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbLUXOperation"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' pL(85, 1) holds two settings. Mod 16 takes the low four bits for this row, and
            ' integer division by 16 takes the rest for the next. Each row lists five texts,
            ' covering values 0 to 4. For example, 35 Mod 16 = 3 selects the LUXOperation25 text.
            e.Graphics.DrawString(Choose((pL(85, 1) Mod 16) + 1, LangResources.GetString("LUXOperation100"), LangResources.GetString("LUXOperation75"), LangResources.GetString("LUXOperation50"), LangResources.GetString("LUXOperation25"), LangResources.GetString("LUXOperation0")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
            e.Graphics.DrawString(LangResources.GetString("lbLUXIdle"), myFont, myBrush, LeftX, CurrentY + (Index * LineSpace), myStringFormat)
            ' The same value's upper part: 35 \ 16 = 2 selects the LUXIdle50 text. A raw value of
            ' 80 or more gives a quotient of 5 or more, which falls beyond the five listed texts.
            e.Graphics.DrawString(Choose((pL(85, 1) \ 16) + 1, LangResources.GetString("LUXIdle100"), LangResources.GetString("LUXIdle75"), LangResources.GetString("LUXIdle50"), LangResources.GetString("LUXIdle25"), LangResources.GetString("LUXIdle0")), myFont, myBrush, CenterX, CurrentY + (Index * LineSpace), myStringFormat)
            Index += 1
        Catch ex As Exception
            ' Any exception is shown with its message and then swallowed, so the print event
            ' returns normally. HasMorePages is left at its default of False, so the job ends
            ' after this single page.
            MessageBox.Show("An error occurred - " & ex.Message)
        Finally
            ' Each object is created fresh in this call and released here, whether or not drawing
            ' failed. The Nothing checks skip any object whose constructor never ran because an
            ' earlier step threw.
            If myFont IsNot Nothing Then myFont.Dispose()
            If FontTitle IsNot Nothing Then FontTitle.Dispose()
            If myBrush IsNot Nothing Then myBrush.Dispose()
            If myPen IsNot Nothing Then myPen.Dispose()
            If myStringFormat IsNot Nothing Then myStringFormat.Dispose()
        End Try

    End Sub


#End Region

End Class

End Namespace
