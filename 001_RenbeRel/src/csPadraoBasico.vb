' The base of the program's plain screens (wizards and panels): a title bar with the close button over the data
' panel (pnlDados1) and a bottom strip.
Public Class csPadraoBasico

    Public Sub New()
        InitializeComponent()
    End Sub

    ' Whether the title bar shows the close button.
    Public Property mxCloseVisible As Boolean
        Get
            Return btFechar.Visible
        End Get
        Set(value As Boolean)
            btFechar.Visible = value
        End Set
    End Property

    Private Sub btFechar_Click(sender As Object, e As EventArgs) Handles btFechar.Click
        Close()
    End Sub

    ' Focuses the first of the controls that can take the focus, unless the focus is already on one of them.
    Public Sub focusControl(aControles As Control(), oAtivo As Control)
        If oAtivo IsNot Nothing AndAlso aControles.Contains(oAtivo) Then Return
        aControles.FirstOrDefault(Function(c) c IsNot Nothing AndAlso c.CanFocus)?.Focus()
    End Sub
End Class
