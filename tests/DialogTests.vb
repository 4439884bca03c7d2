Imports System.Reflection

Public Class DialogTests

    <Fact>
    Public Sub HelpButtonsOpenTheirWindowsAndCloseCloses()
        Dim main = ShowMain()
        Dim opened As New List(Of Form)
        Dim closeHelp As Action(Of Form) =
            Sub(f)
                opened.Add(f)
                If TypeOf f Is frmLLHelp Then DirectCast(f, frmLLHelp).pbLLHClose.PerformClick()
                If TypeOf f Is frmGLHelp Then DirectCast(f, frmGLHelp).pbGLHClose.PerformClick()
            End Sub
        ' Each help button is clicked through its own tab, tbLL for the liquid help and tbGL for
        ' the gas help, so opened(0) and opened(1) follow the order of these two lines.
        Answer(Sub() Click(main, main.tbLL, main.pbLLHelp), other:=closeHelp)
        Answer(Sub() Click(main, main.tbGL, main.pbGlHelp), other:=closeHelp)
        Assert.IsType(Of frmLLHelp)(opened(0))
        Assert.IsType(Of frmGLHelp)(opened(1))
        ' The close buttons leave each help window not visible, and that is what is checked here
        ' rather than disposal.
        Assert.All(opened, Sub(f) Assert.False(f.Visible))
        main.Close()
    End Sub

    <Fact>
    Public Sub InfoMenuOpensTheIntroductionAndAbout()
        Dim main = ShowMain()
        main.MenuWhyLohms.PerformClick()
        ' PerformClick returns while the introduction is still open, so it is found among the open
        ' forms; Single also fails if the menu left two copies open.
        Dim intro = Application.OpenForms.OfType(Of FRMIntro)().Single()
        intro.pbIntroOK.PerformClick()
        Assert.True(intro.IsDisposed)

        main.MenuAbt.PerformClick()
        Dim about = Application.OpenForms.OfType(Of FrmAbout)().Single()
        ' OnMouseDown is protected, so reflection raises the about box's mouse-down directly, as a
        ' left press at 5,5.
        Dim mouseDown = GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim press = Function(times As Integer) Answer(
            Sub()
                For i = 1 To times
                    mouseDown.Invoke(about, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                Next
            End Sub)
        ' The about box answers only its twentieth press with a message: nineteen presses show
        ' nothing, the next shows it, and the count starts over so a further nineteen show nothing
        ' again.
        Assert.Empty(press(19))
        Assert.Equal({"by John Sample...Love you my sweet Jane!"}, press(1))
        Assert.Empty(press(19))
        about.BtnAbout.PerformClick()
        Assert.True(about.IsDisposed)
        main.Close()
    End Sub

    <Fact>
    Public Sub ExitButtonsCloseTheMainForm()
        Dim main = ShowMain()
        ' Each tab's exit button disposes the main form, so a fresh form is shown before the
        ' second button is tried.
        Click(main, main.tbLL, main.pbLLExit)
        Assert.True(main.IsDisposed)
        main = ShowMain()
        Click(main, main.tbGL, main.pbGLExit)
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub AddAGasChecksAndStoresItsValues()
        Dim dialog As New AddGasPop()
        dialog.Show()
        ' okay types both values and presses Okay; a refused value leaves the dialog open, so the
        ' same dialog takes the next try.
        Dim okay = Function(weight As String, ratio As String)
                       dialog.tbMW.Text = weight
                       dialog.tbK.Text = ratio
                       Return Answer(Sub() dialog.pbAGOK.PerformClick())
                   End Function
        Const WeightRefused As String = "Please check the value of molecular weight or press cancel to return to Gas Lohms."
        Const RatioRefused As String = "Please check the value of specific heat ratio or press cancel to return to Gas Lohms."
        ' Empty and zero are refused for the weight; for the ratio, empty and 0.99 are refused
        ' while 1.4 is taken.
        Assert.Equal({WeightRefused}, okay("", "1.4"))
        Assert.Equal({WeightRefused}, okay("0", "1.4"))
        Assert.Equal({RatioRefused}, okay("28.9", ""))
        Assert.Equal({RatioRefused}, okay("28.9", "0.99"))
        ' Only once both values pass does the dialog close and store them in Globs with
        ' AddGasCanceled cleared.
        Assert.Empty(okay("28.9", "1.4"))
        Assert.True(dialog.IsDisposed)
        Assert.Equal(28.9, Globs.MolecularWeight)
        Assert.Equal(1.4, Globs.KRatio)
        Assert.False(Globs.AddGasCanceled)

        dialog = New AddGasPop()
        dialog.Show()
        ' Cancel sets AddGasCanceled and zeroes both stored values, overwriting the 28.9 and 1.4
        ' left by the first dialog.
        dialog.pbAGCancel.PerformClick()
        Assert.True(Globs.AddGasCanceled)
        Assert.Equal(0.0, Globs.MolecularWeight)
        Assert.Equal(0.0, Globs.KRatio)
    End Sub

End Class
