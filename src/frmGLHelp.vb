''' <summary>
''' Help window for gas Lohms that closes itself through Me.Close when pbGLHClose is clicked.
''' </summary>
Public Class frmGLHelp
    Inherits System.Windows.Forms.Form

#Region "Gas Lohms Help"

    Private Sub pbGLHClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGLHClose.Click
        Me.Close()

    End Sub

#End Region

End Class
