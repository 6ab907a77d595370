' Tests the purchase-suggestion list and the replenishment and turnover wizard that its Incluir
' opens. Dados seeds two saved suggestions for the list test. DadosVendas clears every table the
' calculation reads and seeds stores, a supplier, products, stock, sales and a pending purchase.
' AbreAssistente answers the kind-of-suggestion dialog through its Shown event and returns the
' wizard as an MDI child. The tests then step the wizard with mxBtAvancar, read the calculated
' items, save with btAuxiliar or cancel, and check MXSGCCFI, MXISGCFI and MXESGCFI. The
' head-office setting CNX_MASTER adds the stores' step and is restored in Finally.
Imports RenbeRel

' Purchase suggestions (csComAnalisarSugestoesGiro), from Compras > "Sugestões de compras", and the replenishment and
' turnover wizard (csComSugestoesReposicaoGiro) its Incluir opens.
Public Class SugestoesComprasTests

    Private Sub Dados()
        Sql("DELETE FROM MXSGCCFI; DELETE FROM MXISGCFI; DELETE FROM MXESGCFI")
        ' Suggestion 8 is inserted before 7, so the list's 7, 8 shows it ordered by code.
        Sql("INSERT INTO MXSGCCFI (CFICODSGC, CFINLJSGC, CFIDATSGC, CFISTASGC, CFIMODSGC, CFITPCSGC) VALUES (8, 1, '2024-05-02', 'Digit', 'G', '1'), (7, 1, '2024-05-01', 'Digit', 'R', '1')")
        ' Suggestion 7 holds P1 and P2; suggestion 8 holds only P3.
        Sql("INSERT INTO MXISGCFI (CFISGCISG, CFINLJISG, CFILOJISG, CFIPROISG, CFIDESISG, CFIQTDISG, CFIPCUISG) VALUES (7, 1, 1, 'P1', 'ARROZ', 10, 2.5), (7, 1, 1, 'P2', 'FEIJAO', 4, 5), (8, 1, 1, 'P3', 'SAL', 1, 1)")
    End Sub

    <Fact>
    Public Sub ListaPorCodigoEConsultaMostraItens()
        Dados()
        Using oMain As New csPrincipal()
            Dim oTela = AbreTela(Of csComAnalisarSugestoesGiro)(oMain, "Compras", "Sugestões de compras")
            Assert.Equal({7, 8}, oTela.grPrincipal.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("CFICODSGC").Value)).ToArray())
            ' Consultar acts on the first row, suggestion 7.
            oTela.btConsultar.PerformClick()
            Dim liItens As mxListaItens = Controle(oTela, "liItens")
            Assert.Equal({"P1", "P2"}, liItens.mxDados.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("CFIPROISG"))).ToArray())
            ' CFITPCISG is quantity times unit price: 10 × 2.5 = 25 for P1.
            Assert.Equal(25D, CDec(liItens.mxDados.Rows(0)("CFITPCISG")))
            ' Enter on an item opens its view.
            Dim cProduto As String = Nothing
            ' The handler is registered before the keystroke that opens the item's view, and the
            ' view is closed through its CancelButton.
            AoMostrarDialogos(Sub(f)
                                  cProduto = Campo(Of mxLabelX)(f, "lbProduto").Text
                                  f.CancelButton.PerformClick()
                              End Sub)
            liItens.mxGrid.CurrentCell = liItens.mxGrid.Rows(0).Cells("CFIPROISG")
            ' OnKeyDown is protected, so it is called by reflection to run the grid's own Enter
            ' handling.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(liItens.mxGrid, {New KeyEventArgs(Keys.Enter)})
            ConfereForm()
            Assert.StartsWith("P1 - ARROZ", cProduto)
        End Using
    End Sub

    ' Two stores, three products sold in the last days (P1 in whole packages of 12, P2 with a pending purchase of 8,
    ' P4 well stocked), a cancelled sale and another store's sale.
    Private Sub DadosVendas()
        ' Every table the calculation reads is emptied, so only the rows below count.
        Sql("DELETE FROM MXSGCCFI; DELETE FROM MXISGCFI; DELETE FROM MXESGCFI; DELETE FROM MXLOJCFI; DELETE FROM MXFORCFI; DELETE FROM MXIFOCFI; DELETE FROM MXLISCFI; " &
            "DELETE FROM MXESTCFI; DELETE FROM MXPEDCFI; DELETE FROM MXITECFI; DELETE FROM MXCOMCFI; DELETE FROM MXITCCFI; DELETE FROM MXGRPCFI; DELETE FROM MXFABCFI")
        Sql("INSERT INTO MXLOJCFI (CFICODLOJ, CFINOMLOJ, CFIFANLOJ, CFIONLLOJ) VALUES (1, 'LOJA UM', 'UM', 'S'), (2, 'LOJA DOIS', 'DOIS', 'S')")
        Sql("INSERT INTO MXFORCFI (CFICODFOR, CFINOMFOR, CFIFANFOR) VALUES (50, 'FORNECEDOR A LTDA', 'FORN A')")
        Sql("INSERT INTO MXIFOCFI (CFICPRIFO, CFICFOIFO) VALUES ('P2', 50)")
        Sql("INSERT INTO MXLISCFI (CFICODLIS, CFIDESLIS, CFIEMBLIS, CFIFORLIS, CFIPCTLIS, CFINPRLIS, CFIPCULIS) VALUES " &
            "('P1', 'ARROZ', 'UN', 50, 12, 2.5, 2), ('P2', 'FEIJAO', 'UN', 0, 0, 6, 5), ('P4', 'SAL', 'UN', 0, 0, 1, 1)")
        ' P1 has stock 10 at store 1, P2 has no stock row at store 1, and P4 has 1000.
        Sql("INSERT INTO MXESTCFI (CFIPROEST, CFINLJEST, CFIESTEST, CFIMINEST) VALUES ('P1', 1, 10, 5), ('P4', 1, 1000, 0), ('P1', 2, 0, 0)")
        ' Sale 100 is the only sale counted for store 1: 101 is cancelled and 102 belongs to store
        ' 2.
        Sql("INSERT INTO MXPEDCFI (CFICODPED, CFINLJPED, CFIDTEPED, CFISTAPED) VALUES (100, 1, CURRENT_DATE - 3, 'Venda'), (101, 1, CURRENT_DATE - 2, 'Cance'), (102, 2, CURRENT_DATE - 3, 'Venda')")
        Sql("INSERT INTO MXITECFI (CFIPEDITE, CFINLJITE, CFIPROITE, CFIQTDITE, CFIPRCITE) VALUES " &
            "(100, 1, 'P1', 30, 4), (100, 1, 'P2', 20, 6), (100, 1, 'P4', 5, 1), (101, 1, 'P1', 100, 4), (102, 2, 'P1', 50, 4)")
        Sql("INSERT INTO MXCOMCFI (CFICODCOM, CFINLJCOM, CFISTACOM) VALUES (900, 1, 'Digit')")
        Sql("INSERT INTO MXITCCFI (CFIPEDITC, CFINLJITC, CFIPROITC, CFIQTDITC) VALUES (900, 1, 'P2', 8)")
    End Sub

    ' Incluir on the list, answering the kind of suggestion, gives the wizard it opens.
    Private Function AbreAssistente(Of T As Form)(oMain As csPrincipal, oTela As csComAnalisarSugestoesGiro, nOpcao As Integer) As T
        ' Shown fires when Incluir's dialog appears, so the option is set and confirmed with no
        ' user; the handler must be added before the click.
        AddHandler oTela.mxDlgTIP.Shown, Sub()
                                             oTela.mxDlgTIP.mxOpcao = nOpcao
                                             oTela.mxDlgTIP.btConfirmar.PerformClick()
                                         End Sub
        oTela.btIncluir.PerformClick()
        ' Single fails the test if the answer opened no wizard or more than one.
        Return oMain.MdiChildren.OfType(Of T).Single()
    End Function

    <Fact>
    Public Sub ReposicaoConfereParametrosCalculaEGrava()
        DadosVendas()
        Using oMain As New csPrincipal()
            Dim aMensagens = Mensagens(True)
            Dim oTela = AbreTela(Of csComAnalisarSugestoesGiro)(oMain, "Compras", "Sugestões de compras")
            Dim oAssistente = AbreAssistente(Of csComSugestoesReposicaoGiro)(oMain, oTela, 1)
            Assert.Equal("scREP", oAssistente.Name)
            With oAssistente.pnSugestaoParametros
                ' Advancing with no days set stays on step 1, with DIAPRE marked as required.
                oAssistente.pnEtapas.mxBtAvancar.PerformClick()
                Assert.Equal(1, oAssistente.pnEtapas.mxEtapa)
                Assert.Equal("Campo obrigatório.", .edDIAPRE.mxMsgError)
                .edDIAPRE.mxValue = 10 : .edDIAENT.mxValue = 5 : .edMGSSGC.mxValue = 10
            End With
            oAssistente.pnEtapas.mxBtAvancar.PerformClick()
            ' Without the head-office setting, the stores' step 2 is skipped and the wizard lands
            ' on the items, step 3.
            Assert.Equal(3, oAssistente.pnEtapas.mxEtapa)
            Dim liItens As mxListaItens = Controle(oAssistente, "liItensSugestao")
            Dim aItens = liItens.mxDados.Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r("CFIPROISG")))
            Assert.Equal("Média vendas", liItens.mxGrid.Columns("CFIMVDISG").HeaderText)
            Assert.Equal({"P1", "P2"}, aItens.Keys.ToArray())
            With aItens("P1")
                ' The asserted P1 values fit this trace: 30 sold at 3 a day; 3 × (10 + 5) days =
                ' 45, plus the 10 margin percent = 49.5; less stock of 10 = 39.5, rounded up to
                ' packages of 12 = 48.
                Assert.Equal({30D, 3D, 49.5D, 10D, 48D, 50D}, {"CFIQTVISG", "CFIMVDISG", "CFINCOISG", "CFIESTISG", "CFIQTDISG", "CFIFORISG"}.Select(Function(c) CDec(.Item(c))).ToArray())
                Assert.Equal("FORN A", .Item("CFIFFOISG"))
            End With
            ' P2 fits the same trace: 2 a day × 15 = 30, plus 10% = 33, less the pending purchase
            ' of 8 = 25. Its supplier 50 can only come from MXIFOCFI, since its MXLISCFI row has
            ' 0. P4 is absent because its 1000 in stock covers any need.
            Assert.Equal({8D, 25D, 50D}, {"CFICOMISG", "CFIQTDISG", "CFIFORISG"}.Select(Function(c) CDec(aItens("P2")(c))).ToArray())
            ' The quantity as the wizard formats it (N6 where rounded to whole packages), not the list's N3.
            Assert.Equal(48D.ToString("N6"), liItens.mxGrid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("CFIPROISG").Value) = "P1").Cells("CFIQTDISG").FormattedValue)

            ' btAuxiliar saves the suggestion and closes the wizard, as the asserts below check.
            CType(Controle(oAssistente.pnEtapas, "btAuxiliar"), Button).PerformClick()
            Dim dtSGC = Sql("SELECT * FROM MXSGCCFI")
            Assert.Equal(1, dtSGC.Rows.Count)
            Assert.Equal({"R", "Digit", "1"}, {"CFIMODSGC", "CFISTASGC", "CFISLJSGC"}.Select(Function(c) CStr(dtSGC.Rows(0)(c)).Trim).ToArray())
            Assert.Equal("P1=48 P2=25", String.Join(" ", Sql("SELECT CFIPROISG, CFIQTDISG FROM MXISGCFI WHERE CFISGCISG = @p0 ORDER BY 1", dtSGC.Rows(0)("CFICODSGC")).Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}={CDec(r(1)):0}")))
            ' Two MXESGCFI rows of type C for supplier 50, the supplier of both items.
            Assert.Equal(2, Sql("SELECT * FROM MXESGCFI WHERE CFITIPESG = 'C' AND CFICFOESG = 50").Rows.Count)
            Assert.Empty(oMain.MdiChildren.OfType(Of csComSugestoesReposicaoGiro))
            ' The list now shows the saved suggestion in its first row, which Excluir then deletes
            ' together with its items.
            Assert.Equal(dtSGC.Rows(0)("CFICODSGC"), oTela.grPrincipal.Rows(0).Cells("CFICODSGC").Value)
            ' The suggestion the wizard saved is deleted as any other.
            oTela.btExcluir.PerformClick()
            oTela.btConfirmar.PerformClick()
            Assert.Empty(Sql("SELECT * FROM MXSGCCFI").Rows)
            Assert.Empty(Sql("SELECT * FROM MXISGCFI").Rows)
        End Using
    End Sub

    <Fact>
    Public Sub GiroNaMatrizEscolheLojasDoPeriodo()
        DadosVendas()
        Dim lMaster = maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER
        maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER = True
        Try
            Using oMain As New csPrincipal()
                Mensagens(True)
                Dim oTela = AbreTela(Of csComAnalisarSugestoesGiro)(oMain, "Compras", "Sugestões de compras")
                Dim oAssistente = AbreAssistente(Of csComSugestoesReposicaoGiro)(oMain, oTela, 2)
                Assert.Equal("scGIR", oAssistente.Name)
                With oAssistente.pnSugestaoParametros
                    Assert.True(.edDATBAS.Visible)
                    ' A ten-day base period ending today; the saved row keeps it as its start date
                    ' and its 10 days.
                    .edDATBAS.mxText = $"{Date.Today.AddDays(-9):dd/MM/yyyy}|{Date.Today:dd/MM/yyyy}"
                    .edDIAPRE.mxValue = 10 : .edDIAENT.mxValue = 5
                End With
                oAssistente.pnEtapas.mxBtAvancar.PerformClick()
                Assert.Equal(2, oAssistente.pnEtapas.mxEtapa)
                Dim liLojas As mxListaItens = Controle(oAssistente, "liDefLojas")
                Assert.Equal({1, 1}, liLojas.mxDados.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("SELECAO"))).ToArray())
                ' Store 2 is unmarked, so its sale 102 of 50 P1 is left out.
                liLojas.mxDados.Rows(1)("SELECAO") = 0
                oAssistente.pnEtapas.mxBtAvancar.PerformClick()
                Dim liItens As mxListaItens = Controle(oAssistente, "liItensSugestao")
                ' Store 1 over 10 days, with no margin set: P1 sells 3 a day, × 15 = 45, less 10
                ' in stock = 35, rounded to packages of 12 = 36; P2 sells 2 a day, × 15 = 30, less
                ' 8 pending = 22.
                Assert.Equal({"P1 1 10 36", "P2 1 10 22"}, liItens.mxDados.Rows.Cast(Of DataRow).Select(Function(r) $"{r("CFIPROISG")} {r("CFILOJISG")} {r("CFIDVEISG")} {CDec(r("CFIQTDISG")):0}").ToArray())
                CType(Controle(oAssistente.pnEtapas, "btAuxiliar"), Button).PerformClick()
                Dim dtSGC = Sql("SELECT CFIMODSGC, CFISLJSGC, CFIDTISGC, CFIDVESGC FROM MXSGCCFI")
                Assert.Equal({"G", "1", Date.Today.AddDays(-9), 10}, dtSGC.Rows(0).ItemArray.Select(Function(o) If(TypeOf o Is String, CStr(o).Trim, o)).ToArray())
                Assert.Equal(2, Sql("SELECT * FROM MXISGCFI").Rows.Count)
            End Using
        Finally
            maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER = lMaster
        End Try
    End Sub

    ' Today's sales counted (USAHOJ), negative stock as zero (CZNSGC), pending purchases not deducted (ACOSGC) and
    ' no rounding to whole packages (FORVPF).
    <Fact>
    Public Sub OpcoesDoCalculo()
        DadosVendas()
        ' P2 gets stock of -5 at store 1 and P1 a sale of 10 dated today, the two inputs these
        ' options change.
        Sql("INSERT INTO MXESTCFI (CFIPROEST, CFINLJEST, CFIESTEST) VALUES ('P2', 1, -5)")
        Sql("INSERT INTO MXPEDCFI (CFICODPED, CFINLJPED, CFIDTEPED, CFISTAPED) VALUES (103, 1, CURRENT_DATE, 'Venda')")
        Sql("INSERT INTO MXITECFI (CFIPEDITE, CFINLJITE, CFIPROITE, CFIQTDITE, CFIPRCITE) VALUES (103, 1, 'P1', 10, 4)")
        Using oMain As New csPrincipal()
            Mensagens(True)
            Dim oAssistente = AbreAssistente(Of csComSugestoesReposicaoGiro)(oMain, AbreTela(Of csComAnalisarSugestoesGiro)(oMain, "Compras", "Sugestões de compras"), 1)
            With oAssistente.pnSugestaoParametros
                .edDIAPRE.mxValue = 10 : .edDIAENT.mxValue = 5
                .edUSAHOJ.mxValue = "S" : .edCZNSGC.mxValue = "S" : .edACOSGC.mxValue = "N" : .edFORVPF.mxValue = "S"
            End With
            oAssistente.pnEtapas.mxBtAvancar.PerformClick()
            Dim liItens As mxListaItens = Controle(oAssistente, "liItensSugestao")
            ' Traced with no margin: P1 sells 30 + 10 today = 40, 4 a day × 15 = 60, less 10 in
            ' stock = 50, unrounded. P2 needs 30, with its -5 taken as zero and the 8 pending not
            ' deducted, so 30.
            Assert.Equal({"P1 40 10 0 50", "P2 20 -5 0 30"}, liItens.mxDados.Rows.Cast(Of DataRow).Select(Function(r) $"{r("CFIPROISG")} {CDec(r("CFIQTVISG")):0} {CDec(r("CFIESTISG")):0} {CDec(r("CFICOMISG")):0} {CDec(r("CFIQTDISG")):0}").ToArray())
        End Using
    End Sub

    ' On the head office a store must be marked; a choice with nothing to buy is refused with its message; both keep
    ' the wizard on the stores' step, and Cancelar closes it without writing.
    <Fact>
    Public Sub RecusasECancelamento()
        DadosVendas()
        Dim lMaster = maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER
        maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER = True
        Try
            Using oMain As New csPrincipal()
                Dim aMensagens = Mensagens(True)
                Dim oAssistente = AbreAssistente(Of csComSugestoesReposicaoGiro)(oMain, AbreTela(Of csComAnalisarSugestoesGiro)(oMain, "Compras", "Sugestões de compras"), 1)
                oAssistente.pnSugestaoParametros.edDIAPRE.mxValue = 10
                ' P4 is set at both ends of the product field, and P4's stock covers its need.
                oAssistente.pnSugestaoParametros.edProdutos.mxText = "P4|P4"
                oAssistente.pnEtapas.mxBtAvancar.PerformClick()
                Dim liLojas As mxListaItens = Controle(oAssistente, "liDefLojas")
                ' With every store unmarked the advance is refused. Marking the first store lets
                ' the calculation run, which then finds nothing to replenish.
                For Each oRow As DataRow In liLojas.mxDados.Rows
                    oRow("SELECAO") = 0
                Next
                oAssistente.pnEtapas.mxBtAvancar.PerformClick()
                Assert.Equal("É necessário selecionar uma unidade de negócios!", aMensagens.Last())
                liLojas.mxDados.Rows(0)("SELECAO") = 1
                oAssistente.pnEtapas.mxBtAvancar.PerformClick()
                Assert.StartsWith("Não há produtos que necessitam de reposição de estoque", aMensagens.Last())
                Assert.Equal(2, oAssistente.pnEtapas.mxEtapa)
                oAssistente.pnEtapas.mxBtCancelar.PerformClick()
                Assert.Empty(oMain.MdiChildren.OfType(Of csComSugestoesReposicaoGiro))
                Assert.Equal(0, Sql("SELECT * FROM MXSGCCFI").Rows.Count)
            End Using
        Finally
            maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER = lMaster
        End Try
    End Sub
End Class
