Option Compare Text

Imports maxLib.maxPrincipal
Imports maxLib.maxProdutos
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Extensoes

' The sales side of the suggestion: the period's sales of each product and store, turned into the quantity to buy.
Partial Public Class csComSugestoesReposicaoGiro
    Inherits csPadraoBasico

    Partial Public Class SugestaoCompras

        ' A picked list of codes takes priority over a range ("start|end"); an open end takes the table's lowest or
        ' highest code.
        Private Sub defParametros(oEdit As mxEditCodigo_V2, cTab As String, ByRef aCodSel As List(Of Object), ByRef cCodIni As String, ByRef cCodFim As String, oDS As maxDataSetRepository)
            Dim cVazio As String = If(IsNumeric(cCodIni), "0", "")
            aCodSel = New List(Of Object)(oEdit.mxSelecao)
            If aCodSel.Count > 0 Then
                cCodIni = cVazio
                cCodFim = cVazio
                Return
            End If
            Dim aTexto As String() = (If(oEdit.mxText, "") & "|").Split("|"c)
            cCodIni = CStr(maxConv.GetNoEmpty(aTexto(0).Trim, maxConv.GetNoEmpty(oDS.mxConn.mxGetField(cTab, $"MIN(CFICOD{cTab})"), cVazio)))
            cCodFim = CStr(maxConv.GetNoEmpty(aTexto(1).Trim, maxConv.GetNoEmpty(oDS.mxConn.mxGetField(cTab, $"MAX(CFICOD{cTab})"), cVazio)))
        End Sub

        ' Computes the suggestion in memory (TempISG) for the suggestion's products, without writing it.
        Public Sub GerarMemoria()
            GetExecSugestao(0, , True)
        End Sub

        ' Computes the suggestion (ARQUIV) for the store nLoja (0: every store of aDefLojas); with lItens, also its
        ' items as shown (TempISG).
        Public Sub GetExecSugestao(nLoja As Short, Optional ByRef cMsgWait As String = "", Optional lItens As Boolean = False)
            If nLoja <> 0 Then aDefLojas = New List(Of Object) From {New Object() {nLoja}}
            CriaARQUIV()
            sugVendas(cMsgWait, False)
            If lItens Then GravaSugestao(cMsgWait, False)
        End Sub

        ' The sales of the period (Params.DATINI to DATFIM) of the chosen products and stores, one ARQUIV row per product
        ' and store, then (also for the rows of a reprocessing) the quantity to buy: the daily average times the days to
        ' order and to deliver, plus the safety margin, less the stock and (with ACOSGC) the pending purchases, in whole
        ' packages unless FORVPF. Rows without need stay only on the head office with EEDSGC.
        Private Sub sugVendas(ByRef cMsgWait As String, lReprocessar As Boolean)
            Dim aCompras As New List(Of Object())
            If Not lReprocessar Then
                cMsgWait = "Analisando vendas ..."
                Dim dtVendas As DataTable = Nothing
                oDS.mxConn.ExecuteSQL("SELECT CFIPROITE, CFINLJITE, SUM(CFIQTDITE) AS CFIQTDITE, ROUND(MXDIV(SUM(CFIPRCITE * CFIQTDITE), SUM(CFIQTDITE)), 4) AS CFIPRCITE" &
                                      " FROM MXITECFI JOIN MXPEDCFI ON CFICODPED = CFIPEDITE AND CFINLJPED = CFINLJITE" &
                                      " WHERE CFIDTEPED BETWEEN @p0 AND @p1 AND CFISTAPED IN ('Prazo','PrazP','Reser','Venda','Devol','DevPz','DevoP')" &
                                      " AND (@p2 = 0 OR CASE WHEN CFITESITE = 0 THEN 1 ELSE CFITESITE END = @p2)" &
                                      " GROUP BY CFIPROITE, CFINLJITE ORDER BY CFIPROITE, CFINLJITE", dtVendas, {Params.DATINI, Params.DATFIM, Params.ESTCOD})
                oProduto.PrepareAchaPro(dtVendas, "CFIPROITE")
                cMsgWait = "Filtrando informações ..."
                For Each oVenda As DataRow In dtVendas.Rows
                    Dim nLoja As Short = oVenda("CFINLJITE")
                    If Not lojaIsSelect(aDefLojas, nLoja) OrElse Not ConfParametro(Params.PROINI, Params.PROFIM, Params.PROSEL, oVenda("CFIPROITE")) OrElse
                       oInvalidCod.Execute("PDV;K;8;9", oVenda("CFIPROITE")) OrElse Not oProduto.AchaPro(oVenda("CFIPROITE")) OrElse Not sugFiltroLIS() Then Continue For
                    Dim oRow As DataRow = ARQUIV.NewRow
                    isgIncluir(oRow, nLoja, oDS)
                    oRow("CFIQTVITC") = oVenda("CFIQTDITE")
                    oRow("CFIPRCITC") = oVenda("CFIPRCITE")
                    oRow("CFICLGITC") = oDS.MXLISCFI.mxFieldValue("CFICLGLIS")
                    oRow("CFIPCUITC") = oDS.MXLISCFI.mxFieldValue(If(Params.TPCSGC = "1", "CFINPRLIS", "CFIPCULIS"))
                    ARQUIV.Rows.Add(oRow)
                Next
            End If

            cMsgWait = "Analisando quantidades..."
            oProduto.PrepareAchaPro(ARQUIV, "CFIPROITC")
            For Each oRow As DataRow In ARQUIV.Rows
                If Not oProduto.AchaPro(oRow("CFIPROITC")) Then Continue For
                Dim nLoja As Short = oRow("CFINLJITC"), nComprando As Decimal = 0, nPct As Decimal = 0
                Dim nEstoque As Decimal = mxEstoque.EstCampo("EST", nLoja, Params.ESTCOD)
                Dim nNecessidade As Decimal = CDec(CDec(oRow("CFIQTVITC")).mxDiv(Params.DIAVEN) * (Params.DIAPRE + Params.DIAENT)).Percent(Params.MGSSGC, False)
                Dim nQtde As Decimal = Ceiling(nNecessidade.mxRound(maxEmbalagens.CasasDecimais(oDS.MXLISCFI.mxFieldValue("CFIEMBLIS"))) - If(Params.CZNSGC = "S", Math.Max(nEstoque, 0), nEstoque))
                If nQtde > 0 AndAlso Params.ACOSGC = "S" AndAlso isgCompraPendente(nLoja, nQtde, nComprando, aCompras, oDS, "N") Then nQtde = 0
                If nQtde > 0 AndAlso Not sugEmbFechada(Params.FORVPF, nQtde, nPct, oDS.MXLISCFI.mxFieldValue("CFIPCTLIS")) Then nQtde = 0
                oRow("CFIQTDITC") = Math.Max(nQtde, 0)
                oRow("CFIESTITC") = nEstoque
                oRow("CFIMINITC") = mxEstoque.EstCampo("MIN", nLoja, Params.ESTCOD)
                oRow("CFICOMITC") = nComprando
                oRow("CFIPCTITC") = nPct
                oRow("CFIFORITC") = DefineFOR(oRow)
                oRow("CFIFFOITC") = If(oDS.MXFORCFI.mxSeekLocate({"CFICODFOR"}, {oRow("CFIFORITC")}), oDS.MXFORCFI.mxFieldValue("CFIFANFOR"), "")
            Next
            If Not (maxSTD.CNX_MASTER AndAlso Params.EEDSGC = "S") Then ARQUIV.dtDeleteRow(Function(r) r("CFIQTDITC") <= 0)
            ARQUIV.AcceptChanges()
            sugMsgCompras(aCompras)
        End Sub

        ' Whether the rest of the product's rows from row i are still to be summed (the same product).
        Private Function sugMenor(i As Integer, cProduto As String) As Boolean
            Return i < ARQUIV.Rows.Count AndAlso ARQUIV.Rows(i)("CFIPROITC") = cProduto
        End Function

        ' Fills a row of ARQUIV with the current product of MXLISCFI for the store.
        Private Sub isgIncluir(oRowTMP As DataRow, nLoja As Short, oDS As maxDataSetRepository)
            With oDS.MXLISCFI
                oRowTMP("CFINLJITC") = nLoja
                oRowTMP("CFIPROITC") = .mxFieldValue("CFICODLIS")
                oRowTMP("CFIDESITC") = .mxFieldValue("CFIDESLIS")
                oRowTMP("CFIEMBITC") = .mxFieldValue("CFIEMBLIS")
                oRowTMP("CFIFABITC") = .mxFieldValue("CFIFABLIS")
                oRowTMP("CFITRIITC") = .mxFieldValue("CFITRCLIS")
                oRowTMP("CFIPRCITC") = .mxFieldValue("CFINPRLIS")
                oRowTMP("CFIDSCITC") = .mxFieldValue("CFINDSLIS")
                oRowTMP("CFIDS1ITC") = .mxFieldValue("CFIND1LIS")
                oRowTMP("CFIDS2ITC") = .mxFieldValue("CFIND2LIS")
                oRowTMP("CFIIPIITC") = .mxFieldValue("CFINIPLIS")
                oRowTMP("CFIRICITC") = .mxFieldValue("CFIRICLIS")
                oRowTMP("CFIICMITC") = If(foundStr(Subs(.mxFieldValue("CFITRILIS"), 2, 1), "16"), 18, .mxFieldValue("CFINICLIS"))
                oRowTMP("CFIRSTITC") = .mxFieldValue("CFIRSCLIS")
                oRowTMP("CFIMVAITC") = .mxFieldValue("CFIMVCLIS")
            End With
        End Sub

        ' Deducts the product's open purchases (ordered less received, item not closed, order not cancelled) of the
        ' store (of every store with consolidated buying on the head office) from nRepos, listing them in aLista; gives
        ' whether they cover the need.
        Private Function isgCompraPendente(nLoja As Short, ByRef nRepos As Decimal, ByRef nQtdCom As Decimal, ByRef aLista As List(Of Object()), oDS As maxDataSetRepository, cCONCOM As String) As Boolean
            nQtdCom = 0
            If Not maxSTD.USA_COMPRA OrElse maxCFG.CFIICOCTR <> "N" Then Return False
            Dim dtCompras As DataTable = Nothing
            Dim lTodas As Boolean = maxSTD.CNX_MASTER AndAlso cCONCOM = "S"
            oDS.mxConn.ExecuteSQL("SELECT CFIQTDITC - CFIQTRITC AS CFIQTDITC, CFIPEDITC, CFINLJITC FROM MXITCCFI" &
                                  " LEFT OUTER JOIN MXCOMCFI ON CFICODCOM = CFIPEDITC AND CFINLJCOM = CFINLJITC" &
                                  " WHERE CFIPROITC = @p0 AND COALESCE(CFISTACOM, '') <> 'Cance' AND TRIM(CFISTAITC) = '' AND CFIQTDITC - CFIQTRITC > 0" &
                                  If(lTodas, "", " AND CFINLJITC = @p1"), dtCompras, {oDS.MXLISCFI.mxFieldValue("CFICODLIS"), nLoja})
            For Each oRow As DataRow In dtCompras.Rows
                aLista?.Add(New Object() {oDS.MXLISCFI.mxFieldValue("CFICODLIS"), oRow("CFIPEDITC"), oRow("CFINLJITC"), oRow("CFIQTDITC")})
                nQtdCom += oRow("CFIQTDITC")
            Next
            nRepos = Math.Max(nRepos - nQtdCom, 0)
            Return nRepos = 0
        End Function

        ' With FORVPF "N", rounds nRepos up to whole packages of nQtdPct (one package at least); gives whether there is
        ' a quantity to buy.
        Private Function sugEmbFechada(FORVPF As String, ByRef nRepos As Decimal, ByRef nDefPct As Decimal, nQtdPct As Decimal) As Boolean
            nDefPct = 0
            If FORVPF = "N" Then
                nDefPct = nQtdPct
                Dim nResto As Decimal = If(nDefPct <> 0, nRepos Mod nDefPct, 0)
                If nRepos > nDefPct Then
                    nRepos -= nResto
                    If nResto > 0 Then nRepos += nDefPct
                Else
                    nRepos = nDefPct
                End If
            End If
            Return nRepos > 0
        End Function

        ' The purchases already made that the suggestion deducts, as the message shown with it.
        Private Sub sugMsgCompras(aCompraPendente As List(Of Object()))
            If aCompraPendente.Count = 0 Then Return
            Dim cRetorno As New Text.StringBuilder("As seguintes compras já foram realizadas;e serão abatidas desta sugestão:;;")
            For Each aItem As Object() In aCompraPendente
                cRetorno.Append($"{aItem(0)} - Pedido {CInt(aItem(1)):00000} - Loja {CInt(aItem(2)):000} - Qtde {FormatNumber(aItem(3))};")
            Next
            mxRetornoMsg = cRetorno.ToString
        End Sub
    End Class
End Class
