''' <summary>
''' Works the Liquid Lohms tab through its three solve modes, with pressure and flow unit
''' conversions. It covers the V-factor the tab can compute from the fluid's viscosity and typed
''' properties for an unlisted liquid. It also checks the disclaimer on a form's first calculation,
''' the messages that refuse bad input, and the clearing of a stale answer when an input changes.
''' Most cases fix the V-factor at 1 through Solve, so their answers follow the plain liquid
''' equation.
''' </summary>
Public Class LiquidTests

    Private Const Disclaimer As String = "Always verify flow calculations by experiment. The Solravio Company expects the users of this calculator to be responsible for proper design and fabrication of their systems."

    ''' <summary>
    ''' Water at 80 F (specific gravity 1) with a typed V-factor of 1, inputs in the order the
    ''' mode labels them.
    ''' </summary>
    Private Function Solve(main As Form1, mode As RadioButton, in1 As String, in2 As String, in3 As String) As List(Of String)
        ' With rbLLVFME chosen and 1 typed in, answers in GPM follow Lohms = 20 * V * sqrt(dP /
        ' SG) / flow with no viscosity correction.
        mode.Checked = True
        main.rbLLVFME.Checked = True
        main.tbLLVFac.Text = "1"
        main.tbLLIn1.Text = in1
        main.tbLLIn2.Text = in2
        main.tbLLIn3.Text = in3
        Return Answer(Sub() Click(main, main.tbLL, main.pbLLCalc))
    End Function

    <Fact>
    Public Sub SolvesLohmsFlowAndUpstreamPressure()
        Dim main = ShowMain()

        main.cbLLPU.SelectedIndex = 1 ' bar: 7 bar is 101.5 psi, so 20 * sqrt(101.5) / 10
        ' Only the first calculation on this form shows the disclaimer; the later solves in this
        ' test return no messages.
        Assert.Equal({Disclaimer}, Solve(main, main.rbLLLohms, "7", "0", "10"))
        Assert.Equal("20.2", main.tbLLOut1.Text)

        main.cbLLPU.SelectedIndex = 0
        main.cbLLFU.SelectedIndex = 1 ' L/min: 10 GPM is 37.85 L/min
        ' 100 psi across 20 Lohms gives 20 * sqrt(100) / 20 = 10 GPM before the conversion to
        ' litres.
        Assert.Empty(Solve(main, main.rbLLFlow, "100", "0", "20"))
        Assert.Equal("37.9", main.tbLLOut1.Text)
        Assert.Equal("L/min", main.lbLLOut1U.Text)

        main.cbLLFU.SelectedIndex = 0
        main.cbLLPU.SelectedIndex = 2 ' kPa: 100 psi is 689.5 kPa
        ' 20 Lohms at 10 GPM needs dP = (20 * 10 / 20)^2 = 100 psi, which with zero downstream is
        ' the upstream pressure shown in kPa.
        Assert.Empty(Solve(main, main.rbLLUpPress, "20", "0", "10"))
        Assert.Equal(" 689", main.tbLLOut1.Text)
        Assert.Equal("Lohms", main.lbLLIn1.Text)

        main.cbLLPU.SelectedIndex = 0
        main.cbLLFU.SelectedIndex = 4 ' PPH is a weight flow: 10000 * sqrt(100 * 1) / 10
        Solve(main, main.rbLLLohms, "100", "0", "10")
        Assert.Equal(" 10000", main.tbLLOut1.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub CalculatedVFactorWarnsOnceAndUpstreamPressureInvertsIt()
        Dim main = ShowMain()
        ' Without Solve the V-factor mode stays at its default, which computes the factor from
        ' this fluid's viscosity, writes it into tbLLVFac and adds a warning after the disclaimer.
        main.cbLLFluid.SelectedIndex = 10 ' Silicone (200 cS)
        main.tbLLIn1.Text = "50"
        main.tbLLIn2.Text = "0"
        main.tbLLIn3.Text = "1"
        Dim texts = Answer(Sub() Click(main, main.tbLL, main.pbLLCalc))
        Assert.Equal(2, texts.Count)
        Assert.StartsWith("V-Factor is meant for restrictor calculations.", texts(1))
        Dim vFactor = Val(main.tbLLVFac.Text)
        Assert.InRange(vFactor, 0.01, 0.99)
        Dim lohmsText = main.tbLLOut1.Text
        Dim lohms = Val(lohmsText)
        Dim specificGravity = Val(main.tbLLSG.Text)
        ' The Lohms must match the liquid equation at 1 GPM with the computed V-factor and the
        ' fluid's specific gravity, to the nearest whole unit.
        Assert.Equal(20 * vFactor * Math.Sqrt(50 / specificGravity), lohms, 0)

        ' The same restrictor solved for its upstream pressure finds the 50 psi again, with no
        ' second warning.
        main.rbLLUpPress.Checked = True
        main.tbLLIn1.Text = lohmsText
        main.tbLLIn2.Text = "0"
        main.tbLLIn3.Text = "1"
        Assert.Empty(Answer(Sub() Click(main, main.tbLL, main.pbLLCalc)))
        ' The computed V-factor is applied in reverse, so the upstream pressure comes back within
        ' 2 psi of the 50 used to find the Lohms.
        Assert.InRange(Val(main.tbLLOut1.Text), 48.0, 52.0)

        ' Water at 80 F is thinner than 1 cS, which needs no correction; below 0.1 psid the chart
        ' has no curve.
        main.cbLLFluid.SelectedIndex = 13
        main.rbLLLohms.Checked = True
        main.tbLLIn1.Text = "50"
        Assert.Empty(Answer(Sub() Click(main, main.tbLL, main.pbLLCalc)))
        ' For water the computed factor is exactly 1, shown with two decimals.
        Assert.Equal("1.00", main.tbLLVFac.Text)
        main.tbLLIn1.Text = "0.05"
        Assert.Equal({"Warning!  Pressure difference cannot be below 0.1 psid to calculate V-Factor."}, Answer(Sub() Click(main, main.tbLL, main.pbLLCalc)))
        main.Close()
    End Sub

    <Fact>
    Public Sub OtherLiquidTakesTypedPropertiesAboveZero()
        Dim main = ShowMain()
        ' Picking index 16 raises a prompt for the fluid's properties and makes the specific
        ' gravity box editable.
        Assert.Equal({"Please enter the specific gravity and viscosity of the fluid."}, Answer(Sub() main.cbLLFluid.SelectedIndex = 16))
        Assert.False(main.tbLLSG.ReadOnly)
        main.tbLLSG.Text = "0.8"
        main.tbLLVC.Text = "5"
        Assert.Equal({Disclaimer}, Solve(main, main.rbLLLohms, "100", "0", "10"))
        ' With SG 0.8 and V fixed at 1, 20 * sqrt(100 / 0.8) / 10 = 22.36, shown as 22.4; the
        ' answer carries no viscosity term.
        Assert.Equal("22.4", main.tbLLOut1.Text)

        main.tbLLSG.Text = "0"
        ' Zero specific gravity and negative viscosity are each refused, and a refused calculation
        ' blanks the answer.
        Assert.Equal({"Please check the value for specific gravity.  It has to be greater than zero."}, Answer(Sub() Click(main, main.tbLL, main.pbLLCalc)))
        main.tbLLSG.Text = "0.8"
        main.tbLLVC.Text = "-1"
        Assert.Equal({"Please check the value for viscosity.  It has to be greater than zero."}, Answer(Sub() Click(main, main.tbLL, main.pbLLCalc)))
        Assert.Equal("", main.tbLLOut1.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub CancellingTheDisclaimerClosesTheProgram()
        Dim main = ShowMain()
        ' The disclaimer answered with Cancel disposes the main form instead of going on to
        ' calculate.
        Assert.Equal({Disclaimer}, Answer(Sub() Click(main, main.tbLL, main.pbLLCalc), "Cancel"))
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub RefusesEmptyOrNonNumericBoxesTemperatureOutOfRangeLowUpstreamAndHugeAnswers()
        Dim main = ShowMain()
        main.tbLLIn3.Text = ""
        ' The disclaimer still comes first on the form's first calculation, ahead of the empty-box
        ' refusal.
        Assert.Equal({Disclaimer, "Please check that all boxes are filled in correctly."}, Solve(main, main.rbLLLohms, "100", "0", ""))
        ' The temperature box is checked like the three inputs, so letters in it are refused.
        main.tbLLTemp.Text = "abc"
        Assert.Equal({"Please check that all boxes are filled in correctly."}, Solve(main, main.rbLLLohms, "100", "0", "10"))

        main.cbLLTU.SelectedIndex = 1 ' Water holds from 32 F: -1 C is 30.2 F, 0 C is 32 F
        main.tbLLTemp.Text = "-1"
        Assert.Equal({"Warning! Temperature may not be less than  32 deg F."}, Solve(main, main.rbLLLohms, "100", "0", "10"))
        ' 205 C is 205 * 1.8 + 32 = 401 F, just over the 400 F ceiling.
        main.tbLLTemp.Text = "205"
        Assert.Equal({"Warning! Temperature may not be greater than  400 deg F."}, Solve(main, main.rbLLLohms, "100", "0", "10"))
        main.tbLLTemp.Text = "0"

        ' Equal pressures are refused in flow mode; this tab's wording differs from the gas tab's
        ' by the word "the".
        Assert.Equal({"Upstream pressure should be greater than the downstream pressure."}, Solve(main, main.rbLLFlow, "50", "50", "10"))
        ' 20 * sqrt(100) / 0.0000001 is 2E9 Lohms, too large to show, so a message replaces the
        ' answer and the box stays empty.
        Assert.Equal({"The answer is very large.  Please try using different units."}, Solve(main, main.rbLLLohms, "100", "0", "0.0000001"))
        Assert.Equal("", main.tbLLOut1.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub ChangingAnInputClearsTheAnswer()
        Dim main = ShowMain()
        ' Each change is made right after a fresh solve, and every one of them, the unit selectors
        ' and the typed V-factor included, must blank the old answer.
        Dim inputs As Action() = {
            Sub() main.tbLLIn2.Text = "1",
            Sub() main.tbLLTemp.Text = "90",
            Sub() main.cbLLTU.SelectedIndex = 1,
            Sub() main.cbLLPU.SelectedIndex = 1,
            Sub() main.tbLLVFac.Text = "0.9"}
        For Each change In inputs
            Solve(main, main.rbLLLohms, "100", "0", "10")
            Assert.NotEqual("", main.tbLLOut1.Text)
            change()
            Assert.Equal("", main.tbLLOut1.Text)
        Next
        main.Close()
    End Sub

End Class
