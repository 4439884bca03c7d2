Imports System.Reflection

' Two forms created at once race in Mono's printer list, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a user would: the main form shown as Sub Main shows it, and a
''' timer that answers the modal windows a click opens.
''' </summary>
Friend Module Ui

    ''' <summary>
    ''' Shows the main form's default instance, the one Sub Main runs, and closes the introduction
    ''' that its Load opens. Windows a failed test left open are closed first.
    ''' </summary>
    Function ShowMain() As Form1
        For Each leftOpen In Application.OpenForms.Cast(Of Form)().ToArray()
            leftOpen.Close()
        Next
        Dim main As Form1 = CalsaNo.My.MyProject.Forms.Form1
        main.Show()
        Application.DoEvents()
        For Each intro In Application.OpenForms.OfType(Of FRMIntro)().ToArray()
            intro.Close()
        Next
        Return main
    End Function

    ''' <summary>
    ''' Selects the tab and clicks the button, as PerformClick needs a selectable button.
    ''' </summary>
    Sub Click(main As Form1, tab As TabPage, button As Button)
        main.TabControl1.SelectedTab = tab
        Application.DoEvents()
        button.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs action while a timer answers each message box with the button named reply, and hands
    ''' any other modal window to other, which closes it once it has read it. Returns the
    ''' texts of the message boxes in order.
    ''' </summary>
    Function Answer(action As Action, Optional reply As String = "OK", Optional other As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim busy As Boolean
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                If busy Then Return
                busy = True
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If f.GetType().Name = "MessageBoxForm" Then
                        texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                        f.Controls.OfType(Of Button)().First(Function(b) b.Text = reply).PerformClick()
                    ElseIf f.Modal AndAlso other IsNot Nothing Then
                        other(f)
                    End If
                Next
                busy = False
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

End Module
