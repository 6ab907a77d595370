' The program's main window: the MDI parent whose menu opens each screen of the program.
Public Class csPrincipal
    Inherits Form

    Friend WithEvents mnuPrincipal As MenuStrip
    Friend WithEvents mnuOutrasOpcoes As ToolStripMenuItem
    ' The installments opened from the menu: the table of installments the installment dialogs edit.
    Private dtParcelas As DataTable

    ''' <summary>
    ''' Options appear in the order added. The two installment options land in the Financeiro menu
    ''' made by the first option, after the Outras opções item added above, so the bar reads Outras
    ''' opções, Financeiro, Compras.
    ''' </summary>
    Public Sub New()
        Me.Text = "RenbeRel"
        Me.IsMdiContainer = True
        Me.Size = New Size(1024, 768)
        Me.WindowState = FormWindowState.Maximized
        mnuPrincipal = New MenuStrip()
        mnuOutrasOpcoes = New ToolStripMenuItem("Outras opções")
        mnuPrincipal.Items.Add(mnuOutrasOpcoes)
        AddOpcao("Financeiro", "Relaciona agrupamento de extrato", Sub() AbreForm(New csFinRelacionaAgrupamentoExtrato()))
        AddOpcao("Compras", "Sugestões de compras", Sub() AbreForm(New csComAnalisarSugestoesGiro()))
        AddOpcao("Compras", "Itens do pedido de compra", Sub() AbreForm(New csComPainelProdutos()))
        AddOpcao("Compras", "Calcular estoques mínimos", Sub()
                                                             ' The dialog is shown with this window as owner and
                                                             ' disposed by Using once ShowDlg returns.
                                                             Using oDlg As New csComMinimosMaximosParam() : ShowDlg(Me, oDlg) : End Using
                                                         End Sub)
        ' Both installment options pass the same Parcelas table instance to their dialogs.
        AddOpcao("Financeiro", "Parcela em cheque", Sub() csComParcela.AbreParcela(New csComParcelaCheque, Parcelas, "2", Me))
        AddOpcao("Financeiro", "Operadoras de cartão", Sub() AbreForm(New csCadOperadorasCartao()))
        AddOpcao("Financeiro", "Parcela em cartão", Sub() csComParcela.AbreParcela(New csComParcelaCartao, Parcelas, "", Me))
        Me.MainMenuStrip = mnuPrincipal
        Me.Controls.Add(mnuPrincipal)
        csMainControls.mxMdiParent = Me
    End Sub

    ' An option of one of the menus, created with its menu where it is the first.
    Private Sub AddOpcao(cMenu As String, cOpcao As String, oAbre As Action)
        ' Menus are matched by exact text, so an option under a different spelling starts a
        ' separate menu.
        Dim oMenu = mnuPrincipal.Items.OfType(Of ToolStripMenuItem).FirstOrDefault(Function(m) m.Text = cMenu)
        If oMenu Is Nothing Then
            oMenu = New ToolStripMenuItem(cMenu)
            mnuPrincipal.Items.Add(oMenu)
        End If
        ' Each click runs oAbre anew, so the lambdas given above build a fresh form or dialog on
        ' every click.
        oMenu.DropDownItems.Add(cOpcao, Nothing, Sub() oAbre())
    End Sub

    Private ReadOnly Property Parcelas As DataTable
        Get
            ' Built once on first use and then kept, so every later opening works on the same
            ' table.
            If dtParcelas Is Nothing Then dtParcelas = maxUtilitarios.Componentes.BancoDados.maxNet.dbRetNewTable("PCL")
            Return dtParcelas
        End Get
    End Property

    Private Sub mnuOutrasOpcoes_Click(sender As Object, e As EventArgs) Handles mnuOutrasOpcoes.Click
        AbreForm(New csMenuAlfredOut())
    End Sub
End Class
