''' <summary>
''' Drives the Gas Lohms tab through its three solve modes and its gas and unit selectors, comparing
''' answers with hand-worked figures for air at 70 F, where the temperature factor is 1. It also
''' checks the messages raised for bad input. Each test works on its own freshly shown main form,
''' and Solve returns whatever messages the calculate click raises.
''' </summary>
Public Class GasTests

    ''' <summary>
    ''' Air at 70 F, where the temperature factor is 1 and K is 271 for SLPM and psia.
    ''' </summary>
    Private Function Solve(main As Form1, mode As RadioButton, in1 As String, in2 As String, in3 As String) As List(Of String)
        mode.Checked = True
        main.tbGLIn1.Text = in1
        main.tbGLIn2.Text = in2
        main.tbGLIn3.Text = in3
        Return Answer(Sub() Click(main, main.tbGL, main.pbGLCAL))
    End Function

    <Fact>
    Public Sub SolvesEachModeWithTheSonicOrSubsonicEquation()
        Dim main = ShowMain()
        ' On a form's first calculation the only message is the disclaimer; 100 upstream against
        ' 14.7 downstream is sonic, so Lohms is K times upstream over flow.
        Assert.Single(Solve(main, main.rbGLLohms, "100", "14.7", "100")) ' the disclaimer
        Assert.Equal(" 271", main.tbGLOut1.Text) ' 271 * 100 / 100
        Assert.Equal("Using sonic equation", main.lbGLSon.Text)

        ' This lower pressure ratio picks the subsonic form; answers of 100 and above come back
        ' with a leading space, while smaller ones show one decimal.
        Solve(main, main.rbGLLohms, "20", "14.7", "100") ' 2 * 271 * sqrt(5.3 * 14.7) / 100
        Assert.Equal("47.8", main.tbGLOut1.Text)
        Assert.Equal("Using subsonic equation", main.lbGLSon.Text)

        ' In flow mode the third box becomes the Lohms input, so 271 Lohms back-solves to the 100
        ' SLPM of the first case.
        Solve(main, main.rbGLFlow, "100", "14.7", "271")
        Assert.Equal(" 100", main.tbGLOut1.Text)
        Assert.Equal("Lohms", main.lbGLIn3.Text)

        ' Upstream mode inverts each equation: 271 Lohms at 100 SLPM returns 100 psia on the sonic
        ' side, while the same restrictor at 20 SLPM drops into the subsonic form.
        Solve(main, main.rbGLUpPres, "271", "14.7", "100")
        Assert.Equal(" 100", main.tbGLOut1.Text)
        Assert.Equal("Using sonic equation", main.lbGLSon.Text)
        Solve(main, main.rbGLUpPres, "271", "14.7", "20") ' 14.7 + 20 ^ 2 / (4 * 14.7)
        Assert.Equal("21.5", main.tbGLOut1.Text)
        Assert.Equal("Using subsonic equation", main.lbGLSon.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub GaugePressureAddsOneAtmosphere()
        Dim main = ShowMain()
        ' Index 1 reads pressures as gauge, so 100 upstream becomes 114.7 psia and 0 downstream
        ' becomes 14.7, which keeps the flow sonic.
        main.cbGLPU.SelectedIndex = 1
        Solve(main, main.rbGLLohms, "100", "0", "100") ' 271 * 114.7 / 100
        Assert.Equal(" 311", main.tbGLOut1.Text)
        ' Solving back from 311 Lohms returns the gauge value 100, so the atmosphere is taken off
        ' again on output.
        Solve(main, main.rbGLUpPres, "311", "0", "100")
        Assert.Equal(" 100", main.tbGLOut1.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub GasAndUnitsSetKAndTheCriticalPoint()
        Dim main = ShowMain()
        ' Air is selected when the form opens, giving K 271 and a critical temperature of -221 F.
        Assert.Equal(" 271", main.tbGLK.Text)
        Assert.Equal("-221", main.tbGLTCrit.Text)

        main.cbGLGasSel.SelectedIndex = 1 ' Hydrogen: 1030, -400 F, 188 psi
        Assert.Equal(" 1030", main.tbGLK.Text)
        Assert.Equal("-400", main.tbGLTCrit.Text)
        Assert.Equal("188", main.tbGLPCrit.Text.TrimEnd("."c))
        Assert.Equal("psi", main.lbGLCPUnit.Text)

        main.cbGLPU.SelectedIndex = 2 ' bar: 1030 / 0.0689 and 188 * 0.0689
        ' 1030 / 0.0689 is about 14949, shown to three figures as 14900; the critical pressure is
        ' multiplied by the same factor instead, giving 13.
        Assert.Equal(" 14900", main.tbGLK.Text)
        Assert.Equal("13", main.tbGLPCrit.Text.TrimEnd("."c))
        Assert.Equal("bar", main.lbGLCPUnit.Text)

        main.cbGLFU.SelectedIndex = 6 ' kg/min takes the weight ratio: 11.6 * 0.00756 / 0.0689
        Assert.Equal("1.27", main.tbGLK.Text)

        ' Index 1 is Celsius, so -400 F shows as (-400 - 32) / 1.8 = -240.
        main.cbGLTUnit.SelectedIndex = 1
        Assert.Equal("-240", main.tbGLTCrit.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub RefusesEmptyOrNonNumericBoxesTemperatureOutOfRangeAndLowUpstream()
        Dim main = ShowMain()
        ' The disclaimer comes first on this form's first calculation, so only the last message is
        ' checked; a letter o in 1o0 is refused on its own.
        Assert.Equal("Please check that all boxes are filled in correctly.", Solve(main, main.rbGLLohms, "100", "", "100").Last())
        Assert.Equal({"Please check that all boxes are filled in correctly."}, Solve(main, main.rbGLLohms, "100", "14.7", "1o0"))
        ' The temperature box is read in the chosen units and checked against 400 F and -300 F
        ' after conversion.
        main.tbGLTemp.Text = "401"
        Assert.Equal({"Warning! Temperature may not be greater than  400 deg F."}, Solve(main, main.rbGLLohms, "100", "14.7", "100"))
        main.cbGLTUnit.SelectedIndex = 1 ' -190 C is -310 F
        main.tbGLTemp.Text = "-190"
        Assert.Equal({"Warning! Temperature may not be less than -300 deg F."}, Solve(main, main.rbGLLohms, "100", "14.7", "100"))
        main.tbGLTemp.Text = "20"
        ' Equal upstream and downstream pressures are refused in flow mode, and the answer box is
        ' left empty.
        Assert.Equal({"Upstream pressure should be greater than downstream pressure."}, Solve(main, main.rbGLFlow, "14.7", "14.7", "271"))
        Assert.Equal("", main.tbGLOut1.Text)
        main.Close()
    End Sub

End Class
