' The dialog form: a title bar (mxTitle, and btnCancelDlg), the dialog's controls in pnlBody and the buttons
' btnConfirma and btnCancela in pnlBotoes; shown with ShowDialog, it closes with its DialogResult.
Public Class mxFrmDlg

    Private lMensagem As Boolean, _mxVisibleTitle As Boolean = True, _mxVisibleButtons As Boolean = True
    ' The cancel buttons (btnCancela and the title's btnCancelDlg) close the dialog as cancelled.
    Public Property mxClickBtnCancela As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property mxTitle As String
        Get
            Return pnlTitulo.Text
        End Get
        Set(value As String)
            pnlTitulo.Text = value
            Text = value
        End Set
    End Property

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

    ' Message mode: the dialog only shows its data; confirm is hidden and cancel closes it.
    Public Property mxMessageMode As Boolean
        Get
            Return lMensagem
        End Get
        Set(value As Boolean)
            lMensagem = value
            btnConfirma.Visible = Not value
            btnCancela.Text = If(value, "Fechar", "Cancelar")
        End Set
    End Property

    ' The dialogs' style: without the window's border (lRedimensiona: a sizable border), centred on its owner.
    Public Sub DefaultStyle(lRedimensiona As Boolean)
        FormBorderStyle = If(lRedimensiona, FormBorderStyle.Sizable, FormBorderStyle.None)
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
    End Sub

    Private Sub btnCancela_Click(sender As Object, e As EventArgs) Handles btnCancela.Click, btnCancelDlg.Click
        If mxClickBtnCancela Then DialogResult = DialogResult.Cancel
    End Sub
End Class
