' The program's standard look for its controls.
Public Class csMainControlPadrao

    Public Class DefColors
        Public Property FundoMenuOpcoes As Color = Color.FromArgb(237, 241, 246)
    End Class

    Public Shared ReadOnly Property mxDefColors As New DefColors
End Class
