' The program's standard look for its controls.
Public Class csMainControlPadrao

    Public Class DefColors
        Public Property FundoMenuOpcoes As Color = Color.FromArgb(237, 241, 246)
        Public Property FundoTituloPainel As Color = Color.FromArgb(223, 231, 242)
        Public Property Color_Green_Panel As Color = Color.FromArgb(56, 142, 60)
        Public Property Color_Blue_Panel As Color = Color.FromArgb(33, 150, 243)
        Public Property Color_Orange_Panel As Color = Color.FromArgb(239, 108, 0)
        Public Property Color_Blue_Fundo_Grid As Color = Color.FromArgb(227, 242, 253)
        Public Property Color_Red_Fundo_Grid As Color = Color.FromArgb(255, 235, 238)
        Public Property Color_Yellow_Fundo_Grid As Color = Color.FromArgb(255, 249, 219)
        ' Font colours of the ABC classes (A blue, B green, C red).
        Public Property Color_Blue_Font As Color = Color.FromArgb(25, 118, 217)
        Public Property Color_Green_Font As Color = Color.FromArgb(56, 142, 60)
        Public Property Color_Red_Font As Color = Color.FromArgb(211, 47, 47)
    End Class

    Public Shared ReadOnly Property mxDefColors As New DefColors

    Public Enum ePadraoComponentes
        Normal
        Flat
    End Enum

    ' The standard look of panels with a title: the title bar in the panel title colour (Flat: also the body white).
    Public Shared Sub DefPadraoComponents(aPaineis As IEnumerable, Optional ePadrao As ePadraoComponentes = ePadraoComponentes.Normal)
        For Each oPainel In aPaineis.OfType(Of DevComponents.DotNetBar.ExpandablePanel)
            oPainel.TitleStyle.BackColor1.Color = mxDefColors.FundoTituloPainel
            oPainel.TitleStyle.BackColor2.Color = mxDefColors.FundoTituloPainel
            If ePadrao = ePadraoComponentes.Flat Then oPainel.Style.BackColor1.Color = Color.White : oPainel.Style.BackColor2.Color = Color.White
        Next
    End Sub

    Public Shared Sub DefPadraoComponents(oPainel As DevComponents.DotNetBar.ExpandablePanel, ePadrao As ePadraoComponentes)
        DefPadraoComponents({oPainel}, ePadrao)
    End Sub

    ' The standard look of the total panels: white, titled in the panel title colour (Flat: without border).
    Public Shared Sub DefPadraoPanelTotal(aPaineis As IEnumerable, ePadrao As ePadraoComponentes)
        For Each oPainel As DevComponents.DotNetBar.PanelEx In aPaineis
            oPainel.Style.BackColor1.Color = Color.White
            oPainel.Style.BackColor2.Color = Color.White
            oPainel.Style.BorderColor.Color = mxDefColors.FundoTituloPainel
            oPainel.Style.Border = If(ePadrao = ePadraoComponentes.Flat, DevComponents.DotNetBar.eBorderType.None, DevComponents.DotNetBar.eBorderType.SingleLine)
        Next
    End Sub

    ' The standard look of a tab strip, its tabs nTamanho characters of padding wide at least.
    Public Shared Sub DefPadraoTabItem(oTab As DevComponents.DotNetBar.TabControl, nTamanho As Integer)
        oTab.ColorScheme.TabBackground = Color.White
        oTab.ColorScheme.TabBackground2 = Color.White
        oTab.SelectedTabFont = New Font(oTab.Font, FontStyle.Bold)
        For Each oItem As DevComponents.DotNetBar.TabItem In oTab.Tabs
            oItem.Text = oItem.Text.Trim.PadLeft(oItem.Text.Trim.Length + nTamanho).PadRight(oItem.Text.Trim.Length + 2 * nTamanho)
        Next
    End Sub
End Class
