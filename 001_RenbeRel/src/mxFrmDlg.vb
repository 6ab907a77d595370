' The dialog form: a title bar (with btnCancelDlg), the dialog's controls in pnlBody and the buttons btnConfirma and
' btnCancela in pnlBotoes; shown with ShowDialog, it closes with its DialogResult.
Public Class mxFrmDlg

    Private _mxVisibleTitle As Boolean = True, _mxVisibleButtons As Boolean = True
    ' The cancel buttons (btnCancela and the title's btnCancelDlg) close the dialog as cancelled.
    Public Property mxClickBtnCancela As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property mxVisibleTitle As Boolean
        Get
            Return _mxVisibleTitle
        End Get
        Set(value As Boolean)
            _mxVisibleTitle = value
            pnlTitulo.Visible = value
        End Set
    End Property

    Public Property mxVisibleButtons As Boolean
        Get
            Return _mxVisibleButtons
        End Get
        Set(value As Boolean)
            _mxVisibleButtons = value
            pnlBotoes.Visible = value
        End Set
    End Property

    Private Sub btnCancela_Click(sender As Object, e As EventArgs) Handles btnCancela.Click, btnCancelDlg.Click
        If mxClickBtnCancela Then DialogResult = DialogResult.Cancel
    End Sub
End Class
