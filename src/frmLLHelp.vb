''' <summary>
''' Help window for liquid Lohms that closes itself through Me.Close when pbLLHClose is clicked.
''' </summary>
Public Class frmLLHelp
    Inherits System.Windows.Forms.Form

#Region "Liquid Lohms Help"

    Private Sub pbLLHClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLLHClose.Click
        Me.Close()

    End Sub

#End Region

End Class
