''' <summary>
''' Checks the Hole Size tab in both directions, hole diameter to Lohms and back, in inches and in
''' millimetres. It also checks its refusal of empty, non-numeric or overflowing input.
''' </summary>
Public Class HoleSizeTests

    Private Function Calculate(main As Form1, mode As RadioButton, units As Integer, value As String) As List(Of String)
        mode.Checked = True
        main.hsUnitsCB.SelectedIndex = units
        main.hsInputBox.Text = value
        Return Answer(Sub() Click(main, main.tbHole, main.hsCalcPB))
    End Function

    <Fact>
    Public Sub ConvertsBetweenDiameterAndLohmsInInchesAndMillimetres()
        Dim main = ShowMain()
        ' Index 0 is inches and 1 millimetres; 76 Lohms is a 0.100 inch hole, and 2.54 mm, the
        ' same hole, gives back 76.0 Lohms.
        Calculate(main, main.hsHoleSizeRB, 0, "76")
        Assert.Equal("0.100", main.hsOutputBox.Text)
        Assert.Equal("Hole Size", main.hsOutputName.Text)
        Calculate(main, main.hsLohmsRB, 1, "2.54")
        Assert.Equal("76.0", main.hsOutputBox.Text)
        Calculate(main, main.hsHoleSizeRB, 1, "76")
        Assert.Equal("2.54", main.hsOutputBox.Text)
        Assert.Equal("mm", main.hsOutputUnits.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub RefusesAnEmptyOrNonNumericBoxAndAHugeAnswer()
        Dim main = ShowMain()
        Assert.Equal({"Please check that inputs are filled in correctly."}, Calculate(main, main.hsLohmsRB, 0, ""))
        Assert.Equal({"Please check that inputs are filled in correctly."}, Calculate(main, main.hsLohmsRB, 0, "x1"))
        ' A hole of 0.00001 inch would need a Lohms value too large to show, so a message replaces
        ' the answer and the box stays empty.
        Assert.Equal({"The answer is very large.  Please try using different units."}, Calculate(main, main.hsLohmsRB, 0, "0.00001"))
        Assert.Equal("", main.hsOutputBox.Text)
        main.Close()
    End Sub

End Class
