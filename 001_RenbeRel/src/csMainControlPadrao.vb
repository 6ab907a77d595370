' The program's standard look for its controls.
Public Class csMainControlPadrao

    Public Class DefColors
        Public Property FundoMenuOpcoes As Color = Color.FromArgb(237, 241, 246)
        ' Font colours of the ABC classes (A blue, B green, C red).
        Public Property Color_Blue_Font As Color = Color.FromArgb(25, 118, 217)
        Public Property Color_Green_Font As Color = Color.FromArgb(56, 142, 60)
        Public Property Color_Red_Font As Color = Color.FromArgb(211, 47, 47)
    End Class

    Public Shared ReadOnly Property mxDefColors As New DefColors
End Class
