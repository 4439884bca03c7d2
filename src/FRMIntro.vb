''' <summary>
''' Introduction window that closes itself when pbIntroOK is clicked.
''' </summary>
Public Class FRMIntro

#Region "Click OK Introduction"

    Private Sub pbIntroOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbIntroOK.Click

        Me.Close()
    End Sub

#End Region

End Class
