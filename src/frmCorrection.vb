''' <summary>
''' Picks the correction mode, which frmCKBookManager.SetStage reads from gvTxType.
''' </summary>
Public Class frmCorrection

    ''' <summary>
    ''' gvTxType is set before Show because the manager reads it to choose its mode.
    ''' </summary>
    Private Sub btnIncrease_Click(sender As Object, e As EventArgs) Handles btnIncrease.Click
        gvTxType = "Increase Correction"
        frmCKBookManager.Show()
        Me.Close()
    End Sub

    Private Sub btnDecrease_Click(sender As Object, e As EventArgs) Handles btnDecrease.Click
        gvTxType = "Decrease Correction"
        frmCKBookManager.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Back leaves gvTxType as it was.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        frmStart.Show()
        Me.Close()
    End Sub
End Class
