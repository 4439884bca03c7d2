''' <summary>
''' Closes the about box from its button and counts mouse presses on the form, showing a message box
''' on every twentieth press.
''' </summary>
Public Class FrmAbout
    Dim MouseCounter As Integer

    Private Sub BtnAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAbout.Click
        Close()
    End Sub

    Private Sub FrmAbout_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        MouseCounter = MouseCounter + 1
        ' The count resets after the message, so presses 20, 40 and 60 each show it.
        If MouseCounter = 20 Then
            MsgBox("by John Sample...Love you my sweet Jane!")
            MouseCounter = 0

        End If

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub
End Class
