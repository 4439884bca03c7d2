' Builds the printed and previewed reports for each tab by drawing text straight onto the page in
' PrintPage handlers, plus small helpers for number formatting and the hole-size tab's controls. A
' menu click picks the handler from TabControl1.SelectedIndex and attaches it to a PrintDocument.
' It then either shows the preview dialog or prints once the print dialog returns OK. The handlers
' read control values at draw time, so a report reflects the form as it stands when the page
' renders. They lay text out at fixed coordinates and never set HasMorePages, so each of these
' reports fits on one page.
Option Explicit On

Imports System.Drawing.Printing


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the viscosity report: a header block echoing the liquid, temperature, specific gravity
    ''' and viscosity boxes, then a four-column table of °F, °C, specific gravity and viscosity.
    ''' viscCalcLiqBox.SelectedIndex chooses the temperature list: 13, 14 and 15 have their own
    ''' arrays, and any other index uses the LL arrays. Each row calls LLViscCalc, and LLSGCalc
    ''' outside index 13, with that row's Fahrenheit value, so those functions are fed °F in every
    ''' branch.
    ''' </summary>
    Private Sub PrintTextVisc(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim textY As Integer, textX As Integer
        Dim textOut As String
        ' i walks the chosen temperature array; lidx holds the liquid index that picks the array
        ' and is also handed to the calculators.
        Dim i As Integer, lidx As Integer
        Dim SG As Double
        ' Each Celsius array is the rounded conversion of the Fahrenheit array above it, e.g. (75
        ' − 32) × 5/9 = 23.9, stored as 24. Loops run to the F array's length and read the C array
        ' with the same i, so each pair must keep equal lengths (24 here) and the same order.
        Dim LLTempF() As Double = {-65, -45, -25, -5, 15, 35, 55, 75, 95, 115, 135, 155, 175, 195, 215, 235, 255, 275, 295, 315, 335, 355, 375, 400}
        Dim LLTempC() As Double = {-54, -43, -32, -21, -9, 2, 13, 24, 35, 46, 57, 68, 79, 91, 102, 113, 124, 135, 146, 157, 168, 179, 191, 204}
        ' 11 entries; METempC and METempCSG must match it entry for entry.
        Dim METempF() As Double = {32, 40, 60, 80, 100, 120, 140, 160, 180, 200, 212}
        Dim METempC() As Double = {0, 4, 16, 27, 38, 49, 60, 71, 82, 93, 100}
        ' Used only for list index 13, where the specific gravity column reads this table instead
        ' of calling LLSGCalc. It must stay the same length as METempF.
        Dim METempCSG() As Double = {1, 1, 0.999, 0.996, 0.993, 0.989, 0.983, 0.977, 0.97, 0.963, 0.958}
        ' 14 entries each, stepping 20 °F from -80 to 180.
        Dim HVTempF() As Double = {-80, -60, -40, -20, 0, 20, 40, 60, 80, 100, 120, 140, 160, 180}
        Dim HVTempC() As Double = {-62, -51, -40, -29, -18, -7, 4, 16, 27, 38, 49, 60, 71, 82}
        ' 20 entries each; unlike the other tables, the end points -22 and 356 break the 20-degree
        ' step.
        Dim HEVTempF() As Double = {-22, 0, 15, 35, 55, 75, 95, 115, 135, 155, 175, 195, 215, 235, 255, 275, 295, 315, 335, 356}
        Dim HEVTempC() As Double = {-30, -18, -9, 2, 13, 24, 35, 46, 57, 68, 79, 91, 102, 113, 124, 135, 146, 157, 168, 180}

        Dim Visc As Double

        'set the toprow default positions for text output
        textX = 100
        ' Page coordinates are in the Graphics default unit for printing, hundredths of an inch; X
        ' 100 and 350 form the label and value columns of the header block.
        textY = 100

        'set the vert offset - change to modify output spacing
        Dim lineSpace As Integer
        lineSpace = 20

        textOut = "Contoso Fluidics Lohm Calculator"
        ' The two title lines use fixed Y values (100 and 130) rather than lineSpace, so changing
        ' lineSpace moves only the rows from 170 down.
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 16, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textY = 130
        textOut = "Viscosity Calculations"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 14, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textY = 150

        textX = 100
        ' The header block starts at 170 and steps by lineSpace: liquid 170, temperature 190,
        ' specific gravity 210, viscosity 230.
        textY = 170
        textOut = "Selected Liquid"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        textOut = viscCalcLiqBox.SelectedItem
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY += lineSpace
        textOut = "Temperature"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        ' Temperature is echoed as typed, with the unit chosen in viscCalcTempBox; it does not
        ' affect the table, which always spans the fixed temperature lists.
        textOut = viscCalcTempText.Text + " " + viscCalcTempBox.SelectedItem
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY += lineSpace
        textOut = "Specific Gravity"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        textOut = viscCalcSG.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY += lineSpace
        textOut = "Viscosity"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        ' Viscosity is printed exactly as the text box shows it, with the cS suffix added here.
        textOut = viscCalcVisc.Text + " cS"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        'spaces
        textX = 100
        ' The extra 10 sets the table off from the header: the column titles land at 230 + 30 =
        ' 260 and the first data row at 280.
        textY += lineSpace + 10
        textOut = "Temp (F)"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        ' Columns sit 100 units apart at X 100, 200, 300 and 400; a value wider than that runs
        ' into the next column.
        textX = 200
        textOut = "Temp (C)"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 300

        textOut = "Spec Grav"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 400
        textOut = "Viscosity"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        'now Loop thru the appropriate array
        lidx = viscCalcLiqBox.SelectedIndex

        ' Only indexes 13, 14 and 15 get their own tables; every other value, including -1 when
        ' nothing is selected, falls to Case Else.
        Select Case lidx
            Case 13
                For i = 0 To METempF.Length - 1
                    ' SG is not computed in this branch, because the specific gravity column comes
                    ' straight from METempCSG.
                    Visc = LLViscCalc(lidx, METempF(i), SGM, SGB, VISCM, VISCB)
                    textX = 100
                    textY += lineSpace
                    ' Str reserves a leading space for the sign of non-negative numbers, so 32
                    ' prints as " 32" and -80 as "-80".
                    textOut = Str(METempF(i))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 200
                    textOut = Str(METempC(i))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 300
                    ' ToString follows the current culture's decimal separator, unlike Str, so
                    ' this column can differ in format from the temperature columns.
                    textOut = METempCSG(i).ToString()
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 400
                    ' myLohmRnd trims the viscosity to about three significant figures before Str
                    ' renders it.
                    textOut = Str(myLohmRnd(Visc))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                Next

            ' 14 rows, from -80 °F to 180 °F.
            Case 14
                For i = 0 To HVTempF.Length - 1
                    ' SG holds the value printed under Spec Grav for this row.
                    SG = LLSGCalc(lidx, HVTempF(i), SGM, SGB)
                    Visc = LLViscCalc(lidx, HVTempF(i), SGM, SGB, VISCM, VISCB)
                    textX = 100
                    textY += lineSpace
                    textOut = Str(HVTempF(i))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 200
                    textOut = Str(HVTempC(i))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 300
                    ' Specific gravity goes through the same rounding as viscosity, so 0.98765
                    ' prints as 0.988.
                    textOut = Str(myLohmRnd(SG))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 400
                    textOut = Str(myLohmRnd(Visc))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                Next

            ' 20 rows, built in the same order of steps as Case 14.
            Case 15
                For i = 0 To HEVTempF.Length - 1
                    SG = LLSGCalc(lidx, HEVTempF(i), SGM, SGB)
                    Visc = LLViscCalc(lidx, HEVTempF(i), SGM, SGB, VISCM, VISCB)
                    textX = 100
                    textY += lineSpace
                    textOut = Str(HEVTempF(i))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 200
                    textOut = Str(HEVTempC(i))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 300
                    textOut = Str(myLohmRnd(SG))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 400
                    textOut = Str(myLohmRnd(Visc))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                Next

            Case Else
                For i = 0 To LLTempF.Length - 1
                    ' 24 rows: the first at Y 280 and the last at 280 + 23 × 20 = 740.
                    SG = LLSGCalc(lidx, LLTempF(i), SGM, SGB)
                    Visc = LLViscCalc(lidx, LLTempF(i), SGM, SGB, VISCM, VISCB)
                    textX = 100
                    textY += lineSpace
                    textOut = Str(LLTempF(i))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 200
                    textOut = Str(LLTempC(i))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 300
                    textOut = Str(myLohmRnd(SG))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                    textX = 400
                    textOut = Str(myLohmRnd(Visc))
                    ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)
                Next
        End Select

        textX = 100
        ' The footer gap is lineSpace + 20; after the 24-row table it lands at 780, with the
        ' timestamp at 795.
        textY += (lineSpace + 20)
        textOut = "Always verify flow calculations by experiment."
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 10, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY += 15
        ' DateTime.Now is concatenated in its default culture-formatted string form, so the
        ' stamp's layout follows the machine's regional settings.
        textOut = "Report generated " & System.DateTime.Now
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 10, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

    End Sub

    ''' <summary>
    ''' Draws the gas report: title, the mode from the radio buttons, lbGLSon's current text, then
    ''' five label and value rows. Row captions and units are copied from the on-screen labels,
    ''' lbGLIn1 through lbGLOut1 and their U labels. The report therefore uses whatever wording
    ''' those labels carry for the current mode instead of fixing its own.
    ''' </summary>
    Private Sub PrintTextGL(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim textY As Integer, textX As Integer
        Dim textOut As String
        Dim calcType As String

        'set the toprow default positions for text output
        textX = 100
        textY = 100

        'set the vert offset - change to modify output spacing
        Dim vOffset As Integer
        vOffset = 20

        ' When neither rbGLLohms nor rbGLFlow is checked, the mode is printed as upstream
        ' pressure; no third control is read.
        If rbGLLohms.Checked Then
            calcType = "Lohms"
        ElseIf rbGLFlow.Checked Then
            calcType = "Flow"
        Else
            calcType = "Upstream Pressure"
        End If

        textOut = "Contoso Fluidics Lohm Calculator"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 16, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)



        textY = 130
        textOut = "Gas Lohms"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 14, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textY = 150
        ' calcType only labels the report; the values below are taken from the text boxes as they
        ' stand, with no recalculation.
        textOut = "Calculating for " & calcType
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 14, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textY = 170
        textOut = lbGLSon.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 14, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        ' Rows start at a fixed 220, leaving a gap after the 170 line, and step by vOffset: 220,
        ' 240, 260, 280, 300.
        textY = 220
        textOut = "Selected Gas"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        textOut = cbGLGasSel.SelectedItem
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY = textY + vOffset
        textOut = "Temperature"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        ' Temperature text and unit are printed as entered; no conversion is done for the report.
        textOut = tbGLTemp.Text + " " + cbGLTUnit.SelectedItem
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY = textY + vOffset
        textOut = lbGLIn1.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        textOut = tbGLIn1.Text & " " & lbGLIn1U.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY = textY + vOffset
        textOut = lbGLIn2.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        textOut = tbGLIn2.Text & " " & lbGLIn2U.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY = textY + vOffset
        textOut = lbGLIn3.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        textOut = tbGLIn3.Text & " " & lbGLIn3U.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY = textY + vOffset
        textOut = lbGLOut1.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        textOut = tbGLOut1.Text & " " & lbGLOut1U.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        ' The footer sits 30 below the last row at 330, with the timestamp at 345.
        textY += 30
        textOut = "Always verify flow calculations by experiment."
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 10, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY += 15
        textOut = "Report generated " & System.DateTime.Now
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 10, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

    End Sub

    ''' <summary>
    ''' Draws a fixed contact block that reads no form state, so its output never changes with the
    ''' form. Spacing alternates between vOffset and vOffset + 10 to group lines, giving Y 100, 130,
    ''' 150, 180, 200, 230. Unlike the other reports it has no warning footer or timestamp.
    ''' </summary>
    Private Sub PrintTextSales(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim textY As Integer, textX As Integer
        Dim textOut As String


        'set the toprow default positions for text output
        textX = 100
        textY = 100

        'set the vert offset - change to modify output spacing
        Dim vOffset As Integer
        vOffset = 20

        textOut = "Contoso Fluidics"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 16, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textY = 130
        textOut = "100 Example Street, PO Box 100"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 14, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textY += vOffset
        textOut = "Sampletown, ST 00000"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 14, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textY += vOffset + 10
        textOut = "Tel: 800 555 0100"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 14, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textY += vOffset
        textOut = "Tel: 555 555 0101"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 14, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textY += vOffset + 10
        textOut = "www.contoso-fluidics.example"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 14, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

    End Sub


    ''' <summary>
    ''' Draws the hole-size report: title, the chosen direction, then input and output rows whose
    ''' captions come from hsInputName and hsOutputName. Units appear on one side only. In Lohms
    ''' mode the input is the size and gets hsInputUnits; in Hole Size mode the output is the size
    ''' and gets hsOutputUnits. This mirrors which unit label hsLohmsRB_CheckedChanged makes
    ''' visible.
    ''' </summary>
    Private Sub PrintTextHoleSize(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim textY As Integer, textX As Integer
        Dim textOut As String
        Dim calcType As String
        Dim inputUnits As String
        Dim outputUnits As String


        'set the toprow default positions for text output
        textX = 100
        textY = 100

        'set the vert offset - change to modify output spacing
        Dim vOffset As Integer
        vOffset = 20

        ' hsLohmsRB unchecked is taken as Hole Size mode; no other radio button is consulted.
        If hsLohmsRB.Checked Then
            'means we are to calc lohms
            calcType = "Lohms"
            inputUnits = hsInputUnits.Text
            ' An empty unit string still gets the two spaces appended below, which draw as
            ' invisible trailing space.
            outputUnits = ""
        Else
            calcType = "Hole Size"
            inputUnits = ""
            outputUnits = hsOutputUnits.Text
        End If

        textOut = "Contoso Fluidics Lohm Calculator"
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 16, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textY = 130
        textOut = "Calculating for " & calcType
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 14, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        ' Rows sit at 160 and 180; the footer follows at 210 and the timestamp at 225.
        textY = 160

        'print the input value (hole size or lohm)
        textOut = hsInputName.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        textOut = hsInputBox.Text & "  " & inputUnits
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY = textY + vOffset
        textOut = hsOutputName.Text
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 350
        ' The change handlers below clear hsOutputBox whenever the input, units or mode change, so
        ' printing before recalculating leaves this value blank.
        textOut = hsOutputBox.Text & "  " & outputUnits
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 12, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)


        textX = 100
        textY += 30
        textOut = "Always verify flow calculations by experiment."
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 10, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

        textX = 100
        textY += 15
        textOut = "Report generated " & System.DateTime.Now
        ev.Graphics.DrawString(textOut, New System.Drawing.Font("Arial", 10, FontStyle.Regular), System.Drawing.Brushes.Black, textX, textY)

    End Sub


    'just preview
    Private Sub miPrintPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrintPre.Click

        ' A new PrintDocument on each click means every preview attaches a single PrintPage
        ' handler to a document nothing else holds, so handlers do not pile up across clicks.
        ' Indexes outside 0 to 4 match no Case and show nothing.
        Dim prtDoc As PrintDocument
        prtDoc = New PrintDocument()
        Select Case TabControl1.SelectedIndex
            Case 0  ' Light Liquid
                ' The handler can be added after Document is assigned because the preview raises
                ' PrintPage only when ShowDialog starts rendering.
                PrintPreviewDialog.Document = prtDoc
                AddHandler prtDoc.PrintPage, AddressOf PrintTextLL
                ' Maximized is set before every showing, so a resize the user made last time does
                ' not carry over.
                PrintPreviewDialog.WindowState = System.Windows.Forms.FormWindowState.Maximized
                PrintPreviewDialog.ShowDialog()

            Case 1  ' Gas Lohms
                PrintPreviewDialog.Document = prtDoc
                AddHandler prtDoc.PrintPage, AddressOf PrintTextGL

                PrintPreviewDialog.WindowState = System.Windows.Forms.FormWindowState.Maximized
                PrintPreviewDialog.ShowDialog()

            Case 2  ' Viscosity Calcs
                PrintPreviewDialog.Document = prtDoc
                AddHandler prtDoc.PrintPage, AddressOf PrintTextVisc
                PrintPreviewDialog.WindowState = System.Windows.Forms.FormWindowState.Maximized
                PrintPreviewDialog.ShowDialog()

            Case 3  ' Hole Size
                PrintPreviewDialog.Document = prtDoc
                AddHandler prtDoc.PrintPage, AddressOf PrintTextHoleSize
                PrintPreviewDialog.WindowState = System.Windows.Forms.FormWindowState.Maximized
                PrintPreviewDialog.ShowDialog()

            Case 4  ' Sales
                PrintPreviewDialog.Document = prtDoc
                AddHandler prtDoc.PrintPage, AddressOf PrintTextSales
                PrintPreviewDialog.WindowState = System.Windows.Forms.FormWindowState.Maximized
                PrintPreviewDialog.ShowDialog()

        End Select

    End Sub

    ''' <summary>
    ''' Shows the print dialog for the current tab and, on OK, prints with that tab's PrintPage
    ''' handler. Assigning PrintDialog1.Document before ShowDialog means the printer and settings
    ''' the user picks are written into that document's PrinterSettings, which Print then uses.
    ''' </summary>
    Private Sub miPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim prtDoc As PrintDocument
        prtDoc = New PrintDocument()
        Dim result As DialogResult

        ' The tab index is read once up front; indexes outside 0 to 4 match no Case and no dialog
        ' appears.
        Dim index As Integer = TabControl1.SelectedIndex

        PrintDialog1.Document = PrintDocument

        Select Case index
            Case Is = 0   'light liquids
                result = PrintDialog1.ShowDialog()
                PrintDialog1.Document = PrintDocument
                If result = DialogResult.OK Then

                    ' This branch prints through the shared PrintDocument member, so the handler
                    ' is removed once Print returns; otherwise each later print of this tab would
                    ' add another handler and run PrintTextLL once per handler on every page.
                    AddHandler PrintDocument.PrintPage, AddressOf PrintTextLL
                    PrintDocument.Print()
                    RemoveHandler PrintDocument.PrintPage, AddressOf PrintTextLL
                End If
            Case Is = 1  'gas lohms
                ' The other tabs use the fresh prtDoc, which is dropped when this call ends, so no
                ' RemoveHandler is needed.
                PrintDialog1.Document = prtDoc
                If PrintDialog1.ShowDialog() = DialogResult.OK Then
                    AddHandler prtDoc.PrintPage, AddressOf PrintTextGL
                    prtDoc.Print()
                End If

            Case Is = 2
                PrintDialog1.Document = prtDoc
                If PrintDialog1.ShowDialog() = DialogResult.OK Then
                    AddHandler prtDoc.PrintPage, AddressOf PrintTextVisc
                    prtDoc.Print()
                End If

            Case Is = 3  'hole size
                PrintDialog1.Document = prtDoc
                If PrintDialog1.ShowDialog() = DialogResult.OK Then
                    AddHandler prtDoc.PrintPage, AddressOf PrintTextHoleSize
                    prtDoc.Print()
                End If

            Case Is = 4  'sales 
                PrintDialog1.Document = prtDoc
                If PrintDialog1.ShowDialog() = DialogResult.OK Then
                    AddHandler prtDoc.PrintPage, AddressOf PrintTextSales
                    prtDoc.Print()
                End If


        End Select
    End Sub

    ''' <summary>
    ''' Both exit buttons just close the form, with no save or confirmation step.
    ''' </summary>
    Private Sub pbGLExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGLExit.Click
        Me.Close()
    End Sub

    Private Sub pbLLExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLLExit.Click
        Me.Close()
    End Sub


    'the following routine will round a number to a whole number or up to 7 decimal pts
    'based on magnitude of the value
    Private Function myLohmRnd(ByVal incNum As Double) As String
        ' Each band divides by a power of ten so Math.Round keeps three leading digits, then pads
        ' zeros back: 12,345,678 / 100,000 = 123.46, which rounds to 123 and returns " 12300000".
        ' Below 100, the same three figures come from decimal places instead, e.g. 0.012345 gives
        ' 0.0123.
        Dim hv As Double
        Dim myStr As String

        'compare the value to set ranges
        If incNum >= 1000000000 Then
            ' At a billion and above, the value is rounded to a whole number with every digit
            ' kept, so 1,234,567,890 prints in full rather than at three figures.
            hv = Math.Round(incNum, 0)
            ' Str adds a leading space for non-negative values, so results from the large bands
            ' start with a space while the Format$ bands below do not.
            myStr = Str(hv)

        ElseIf incNum >= 100000000 Then
            hv = Math.Round(incNum / 1000000, 0)
            myStr = Str(hv) & "000000"

        ElseIf incNum >= 10000000 Then
            hv = Math.Round(incNum / 100000, 0)
            myStr = Str(hv) & "00000"

        ElseIf incNum >= 1000000 Then
            hv = Math.Round(incNum / 10000, 0)
            myStr = Str(hv) & "0000"

        ElseIf incNum >= 100000 Then
            hv = Math.Round(incNum / 1000, 0)
            myStr = Str(hv) & "000"

        ElseIf incNum >= 10000 Then
            hv = Math.Round(incNum / 100, 0)
            myStr = Str(hv) & "00"

        ElseIf incNum >= 1000 Then
            ' Math.Round defaults to round-half-to-even: 1225 / 10 = 122.5 becomes 122 and prints
            ' as 1220, not 1230.
            hv = Math.Round(incNum / 10, 0)
            myStr = Str(hv) & "0"

        ElseIf incNum >= 100 Then  '3-digits
            ' Rounding can carry a value past its band: 999.6 becomes 1000 and prints with four
            ' digits.
            hv = Math.Round(incNum, 0)
            myStr = Str(hv)

        ElseIf incNum >= 10 Then  '2-digits
            hv = Math.Round(incNum, 1)
            ' Format$ uses the current culture's decimal separator, so output can show a comma
            ' where Str would show a point.
            myStr = Format$(hv, "#0.0")

        ElseIf incNum >= 1 Then   '1-digit
            hv = Math.Round(incNum, 2)
            myStr = Format$(hv, "0.00")

        ElseIf incNum >= 0.1 Then
            hv = Math.Round(incNum, 3)
            myStr = Format$(hv, "0.000")

        ElseIf incNum >= 0.01 Then
            hv = Math.Round(incNum, 4)
            myStr = Format$(hv, "0.0000")

        ElseIf incNum >= 0.001 Then
            hv = Math.Round(incNum, 5)
            myStr = Format$(hv, "0.00000")

        ElseIf incNum >= 0.0001 Then
            hv = Math.Round(incNum, 6)
            myStr = Format$(hv, "0.000000")

        Else
            ' Zero and every negative value land here, because each test above is a positive lower
            ' bound: -5 gives -5.0000000 and 0 gives 0.0000000.
            myStr = Format$(incNum, "0.0000000")
        End If

        Return myStr
    End Function

    'returns True when the value is above 100,000,000
    Private Function isVeryLarge(ByVal incStr As String) As Boolean
        ' Val reads only the leading numeric part and returns 0 for text that starts otherwise, so
        ' empty or non-numeric input gives False. A grouping comma stops the scan: "150,000,000"
        ' reads as 150 and gives False, and exactly 100000000 also gives False.
        Dim hv As Double
        Dim result As Boolean = False

        hv = Val(incStr)
        If (hv > 100000000) Then   'takes numbers >100,000,000
            result = True
        End If

        Return result
    End Function

    'hole size/lohms calc
    Private Sub hsLohmsRB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hsLohmsRB.CheckedChanged

        ' CheckedChanged fires on both checking and unchecking. Only the checked case relabels
        ' here, but the output box below is cleared either way, so an old result never sits under
        ' the new mode's captions.
        If hsLohmsRB.Checked Then
            'User wants to enter a hole size and get lohms
            hsInputName.Text = "Hole Size"
            hsOutputName.Text = "Lohms"
            'set units to match the units combobox checking procedure below
            hsInputUnits.Visible = True
            ' Only one unit label is visible at a time, matching the side that PrintTextHoleSize
            ' attaches units to.
            hsOutputUnits.Visible = False

        End If
        hsOutputBox.Text = ""
    End Sub

    Private Sub hsInputBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hsInputBox.TextChanged
        ' Any edit clears the result, even one that leaves the same value, so a stale answer
        ' cannot be printed against changed input.
        hsOutputBox.Text = ""
    End Sub

    ''' <summary>
    ''' Index 0 selects inches; every other index, including -1 when the selection is cleared,
    ''' selects mm. Both unit labels are set so whichever one is visible is correct, and the result
    ''' is cleared because it was worked in the old units.
    ''' </summary>
    Private Sub hsUnitsCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hsUnitsCB.SelectedIndexChanged
        'always erase output box 

        If hsUnitsCB.SelectedIndex = 0 Then
            'inches
            hsInputUnits.Text = "inches"
            hsOutputUnits.Text = "inches"
        Else
            'means metric
            hsInputUnits.Text = "mm"
            hsOutputUnits.Text = "mm"
        End If
        hsOutputBox.Text = ""
    End Sub

End Class
