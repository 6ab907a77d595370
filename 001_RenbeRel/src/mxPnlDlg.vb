' The panel dialog: a UserControl with a title bar (mxTitle, and btnCancelDlg), the dialog's controls in
' pnlContainerControlsDlg and the buttons btnConfirma and btnCancela. From its creation it sits in a borderless form
' of its own (its ParentForm), which ShowDlg shows; hiding or disposing the panel closes that form, and the caller
' reads mxDialogResult.
Public Class mxPnlDlg

    Private ReadOnly oHost As New Form With {.FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
    Private oAoFechar As Action

    Public Property mxDialogResult As DialogResult = DialogResult.None
    ' The cancel buttons (btnCancela and the title's btnCancelDlg) close the dialog as cancelled.
    Public Property mxClickBtnCancela As Boolean

    Public Property mxTitle As String
        Get
            Return pnlTitulo.Text
        End Get
        Set(value As String)
            pnlTitulo.Text = value
            oHost.Text = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        oHost.Controls.Add(Me)
        oHost.ClientSize = Size
    End Sub

    Private Sub mxPnlDlg_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        oHost.ClientSize = Size
    End Sub

    Private Sub btnCancela_Click(sender As Object, e As EventArgs) Handles btnCancela.Click, btnCancelDlg.Click
        If Not mxClickBtnCancela Then Return
        mxDialogResult = DialogResult.Cancel
        Hide()
    End Sub

    ' Shows the dialog's form over oOwner's form: modal, or, given oAoFechar, not modal and oAoFechar runs when it closes.
    Friend Function Mostra(oOwner As Control, oAoFechar As Action) As DialogResult
        Me.oAoFechar = oAoFechar
        mxDialogResult = DialogResult.None
        Visible = True
        If oAoFechar IsNot Nothing Then
            oHost.Show(oOwner?.FindForm())
        Else
            oHost.ShowDialog(oOwner?.FindForm())
            If IsDisposed Then oHost.Dispose()
        End If
        Return mxDialogResult
    End Function

    Protected Overrides Sub SetVisibleCore(value As Boolean)
        MyBase.SetVisibleCore(value)
        If Not value Then Fecha()
    End Sub

    Private Sub mxPnlDlg_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Fecha()
        If Not oHost.Modal Then oHost.Dispose()
    End Sub

    Private Sub Fecha()
        If oHost.IsDisposed OrElse Not oHost.Visible Then Return
        If oHost.Modal Then
            oHost.DialogResult = If(mxDialogResult = DialogResult.None, DialogResult.Cancel, mxDialogResult)
        Else
            oHost.Hide()
            oAoFechar?.Invoke()
        End If
    End Sub
End Class
