Option Strict Off
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Hole Size and Lohms"

    Private Sub hsHoleSizeRB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hsHoleSizeRB.CheckedChanged
        'Changes the units of measure as appropriate if the Hole Size radio
        'button is picked
        If hsHoleSizeRB.Checked = True Then
            hsInputName.Text = "Lohms"
            hsOutputName.Text = "Hole Size"
            hsInputUnits.Visible = False
            hsOutputUnits.Visible = True
        End If
        ' This runs on both check and uncheck, so any switch of mode clears the old answer.
        hsOutputBox.Text = ""
    End Sub


    ''' <summary>
    ''' Empty or non-numeric text is rejected. Under Option Strict Off the rest is converted to Double
    ''' implicitly. Unit index 0 means inches, and any other index, including no selection, means
    ''' millimetres. Example: D = 0.1 in gives 0.76 / 0.01 = 76 Lohms, and 2.54 mm gives the same.
    ''' Going back, 76 Lohms gives 0.1 in or 2.54 mm.
    ''' </summary>
    Private Sub hsCalcPB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hsCalcPB.Click
        'Calculate Lohms or hole size (diameter and area).
        Dim CalcValue As Double
        Dim abortcalc As Boolean = False
        If Not IsNumeric(hsInputBox.Text) Then
            MsgBox("Please check that inputs are filled in correctly.")
            abortcalc = True
        End If
        If abortcalc = True Then
            Exit Sub
        End If
        'All calculations are done on an inches basis.  hsUnitsCB.SelectedIndex represents
        'the units the input was entered in
        If hsLohmsRB.Checked = True Then
            'Solving for Lohms
            If hsUnitsCB.SelectedIndex = 0 Then
                'Lohms=.76/D^2, in INCHES
                CalcValue = 0.76 / hsInputBox.Text ^ 2
            Else
                'Lohms=.76/D^2 if inputs are in millimeters
                CalcValue = 0.76 / (hsInputBox.Text / 25.4) ^ 2
            End If

        Else
            'Solving for Hole Size
            If hsUnitsCB.SelectedIndex = 0 Then
                'Gives Hole Size in Inches
                CalcValue = Math.Sqrt(0.76 / hsInputBox.Text)
            Else
                'Gives Hole Size in Milimeters
                CalcValue = Math.Sqrt(0.76 / hsInputBox.Text) * 25.4
            End If

        End If
        ' The result is shown only when isVeryLarge of the rounded value is False.
        If isVeryLarge(myLohmRnd(CalcValue)) = True Then
            MsgBox("The answer is very large.  Please try using different units.")
        Else
            hsOutputBox.Text = myLohmRnd(CalcValue)
        End If
    End Sub

#End Region

