' Prepares a parameter dialog that starts as cancelled, offers three standard-deviation choices,
' enables the stock field only when multiple stocks apply, and switches to OK only through the
' confirm button.
Imports System.Windows.Forms
Imports maxUtilitarios.Componentes.Configuracoes

Partial Public Class csComMinimosMaximosParam
    Inherits mxPnlDlg

    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        edDesvioPadrao.mxAddItens(New String() {"0|Nenhuma vez", "1| Uma vez", "2| Duas Vezes"})
        mxDialogResult = DialogResult.Cancel
        AddHandler btnConfirma.Click, AddressOf ConfirmaDialogo
        edEstoque.Enabled = maxSTD.MULTIPLOS_ESTOQUE
        ' Stock 1 is set even when the field is disabled.
        edEstoque.mxValue = CType(1, Short)
        If maxSTD.MULTIPLOS_ESTOQUE Then
            edEstoque.Focus()
        Else
            edProdutos.Focus()
        End If
    End Sub

    Private Sub ConfirmaDialogo()
        ' The dialog is hidden rather than closed.
        mxDialogResult = DialogResult.OK
        Me.Hide()
    End Sub
End Class
