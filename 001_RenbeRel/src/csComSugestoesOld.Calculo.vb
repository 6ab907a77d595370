' Builds purchase-suggestion rows in ARQUIV in two ways. sugMinimo works product by product from
' the product list, sizing each store's need from its minimum or maximum stock scaled to a
' coverage period. sugVendas walks the orders in a date window and sums the quantities sold per
' product, description, package and store. Both read their settings from the Tag values of
' Sender's edit fields and the shared filters ESTCOD and aDefLojas, and each kept quantity must
' pass isgCompraPendente and sugEmbFechada. A store that gets a row is added once to aLojas with
' its upper-cased name, and only sugMinimo can return False early.
Option Compare Text

Imports maxLib.maxProdutos
Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.Configuracoes


Partial Public Class csComSugestoesOld
    Inherits csPadraoBasico


    Partial Private Class SugestaoCompras

        '*************************************************************************: PROPRIEDADES INTERNAS 

        '*************************************************************************: PROPRIEDADES DE RESULTADO


#Region "Parameters"

        ''' <summary>
        ''' Realiza sugestão de compras através do estoque MÍNIMO
        ''' </summary>
        Public Function sugMinimo(ByRef cMsgWait As String) As Boolean

            ' Passed to every isgCompraPendente call and shown by sugMsgCompras once all products
            ' are processed.
            Dim aAbaDesti As New List(Of Object())
            Dim aCompras As List(Of Object())
            Dim dtVenda As DataTable = Nothing
            ' Coverage days that scale the 30-day base. When edCLGPRO is "N" it is set once to
            ' delivery plus edDIAPRE days, and the class branch resets it per product. Otherwise
            ' it stays 0, which turns every suggestion into minus the stock.
            Dim nCobEstoque As Integer = 0                      ' ## Sem cobertura de estoque
            Dim nLoja, nLSCOM As Short
            Dim nQtdeMin, nTotEst, nSOLICI, nQtdeSol, nQtdeSug, nQtdeCom, nPctSug As Decimal

            nQtdeCom = 0
            nPctSug = 0

            With Sender
                ' Rebuilt on each run, so it lists only stores that received a suggestion row in
                ' this run.
                aLojas = New List(Of Object)()

                '## Definie a cobertura apenas para produtos novo
                If CStr(.edCLGPRO.Tag) = "N" Then nCobEstoque = .edDIAENT.Tag + .edDIAPRE.Tag

                '## Se for trazido apenas os produtos vendidos, os produtos sem vendas não serão trazidos
                If .edDIAVEN.Tag > 0 Then
                    cMsgWait = "Analisando vendas..."
                    ' Collects each product/store pair found in an order dated within the last
                    ' edDIAVEN days. Later, when a sales window is set, a product is evaluated for
                    ' a store only if the pair is here.
                    .oDS.mxConn.ExecuteSQL(
                        "SELECT DISTINCT CFIPROITE, CFINLJITE" _
                        & " FROM MXITECFI LEFT OUTER JOIN MXPEDCFI ON CFICODPED = CFIPEDITE AND CFINLJPED = CFINLJITE " _
                        & String.Format("WHERE CFIDTEPED BETWEEN CURRENT_DATE - {0} AND CURRENT_DATE", .edDIAVEN.Tag),
                        dtVenda)

                    ' An empty sales result ends the run with a message in cMsgErro before any
                    ' product is read.
                    If Not dtVenda.ContemDados() Then
                        .cMsgErro = "Não há produtos vendidos no período informado!"
                        Return False
                    End If
                End If

                '### Acha produtos entre o inicio e fim do filtro
                If PROSEL.Count > 0 Then
                    ' With an explicit selection, the product list is sought by its codes.
                    ' Otherwise it is sought by the PROINI to PROFIM code range.
                    .oDS.MXLISCFI.mxSeek(String.Format("CFICODLIS IN ('{0}')", String.Join("','", Sender.edProdutos.mxSelecao.AsEnumerable)))
                Else
                    .oDS.MXLISCFI.mxSeek(String.Format("CFICODLIS BETWEEN '{0}' AND '{1}'", PROINI, PROFIM))
                End If

                cMsgWait = "Filtrando informações ..."      ' ## Define a informação do aguardo
                ' Each path through the loop body ends in mxSkip, either before a Continue Do or
                ' at the bottom. A path without it would reread the same record forever.
                Do While Not .oDS.MXLISCFI.mxEof

                    ' Codes matching the patterns given to oInvalidCod are skipped without
                    ' evaluation.
                    If oInvalidCod.Execute("PDV;8;9;K") Then
                        .oDS.MXLISCFI.mxSkip()
                        Continue Do
                    End If

                    '## Verifica o grupo do produto
                    If sugFiltroLIS() = False Then                  '## Verifica se o produto é o produto vendido?
                        .oDS.MXLISCFI.mxSkip()
                        Continue Do
                    End If

                    '## Calcula o total da compra para o dia
                    If CStr(.edCLGPRO.Tag) = "S" Then

                        ' Only classes A, B and C go on, and a class whose day setting is 0 is
                        ' excluded entirely. String.Contains compares ordinally, while the = tests
                        ' and Select Case below follow Option Compare Text.
                        If "ABC".Contains(.oDS.MXLISCFI.mxFieldValue("CFICLGLIS")) = False Then
                            .oDS.MXLISCFI.mxSkip()
                            Continue Do
                        ElseIf .edDIACLA.Tag = 0 AndAlso .oDS.MXLISCFI.mxFieldValue("CFICLGLIS") = "A" Then
                            .oDS.MXLISCFI.mxSkip()
                            Continue Do
                        ElseIf .edDIACLB.Tag = 0 AndAlso .oDS.MXLISCFI.mxFieldValue("CFICLGLIS") = "B" Then
                            .oDS.MXLISCFI.mxSkip()
                            Continue Do
                        ElseIf .edDIACLC.Tag = 0 AndAlso .oDS.MXLISCFI.mxFieldValue("CFICLGLIS") = "C" Then
                            .oDS.MXLISCFI.mxSkip()
                            Continue Do
                        End If

                        ' For classified products, coverage is delivery days plus the class's own
                        ' days. For example, edDIAENT 10 and edDIACLB 20 give 30 days for a class
                        ' B product.
                        nCobEstoque = CInt(.edDIAENT.Tag)

                        Select Case .oDS.MXLISCFI.mxFieldValue("CFICLGLIS")
                            Case "A"
                                nCobEstoque += .edDIACLA.Tag

                            Case "B"
                                nCobEstoque += .edDIACLB.Tag

                            Case "C"
                                nCobEstoque += .edDIACLC.Tag
                        End Select

                    End If


                    '## Avalia se tem compras para o produto nas lojas ERP
                    aCompras = New List(Of Object())

                    ' aCompras holds one entry per store as {store, suggested qty, nLSCOM, stock,
                    ' base qty}, or one merged entry when edCONCOM is not "N". The loop covers
                    ' each connection in master mode and runs once with the local store otherwise.
                    For i As Integer = 0 To If(maxSTD.CNX_MASTER, DirectCast(.mxConn.sndConnections, List(Of Object())).Count - 1, 0)

                        nLSCOM = 0

                        '## Pega o codigo da loja de acordo com a conexão (Banco de dados MASTER)
                        If maxSTD.CNX_MASTER Then

                            '## Pega o codigo da Loja
                            nLoja = CShort(DirectCast(.mxConn.sndConnections, List(Of Object()))(i)(0))

                            ' Stores left out of aDefLojas contribute nothing, not even surplus
                            ' stock.
                            If lojaIsSelect(aDefLojas, nLoja) = False Then Continue For

                            .oDS.MXLOJCFI.mxSeek({"CFICODLOJ"}, {CObj(nLoja)})

                            If .edCONCOM.Tag = "N" Then
                                ' In per-store mode, the store's CFIPAELOJ value becomes the sort
                                ' key for the distribution below. In merged mode it stays 0.
                                nLSCOM = .oDS.MXLOJCFI.mxFieldValue("CFIPAELOJ")
                            End If

                        Else
                            nLoja = maxCFG.CFINLJCTR
                        End If

                        '## Caso tenha vendas, só calcula o estoque e mínimo dos produtos que tenham sido vendidos no período
                        If .edDIAVEN.Tag > 0 Then
                            ' Pairs absent from the recent-sales table are skipped, so they add
                            ' neither need nor surplus.
                            If dtVenda.Select(String.Format("CFIPROITE = '{0}' AND CFINLJITE = {1}",
                                        .oDS.MXLISCFI.mxFieldValue("CFICODLIS"),
                                        nLoja)).Count = 0 Then Continue For
                        End If

                        '## Calcula o estoque total do produto
                        nTotEst = .mxEstoque.EstCampo("EST", nLoja, ESTCOD)

                        '## Verifica se o estoque minimo da loja é zero
                        nQtdeMin = .mxEstoque.EstCampo("MIN", nLoja, ESTCOD)

                        '## Calcula o estoque máximo da loja
                        Select Case .edTIPCAL.Tag.ToString.Substring(0, 1)
                            ' The base quantity comes from edTIPCAL's first character. 1 uses the
                            ' minimum, 2 the maximum, and 3 the integer part of their mean (min 10
                            ' and max 25 give 17). Anything else gives 0.
                            Case "1"
                                nSOLICI = nQtdeMin

                            Case "2"
                                nSOLICI = CDec(.mxEstoque.EstCampo("MAX", nLoja, ESTCOD))

                            Case "3"
                                nSOLICI = Int((nQtdeMin + .mxEstoque.EstCampo("MAX", nLoja, ESTCOD)) / 2)

                            Case Else
                                nSOLICI = 0
                        End Select

                        ' Keeps the unscaled base, which is later written to the row's minimum
                        ' column.
                        nQtdeSol = nSOLICI                                  ' ## Armazena o valor da sugestão

                        ' When edSITEST is "A" (Abaixo do minimo), only stores below their minimum are suggested;
                        ' otherwise every store is evaluated.
                        If Not CStr(.edSITEST.Tag).StartsWith("A") OrElse nTotEst < nQtdeMin Then

                            '## Calcula o estoque da sugestão de acordo com o periodo (estoque para 30 dias)
                            nSOLICI = (nSOLICI / 30) * nCobEstoque
                            ' The base is read as a 30-day figure and scaled to the coverage. It
                            ' is then rounded to the package's decimals, reduced by stock and
                            ' raised to a whole number. For example, base 60, coverage 15 and
                            ' stock 12 give 30 and a suggestion of 18. Stock above the scaled base
                            ' gives a negative value, which counts as surplus below.
                            nQtdeSug = Ceiling(mxRound(nSOLICI, maxEmbalagens.CasasDecimais(.oDS.MXLISCFI.mxFieldValue("CFIEMBLIS"))) - nTotEst)

                            If .edCONCOM.Tag = "N" Then
                                aCompras.Add({nLoja, nQtdeSug, nLSCOM, nTotEst, nQtdeSol})
                            Else

                                If aCompras.Count = 0 Then
                                    ' Merged mode files all stores under the edLOJCOM store. The
                                    ' first accepted store creates the entry, and later ones add
                                    ' their suggestion, stock and base to it, so needs and
                                    ' surpluses net out in the total.
                                    aCompras.Add({.edLOJCOM.Tag, nQtdeSug, nLSCOM, nTotEst, nQtdeSol})
                                Else
                                    aCompras(0)(1) += nQtdeSug
                                    aCompras(0)(3) += nTotEst
                                    aCompras(0)(4) += nQtdeSol
                                End If

                            End If

                        End If

                    Next

                    '## Verifica sugestao de compra
                    If aTotal(aCompras, 1) > 0 Then
                        ' Nothing is written for the product unless aTotal over the
                        ' suggested-quantity column is positive.
                        Dim nTransf As Decimal = 0

                        '## Transfere abastecimento da matriz para filiais
                        For i As Integer = 0 To aCompras.Count - 1
                            ' Negative suggestions are stores holding more than their target, and
                            ' their excess is pooled as movable stock. For example, entries -5 and
                            ' -3 give nTransf 8.
                            If CDec(aCompras(i)(1)) < 0 Then
                                nTransf += Math.Abs(aCompras(i)(1))
                            End If
                        Next

                        '## Reordena o array para atender aqueles que estão sem estoque
                        aCompras.Sort(Function(x, y) If(x(2) < y(2), -1, If(x(2) > y(2), 1, 0)))

                        '## Direciona a quantidade que as filiais estão precisando
                        For i As Integer = 0 To aCompras.Count - 1

                            ' Entries are now in ascending nLSCOM order, so stores with a lower
                            ' value draw from the pool first.
                            nLoja = aCompras(i)(0)
                            nQtdeSug = CDec(aCompras(i)(1))

                            If nQtdeSug > 0 Then

                                ' Each need is covered from the pool first. With nTransf 8, a need
                                ' of 6 drops to 0 and leaves 2, then a need of 10 drops to 8 and
                                ' empties the pool. A need equal to the pool takes the Else branch
                                ' and ends at 0.
                                If nTransf > nQtdeSug Then
                                    nTransf -= nQtdeSug
                                    nQtdeSug = 0

                                Else '## As lojas precisam mais que a matriz

                                    nQtdeSug -= nTransf
                                    nTransf = 0
                                End If

                                ' A remaining need must still pass the pending-purchase check and
                                ' the package check for edFORVPF. nQtdeCom and nPctSug are passed
                                ' to these calls and written to the row. They are zeroed once per
                                ' run, not per product.
                                If nQtdeSug > 0 AndAlso Not isgCompraPendente(nLoja, nQtdeSug, nQtdeCom, aAbaDesti) _
                                        AndAlso sugEmbFechada(.edFORVPF.Tag, nQtdeSug, nPctSug) Then

                                    ' The store's name is looked up only the first time it
                                    ' receives a row.
                                    If aScan(aLojas, 0, nLoja) = -1 Then
                                        aLojas.Add({nLoja, .oDS.mxConn.mxGetField("LOJ", "CFINOMLOJ", String.Format("CFICODLOJ = {0}", nLoja), "", Nothing).ToString.ToUpper})
                                    End If

                                    '## Inclui o item na tabela de Sugestão de compra
                                    Dim dtRow = ARQUIV.NewRow

                                    '## Alimenta a tabela com os itens da sugestão
                                    isgIncluir(dtRow, nLoja)

                                    ' The quantity is the net after transfers, while stock and
                                    ' minimum come from the entry, so they are summed figures in
                                    ' merged mode.
                                    dtRow("CFIQTDITC") = nQtdeSug
                                    dtRow("CFIESTITC") = aCompras(i)(3)
                                    dtRow("CFIMINITC") = aCompras(i)(4)
                                    dtRow("CFICOMITC") = nQtdeCom
                                    dtRow("CFIPCTITC") = nPctSug
                                    dtRow("CFICLGITC") = .oDS.MXLISCFI.mxFieldValue("CFICLGLIS")
                                    ARQUIV.Rows.Add(dtRow)

                                End If

                            End If

                        Next

                    End If

                    .oDS.MXLISCFI.mxSkip()
                Loop

            End With

            '## Visualiza as diferenças entre os programas
            sugMsgCompras(aAbaDesti)

            ' Reached after all products, even when no row was added.
            Return True

        End Function

        ''' <summary>
        ''' Realiza sugestão de compras através das VENDAS
        ''' </summary>
        Public Function sugVendas(ByRef cMsgWait As String) As Boolean

            Dim aAbaDesti As New List(Of Object())
            Dim vlDiasAbs, nQtdeSug, nQtdeCom, nPctSug As Decimal
            Dim dDATINI As Date, cABAEST As String
            Dim nLoja As Short
            Dim nPos As Integer
            Dim dtTemp As DataTable

            nQtdeCom = 0
            nPctSug = 0

            With Sender
                aLojas = New List(Of Object)()

                ' edDATBAS closes the sales window, and the start is moved back from it below.
                dDATINI = .edDATBAS.Tag


                '## Alimenta as variáveis de filtro

                '## Período de vendas
                If CStr(.edCLGPRO.Tag) = "N" Then
                    ' For new products, the window spans edDIAPRE days before the base date.
                    dDATINI = DateAdd(DateInterval.Day, CDbl(.edDIAPRE.Tag * -1), dDATINI)

                Else

                    '## Armazena o menor dia de venda
                    vlDiasAbs = Math.Max(.edDIACLA.Tag, .edDIACLB.Tag)
                    vlDiasAbs = Math.Max(.edDIACLC.Tag, vlDiasAbs)

                    ' Uses the widest of the three class periods so one pass over the orders
                    ' serves every class. With A 30, B 60 and C 90, the window starts 90 days
                    ' back, and each class is narrowed to its own period per item.
                    dDATINI = DateAdd(DateInterval.Day, CDbl(-vlDiasAbs), dDATINI)
                End If

                ' Orders are read in CFIDTEPED order from the start date. This ordering lets the
                ' loop stop at the first order after edDATBAS.
                .oDS.MXPEDCFI.mxSeek(String.Format("CFIDTEPED >= '{0}'", CStr(DToS(dDATINI))), "CFIDTEPED")

                cMsgWait = "Filtrando informações ..."      ' ## Define a informação do aguardo
                Do While Not .oDS.MXPEDCFI.mxEof AndAlso .oDS.MXPEDCFI.mxFieldValue("CFIDTEPED") <= .edDATBAS.Tag

                    '## Verifica filtro de vendas
                    If sugFiltroPED(aDefLojas) = False Then
                        ' Orders rejected by sugFiltroPED for the chosen stores are skipped.
                        .oDS.MXPEDCFI.mxSkip()
                        Continue Do
                    End If

                    '## Exec. SQL para trazer os itens vendidos pois pode haver itens do mesmo produto que não tenha sido vendidos
                    For Each pRow As DataRow In csSqlItens(.oDS.MXPEDCFI, "ITE", Nothing, -32768, Nothing,
                                                           If(ESTCOD = 0, "", String.Format("CASE WHEN CFITESITE = 0 THEN {0} ELSE CFITESITE END = {1}", 1S, ESTCOD))).Rows
                        ' Each item row from csSqlItens is reached by its SR_RECNO. When ESTCOD is
                        ' non-zero, only items whose CFITESITE equals it are fetched, with 0
                        ' counted as 1.
                        .oDS.MXITECFI.mxGoTo(pRow("SR_RECNO"))
                        ' The returned rows hold the product code in column 0, description and
                        ' package in 1 and 2, and the sold quantity in 3.
                        dtTemp = sugItensPED()

                        ' Without a master connection, every sale is filed under the local store.
                        nLoja = If(maxSTD.CNX_MASTER, .oDS.MXITECFI.mxFieldValue("CFINLJITE"), maxCFG.CFINLJCTR)

                        For i As Integer = 0 To dtTemp.Rows.Count - 1

                            If sugFiltroITE(dtTemp(i)) Then

                                '## Verifica o grupo do produto
                                If CStr(.edCLGPRO.Tag) = "S" Then

                                    If "ABC".Contains(.oDS.MXLISCFI.mxFieldValue("CFICLGLIS")) = False Then Continue For
                                    ' Each class counts only orders inside its own period before
                                    ' edDATBAS, and a class with 0 days is dropped. With A set to
                                    ' 30 and C to 90, an order 45 days old counts for a class C
                                    ' product but not for a class A one.
                                    If .oDS.MXLISCFI.mxFieldValue("CFICLGLIS") = "A" AndAlso
                                            (.edDIACLA.Tag = 0 OrElse .oDS.MXPEDCFI.mxFieldValue("CFIDTEPED") < .edDATBAS.Tag - .edDIACLA.Tag) Then Continue For
                                    If .oDS.MXLISCFI.mxFieldValue("CFICLGLIS") = "B" AndAlso
                                            (.edDIACLB.Tag = 0 OrElse .oDS.MXPEDCFI.mxFieldValue("CFIDTEPED") < .edDATBAS.Tag - .edDIACLB.Tag) Then Continue For
                                    If .oDS.MXLISCFI.mxFieldValue("CFICLGLIS") = "C" AndAlso
                                            (.edDIACLC.Tag = 0 OrElse .oDS.MXPEDCFI.mxFieldValue("CFIDTEPED") < .edDATBAS.Tag - .edDIACLC.Tag) Then Continue For
                                End If

                                ' Builds the key of the product's accumulation row from the code,
                                ' the store in master mode, and description plus package.
                                cABAEST = String.Format("CFIPROITC = '{0}'", dtTemp(i)(0))
                                If maxSTD.CNX_MASTER Then cABAEST &= String.Format(" AND CFINLJITC = {0}", .oDS.MXITECFI.mxFieldValue("CFINLJITE"))


                                ' For codes flagged by the "Z0" or "K" checks, description and
                                ' package come from the sold item row. Otherwise they come from
                                ' the current product list record.
                                If oInvalidCod.Execute("Z0", dtTemp(i)(0)) OrElse oInvalidCod.Execute("K", .oDS.MXITECFI.mxFieldValue("CFIPROITE")) Then
                                    cABAEST &= String.Format(" AND CFIDESITC = '{0}' AND CFIEMBITC = '{1}'", dtTemp(i)(1), dtTemp(i)(2))
                                Else
                                    cABAEST &= String.Format(" AND CFIDESITC = '{0}' AND CFIEMBITC = '{1}'", .oDS.MXLISCFI.mxFieldValue("CFIDESLIS"),
                                                                                                             .oDS.MXLISCFI.mxFieldValue("CFIEMBLIS"))
                                End If

                                ' A key not yet present creates one row holding the store's
                                ' current stock, minimum and class. Later sales with the same key
                                ' reuse that row.
                                nPos = ARQUIV.RowIndex(cABAEST)
                                If nPos < 0 Then
                                    Dim dtRow = ARQUIV.NewRow

                                    '## Alimenta a tabela com os itens da sugestão
                                    isgIncluir(dtRow, nLoja)
                                    ' Stock and minimum are read for the same store the row is
                                    ' filed under.
                                    dtRow("CFIESTITC") = .mxEstoque.EstCampo("EST", nLoja, ESTCOD)
                                    dtRow("CFIMINITC") = .mxEstoque.EstCampo("MIN", nLoja, ESTCOD)
                                    dtRow("CFICLGITC") = .oDS.MXLISCFI.mxFieldValue("CFICLGLIS")
                                    ARQUIV.Rows.Add(dtRow)
                                    nPos = ARQUIV.Rows.Count - 1
                                End If

                                ' The row sums every sold quantity for its key, so sales of 4 and
                                ' 6 leave 10. Stock is stored beside the total but not subtracted
                                ' from it.
                                ARQUIV(nPos)("CFIQTDITC") += dtTemp(i)(3)

                            End If

                        Next


                    Next

                    .oDS.MXPEDCFI.mxSkip()
                Loop

                cMsgWait = "Analisando quantidades..."
                For Each r As DataRow In ARQUIV.Rows
                    ' This second pass turns each accumulated sales total into a suggestion.
                    nQtdeSug = CDec(r("CFIQTDITC"))

                    If nQtdeSug > 0 Then
                        nLoja = CShort(r("CFINLJITC"))

                        ' Figures are written only when no pending purchase is found,
                        ' oProduto.AchaPro returns False for the code, description and package,
                        ' and the package check accepts the quantity.
                        If Not isgCompraPendente(nLoja, nQtdeSug, nQtdeCom, aAbaDesti) _
                                AndAlso Not oProduto.AchaPro(r("CFIPROITC"), r("CFIDESITC"), r("CFIEMBITC")) _
                                AndAlso sugEmbFechada(.edFORVPF.Tag, nQtdeSug, nPctSug) Then


                            If aScan(aLojas, 0, nLoja) = -1 Then
                                aLojas.Add({nLoja, .oDS.mxConn.mxGetField("LOJ", "CFINOMLOJ", String.Format("CFICODLOJ = {0}", nLoja), "", Nothing).ToString.ToUpper})
                            End If

                            r("CFIQTDITC") = nQtdeSug
                            r("CFICOMITC") = nQtdeCom
                            r("CFIPCTITC") = nPctSug
                        End If

                    End If

                    ' Rows without a positive quantity are only flagged here and removed by
                    ' dtDeleteRow after the loop. Deleting inside the For Each would change the
                    ' collection being enumerated.
                    If nQtdeSug <= 0 Then r("DELETE") = "S"
                Next

            End With

            '## Limpa a tabela de Sugestões
            ARQUIV.dtDeleteRow(Function(r) r("DELETE") = "S")

            '## Visualiza as diferenças entre os programas
            sugMsgCompras(aAbaDesti)

            ' Always returns True. A window with no sales simply adds no rows.
            Return True
        End Function


#End Region

    End Class

End Class