#Region "Viscosity/Spec Grav"
    ''' <summary>
    ''' Each pair of arrays pairs index for index, and the first array of a pair is the one passed
    ''' to the calculators.
    ''' </summary>
    Private Sub viscCalcPB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viscCalcPB.Click
        Dim inputError As Boolean
        Dim ivisccalc As Integer
        Dim TempInUnits As Integer
        Dim mRise, ViscMM2S, bIntercept As Double
        Dim x, xvar As Integer
        Dim SG As Double
        Dim warningstring, SGTVString As String
        Dim TempInF As Double

        Dim SGTempf() As Double = New Double() {-65, -45, -25, -5, 15, 35, 55, 75, 95, 115, 135, 155, 175, 195, 215, 235, 255, 275, 295, 315, 335, 355, 375, 400}
        Dim SGTempc() As Double = New Double() {-54, -43, -32, -21, -9, 2, 13, 24, 35, 46, 57, 68, 79, 91, 102, 113, 124, 135, 146, 157, 168, 179, 191, 204}
        Dim ODVTempf() As Double = New Double() {32, 40, 60, 80, 100, 120, 140, 160, 180, 200, 212}
        Dim ODVTempc() As Double = New Double() {0, 4, 16, 27, 38, 49, 60, 71, 82, 93, 100}
        ' For liquid index 13 these values are printed as specific gravity directly, without
        ' LLSGCalc.
        Dim ODVvalues() As Double = New Double() {1, 1, 0.999, 0.996, 0.993, 0.989, 0.983, 0.977, 0.97, 0.963, 0.958}
        Dim HVTempf() As Double = New Double() {-80, -60, -40, -20, 0, 20, 40, 60, 80, 100, 120, 140, 160, 180}
        Dim HVTempc() As Double = New Double() {-62, -51, -40, -29, -18, -7, 4, 16, 27, 38, 49, 60, 71, 82}
        Dim HEVTempf() As Double = New Double() {-22, 0, 15, 35, 55, 75, 95, 115, 135, 155, 175, 195, 215, 235, 255, 275, 295, 315, 335, 356}
        Dim HEVTempc() As Double = New Double() {-30, -18, -9, 2, 13, 24, 35, 46, 57, 68, 79, 91, 102, 113, 124, 135, 146, 157, 168, 180}

        inputError = False
        ' This is called with the selected index, which may be -1, before the fields and limits
        ' are read below.
        LLFluidProp(viscCalcLiqBox.SelectedIndex)
        ivisccalc = viscCalcLiqBox.SelectedIndex
        If Not IsNumeric(viscCalcTempText.Text) Then
            MsgBox("Please enter a temperature.")
            inputError = True
        End If
        If (inputError = True) Then
            Exit Sub
        End If

        'Okay, the temperature units are taken into account and converted into Fahrenheit
        '******************** LiqTUL and LiqTLL are in FAHRENHEIT *****************
        TempInUnits = viscCalcTempBox.SelectedIndex

        ' From here on the temperature is compared and used in Fahrenheit.
        TempInF = LLTempConvert(TempInUnits, viscCalcTempText.Text)

        ' The comparisons are strict, so a temperature exactly at either limit is accepted.
        If TempInF < LiqTLL Then
            warningstring = "Warning! Temperature may not be less than " & Str(LiqTLL) & " deg F."
            MsgBox(warningstring)
            inputError = True
        End If
        If TempInF > LiqTUL Then
            warningstring = "Warning! Temperature may not be greater than " & Str(LiqTUL) & " deg F."
            MsgBox(warningstring)
            inputError = True
        End If
        If (inputError = True) Then
            Exit Sub
        End If

        'Now, the output table is reused since it's my thinking that just having one is
        'better than having more.

        SGTVString = "  Temp (F)" & vbTab & "  Temp (C)" & vbTab & "  Spec Grav     Viscosity" & vbCrLf

        'To calculate and show the whole table, calculate at each temperature in the table
        'arrays and put together the strings

        If viscCalcLiqBox.SelectedIndex = 13 Then

            For x = 0 To (ODVTempf.Length - 1)
                ViscMM2S = LLViscCalc(ivisccalc, ODVTempf(x), SGM, SGB, VISCM, VISCB)
                SGTVString = SGTVString & "      " & Str(ODVTempf(x)) & vbTab & "     " & Str(ODVTempc(x)) & vbTab & "     " & ODVvalues(x).ToString & "    " & vbTab & "        " & Str(myLohmRnd(ViscMM2S)) & vbCrLf
            Next
        ElseIf viscCalcLiqBox.SelectedIndex = 14 Then

            For x = 0 To (HVTempf.Length - 1)
                SG = LLSGCalc(ivisccalc, HVTempf(x), SGM, SGB)
                ViscMM2S = LLViscCalc(ivisccalc, HVTempf(x), SGM, SGB, VISCM, VISCB)
                SGTVString = SGTVString & "      " & Str(HVTempf(x)) & vbTab & "     " & Str(HVTempc(x)) & vbTab & "     " & Str(myLohmRnd(SG)) & "    " & vbTab & "        " & Str(myLohmRnd(ViscMM2S)) & vbCrLf
            Next
        ElseIf viscCalcLiqBox.SelectedIndex = 15 Then

            For x = 0 To (HEVTempf.Length - 1)
                SG = LLSGCalc(ivisccalc, HEVTempf(x), SGM, SGB)
                ViscMM2S = LLViscCalc(ivisccalc, HEVTempf(x), SGM, SGB, VISCM, VISCB)
                SGTVString = SGTVString & "      " & Str(HEVTempf(x)) & vbTab & "     " & Str(HEVTempc(x)) & vbTab & "     " & Str(myLohmRnd(SG)) & "    " & vbTab & "        " & Str(myLohmRnd(ViscMM2S)) & vbCrLf
            Next
        Else
            For x = 0 To (SGTempf.Length - 1)
                SG = LLSGCalc(ivisccalc, SGTempf(x), SGM, SGB)
                ViscMM2S = LLViscCalc(ivisccalc, SGTempf(x), SGM, SGB, VISCM, VISCB)
                SGTVString = SGTVString & "      " & SGTempf(x) & vbTab & "     " & Str(SGTempc(x)) & vbTab & "     " & Str(myLohmRnd(SG)) & "    " & vbTab & "        " & Str(myLohmRnd(ViscMM2S)) & vbCrLf
            Next
        End If

        viscCalcOutput.Text = SGTVString
        ' The single-point results use the entered temperature, not a table row.
        SG = LLSGCalc(ivisccalc, TempInF, SGM, SGB)
        ViscMM2S = LLViscCalc(ivisccalc, TempInF, SGM, SGB, VISCM, VISCB)

        'For the tabulated specific gravity values, interpolate where the temperature
        'lies between two points

        If viscCalcLiqBox.SelectedIndex = 13 Then
            ' Interpolation overrides SG only when the temperature lies in a segment (lower,
            ' upper]. Exactly 32 F, or anything outside 32 to 212 F, keeps the LLSGCalc value.
            ' Example: at 50 F the slope is -0.001 / 20 = -0.00005, so SG = 1 - 0.00005 * 10 =
            ' 0.9995.
            For xvar = 0 To (ODVTempf.Length - 2)
                If (TempInF > ODVTempf(xvar) And TempInF <= ODVTempf(xvar + 1)) Then
                    mRise = (ODVvalues(xvar + 1) - ODVvalues(xvar)) / (ODVTempf(xvar + 1) - ODVTempf(xvar))
                    bIntercept = ODVvalues(xvar) - mRise * ODVTempf(xvar)
                    SG = mRise * TempInF + bIntercept
                End If
            Next
        End If
        viscCalcSG.Text = Str(myLohmRnd(SG))
        viscCalcVisc.Text = Str(myLohmRnd(ViscMM2S))

    End Sub

    ''' <summary>
    ''' Clearing here keeps results from an earlier liquid from being shown.
    ''' </summary>
    Private Sub viscCalcLiqBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viscCalcLiqBox.SelectedIndexChanged
        'clear Visc, SG, and Table when a different liquid is selected
        viscCalcSG.Text = ""
        viscCalcVisc.Text = ""
        viscCalcOutput.Text = ""
    End Sub

    ''' <summary>
    ''' A different unit changes how the entered number is read, so old results are cleared.
    ''' </summary>
    Private Sub viscCalcTempBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viscCalcTempBox.SelectedIndexChanged
        viscCalcSG.Text = ""
        viscCalcVisc.Text = ""
        viscCalcOutput.Text = ""
    End Sub

    Private Sub viscCalcTempText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viscCalcTempText.TextChanged
        'If the temperature is changed, then clear the Visc and the SG boxes
        viscCalcSG.Text = ""
        viscCalcVisc.Text = ""
        viscCalcOutput.Text = ""
    End Sub


#End Region

End Class
