' The dialog's confirm button: it closes the dialog as confirmed (mxClickBtnConfirma) and can be hidden (mxVisibleBtConfirmar).
Partial Class mxFrmDlg

    Public Property mxClickBtnConfirma As Boolean

    Private _mxVisibleBtConfirmar As Boolean = True

    Public Property mxVisibleBtConfirmar As Boolean
        Get
            Return _mxVisibleBtConfirmar
        End Get
        Set(value As Boolean)
            _mxVisibleBtConfirmar = value
            btnConfirma.Visible = value
        End Set
    End Property

    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        If mxClickBtnConfirma Then DialogResult = DialogResult.OK
    End Sub
End Class
