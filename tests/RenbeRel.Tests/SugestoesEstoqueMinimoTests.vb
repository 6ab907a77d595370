Imports maxUtilitarios.Componentes.Configuracoes
Imports RenbeRel

' The minimum-stock suggestion (csComSugestoesOld), opened by Incluir on the suggestions list for its option 0.
Partial Public Class SugestoesComprasTests

    ' Four on-line stores (3 the warehouse); P1 in packages of 12 with a purchase of 8 pending in store 1, P2 short in
    ' store 1 and over in store 2, P3 well stocked, P5 short and of group X; store 4 short of P1.
    Private Sub DadosMinimo()
        Sql("DELETE FROM MXSGCCFI; DELETE FROM MXISGCFI; DELETE FROM MXLOJCFI; DELETE FROM MXGRPCFI; DELETE FROM MXFABCFI; DELETE FROM MXIFOCFI; " &
            "DELETE FROM MXLISCFI; DELETE FROM MXESTCFI; DELETE FROM MXCOMCFI; DELETE FROM MXITCCFI")
        Sql("INSERT INTO MXLOJCFI (CFICODLOJ, CFINOMLOJ, CFIFANLOJ, CFIONLLOJ, CFIPAELOJ, CFIDEPLOJ) VALUES (1, 'LOJA UM', 'UM', 'S', 1, ''), " &
            "(2, 'LOJA DOIS', 'DOIS', 'S', 2, ''), (3, 'DEPOSITO', 'DEP', 'S', 3, 'S'), (4, 'LOJA QUATRO', 'QUATRO', 'S', 4, '')")
        Sql("INSERT INTO MXIFOCFI (CFICPRIFO, CFICFOIFO) VALUES ('P2', 50)")
        Sql("INSERT INTO MXLISCFI (CFICODLIS, CFIDESLIS, CFIEMBLIS, CFIGRPLIS, CFIFORLIS, CFIPCTLIS) VALUES ('P1', 'ARROZ', 'UN', 'G1', 40, 12), " &
            "('P2', 'FEIJAO', 'UN', 'G1', 0, 0), ('P3', 'SAL', 'UN', 'G2', 0, 0), ('P5', 'OLEO', 'UN', 'X', 0, 0)")
        Sql("INSERT INTO MXESTCFI (CFIPROEST, CFINLJEST, CFIESTEST, CFIMINEST, CFIMAXEST) VALUES ('P1', 1, 10, 40, 60), ('P2', 1, 0, 10, 0), " &
            "('P2', 2, 16, 10, 0), ('P3', 1, 50, 10, 100), ('P5', 1, 0, 10, 0), ('P1', 4, 0, 20, 0)")
        Sql("INSERT INTO MXCOMCFI (CFICODCOM, CFINLJCOM, CFISTACOM) VALUES (900, 1, 'Digit')")
        Sql("INSERT INTO MXITCCFI (CFIPEDITC, CFINLJITC, CFIPROITC, CFIQTDITC) VALUES (900, 1, 'P1', 8)")
    End Sub

    ' Runs a minimum-stock suggestion opened from the menu (lMaster: on the head office's connection) with oPasso.
    Private Sub EstoqueMinimo(lMaster As Boolean, oPasso As Action(Of csComSugestoesOld, csComAnalisarSugestoesGiro, List(Of String)))
        Dim lAntes As Boolean = maxSTD.CNX_MASTER
        maxSTD.CNX_MASTER = lMaster
        Try
            Using oMain As New csPrincipal()
                Dim aMensagens = Mensagens(True)
                Dim oTela = AbreTela(Of csComAnalisarSugestoesGiro)(oMain, "Compras", "Sugestões de compras")
                oPasso(AbreAssistente(Of csComSugestoesOld)(oMain, oTela, 0), oTela, aMensagens)
            End Using
        Finally
            maxSTD.CNX_MASTER = lAntes
        End Try
    End Sub

    Private Function Itens(oForm As csComSugestoesOld) As String
        Dim liItens As mxListaItens = Controle(oForm, "liItensSugestao")
        Return String.Join(" ", liItens.mxDados.Rows.Cast(Of DataRow).Select(Function(r) $"{r("CFINLJISG")}:{r("CFIPROISG")}={CDec(r("CFIQTDISG")):0}"))
    End Function

    ' Days to order 0 refused; groups G1 to G2 (P5 left out, and named); store 4 unmarked; for 30 days P1 40 - 10 in
    ' stock - 8 pending = 22, in whole packages 24, and P2 10 short less the 6 store 2 has over = 4; written and listed.
    <Fact>
    Public Sub EstoqueMinimoConfereParametrosCalculaEGrava()
        DadosMinimo()
        EstoqueMinimo(True, Sub(oForm, oTela, aMensagens)
                                Assert.Equal("scEST", oForm.Name)
                                oForm.pnEtapas.mxBtAvancar.PerformClick()
                                Assert.Equal(1, oForm.pnEtapas.mxEtapa)
                                Assert.Equal("Campo obrigatório.", oForm.edDIAPRE.mxMsgError)
                                oForm.edDIAPRE.mxValue = 30 : oForm.edFORVPF.mxValue = "N" : oForm.edGrupos.mxText = "G1|G2"
                                oForm.pnEtapas.mxBtAvancar.PerformClick()
                                Dim liLojas As mxListaItens = Controle(oForm, "liDefLojas")
                                Assert.Equal({1, 2, 3, 4}, liLojas.mxDados.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("CFICODLOJ"))).ToArray())
                                liLojas.mxGrid.CurrentCell = liLojas.mxGrid.Rows(3).Cells("CFICODLOJ")
                                liLojas.CurrentRowMarcaDesmarcaSelecao()
                                oForm.pnEtapas.mxBtAvancar.PerformClick()
                                Assert.Equal(3, oForm.pnEtapas.mxEtapa)
                                Assert.Equal("1:P1=24 1:P2=4", Itens(oForm))
                                Assert.Equal(3, aMensagens.Count)
                                Assert.Contains("P1 - Pedido 00900 - Loja 001", aMensagens(0))
                                Assert.EndsWith("^X^", aMensagens(1))
                                Assert.Equal("Sugestão de compras gerada com sucesso!", aMensagens(2))
                                CType(Controle(oForm.pnEtapas, "btAuxiliar"), Button).PerformClick()
                                Dim dtSGC = Sql("SELECT * FROM MXSGCCFI")
                                Assert.Equal({"1", "E", "Digit", "N"}, {"CFINLJSGC", "CFIMODSGC", "CFISTASGC", "CFICCGSGC"}.Select(Function(c) CStr(dtSGC.Rows(0)(c)).Trim).ToArray())
                                Assert.Equal("P1=24/8/40 P2=4/0/50", String.Join(" ", Sql("SELECT CFIPROISG, CFIQTDISG, CFICOMISG, CFIFORISG FROM MXISGCFI WHERE CFISGCISG = @p0 ORDER BY 1",
                                    dtSGC.Rows(0)("CFICODSGC")).Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}={CDec(r(1)):0}/{CDec(r(2)):0}/{r(3)}")))
                                Assert.Equal(dtSGC.Rows(0)("CFICODSGC"), oTela.grPrincipal.Rows(0).Cells("CFICODSGC").Value)
                            End Sub)
    End Sub

    ' Centralised buying: the buying store must be given (not 0 or 999) and be a warehouse; the suggestion is then one,
    ' under it, of the stores' needs summed (P1 30 + 20 of store 4 = 50, in packages 60; none pending in store 3).
    <Fact>
    Public Sub EstoqueMinimoCompraCentralizadaNoDeposito()
        DadosMinimo()
        EstoqueMinimo(True, Sub(oForm, oTela, aMensagens)
                                oForm.edDIAPRE.mxValue = 30 : oForm.edFORVPF.mxValue = "N" : oForm.edCONCOM.mxValue = "S"
                                For Each oCaso In {Tuple.Create(0, "Campo obrigatório."), Tuple.Create(999, "Campo obrigatório."), Tuple.Create(2, "A unidade de negócios selecionada não é um depósito.")}
                                    oForm.edLOJCOM.mxValue = oCaso.Item1
                                    oForm.pnEtapas.mxBtAvancar.PerformClick()
                                    Assert.Equal(1, oForm.pnEtapas.mxEtapa)
                                    Assert.Equal(oCaso.Item2, oForm.edLOJCOM.mxMsgError)
                                Next
                                oForm.edLOJCOM.mxValue = 3
                                oForm.pnEtapas.mxBtAvancar.PerformClick()
                                oForm.pnEtapas.mxBtAvancar.PerformClick()
                                Assert.Equal("3:P1=60 3:P2=4 3:P5=10", Itens(oForm))
                                Dim dtSGC = Sql("SELECT CFINLJSGC, CFICCGSGC FROM MXSGCCFI")
                                Assert.Equal("3 S", String.Join(" ", dtSGC.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)} {r(1)}")))
                            End Sub)
    End Sub

    ' On a store's own connection (no stores step): the mean of minimum and maximum (P1 (40 + 60) / 2 - 10 - 8 = 32), only
    ' products below their minimum (not P3), and the pending item of P1 in an earlier suggestion made inactive.
    <Fact>
    Public Sub EstoqueMinimoMediaAbaixoDoMinimoSubstituiItemPendente()
        DadosMinimo()
        Sql("INSERT INTO MXSGCCFI (CFICODSGC, CFINLJSGC, CFISTASGC, CFIMODSGC) VALUES (5, 1, 'Digit', 'E')")
        Sql("INSERT INTO MXISGCFI (CFISGCISG, CFINLJISG, CFIPROISG, CFIQTDISG) VALUES (5, 1, 'P1', 7)")
        EstoqueMinimo(False, Sub(oForm, oTela, aMensagens)
                                 oForm.edDIAPRE.mxValue = 30 : oForm.edTIPCAL.mxSelectedIndex = 2 : oForm.edSITEST.mxSelectedIndex = 1
                                 oForm.pnEtapas.mxBtAvancar.PerformClick()
                                 Assert.Equal(3, oForm.pnEtapas.mxEtapa)
                                 Assert.Equal("1:P1=32 1:P2=5 1:P5=5", Itens(oForm))
                                 Assert.Equal("I", Sql("SELECT CFISTAISG FROM MXISGCFI WHERE CFISGCISG = 5").Rows(0)(0))
                                 Assert.Equal("3A", String.Concat(Sql("SELECT CFIFCASGC, CFISITSGC FROM MXSGCCFI WHERE CFICODSGC = 6").Rows(0).ItemArray))
                             End Sub)
    End Sub
End Class
