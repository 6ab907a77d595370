Public Class csMenuAlfredOut
    Inherits csMenuPadrao

#Region "Construtores"
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not csMainFuncoes.isDesignMode(Me.DesignMode) Then
            ' Runs only outside the designer, which keeps the colours set in InitializeComponent.
            Me.BackColor = csMainControlPadrao.mxDefColors.FundoMenuOpcoes
            _setTituloMenu("Outras opções")
            _setCorFundoMenu(New Object() {TableLayoutPanel1, TabControl1, TabControlPanel1})
        End If
    End Sub
#End Region

End Class
