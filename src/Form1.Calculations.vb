Imports System.Math
Imports System.Convert

Partial Public Class Form1 'Liq and Gas Lohms
    Inherits System.Windows.Forms.Form

#Region " Liquid Lohms device calculations "

    ''' <summary>
    ''' Entered flow is multiplied by this factor and computed flow is divided by it. As a side
    ''' effect, LLGrav is set True only for the two %Grav entries, which switches the Lohms formula.
    ''' </summary>
    Public Function LLFlowMul(ByVal SpecGrav As Double) As Double
        Dim FlowOut As Double

        Select Case cbLLFU.SelectedIndex 'Verify which set of fluid units are being used
            Case 0 'GPM
                FlowOut = 1
                LLGrav = False
            Case 1 'L/min
                FlowOut = 0.2641721
                LLGrav = False
            Case 2 'ml/min
                FlowOut = 0.0002641721
                LLGrav = False
            Case 3 'in^3/min
                FlowOut = 0.004329
                LLGrav = False
            Case 4 '%Grav PPH
                FlowOut = 1
                LLGrav = True
            Case 5 '%Grav gm/min
                FlowOut = 0.1321003963
                LLGrav = True
        End Select

        LLFlowText = CType(cbLLFU.SelectedItem, String) 'Update the flow units name

        Return FlowOut

    End Function

    ''' <summary>
    ''' Index 0 is deg F, 1 is deg C, 2 is Rankine (minus 460) and 3 is Kelvin (with 273 as the
    ''' offset). For example, 100 C gives 212 F.
    ''' </summary>
    Public Function LLTempConvert(ByVal tIndex As Integer, ByVal TempIn As Double) As Double

        Dim RetVal As Double

        Select Case tIndex
            Case 0
                RetVal = TempIn
            Case 1
                RetVal = TempIn * 1.8 + 32
            Case 2
                RetVal = TempIn - 460
            Case 3
                RetVal = (TempIn - 273) * 1.8 + 32
            Case Else
                MsgBox("Error Converting temperature.  Assuming deg F.")
                RetVal = TempIn
        End Select

        Return RetVal

    End Function

    ''' <summary>
    ''' This is the multiplier from the selected unit to psi, the unit the V-factor bands use; index
    ''' 0 (psi) is 1.
    ''' </summary>
    Public Function LLPresMul() As Double
        Dim pOut As Double

        Select Case cbLLPU.SelectedIndex
            Case 0 'psi
                pOut = 1
            Case 1 'bar
                pOut = 14.50377
            Case 2 'kPa
                pOut = 0.1450377
            Case 3 'kg/sq.cm
                pOut = 14.22334
            Case 4 'mmHg
                pOut = 0.01933678
        End Select

        LLPresText = CType(cbLLPU.SelectedItem, String) 'Update the pressure units name


        Return pOut

    End Function

    ''' <summary>
    ''' The label order for each mode has to match the box LLCalculate reads for each quantity.
    ''' tbLLIn1 holds Lohms only in the upstream-pressure mode, and tbLLIn3 holds Lohms only in the
    ''' flow mode.
    ''' </summary>
    Public Sub LLUnits()
        If rbLLLohms.Checked Then 'Lohms checked, so flow rate is needed
            lbLLIn1.Text = "Upstream Pressure"
            lbLLIn2.Text = "Downstream Pressure"
            lbLLIn3.Text = "Flow rate"
            lbLLOut1.Text = "Lohms"
            lbLLIn1U.Text = LLPresText
            lbLLIn2U.Text = LLPresText
            lbLLIn3U.Text = LLFlowText
            lbLLOut1U.Text = " "
        ElseIf rbLLFlow.Checked Then 'Flow rate is checked, so lohms is needed
            lbLLIn1.Text = "Upstream Pressure"
            lbLLIn2.Text = "Downstream Pressure"
            lbLLIn3.Text = "Lohms"
            lbLLOut1.Text = "Flow rate"
            lbLLIn1U.Text = LLPresText
            lbLLIn2U.Text = LLPresText
            lbLLIn3U.Text = " "
            lbLLOut1U.Text = LLFlowText
        ElseIf rbLLUpPress.Checked Then
            lbLLIn1.Text = "Lohms"
            lbLLIn2.Text = "Downstream Pressure"
            lbLLIn3.Text = "Flow rate"
            lbLLOut1.Text = "Upstream Pressure"
            lbLLIn1U.Text = " "
            lbLLIn2U.Text = LLPresText
            lbLLIn3U.Text = LLFlowText
            lbLLOut1U.Text = LLPresText
        End If
    End Sub

    Public Sub LLCalculate()
        Dim Lohms, VFac, SGV, UpPres, DownPres, DifPres, ViscMM2S, FlowFac, PresFac, Flow, userVal As Double
        Dim fIndex, TempInUnits As Integer 'fIndex refers to the fluid index
        Dim inputError As Boolean
        Dim TempIn As Double 'input temperature in degrees F
        Dim errout As String

        ' This must run first: it sets LiqTLL, LiqTUL, UserFluid and SGM through VISCB, all of
        ' which are read below.
        LLFluidProp(cbLLFluid.SelectedIndex) 'Retrieve LL Fluid properties
        fIndex = cbLLFluid.SelectedIndex 'fluid index
        TempInUnits = cbLLTU.SelectedIndex ' temperature input units


        'Error check for input boxes:

        If tbLLIn1.Text = "" Or tbLLIn2.Text = "" Or tbLLIn3.Text = "" Or Not IsNumeric(tbLLTemp.Text) Then
            MsgBox("Please check that all boxes are filled in correctly.")
            inputError = True
        End If

        If inputError Then Exit Sub 'if inputs are wrong, exit this sub

        TempIn = LLTempConvert(TempInUnits, CType(tbLLTemp.Text, Double)) 'Convert temp in to F
        'Error check temperature
        If TempIn < LiqTLL Then
            errout = "Warning! Temperature may not be less than " & Str(LiqTLL) & " deg F."
            MsgBox(errout)
            inputError = True
        End If
        If TempIn > LiqTUL Then
            errout = "Warning! Temperature may not be greater than " & Str(LiqTUL) & " deg F."
            MsgBox(errout)
            inputError = True
        End If
        If inputError Then Exit Sub 'If an error is found, exit

        'Fluid Properties------------------
        If UserFluid Then
            ' Val returns 0 for empty or non-numeric text, so the <= 0 test also rejects those.
            userVal = Val(tbLLSG.Text)
            If userVal <= 0 Then
                MsgBox("Please check the value for specific gravity.  It has to be greater than zero.")
                Exit Sub
            End If
            SGV = userVal
            userVal = Val(tbLLVC.Text)
            If userVal <= 0 Then
                MsgBox("Please check the value for viscosity.  It has to be greater than zero.")
                Exit Sub
            End If
            ViscMM2S = userVal
        Else
            ViscMM2S = LLViscCalc(fIndex, TempIn, SGM, SGB, VISCM, VISCB)
            SGV = LLSGCalc(fIndex, TempIn, SGM, SGB)
            tbLLSG.Text = Format(SGV, "0.00")
            If ViscMM2S < 100 Then
                tbLLVC.Text = Format(ViscMM2S, "#0.0")
            ElseIf ViscMM2S >= 100 And ViscMM2S < 100000 Then
                tbLLVC.Text = Format(ViscMM2S, "####")
            Else
                tbLLVC.Text = Format(ViscMM2S, "# e #####")
            End If
        End If
        ' The next call, LLFlowMul, also sets LLGrav, which selects the formula in every branch
        ' below, so it has to run before them.
        If inputError Then Exit Sub 'If an error is found, exit

        'Flow and Pressure Factors Calculation
        FlowFac = LLFlowMul(SGV)
        PresFac = LLPresMul()

        ' Error check for user input problems with upstream/downstream pressures

        If (rbLLLohms.Checked Or rbLLFlow.Checked) Then
            ' Only these two modes hold the upstream pressure in tbLLIn1; in the upstream-pressure
            ' mode that box holds Lohms.
            If (Val(tbLLIn1.Text) <= Val(tbLLIn2.Text)) Then
                MsgBox("Upstream pressure should be greater than the downstream pressure.")
                inputError = True
            End If
        End If

        If inputError Then Exit Sub 'check for input error

        'Calculate value, lohms or flow or upstream pressure
        If rbLLLohms.Checked Then 'Lohms calculated here
            UpPres = Val(tbLLIn1.Text) * PresFac
            DownPres = Val(tbLLIn2.Text) * PresFac
            DifPres = UpPres - DownPres
            Flow = Val(tbLLIn3.Text) * FlowFac
            'Next two if loops calculate and display the VFactor
            If rbLLVFCal.Checked Then 'Calculate V-Factor
                VFac = LLVFactCalc(DifPres, ViscMM2S)
                ' Values below 0.995 are shown with three decimals. From 0.995 up, two are enough,
                ' as 1 is the cap.
                If VFac < 0.995 Then
                    tbLLVFac.Text = Format(VFac, "0.000")
                Else
                    tbLLVFac.Text = Format(VFac, "0.00")
                End If
            ElseIf rbLLVFME.Checked Then 'Manually entering VFactor
                VFac = Val(tbLLVFac.Text)
            Else
                MsgBox("Please select V-Factor determination method.")
            End If

            ' Calculate Lohms number

            If LLGrav = False Then
                ' Worked example: VFac 1, Flow 10, DifPres 100 and SGV 1 give (20 / 10) * 10 = 20
                ' Lohms. Flow and DifPres have already been scaled by FlowFac and PresFac.
                Lohms = ((20 * VFac) / Flow) * (Sqrt(DifPres / SGV))
            Else
                ' The gravity-percent units use 10000 and multiply by specific gravity instead of
                ' dividing by it.
                Lohms = ((10000 * VFac) / Flow) * (Sqrt(DifPres * SGV))
            End If

            If isVeryLarge(myLohmRnd(Lohms)) Then
                MsgBox("The answer is very large.  Please try using different units.")
            Else
                tbLLOut1.Text = myLohmRnd(Lohms) 'Output the answer
            End If

        ElseIf rbLLFlow.Checked Then 'flow rate calculated here
            UpPres = Val(tbLLIn1.Text) * PresFac
            DownPres = Val(tbLLIn2.Text) * PresFac
            DifPres = UpPres - DownPres
            Lohms = Val(tbLLIn3.Text)

            ' get or calculate VFactor
            If rbLLVFCal.Checked Then
                'Calculate V-Factor
                VFac = LLVFactCalc(DifPres, ViscMM2S)
                If VFac < 0.995 Then
                    tbLLVFac.Text = Format(VFac, "0.000")
                Else
                    tbLLVFac.Text = Format(VFac, "0.00")
                End If
            ElseIf rbLLVFME.Checked Then
                VFac = Val(tbLLVFac.Text)
            Else
                MsgBox("Please select V-Factor determination method.")
            End If

            ' Calculate Flow here
            If LLGrav = False Then
                ' This is the same formula solved for flow. Dividing by FlowFac returns the result
                ' in the selected flow units, mirroring the multiply on input.
                Flow = ((20 * VFac) / Lohms) * (Sqrt(DifPres / SGV)) / FlowFac
            Else
                Flow = ((10000 * VFac) / Lohms) * (Sqrt(DifPres * SGV)) / FlowFac
            End If

            If isVeryLarge(myLohmRnd(Flow)) Then
                MsgBox("The number is very large.  Please try using different units.")
            Else
                tbLLOut1.Text = myLohmRnd(Flow)
            End If

        Else 'Calculate upstream pressure here
            Lohms = Val(tbLLIn1.Text)
            DownPres = Val(tbLLIn2.Text) * PresFac
            Flow = Val(tbLLIn3.Text) * FlowFac

            If rbLLVFME.Checked Then
                VFac = Val(tbLLVFac.Text)
                If Not LLGrav Then
                    ' This is the Lohms formula solved for the drop. With SGV 1, Flow 10, Lohms 20
                    ' and VFac 1 it gives 1 * 100 * 400 / 400 = 100, matching the example in the
                    ' Lohms branch.
                    DifPres = SGV * (Flow ^ 2) * (Lohms ^ 2) / ((20 * VFac) ^ 2)
                Else
                    DifPres = ((Flow ^ 2) * (Lohms ^ 2) / (SGV * (10000 * VFac) ^ 2))
                End If
            Else
                ' The V-factor depends on the pressure drop and the drop depends on the V-factor,
                ' so this is a fixed-point search. It starts at 25, computes the drop from the
                ' current V-factor, then moves the guess halfway toward that drop.
                Dim testVal As Double
                Dim loopCount As Integer
                Dim seenError As Boolean
                'Calculate the VFactor
                'try a pressure drop of 25 psi;
                'if it's close, go on
                'if not, average and try again
                testVal = 25
                loopCount = 0
                seenError = False
                ' There are at most 501 passes. If the 0.5% test is never met, the last DifPres is
                ' used without a message.
                Do
                    VFac = LLVFactCalc(testVal, ViscMM2S)
                    ' A zero V-factor is the failure result of LLVFactCalc and would divide the
                    ' drop by zero, so the loop stops and the error is reported.
                    If VFac = 0 Or VFac <= Double.NegativeInfinity Then
                        seenError = True
                        inputError = True
                    End If

                    If Not LLGrav Then
                        DifPres = SGV * (Flow ^ 2) * (Lohms ^ 2) / ((20 * VFac) ^ 2)
                    Else
                        DifPres = (Flow ^ 2) * (Lohms ^ 2) / (SGV * (10000 * VFac) ^ 2)
                    End If
                    ' The search has converged when the computed drop is within 0.5% of the guess.
                    ' Here seenError is also the plain stop flag; only inputError marks a failure.
                    If Abs(DifPres - testVal) / testVal < 0.005 Then
                        seenError = True 'stop
                    Else
                        testVal = (DifPres + testVal) / 2
                        loopCount += 1
                    End If
                Loop Until loopCount > 500 Or seenError
                If inputError Then
                    MsgBox("Error calculating V-Factor.  Please manually enter it.")
                End If
            End If

            If inputError Then Exit Sub 'check if the Vfactor calculation failed and exit if it did

            If VFac < 0.995 Then
                tbLLVFac.Text = Format(VFac, "0.000")
            Else
                tbLLVFac.Text = Format(VFac, "0.00")
            End If

            ' DifPres and DownPres are in psi at this point; dividing by PresFac returns the
            ' answer in the selected pressure units.
            UpPres = (DifPres + DownPres) / PresFac
            If isVeryLarge(myLohmRnd(UpPres)) Then
                MsgBox("The number is very large.  Please try using different units.")
            Else
                tbLLOut1.Text = myLohmRnd(UpPres)
            End If

        End If

        ' This line is reached only when no check above has exited early.
        LLCalcPressed = True

    End Sub
    Public Function LLVFactCalc(ByVal DifPres As Double, ByVal Visc As Double) As Double
        'Determine in which pressure/viscosity box the parameters lie =====================
        ' Indexed from 1. Rows 1 to 9 are curves at the band edges 0.1, 1, 6, 25, 100, 400, 1000,
        ' 3000 and 10000 psid. Columns 1 to 6 are fifth-order polynomial coefficients in
        ' ViscLogLog. Row 0 and column 0 are not used.
        Dim VfacCheck(9, 6) As Double 'Vfacter array
        Dim i, a As Integer
        Dim ViscLogLog, LogLogLow, LogLogHigh, DifPresLogout, VFac As Double
        Dim DPhigh, DPlow As Double

        'Fill in the Vfactor array with the curve coefficients from the Vfactor chart.
        'Row numbers refer to the pressure box, columns to the coefficients

        'set Vfactor to an error value
        VFac = 0

        VfacCheck(1, 1) = 6.6802
        VfacCheck(1, 2) = -0.97476
        VfacCheck(1, 3) = -0.025775
        VfacCheck(1, 4) = 0.011544
        VfacCheck(1, 5) = -0.0020641
        VfacCheck(1, 6) = 0.0001262
        VfacCheck(2, 1) = 6.6798
        VfacCheck(2, 2) = -0.44405
        VfacCheck(2, 3) = -0.014964
        VfacCheck(2, 4) = -0.01867
        VfacCheck(2, 5) = 0.0032405
        VfacCheck(2, 6) = -0.00015647
        VfacCheck(3, 1) = 6.6806
        VfacCheck(3, 2) = 0.00483
        VfacCheck(3, 3) = -0.068629
        VfacCheck(3, 4) = 0.017883
        VfacCheck(3, 5) = -0.0028777
        VfacCheck(3, 6) = 0.00011789
        VfacCheck(4, 1) = 6.6733
        VfacCheck(4, 2) = 0.10842
        VfacCheck(4, 3) = -0.102215
        VfacCheck(4, 4) = 0.025495
        VfacCheck(4, 5) = -0.0030102
        VfacCheck(4, 6) = 0.00009526
        VfacCheck(5, 1) = 6.6803
        VfacCheck(5, 2) = -0.03021
        VfacCheck(5, 3) = 0.038716
        VfacCheck(5, 4) = -0.013942
        VfacCheck(5, 5) = 0.0016841
        VfacCheck(5, 6) = -0.00008899
        VfacCheck(6, 1) = 6.6812
        VfacCheck(6, 2) = -0.02773
        VfacCheck(6, 3) = 0.03081
        VfacCheck(6, 4) = -0.010607
        VfacCheck(6, 5) = 0.0013744
        VfacCheck(6, 6) = -0.00007451
        VfacCheck(7, 1) = 6.6796
        VfacCheck(7, 2) = 0.00946
        VfacCheck(7, 3) = -0.011159
        VfacCheck(7, 4) = 0.004276
        VfacCheck(7, 5) = -0.0005999
        VfacCheck(7, 6) = 0.00002057
        VfacCheck(8, 1) = 6.6799
        VfacCheck(8, 2) = -0.00104
        VfacCheck(8, 3) = 0.002643
        VfacCheck(8, 4) = -0.00158
        VfacCheck(8, 5) = 0.0003366
        VfacCheck(8, 6) = -0.00002338
        ' The constant 6.68 makes the 10000 psid edge a flat V-factor of 1, since 6.68 / 3.34 = 2
        ' and 0.01 * 10^2 = 1.
        VfacCheck(9, 1) = 6.68 'This is the no pressure drop V-factor
        VfacCheck(9, 2) = 0
        VfacCheck(9, 3) = 0
        VfacCheck(9, 4) = 0
        VfacCheck(9, 5) = 0
        VfacCheck(9, 6) = 0

        'Determine the pressure box within the table
        ' Each band sets a, DPlow and DPhigh. Below 0.1, a stays 0 and the function returns 0,
        ' which callers test as a failure. Above 10000, a also stays 0 but VFac is 1. The final
        ' Else is reached only for NaN.
        If DifPres < 0.1 Then
            MsgBox("Warning!  Pressure difference cannot be below 0.1 psid to calculate V-Factor.")
        ElseIf DifPres < 1 Then
            DPhigh = 1
            DPlow = 0.1
            a = 1
        ElseIf DifPres < 6 Then
            DPhigh = 6
            DPlow = 1
            a = 2
        ElseIf DifPres < 25 Then
            DPhigh = 25
            DPlow = 6
            a = 3
        ElseIf DifPres < 100 Then
            DPhigh = 100
            DPlow = 25
            a = 4
        ElseIf DifPres < 400 Then
            DPhigh = 400
            DPlow = 100
            a = 5
        ElseIf DifPres < 1000 Then
            DPhigh = 1000
            DPlow = 400
            a = 6
        ElseIf DifPres < 3000 Then
            DPhigh = 3000
            DPlow = 1000
            a = 7
        ElseIf DifPres <= 10000 Then
            DPhigh = 10000
            DPlow = 3000
            a = 8
        ElseIf DifPres > 10000 Then
            VFac = 1
        Else
            MsgBox("Error Calculating V-Factor!")
        End If

        'Determine the viscosity box within the table
        If a <> 0 Then
            i = a + 1
            ' This is 3.35 times log10 of the viscosity; for 100 it gives 6.7. Log(1) is zero, so
            ' viscosity is taken relative to 1.
            ViscLogLog = (3.35 / Log(10)) * (Log(Visc) - Log(1))
            LogLogLow = VfacCheck(a, 1) + VfacCheck(a, 2) * ViscLogLog + VfacCheck(a, 3) * (ViscLogLog ^ 2) + VfacCheck(a, 4) * (ViscLogLog ^ 3) + VfacCheck(a, 5) * (ViscLogLog ^ 4) + VfacCheck(a, 6) * (ViscLogLog ^ 5)
            LogLogHigh = VfacCheck(i, 1) + VfacCheck(i, 2) * ViscLogLog + VfacCheck(i, 3) * (ViscLogLog ^ 2) + VfacCheck(i, 4) * (ViscLogLog ^ 3) + VfacCheck(i, 5) * (ViscLogLog ^ 4) + VfacCheck(i, 6) * (ViscLogLog ^ 5)
            ' A negative curve value cannot be logged, so VFac stays 0 here.
            If LogLogLow < 0 Or LogLogHigh < 0 Then
                MsgBox("Pressure drop is too low for stated viscosity.")
            Else
                ' Interpolates geometrically between the DPlow curve (row a) and the DPhigh curve
                ' (row a+1) on a log pressure scale: at DifPres = DPlow the result is LogLogLow,
                ' at DPhigh it is LogLogHigh. The next step turns that chart value into 0.01 *
                ' 10^(value / 3.34), so a chart value of 6.68 gives a V-factor of 1.
                DifPresLogout = Exp(Log(LogLogLow) + (Log(DifPres / DPlow) / Log(DPhigh / DPlow)) * Log(LogLogHigh / LogLogLow))

                'Calculate the V-Factor 
                VFac = Exp((DifPresLogout / 3.34) * Log(10) + Log(0.01))
                ' The clamps that follow keep VFac at or below 1, and once a band is found, any
                ' viscosity at or below 1 gives exactly 1.
                If VFac > 1 Then VFac = 1
                If DifPres > 10000 Then VFac = 1
                If Visc <= 1 Then VFac = 1
                If VFac <= Double.NegativeInfinity Then
                    MsgBox("Error calculating V-Factor.  Please enter it manually.")
                End If
            End If
        End If

        Return VFac

    End Function

    ''' <summary>
    ''' The index must match the item order of cbLLFluid, because LLViscCalc and LLSGCalc also test
    ''' indices 13, 14 and 15 directly. The limits set here are in deg F.
    ''' </summary>
    Public Sub LLFluidProp(ByVal setIndex As Integer)
        'Specific gravity and viscosity constants for different fluids
        Dim sgmVal, sgbVal, viscmVal, viscbVal As Double

        tbLLSG.Focus()
        tbLLSG.ReadOnly = True
        tbLLVC.Focus()
        tbLLVC.ReadOnly = True
        UserFluid = False

        Select Case setIndex
            Case 0 'water 60F
                sgmVal = 0.363
                sgbVal = 16.73
                viscmVal = 0.963
                viscbVal = 8.95
                LiqTUL = 400
                LiqTLL = -65
            Case 1 'light crude oil API .9271
                sgmVal = 0.208
                sgbVal = 4.24
                viscmVal = 0.786
                viscbVal = 7.75
                LiqTUL = 400
                LiqTLL = -65
            Case 2
                sgmVal = 0.1577
                sgbVal = 2.64
                viscmVal = 0.766
                viscbVal = 5.58
                LiqTUL = 400
                LiqTLL = -65
            Case 3
                sgmVal = 0.1552
                sgbVal = 3.65
                viscmVal = 0.496
                viscbVal = 8.59
                LiqTUL = 400
                LiqTLL = -65
            Case 4
                sgmVal = 0.1552
                sgbVal = 3.65
                viscmVal = 0.679
                viscbVal = 9.53
                LiqTUL = 400
                LiqTLL = -65
            Case 5
                sgmVal = 0.156
                sgbVal = 4.52
                viscmVal = 0.679
                viscbVal = 9.53
                LiqTUL = 400
                LiqTLL = -65
            Case 6
                sgmVal = 0.1797
                sgbVal = 5.43
                viscmVal = 0.698
                viscbVal = 10.18
                LiqTUL = 400
                LiqTLL = -65
            Case 7 'heavy crude oil .9439
                sgmVal = 0.1501
                sgbVal = 2.83
                viscmVal = 0.792
                viscbVal = 5.36
                LiqTUL = 400
                LiqTLL = -65
            Case 8
                sgmVal = 0.1292
                sgbVal = 3.41
                viscmVal = 0.795
                viscbVal = 6.95
                LiqTUL = 400
                LiqTLL = -65
            Case 9 'toluene
                sgmVal = 0.208
                sgbVal = 4.24
                viscmVal = 0.745
                viscbVal = 10.6
                LiqTUL = 400
                LiqTLL = -65
            Case 10 'gasoline 0.7
                sgmVal = 0.1817
                sgbVal = 5.2
                viscmVal = 0.222
                viscbVal = 8.7
                LiqTUL = 400
                LiqTLL = -65
            Case 11 'Diesel and light fuel oil 0.859
                sgmVal = 0.273
                sgbVal = 5.75
                viscmVal = 0.565
                viscbVal = 8.72
                LiqTUL = 400
                LiqTLL = -65
            Case 12
                sgmVal = 0.1751
                sgbVal = 6.27
                viscmVal = 0.565
                viscbVal = 8.72
                LiqTUL = 400
                LiqTLL = -65
            Case 13 'calibration liquid
                sgmVal = 0.0446
                sgbVal = 4.99
                viscmVal = 1.355
                viscbVal = 7.71
                LiqTUL = 400
                LiqTLL = 32
            ' For indices 14 and 15 the four coefficients go unread, because LLViscCalc and
            ' LLSGCalc use their own temperature fits for these fluids.
            Case 14 'propane
                sgmVal = 1.0
                sgbVal = 0.0
                viscmVal = 1.0
                viscbVal = 0.0
                LiqTUL = 180 'F
                LiqTLL = -80 'F
            Case 15 'liquid ammonia
                sgmVal = 1.0
                sgbVal = 0.0
                viscmVal = 1.0
                viscbVal = 0.0
                LiqTUL = 356 ' F
                LiqTLL = -22 '-30 C
            ' For a user fluid, the property boxes become editable and LLCalculate takes specific
            ' gravity and viscosity from them instead of from the fits, so the coefficients stay
            ' 0.
            Case 16 'user entered fluid
                sgmVal = 0.0
                sgbVal = 0.0
                viscmVal = 0.0
                viscbVal = 0.0
                tbLLSG.Focus()
                tbLLSG.ReadOnly = False
                tbLLVC.Focus()
                tbLLVC.ReadOnly = False
                UserFluid = True
                LiqTUL = 10000
                LiqTLL = -451
            Case Else
                sgmVal = 0
                sgbVal = 0
                viscmVal = 0
                viscbVal = 0
                MsgBox("Error in reading fluid properties")
                LiqTUL = 400
                LiqTLL = -65
        End Select
        'Assign the values to the fluid property fields while exiting the sub

        SGM = sgmVal
        SGB = sgbVal
        VISCM = viscmVal
        VISCB = viscbVal

    End Sub

    Public Function LLViscCalc(ByVal fluidIndex As Integer, ByVal TempInF As Double, ByVal SGM As Double, ByVal SGB As Double, ByVal VISCM As Double, ByVal VISCB As Double) As Double
        'Viscosity determined as a function of temperature
        Dim intSTK, ViscMM2S As Double
        Dim CalcVal1, CalcVal2 As Double

        Select Case fluidIndex
            Case 14 'propane
                ' Fluid Dynamics Handbook pg 28 reference is:
                'Preliminary Tables of the Thermodynamic and Transport Properties of Propane
                'Report no. E-766-34
                'Calculations based on Bender equation of state and Stiel-Thodos method viscosity calc.
                CalcVal1 = 0.2268891 + 0.0050165382 * TempInF + 0.000028949845 * (TempInF ^ 2) - 0.000000045182171 * (TempInF ^ 3) - 0.00000000034572645 * (TempInF ^ 4) + 0.000000000002656935 * (TempInF ^ 5)
                ' Propane viscosity is the reciprocal of the fit; at 0 F that is 1 / 0.2268891,
                ' about 4.41.
                ViscMM2S = 1 / CalcVal1
            Case 15 'liquid ammonia
                '  From the Fluid Dynamics Handbook pg 21:
                'Implementation is approximately from ASME paper 52-A-50
                CalcVal1 = ((4.3237 - 0.0030018 * TempInF) / (1 + 0.014703 * TempInF))
                ' At 0 F this is 4.3237 squared, about 18.69.
                ViscMM2S = CalcVal1 ^ 2
            Case Else
                ' In the general case, a temperature polynomial is shifted to VISCB - VISCM *
                ' CalcVal1, then mapped through a second polynomial and a double exponent.
                CalcVal1 = 2.6891 + 0.030137 * TempInF - 0.000042002 * (TempInF ^ 2) + 0.000000045334 * (TempInF ^ 3) + 0.00000000032119 * (TempInF ^ 4) - 0.0000000000014052 * (TempInF ^ 5) + 0.0000000000000015921 * (TempInF ^ 6)
                CalcVal2 = -1 * VISCM * CalcVal1 + VISCB
                intSTK = -0.0040487 + 1.1884 * CalcVal2 - 0.070371 * (CalcVal2 ^ 2) - 0.0037764 * (CalcVal2 ^ 3) + 0.002823 * (CalcVal2 ^ 4) - 0.00026832 * (CalcVal2 ^ 5) + 0.0000078624 * (CalcVal2 ^ 6)
                ViscMM2S = ((2.7426 ^ (10 ^ (intSTK / 9))) / 4.571)
        End Select

        Return ViscMM2S

    End Function

    Public Function LLSGCalc(ByVal fluidIndex As Integer, ByVal TempInF As Double, ByVal SGM As Double, ByVal SGB As Double) As Double
        'Specific gravity as a function of temperature
        Dim SGV As Double
        Dim CalcVal As Double
        ' This maps temperature onto the chart scale: -80 F gives 0 and 60 F gives 4.221. Below,
        ' SGV works out to 0.6 + temp2 / 12.
        CalcVal = (((TempInF + 80) / 20) * 0.603)

        If fluidIndex = 13 Then
            'Determine the best fit line as a function of input temperature
            If CalcVal < 4 Then
                ' SGM and SGB are ByVal, so this changes only this call's copy. This branch covers
                ' temperatures below about 52.7 F, and the next one covers temperatures above
                ' about 119.7 F.
                SGM = -0.0462
                SGB = 4.63
            ElseIf CalcVal > 6.02 Then
                SGM = 0.1392
                SGB = 5.56
            End If

            Dim temp2 As Double
            temp2 = (-1 * SGM) * CalcVal + SGB
            SGV = 0.6 + ((temp2 / 0.6) * 0.05)
        ElseIf fluidIndex = 14 Then
            'propane
            ' from the Fluid Dynamics Handbook pg 28 reference is:
            'Preliminary Tables of the Thermodynamic and Transport Properties of Propane
            'Report no. E-766-34
            SGV = -0.0003 * TempInF + 0.8117
        ElseIf fluidIndex = 15 Then
            'liquid ammonia 
            'from table 2-4 of fluid Dynamics handbook pg 21 reference is
            'A Review of Ammonia As a Fuel
            SGV = -0.0003086 * TempInF + 1.085
        Else
            Dim temp2 As Double
            temp2 = (-1 * SGM) * CalcVal + SGB
            SGV = 0.6 + ((temp2 / 0.6) * 0.05)
        End If

        ' For fluid 13 this block sets the final SGV to 1.001 at or below 55 F and to 1 above
        ' that, whatever the fit gave.
        If fluidIndex = 13 Then
            If TempInF <= 55 Then
                SGV = 1.001
            ElseIf TempInF > 55 Or TempInF < 65 Then
                SGV = 1
            End If
        End If

        Return SGV

    End Function

#End Region

#Region " Gas Lohms device calculations "
    ''' <summary>
    ''' The flow is treated as sonic when UpPres / DownPres is 1.9 or more; for example, 30 psia
    ''' over 14.7 psia (2.04) is sonic. Both pressures must be absolute. This also updates lbGLSon.
    ''' </summary>
    Public Function IsSonic(ByVal UpPres As Double, ByVal DownPres As Double) As Boolean

        Try
            'When the pressure drop is less than the critical pressure drop we use the subsonic equation.
            Dim PresDrpCrit As Double = UpPres / DownPres
            If PresDrpCrit >= 1.9 Then
                IsSonic = True
                lbGLSon.Text = "Using sonic equation"
            Else
                IsSonic = False
                lbGLSon.Text = "Using subsonic equation"
            End If
        Catch ex As Exception
            MsgBox("Check pressure values and try again.")
        End Try

    End Function

    ''' <summary>
    ''' Index 1 is deg C; any other index is taken as deg F. The caller refuses text that is not a
    ''' number before this runs.
    ''' </summary>
    Public Function glTempF() As Double

        'convert entered temperature to F
        If cbGLTUnit.SelectedIndex = 1 Then
            '1 == conv C to F
            glTempF = CType(tbGLTemp.Text, Double) * 1.8 + 32
        Else
            glTempF = CType(tbGLTemp.Text, Double)
        End If

        Return glTempF

    End Function

    Public Function GLTCFCalc(ByVal temperature As Double) As Double
        If temperature + 460 <= 0 Then
            MsgBox("Please check the temperature.  It's a little low.")
            'it has to be greater than -460F
            Return 1
        Else
            ' This is the temperature correction relative to 530 R (70 F): 1 at 70 F and about
            ' 0.896 at 200 F.
            GLTCFCalc = Sqrt(530 / (temperature + 460))
            Return GLTCFCalc
        End If
    End Function

    ''' <summary>
    ''' The product of Lohms and flow is K * Ft * UpPres in the sonic case and 2 * K * Ft * sqrt((Up
    ''' - Down) * Down) otherwise. Dividing that product by either flow or Lohms yields the other.
    ''' At Up = 2 * Down the two forms are equal.
    ''' </summary>
    Public Function GasLohmsFlow(ByVal k As Double, ByVal Ft As Double, ByVal UpPres As Double, ByVal DownPres As Double, ByVal FlowOrLohms As Double, ByVal SON As Boolean) As Double
        Dim GLfunctmp As Decimal

        Try
            If SON = True Then
                GLfunctmp = CType(((k * Ft * UpPres) / FlowOrLohms), Decimal)
            Else
                Dim PresDrpCalctmp As Double = UpPres - DownPres
                'Second half of the formula ===  2*SQRT((PresDiff)(Pressure downstream))
                GLfunctmp = CType(2 * k * Ft * Sqrt(PresDrpCalctmp * DownPres) / FlowOrLohms, Decimal)
            End If
        Catch ex As Exception
            MsgBox("Error calculating sonic equation.  Check all numbers and try again.")
            ' Converting to Decimal throws OverflowException for NaN, infinity or values beyond
            ' Decimal's range; that lands here and the result is 0.
            GLfunctmp = 0
        End Try

        Return GLfunctmp
    End Function

    Public Sub GLCalculate()

        'Initialize variables

        Dim temperature, UpPres, DownPres, GasLohms, DefaultLohms As Double
        Dim DownPressTemp As Double
        Dim inputError As Boolean = False

        ' check for input errors 

        If Not IsNumeric(tbGLIn1.Text) Or tbGLIn2.Text = "" Or Not IsNumeric(tbGLIn3.Text) Or Not IsNumeric(tbGLTemp.Text) Then
            MsgBox("Please check that all boxes are filled in correctly.")
            inputError = True
        End If

        If inputError Then Exit Sub


        temperature = glTempF()
        Dim IsSon As Boolean

        If temperature < GasTLL Then
            Dim errout As String = "Warning! Temperature may not be less than " & Str(GasTLL) & " deg F."
            MsgBox(errout)
            inputError = True
        End If

        If temperature > GasTUL Then
            Dim errout As String = "Warning! Temperature may not be greater than " & Str(GasTUL) & " deg F."
            MsgBox(errout)
            inputError = True
        End If

        If inputError Then Exit Sub

        Dim Ft As Double = GLTCFCalc(temperature)

        ' for both methods of calculating lohms, pressures are needed

        If rbGLLohms.Checked Or rbGLFlow.Checked Then

            ' Gauge inputs get one standard atmosphere in psi added, because the sonic ratio and
            ' both equations need absolute pressure.
            If UsePSIG Then
                ' Convert pressures to absolute value
                UpPres = Val(tbGLIn1.Text) + 14.696704
                DownPres = Val(tbGLIn2.Text) + 14.696704
            Else
                UpPres = Val(tbGLIn1.Text)
                DownPres = Val(tbGLIn2.Text)
            End If
            ' The different equations (sonic or subsonic) depend on the factor up/down  pressures
            IsSon = IsSonic(UpPres, DownPres)
            ' check that upstream pressure > downstream pressure
            If UpPres <= DownPres Then
                inputError = True
                MsgBox("Upstream pressure should be greater than downstream pressure.")
            End If
            If inputError Then Exit Sub

            ' tbGLIn3 holds flow in the Lohms mode and Lohms in the flow mode, so one call serves
            ' both.
            GasLohms = GasLohmsFlow(GLKConst, Ft, UpPres, DownPres, CType(tbGLIn3.Text, Double), IsSon)

        ElseIf rbGLUpPres.Checked Then
            ' calculate upstream pressure

            ' try to get downstream pressure
            If UsePSIG Then
                'Convert pressures to PSI absolute
                DownPres = Val(tbGLIn2.Text) + 14.696704
            Else
                DownPres = Val(tbGLIn2.Text)
            End If
            ' The product of the two inputs is Lohms times flow (LF); in the sonic case UpPres =
            ' LF / (K * Ft). This sonic estimate divided by DownPres decides the regime.
            DefaultLohms = CType(tbGLIn1.Text, Double) * CType(tbGLIn3.Text, Double) / (GLKConst * Ft)

            ' This is the subsonic form solved for upstream pressure. With LF / (K * Ft) = 20 and
            ' DownPres 14.7 it gives 14.7 + 400 / 58.8, about 21.5. With a value of 30, the ratio
            ' 30 / 14.7 = 2.04 selects the sonic result of 30 directly.
            DownPressTemp = DownPres + (CType(tbGLIn1.Text, Double) * CType(tbGLIn3.Text, Double)) ^ 2 / (4 * DownPres * (Ft * GLKConst) ^ 2)
            ' In this mode GasLohms holds a pressure, not a Lohms value.
            If DefaultLohms / DownPres < 1.9 Then
                lbGLSon.Text = "Using subsonic equation"
                GasLohms = DownPressTemp
            Else
                lbGLSon.Text = "Using sonic equation"
                GasLohms = DefaultLohms
            End If
            ' using psig?  back to gauge
            If UsePSIG Then
                GasLohms = GasLohms - 14.696704
            End If
        End If

        ' output the value
        If isVeryLarge(myLohmRnd(GasLohms)) Then
            MsgBox("The answer is very large.  Please try using different units.")
        Else
            tbGLOut1.Text = myLohmRnd(GasLohms)
        End If

    End Sub
#End Region
End Class
