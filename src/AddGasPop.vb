Public Class AddGasPop

    Private Sub pbAGOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAGOK.Click
        Dim dKValue As Double
        Dim dMWValue As Double

        'Get the value of the molecular weight and verify it.
        If tbMW.Text <> "" Then
            ' Val reads only the leading number, so "28.9g" gives 28.9 and text with no number
            ' gives 0, which the next check rejects.
            dMWValue = Val(tbMW.Text)

        Else
            MsgBox("Please check the value of molecular weight or press cancel to return to Gas Lohms.")
            Exit Sub
        End If


        If dMWValue <= 0 Then
            MsgBox("Please check the value of molecular weight or press cancel to return to Gas Lohms.")
            Exit Sub
        End If

        'Get the value for the specific heat ratio and verify it.

        If tbK.Text <> "" Then
            dKValue = Val(tbK.Text)

        Else
            MsgBox("Please check the value of specific heat ratio or press cancel to return to Gas Lohms.")
            Exit Sub
        End If

        ' A ratio of exactly 1 is accepted; only values below 1 are refused.
        If dKValue < 1 Then
            MsgBox("Please check the value of specific heat ratio or press cancel to return to Gas Lohms.")
            Exit Sub
        End If

        'If we make it this far, then we should be good to go. 

        MolecularWeight = dMWValue
        KRatio = dKValue
        Me.Close()
    End Sub

    Private Sub pbAGCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAGCancel.Click
        AddGasCanceled = True
        MolecularWeight = 0
        KRatio = 0
        Me.Close()
    End Sub

    Private Sub AddGasPop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared on every load so a cancel from an earlier showing does not carry over.
        AddGasCanceled = False
    End Sub
End Class
