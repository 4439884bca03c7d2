' Drives two calculator pages of the form, one for gas and one for liquid, through control events.
' For gas, each change of gas, pressure unit or flow unit reruns GLKEvaluation. It builds the
' constant GLKConst from per-gas ratios and unit factors, then shows it with the gas's critical
' pressure and temperature. GLUnits relabels the three inputs and the output to match the chosen
' unknown. Nearly every input handler on both pages blanks the output box, so a result is not left
' beside edited inputs. The two calculate buttons share the DiscAcc flag, and Form1_Load sets
' defaults whose index assignments fire these same handlers.
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes GLKConst and the critical-point boxes from the current gas, pressure-unit and
    ''' flow-unit selections. It reads only selected indexes, so any handler can call it in any
    ''' order. It also leaves GasTLL, GasTUL, UsePSIG and GLGrav set for the selected gas and units.
    ''' </summary>
    Public Sub GLKEvaluation()

        ' KConst is the flow-unit factor and PressConv the pressure-unit factor; GLKConst divides
        ' by PressConv, and every Case below, including Case Else, assigns it a nonzero value.
        Dim KConst As Double
        Dim PressConv As Double

        'This must be done to avoid an error during Form Load. 
        'If this is not done, there will be an error during Form.Initialize.Combo SI = 2 but combo only has 0 to 1 items if these lines are not present

        If cbGLFU.SelectedIndex < 0 Then cbGLFU.SelectedIndex = 0
        If cbGLPU.SelectedIndex < 0 Then cbGLPU.SelectedIndex = 0

        Dim CritT As Long
        Dim Cstring As String

        Dim CritP As Long

        ' Each gas index sets a volumetric ratio, a gravimetric ratio, its critical temperature
        ' and pressure, and the limits GasTLL and GasTUL; only the index is read, so the case
        ' order must match the item order of cbGLGasSel.
        Select Case cbGLGasSel.SelectedIndex

            Case 0
                GLVolRatio = 271.0  'Air
                GLGraRatio = 43.8
                CritT = -221
                CritP = 546
                GasTLL = -300.0
                GasTUL = 400.0

            Case 1
                GLVolRatio = 1030.0     'Hydrogen
                GLGraRatio = 11.6
                CritT = -400
                CritP = 188
                GasTLL = -300.0
                GasTUL = 400.0

            Case 2
                GLVolRatio = 771.0      'Helium
                GLGraRatio = 17.3
                CritT = -450
                CritP = 33
                GasTLL = -300.0
                GasTUL = 400.0

            Case 3
                GLVolRatio = 343.0      'Neon
                GLGraRatio = 38.7
                CritT = -380
                CritP = 389
                GasTLL = -300.0
                GasTUL = 400.0

            Case 4
                GLVolRatio = 319.0      'Natural Gas
                GLGraRatio = 34.8
                CritT = -80
                CritP = 670
                GasTLL = -100.0
                GasTUL = 400.0

            Case 5
                GLVolRatio = 276.0      'Nitrogen
                GLGraRatio = 43.2
                CritT = -232
                CritP = 492
                GasTLL = -300.0
                GasTUL = 400.0

            Case 6
                GLVolRatio = 274.0      'Carbon Monoxide
                GLGraRatio = 43.0
                CritT = -218
                CritP = 514
                GasTLL = -300.0
                GasTUL = 400.0

            Case 7
                GLVolRatio = 251.0     'Ethane
                GLGraRatio = 42.2
                CritT = 90
                CritP = 717
                GasTLL = -100.0
                GasTUL = 400.0

            Case 8
                GLVolRatio = 257.0      'Oxygen
                GLGraRatio = 46.0
                CritT = -182
                CritP = 730
                GasTLL = -300.0
                GasTUL = 400.0

            Case 9
                GLVolRatio = 245.0      'Argon
                GLGraRatio = 54.6
                CritT = -187
                CritP = 705
                GasTLL = -300.0
                GasTUL = 400.0

            Case 10
                GLVolRatio = 213.0       'Carbon Dioxide
                GLGraRatio = 52.4
                CritT = 88
                CritP = 1072
                GasTLL = -100.0
                GasTUL = 400.0

            Case 11
                GLVolRatio = 214.0     'Nitrous Oxide
                GLGraRatio = 52.7
                CritT = 98
                CritP = 1053
                GasTLL = -100.0
                GasTUL = 400.0

            Case 12
                GLVolRatio = 176.0     'Sulphur Dioxide
                GLGraRatio = 63.0
                CritT = 315
                CritP = 1141
                GasTLL = 0.0
                GasTUL = 400.0

            Case 13
                GLVolRatio = 123.0     'Freon-12
                GLGraRatio = 83.2
                CritT = 233
                CritP = 580
                GasTLL = 0.0
                GasTUL = 400.0

            ' Any index outside 0 to 13, including -1 when nothing is selected, shows the message
            ' but still assigns every value, so the formulas below run on ratios of 1 and limits
            ' of -460 to 500.
            Case Else
                MsgBox("Error. Please select another gas")
                GLVolRatio = 1.0
                GLGraRatio = 1.0
                CritT = 100
                CritP = 1000
                GasTLL = -460.0
                GasTUL = 500.0

        End Select

        ' Cleared first so that only pressure index 1 leaves UsePSIG True; that index uses the
        ' same factor 1 as index 0.
        UsePSIG = False

        ' The pressure index picks the divisor for GLKConst and the multiplier for the shown
        ' critical pressure; an unexpected index falls back to 1, the same as index 0.
        Select Case cbGLPU.SelectedIndex

            Case 0 'psia English 
                PressConv = 1.0

            Case 1
                PressConv = 1.0
                UsePSIG = True

            Case 2
                PressConv = 0.06894757

            Case 3
                PressConv = 6.894757

            Case 4
                PressConv = 51.71493

            Case Else
                PressConv = 1

        End Select

        ' Flow indices 0 to 3 are volumetric and 4 to 7 gravimetric, as recorded in GLGrav.
        ' Cstring sets the decimal places for both the constant and the critical pressure, so
        ' changing the flow unit also changes how the pressure is shown.
        Select Case cbGLFU.SelectedIndex

            Case 0 'SLPM
                KConst = 1.0
                GLGrav = False
                Cstring = "#####.#"

            Case 1 'SCFM
                KConst = 0.03531467
                GLGrav = False
                Cstring = "#####.##"

            Case 2 'in^3/min
                KConst = 61.02374976
                GLGrav = False
                Cstring = "#####"

            Case 3 'mL/min
                KConst = 1000.0
                GLGrav = False
                Cstring = "#####"

            Case 4 'PPH
                KConst = 1
                Cstring = "#####.#"
                GLGrav = True

            Case 5 'lbm/s
                KConst = 0.0002777777777777778
                GLGrav = True
                Cstring = "#.#####"

            Case 6 'kg/min
                KConst = 0.007559873333333333
                GLGrav = True
                Cstring = "0.####"

            Case 7 'gm/min
                KConst = 7.559873333333333
                GLGrav = True
                Cstring = "0.####"

            Case Else
                KConst = 1.0
                GLGrav = False
                Cstring = "#####.#"

        End Select

        ' GLGrav selects the gravimetric ratio for flow indices 4 to 7 and the volumetric ratio
        ' otherwise. Example: Oxygen, pressure index 2, flow index 0 gives 1.0 * (1 /
        ' 0.06894757) * 257 ≈ 3727.5.
        If Not (GLGrav) Then
            ' Example: Air with pressure index 0 and flow index 1 gives 0.03531467 * 1 * 271 ≈
            ' 9.570.
            GLKConst = KConst * (1.0 / PressConv) * GLVolRatio
        Else
            ' Example: Air with pressure index 0 and flow index 6 gives 0.007559873 * 1 * 43.8 ≈
            ' 0.3311, while flow index 4 gives exactly 43.8.
            GLKConst = KConst * (1.0 / PressConv) * GLGraRatio
        End If

        tbGLK.Text = Format(GLKConst, Cstring)
        tbGLK.Text = myLohmRnd(GLKConst)
        ' Critical pressure is stored in psi, multiplied by PressConv, and formatted with the flow
        ' unit's Cstring. Example: Air with PressConv 6.894757 gives 546 * 6.894757 ≈ 3764.5,
        ' shown as "3764.5" under "#####.#".
        tbGLPCrit.Text = Format((CritP * PressConv), Cstring)
        ' The critical-temperature unit label copies the temperature combo's item, so it follows
        ' cbGLTUnit even though GLKConst does not depend on that combo.
        lbGLCTUnit.Text = cbGLTUnit.SelectedItem

        ' Indices 0 and 1 both use factor 1, so both show the critical pressure under the plain
        ' label psi; other indices show the combo's item text.
        If cbGLPU.SelectedIndex <= 1 Then
            lbGLCPUnit.Text = "psi"
        Else
            lbGLCPUnit.Text = cbGLPU.SelectedItem
        End If

        If cbGLTUnit.SelectedIndex = 1 Then
            ' Index 1 is treated as Celsius, because CritT holds whole degrees Fahrenheit.
            ' Example: Air gives (-221 - 32) * 5 / 9 ≈ -140.6, shown as "-141". Under "####"
            ' a result of exactly zero prints as an empty string.
            tbGLTCrit.Text = Format(((CritT - 32) * (5.0 / 9.0)), "####")
        Else
            ' Any index other than 1 shows CritT unconverted; for example, Air under index 0 shows
            ' -221.
            tbGLTCrit.Text = Format((CritT), "####")
        End If

    End Sub

    ''' <summary>
    ''' Relabels the three inputs and the single output for whichever of the three modes is checked.
    ''' The unit labels come from GLPresText and GLFlowText, so callers must refresh those first;
    ''' with no mode checked, nothing changes.
    ''' </summary>
    Public Sub GLUnits()

        If rbGLLohms.Checked Then
            lbGLIn1.Text = "Upstream Pressure"
            lbGLIn2.Text = "Downstream Pressure"
            lbGLIn3.Text = "Flowrate"
            lbGLOut1.Text = "Lohms"

            lbGLIn1U.Text = GLPresText
            lbGLIn2U.Text = GLPresText
            lbGLIn3U.Text = GLFlowText

            lbGLOut1U.Text = " "
        ElseIf rbGLFlow.Checked Then
            lbGLIn1.Text = "Upstream Pressure"
            lbGLIn2.Text = "Downstream Pressure"
            lbGLIn3.Text = "Lohms"
            lbGLOut1.Text = "Flowrate"

            lbGLIn1U.Text = GLPresText
            lbGLIn2U.Text = GLPresText
            lbGLIn3U.Text = " "
            lbGLOut1U.Text = GLFlowText
        ElseIf rbGLUpPres.Checked Then
            lbGLIn1.Text = "Lohms"
            lbGLIn2.Text = "Downstream Pressure"
            lbGLIn3.Text = "Flowrate"
            lbGLOut1.Text = "Upstream Pressure"

            lbGLIn1U.Text = " " 'None, due to Lohms not needing a units
            lbGLIn2U.Text = GLPresText
            lbGLIn3U.Text = GLFlowText
            lbGLOut1U.Text = GLPresText
        End If

    End Sub

    ''' <summary>
    ''' Clears the liquid result, passes the new fluid index to LLFluidProp and returns focus to the
    ''' combo.
    ''' </summary>
    Private Sub cbLLFluid_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLLFluid.SelectedIndexChanged

        tbLLOut1.Text = ""
        LLFluidProp(cbLLFluid.SelectedIndex)

        cbLLFluid.Focus()

        'Give an alert message to the User that some Fluid parameters need to be entered to used the User selected Fluid option provided
        If (cbLLFluid.SelectedIndex = 16) Then
            MsgBox("Please enter the specific gravity and viscosity of the fluid.")
        End If
    End Sub

    Private Sub cbLLTU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLLTU.SelectedIndexChanged
        tbLLOut1.Text = ""
    End Sub

    ''' <summary>
    ''' Both unit texts are re-read on either unit change, because LLUnits builds its labels from
    ''' LLPresText and LLFlowText.
    ''' </summary>
    Private Sub cbLLPU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLLPU.SelectedIndexChanged
        tbLLOut1.Text = ""

        LLPresText = cbLLPU.SelectedItem
        LLFlowText = cbLLFU.SelectedItem

        LLUnits()

    End Sub

    Private Sub cbLLFU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLLFU.SelectedIndexChanged
        tbLLOut1.Text = ""

        LLPresText = cbLLPU.SelectedItem
        LLFlowText = cbLLFU.SelectedItem

        LLUnits()

    End Sub

    Private Sub tbLLVFac_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLVFac.TextChanged
        tbLLOut1.Text = ""
    End Sub

    ''' <summary>
    ''' CheckedChanged fires when a button loses its check as well as when it gains it, so this runs
    ''' on every switch of mode. The final LLUnits call runs after the texts are refreshed either
    ''' way.
    ''' </summary>
    Private Sub rbLLLohms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLLLohms.CheckedChanged
        tbLLOut1.Text = ""

        If (rbLLLohms.Checked = True) Then
            LLUnits()
        End If

        LLPresText = cbLLPU.SelectedItem
        LLFlowText = cbLLFU.SelectedItem
        LLUnits()
    End Sub

    Private Sub rbLLFlow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLLFlow.CheckedChanged
        tbLLOut1.Text = ""

        If (rbLLFlow.Checked = True) Then
            LLUnits()
        End If

        LLPresText = cbLLPU.SelectedItem
        LLFlowText = cbLLFU.SelectedItem
        LLUnits()
    End Sub

    Private Sub rbLLUpPress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLLUpPress.CheckedChanged
        tbLLOut1.Text = ""

        If (rbLLUpPress.Checked = True) Then
            LLUnits()
        End If

        LLPresText = cbLLPU.SelectedItem
        LLFlowText = cbLLFU.SelectedItem
        LLUnits()
    End Sub

    ''' <summary>
    ''' Shows the liquid help form modally, so the handler waits until the help form is closed.
    ''' </summary>
    Private Sub pbLLHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLLHelp.Click
        Dim LLHelp As frmLLHelp
        LLHelp = New frmLLHelp()
        LLHelp.ShowDialog()
    End Sub

    ''' <summary>
    ''' The disclaimer is shown until OK is chosen once; after that DiscAcc skips it on both
    ''' calculator pages. Cancel closes the form and returns before any calculation.
    ''' </summary>
    Private Sub pbLLCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLLCalc.Click

        Dim response As DialogResult

        If Not DiscAcc Then
            response = MessageBox.Show("Always verify flow calculations by experiment. The Solravio Company expects the users of this calculator to be responsible for proper design and fabrication of their systems.", "Disclaimer", MessageBoxButtons.OKCancel)

            If response = DialogResult.OK Then DiscAcc = True
            If response = DialogResult.Cancel Then
                Me.Close()
                Exit Sub
            End If
        End If

        ' VFCheck runs first, so its one-time V-Factor warning appears before the result is
        ' computed.
        VFCheck()
        LLCalculate()

    End Sub

    ''' <summary>
    ''' These text handlers only blank the result and do not recompute it, so the user must press
    ''' calculate again.
    ''' </summary>
    Private Sub tbLLSG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLSG.TextChanged
        tbLLOut1.Text = ""
    End Sub

    Private Sub tbLLVC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLVC.TextChanged
        tbLLOut1.Text = ""
    End Sub

    Private Sub tbLLIn1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLIn1.TextChanged
        tbLLOut1.Text = ""
    End Sub

    Private Sub tbLLIn2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLIn2.TextChanged
        tbLLOut1.Text = ""
    End Sub

    Private Sub tbLLIn3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLIn3.TextChanged
        tbLLOut1.Text = ""
    End Sub

    Private Sub tbLLTemp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLTemp.TextChanged
        tbLLOut1.Text = ""
    End Sub

    ''' <summary>
    ''' Warns once per run when the calculated V-Factor option is chosen, because VFacWarn is reset
    ''' only in Form1_Load.
    ''' </summary>
    Private Sub VFCheck()
        If Me.rbLLVFCal.Checked = True And VFacWarn = False Then
            MsgBox("V-Factor is meant for restrictor calculations.  If you are not calculating a restrictor, the recommended setting is on manual with a value of one.")
            VFacWarn = True
        End If
    End Sub

    ''' <summary>
    ''' Updates both unit texts before GLUnits so the labels use the new pressure unit, then
    ''' recomputes the constant for the new pressure factor.
    ''' </summary>
    Private Sub cbGLPU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGLPU.SelectedIndexChanged
        GLPresText = cbGLPU.SelectedItem
        GLFlowText = cbGLFU.SelectedItem

        GLUnits()
        GLKEvaluation()
        tbGLOut1.Text = ""
    End Sub

    ''' <summary>
    ''' A gas change alters only the ratios and critical values, so GLKEvaluation runs before
    ''' GLUnits here; lbGLSon is blanked along with the result.
    ''' </summary>
    Private Sub cbGLGasSel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGLGasSel.SelectedIndexChanged
        GLKEvaluation()

        GLUnits()
        tbGLOut1.Text = ""

        lbGLSon.Text = ""
    End Sub

    ''' <summary>
    ''' Only the flow text changes here; GLPresText keeps the value set by the pressure handler or
    ''' by Form1_Load.
    ''' </summary>
    Private Sub cbGLFU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGLFU.SelectedIndexChanged
        GLFlowText = cbGLFU.SelectedItem
        GLKEvaluation()

        GLUnits()
        tbGLOut1.Text = ""

        lbGLSon.Text = ""
    End Sub

    ''' <summary>
    ''' The temperature unit affects only the critical-temperature display, so the unit labels are
    ''' not rebuilt.
    ''' </summary>
    Private Sub cbGLTUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGLTUnit.SelectedIndexChanged
        tbGLOut1.Text = ""
        lbGLSon.Text = ""

        GLKEvaluation()
    End Sub

    ''' <summary>
    ''' Acts only on the newly checked button, so a mode switch, which unchecks one button and
    ''' checks another, rebuilds the labels once.
    ''' </summary>
    Private Sub rbGLLohms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGLLohms.CheckedChanged

        If (rbGLLohms.Checked = True) Then
            GLUnits()
            tbGLOut1.Text = ""
            lbGLSon.Text = ""
        End If

    End Sub

    Private Sub rbGLFlow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGLFlow.CheckedChanged

        If (rbGLFlow.Checked = True) Then
            GLUnits()
            tbGLOut1.Text = ""
            lbGLSon.Text = ""
        End If

    End Sub

    Private Sub rbGLUpPress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGLUpPres.CheckedChanged

        If (rbGLUpPres.Checked = True) Then
            GLUnits()
            tbGLOut1.Text = ""
            lbGLSon.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Any edit to a gas input clears both the result and lbGLSon, so neither refers to old inputs.
    ''' </summary>
    Private Sub tbGLTemp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGLTemp.TextChanged
        tbGLOut1.Text = ""
        lbGLSon.Text = ""
    End Sub

    Private Sub tbGLIn1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGLIn1.TextChanged
        tbGLOut1.Text = ""
        lbGLSon.Text = ""
    End Sub

    Private Sub tbGLIn2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGLIn2.TextChanged
        tbGLOut1.Text = ""
        lbGLSon.Text = ""
    End Sub

    Private Sub tbGLIn3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGLIn3.TextChanged
        tbGLOut1.Text = ""
        lbGLSon.Text = ""
    End Sub

    ''' <summary>
    ''' Shares DiscAcc with pbLLCalc_Click, so accepting on either page covers both; unlike the
    ''' liquid page, no V-Factor check runs before GLCalculate.
    ''' </summary>
    Private Sub pbGLCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGLCAL.Click
        Dim response As DialogResult

        If Not DiscAcc Then
            response = MessageBox.Show("Always verify flow calculations by experiment. The Solravio Company expects the users of this calculator to be responsible for proper design and fabrication of their systems.", "Disclaimer", MessageBoxButtons.OKCancel)

            If response = DialogResult.OK Then DiscAcc = True
            If response = DialogResult.Cancel Then
                Me.Close()
                Exit Sub
            End If
        End If

        GLCalculate()
    End Sub

    Private Sub pbGlHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGlHelp.Click
        Dim GLHelp As frmGLHelp
        GLHelp = New frmGLHelp()
        GLHelp.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each SelectedIndex assignment below raises that combo's SelectedIndexChanged handler, so the
    ''' gas and liquid handlers run during load before every combo is set. For example, setting
    ''' cbGLPU runs its handler while cbGLFU has no selection yet.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        VFacWarn = False
        cbLLPU.SelectedIndex = 0
        cbLLFU.SelectedIndex = 0
        cbLLTU.SelectedIndex = 0
        ' The liquid fluid defaults to index 13, which fires cbLLFluid_SelectedIndexChanged and
        ' loads that fluid's properties through LLFluidProp.
        cbLLFluid.SelectedIndex = 13
        cbGLGasSel.SelectedIndex = 0
        cbGLPU.SelectedIndex = 0
        cbGLFU.SelectedIndex = 0
        cbGLTUnit.SelectedIndex = 0

        ' Re-read after all combos are set, since the handlers fired above may have read cbGLFU
        ' before it had a selection.
        GLPresText = cbGLPU.SelectedItem
        GLFlowText = cbGLFU.SelectedItem

        UsePSIG = False
        LLGrav = False
        ' DiscAcc and VFacWarn start False here, so the disclaimer and the V-Factor warning each
        ' appear at most until first accepted or shown in this run.
        DiscAcc = False

        UserFluid = False

        ' The intro form is shown modeless; clearing the local variable does not close it.
        Dim FRMInt As FRMIntro
        FRMInt = New FRMIntro()
        FRMInt.Show()
        FRMInt = Nothing

        ' The shared Globs values start at zero, with AddGasCanceled False, on each load.
        Globs.KRatio = 0.0
        Globs.MolecularWeight = 0.0
        Globs.AddGasCanceled = False

        'viscosity calculator units and liquid selection combo boxes
        Me.hsUnitsCB.SelectedIndex = 0
        Me.viscCalcLiqBox.SelectedIndex = 0
        Me.viscCalcTempBox.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Opens the same intro form shown at load, as a new modeless instance on each click.
    ''' </summary>
    Private Sub MenuWhyLohms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuWhyLohms.Click
        Dim FRMInt As FRMIntro
        FRMInt = New FRMIntro()
        FRMInt.Show()
        FRMInt = Nothing
    End Sub

    Private Sub MenuAbt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAbt.Click
        Dim FRMAboutDiag As FrmAbout
        FRMAboutDiag = New FrmAbout
        FRMAboutDiag.Show()
        FRMAboutDiag = Nothing
    End Sub

    ''' <summary>
    ''' Passes the address to Process.Start, which opens it with the system's default handler.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("www.restrictorcompany.example")
    End Sub

    ''' <summary>
    ''' End stops the program at once, without raising the form's closing events.
    ''' </summary>
    Private Sub miExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExit.Click
        End
    End Sub

    ''' <summary>
    ''' Draws a one-page liquid report. A title block starts at Y 100, then label and value pairs
    ''' sit in two columns at X 100 and X 350, starting at Y 220 in steps of 20, then a footer. Row
    ''' labels and units are read from the lbLL labels that LLUnits sets, so the report follows the
    ''' chosen mode. The signature matches a PrintPage handler.
    ''' </summary>
    Private Sub PrintTextLL(ByVal sender As System.Object, ByVal ev As PrintPageEventArgs)

        Dim X As Integer
        Dim Y As Integer
        Dim Spacing As Integer
        Dim Text As String
        Dim Calc As String

        X = 100
        Y = 100

        Spacing = 20

        ' Any state other than Lohms or Flow being checked prints as Upstream Pressure.
        If (rbLLLohms.Checked = True) Then
            Calc = "Lohms"
        ElseIf (rbLLFlow.Checked = True) Then
            Calc = "Flow"
        Else
            Calc = "Upstream Pressure"
        End If

        Text = "The Solravio Company Lohm Calculator"
        ev.Graphics.DrawString(Text, New Font("Arial", 16, FontStyle.Regular), Brushes.Black, X, Y)

        Y = Y + 30
        Text = "Liquid Lohms"
        ev.Graphics.DrawString(Text, New Font("Arial", 14, FontStyle.Regular), Brushes.Black, X, Y)

        Y = Y + 20
        Text = "Calculating for " & Calc
        ev.Graphics.DrawString(Text, New Font("Arial", 14, FontStyle.Regular), Brushes.Black, X, Y)


        ' The data rows restart at a fixed Y of 220 rather than following the last title line at Y
        ' 150.
        X = 100
        Y = 220
        Text = "Selected Liquid"
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 350
        Text = cbLLFluid.SelectedItem
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 100
        Y = Y + Spacing
        Text = "Temperature"
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 350
        Text = tbLLTemp.Text + " " + cbLLTU.SelectedItem
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 100
        Y = Y + Spacing
        Text = "V-Factor"
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 350
        Text = tbLLVFac.Text
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 100
        Y = Y + Spacing
        Text = "Specific Gravity"
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 350
        Text = tbLLSG.Text
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 100
        Y = Y + Spacing
        Text = "Viscosity"
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 350
        Text = tbLLVC.Text & " cS"
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        ' The rows for the three inputs and the output use whatever labels are current; for
        ' example, in Flow mode the third row reads Lohms.
        X = 100
        Y = Y + Spacing
        Text = lbLLIn1.Text
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 350
        Text = tbLLIn1.Text & " " & lbLLIn1U.Text
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 100
        Y = Y + Spacing
        Text = lbLLIn2.Text
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 350
        Text = tbLLIn2.Text & " " & lbLLIn2U.Text
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 100
        Y = Y + Spacing
        Text = lbLLIn3.Text
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 350
        Text = tbLLIn3.Text & " " & lbLLIn3U.Text
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        ' The output row lands at Y 380 (220 plus eight steps of 20), so the footer starts at 410
        ' and the date line at 425.
        X = 100
        Y = Y + Spacing
        Text = lbLLOut1.Text
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 350
        Text = tbLLOut1.Text & " " & lbLLOut1U.Text
        ev.Graphics.DrawString(Text, New Font("Arial", 12, FontStyle.Regular), Brushes.Black, X, Y)

        X = 100
        Y = Y + 30
        Text = "Always verify flow calculations by experiment."
        ev.Graphics.DrawString(Text, New Font("Arial", 10, FontStyle.Regular), Brushes.Black, X, Y)

        X = 100
        Y = Y + 15
        ' Concatenating Date.Now converts it with the current culture's default date and time
        ' format.
        Text = "Report generated " & Date.Now
        ev.Graphics.DrawString(Text, New Font("Arial", 10, FontStyle.Regular), Brushes.Black, X, Y)

    End Sub

End Class
