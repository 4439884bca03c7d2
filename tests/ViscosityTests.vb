''' <summary>
''' Tests the viscosity tab by picking a liquid by index, typing a temperature and clicking the
''' calculate button under Answer, then checking the returned message-box texts and the output
''' boxes. Each test shows the form through ShowMain and closes it at the end.
''' </summary>
Public Class ViscosityTests

    ''' <summary>
    ''' Returns the texts of any message boxes the click raised, so an empty list means the input
    ''' was accepted.
    ''' </summary>
    Private Function Calculate(main As Form1, liquid As Integer, temperature As String) As List(Of String)
        main.viscCalcLiqBox.SelectedIndex = liquid
        main.viscCalcTempText.Text = temperature
        Return Answer(Sub() Click(main, main.tbVisc, main.viscCalcPB))
    End Function

    <Fact>
    Public Sub ShowsTheTableAndTheValuesAtTheTemperature()
        Dim main = ShowMain()
        Assert.Empty(Calculate(main, 0, "80"))
        Assert.Equal(" 1.85", main.viscCalcSG.Text)
        Assert.Equal(" 3.88", main.viscCalcVisc.Text)
        Dim rows = main.viscCalcOutput.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(25, rows.Length)
        ' Cells are separated by tabs and padded with spaces, so each one is trimmed before
        ' comparing.
        Assert.Equal({"-65", "-54", "1.98", "1250"}, rows(1).Split(vbTab(0)).Select(Function(c) c.Trim()).ToArray())
        main.Close()
    End Sub

    <Fact>
    Public Sub WaterInterpolatesItsTabulatedSpecificGravity()
        Dim main = ShowMain()
        Assert.Empty(Calculate(main, 13, "65"))
        Assert.Equal(" .998", main.viscCalcSG.Text) ' between 0.999 at 60 F and 0.996 at 80 F
        Assert.Equal(" 1.06", main.viscCalcVisc.Text)
        Dim rows = main.viscCalcOutput.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(12, rows.Length)
        Assert.Equal({"60", "16", "0.999"}, rows(3).Split(vbTab(0)).Take(3).Select(Function(c) c.Trim()).ToArray())
        main.Close()
    End Sub

    <Fact>
    Public Sub RefusesAnEmptyNonNumericOrOutOfRangeTemperature()
        Dim main = ShowMain()
        ' Both an empty entry and "8o" give the same prompt.
        Assert.Equal({"Please enter a temperature."}, Calculate(main, 0, ""))
        Assert.Equal({"Please enter a temperature."}, Calculate(main, 0, "8o"))
        ' The unit box converts the entry to Fahrenheit before the range check, so 390 falls just
        ' below the lower limit.
        main.viscCalcTempBox.SelectedIndex = 2 ' 390 R is -70 F
        Assert.Equal({"Warning! Temperature may not be less than -65 deg F."}, Calculate(main, 0, "390"))
        main.viscCalcTempBox.SelectedIndex = 3 ' 478 K is 401 F
        Assert.Equal({"Warning! Temperature may not be greater than  400 deg F."}, Calculate(main, 0, "478"))
        ' None of the refused inputs wrote a table.
        Assert.Equal("", main.viscCalcOutput.Text)
        main.Close()
    End Sub

End Class
