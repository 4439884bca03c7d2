''' <summary>
''' Runs the program through its own entry point and checks, from inside its message loop, the five
''' tab titles, the introduction shown at start and one Hole Size calculation.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainOpensTheFiveTabsAndTheIntroductionAndSolvesAHole()
        Dim tabs As String() = Nothing
        Dim introShown As Boolean
        Dim holeLohms As String = Nothing
        ' Form1.Main blocks until the program exits, so a timer polling every 200 ms waits for
        ' both forms, runs the checks once, stops itself and closes the main form to let Main
        ' return.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                Dim main = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                Dim intro = Application.OpenForms.OfType(Of FRMIntro)().FirstOrDefault()
                If main Is Nothing OrElse intro Is Nothing Then Return
                timer.Stop()
                tabs = main.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text).ToArray()
                introShown = intro.Visible
                intro.pbIntroOK.PerformClick()
                ' The introduction counts as shown only if it was visible and its OK button then
                ' removed it from the open forms.
                introShown = introShown And Not Application.OpenForms.OfType(Of FRMIntro)().Any()
                main.hsInputBox.Text = "0.1"
                Click(main, main.tbHole, main.hsCalcPB)
                holeLohms = main.hsOutputBox.Text
                main.Close()
            End Sub
        timer.Start()
        Form1.Main()
        timer.Dispose()

        Assert.Equal({"Liquid Lohms", "Gas Lohms", "Viscosity", "Hole Size", "Sales"}, tabs)
        Assert.True(introShown)
        Assert.Equal("76.0", holeLohms)
    End Sub

End Class
