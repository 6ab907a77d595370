' Builds purchase replenishment suggestions from each product's minimum stock and adds one row per
' suggested purchase to ARQUIV. sugMinimo first totals recent sales per product and store. It then
' walks the price-list records that pass sugFiltroLIS and computes, for each store in scope, a
' coverage-scaled minimum minus current stock. It either keeps a row per store or folds every
' store into one consolidated row. Surplus from stores with negative suggestions is deducted from
' the shortages in ascending priority order, then pending-purchase and closed-package checks
' decide which rows are written. All inputs come from the shared Params fields, which must be
' filled before sugMinimo runs.
Option Compare Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ComboBox
Imports RenbeRel.csComProdutosBase
Imports maxDataSource.maxBaseDataSource
Imports maxLib.maxPrincipal
Imports maxLib.maxProdutos
Imports maxLib.maxProdutos.maxProduto
Imports maxUtilitarios
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.Componentes
Imports DevComponents.DotNetBar


Partial Public Class csComSugestoesReposicaoGiro
    Inherits csPadraoBasico
#Region "classe"

    Partial Public Class SugestaoCompras
        ''' <summary>
        ''' All members are Shared, so these values are common to every SugestaoCompras instance and
        ''' keep whatever was last assigned between runs. The *SEL lists take precedence over the
        ''' matching INI/FIM ranges whenever they hold any item.
        ''' </summary>
        Friend Structure Params
            Public Shared PROINI As String
            Public Shared PROFIM As String
            Public Shared PROSEL As New List(Of Object)
            Public Shared GRPINI As String
            Public Shared GRPFIM As String
            Public Shared GRPSEL As New List(Of Object)
            Public Shared CFAINI As Int32
            Public Shared CFAFIM As Int32
            Public Shared CFASEL As New List(Of Object)
            Public Shared DATINI As Date
            Public Shared DATFIM As Date
            Public Shared DATPRC As Date
            Public Shared DIAVEN As Int32
            Public Shared DIAPRE As Int32
            Public Shared DIAENT As Int16
            Public Shared MGSSGC As Decimal
            Public Shared FORVPF As String
            Public Shared ACOSGC As String
            Public Shared CZNSGC As String
            Public Shared CPISGC As String
            Public Shared EEDSGC As String
            Public Shared TPCSGC As String
            Public Shared CLGPRO As String
            Public Shared DIACLA As String
            Public Shared DIACLB As String
            Public Shared DIACLC As String
            Public Shared CONCOM As String
            Public Shared LOJCOM As Int16
            Public Shared TIPCAL As String
            ''' <summary>
            ''' Stock code passed to every EstCampo lookup in sugMinimo. It is 1 unless overwritten.
            ''' </summary>
            Public Shared ESTCOD As Int16 = 1
            Public Shared SITEST As String
        End Structure

#Region " :: Funcoes "

        ''' <summary>
        ''' Returns False only when a sales period is set but no sales were found, with the message
        ''' left in mxRetorno. Otherwise it returns True after appending suggestion rows to ARQUIV.
        ''' cMsgWait is updated so the caller can show progress text.
        ''' </summary>
        Private Function sugMinimo(ByRef cMsgWait As String) As Boolean
            Dim oParent As csComProdutosGiroReposicaoParametros = Me.mxParent
            Dim oListaCODIGOSCOMPENSADOS As New List(Of Object())
            Dim oListaGRUPOSCOMPENSADOS As List(Of Object())
            Dim oVendas As DataTable = Nothing
            Dim rAux() As DataRow
            Dim nDiasCobertura As Integer = 0
            Dim nLojCtr, nPAELOJ As Int16
            Dim nMinimo, nMinimoLoja, nEstoque, nSugestaoQtd, nQtdVendida, nAux As Decimal
            Dim nPrcVenda As Decimal = 0
            Dim nComprando As Decimal = 0
            Dim nCompra As Decimal
            Dim nPerc As Decimal = 0
            Dim cExprCFI As String
            Dim oEstoque As New maxEstoque With {.mxConn = oDS.mxConn, .MXLISCFI = oDS.MXLISCFI}

            cMsgWait = "Analisando vendas ..."
            '--> nDiasCobertura = Dias Pedido + Dias Entrega + Analisando Classificacao , se Classificacao = "N" entao essa parte eh ignorada
            If SugestaoCompras.Params.CLGPRO = "N" Then
                ' Fixed coverage for every product. When CLGPRO is "S" it is recomputed per
                ' product inside the loop. For any other value it stays 0, so the scaled minimum
                ' becomes 0 and no store can show a shortage.
                nDiasCobertura = SugestaoCompras.Params.DIAPRE + SugestaoCompras.Params.DIAENT
            End If
            '--> Criterio de Filtragem
            If SugestaoCompras.Params.PROSEL.Count > 0 Then
                ' An explicit product selection overrides the INI/FIM range, as in ConfParametro.
                cExprCFI = String.Format("CFICODLIS IN ('{0}')", String.Join("','", SugestaoCompras.Params.PROSEL))
            Else
                cExprCFI = String.Format("CFICODLIS BETWEEN '{0}' AND '{1}'", SugestaoCompras.Params.PROINI, SugestaoCompras.Params.PROFIM)
            End If

            '--> Levantamento de Vendas
            Using oSql As New maxSql With {.mxDistincao = False}
                ' Appends the negated sqlInvalidCod clause, so codes it matches are left out of
                ' the list seek at the loop start.
                cExprCFI &= $" AND (NOT {oSql.sqlInvalidCod({"PDV", "8;9", "K"}, "CFICODLIS").Trim()})"
                With oSql
                    .From = "MXITECFI"
                    .AddJoin("MXPEDCFI", {"CFICODPED=CFIPEDITE", "CFINLJPED=CFINLJITE"}, maxSql.eJoin.Equal)
                    .AddFields("CFIPROITE")
                    .AddFields("CFINLJITE")
                    .AddFields("SUM(CFIQTDITE) AS CFIQTDITE")
                    ' Quantity-weighted average price. For example, 2 units at 10 and 3 at 15 give
                    ' 65 / 5 = 13.
                    .AddFields("ROUND(MXDIV( SUM(CFIPRCITE*CFIQTDITE), SUM(CFIQTDITE) ), 4) AS CFIPRCITE")
                    ' Inclusive window ending today. With DIAVEN = 0 only today's sales are
                    ' counted.
                    .AddWhere($"CFIDTEPED BETWEEN CURRENT_DATE - {SugestaoCompras.Params.DIAVEN} AND CURRENT_DATE")
                    .AddWhere("CFISTAPED IN ('Prazo','PrazP','Reser','Venda','Devol','DevPz','DevoP')")
                    .GroupBy = "CFIPROITE, CFINLJITE"
                    .OrderBy = .GroupBy
                    oDS.mxConn.ExecuteSQL(.Result(), oVendas)
                End With
            End Using

            '--> Validacao de dados
            If SugestaoCompras.Params.DIAVEN > 0 AndAlso Not oVendas.ContemDados Then
                ' An empty result is only an error when a sales period was requested. With DIAVEN
                ' <= 0 every store is processed without sales rows.
                Me.mxRetorno = "Não há produtos vendidos no período informado!"
                Return False
            End If

            '--> Aplicando pedidos em aberto de compras / Filtragem LISTA de preco / Sugerindo Reposicao
            cMsgWait = "Filtrando informações ..."
            ' Positions MXLISCFI on the filtered records. Every path through the loop must call
            ' mxSkip(1) before continuing, or the same record would repeat forever.
            oDS.MXLISCFI.mxSeek(cExprCFI)
            While Not oDS.MXLISCFI.mxEof
                If Me.sugFiltroLIS = True Then
                    '--> nDiasCobertura = Dias Pedido + Dias Entrega + Classificacao
                    '------------------------------
                    If SugestaoCompras.Params.CLGPRO = "S" Then
                        ' With classification on, products outside A/B/C have no coverage rule and
                        ' are skipped.
                        If Not {"A", "B", "C"}.Contains(oDS.MXLISCFI.mxFieldValue("CFICLGLIS")) Then
                            oDS.MXLISCFI.mxSkip(1)
                            Continue While
                        End If
                        ' A class whose days value converts to 0 is excluded entirely rather than
                        ' getting delivery days only.
                        If Conversion.Val(SugestaoCompras.Params.DIACLA) = 0 AndAlso oDS.MXLISCFI.mxFieldValue("CFICLGLIS") = "A" OrElse
                           Conversion.Val(SugestaoCompras.Params.DIACLB) = 0 AndAlso oDS.MXLISCFI.mxFieldValue("CFICLGLIS") = "B" OrElse
                           Conversion.Val(SugestaoCompras.Params.DIACLC) = 0 AndAlso oDS.MXLISCFI.mxFieldValue("CFICLGLIS") = "C" Then
                            oDS.MXLISCFI.mxSkip(1)
                            Continue While
                        End If

                        ' Per-product coverage is delivery days plus the class days. For example,
                        ' DIAENT 10 and DIACLA "20" give 30 days for a class A product.
                        nDiasCobertura = SugestaoCompras.Params.DIAENT
                        Select Case oDS.MXLISCFI.mxFieldValue("CFICLGLIS")
                            Case "A" : nDiasCobertura += SugestaoCompras.Params.DIACLA
                            Case "B" : nDiasCobertura += SugestaoCompras.Params.DIACLB
                            Case "C" : nDiasCobertura += SugestaoCompras.Params.DIACLC
                        End Select
                    End If
                    '------------------------------
                    oListaGRUPOSCOMPENSADOS = New List(Of Object())
                    ' With a master connection, every configured connection is visited. Otherwise
                    ' there is a single pass for the local store.
                    For nRegisLoja As Int32 = 0 To If(maxSTD.CNX_MASTER, oDS.mxConn.sndConnections.Count - 1, 0)
                        nPAELOJ = 0

                        If maxSTD.CNX_MASTER Then
                            ' The first element of each connection entry is taken as the store
                            ' code, and stores missing from aDefLojas are ignored.
                            nLojCtr = oDS.mxConn.sndConnections(nRegisLoja)(0)
                            If lojaIsSelect(Me.aDefLojas, nLojCtr) = False Then Continue For
                            oDS.MXLOJCFI.mxSeek({"CFICODLOJ"}, {nLojCtr})
                            ' Store priority is only read in non-consolidated mode. It stays 0
                            ' otherwise and for the local store, which leaves the later sort with
                            ' equal keys.
                            If SugestaoCompras.Params.CONCOM = "N" Then nPAELOJ = oDS.MXLOJCFI.mxFieldValue("CFIPAELOJ")
                        Else
                            nLojCtr = maxCFG.CFINLJCTR
                        End If

                        '--> Estoque / Calculo de Sugestao: (dias)
                        rAux = oVendas.Select($"CFIPROITE='{oDS.MXLISCFI.mxFieldValue("CFICODLIS")}' AND CFINLJITE={nLojCtr}") 'Buscando a loja do Produto
                        ' When a sales period is set, a store enters the calculation only if it
                        ' sold this product in that period.
                        If SugestaoCompras.Params.DIAVEN <= 0 OrElse rAux.Count <> 0 Then

                            '--> Estoque da Loja
                            nEstoque = oEstoque.EstCampo("EST", nLojCtr, SugestaoCompras.Params.ESTCOD)

                            '--> Minimo
                            nMinimo = oEstoque.EstCampo("MIN", nLojCtr, SugestaoCompras.Params.ESTCOD)

                            '--> Minimo Loja
                            Select Case maxStr.Subs(SugestaoCompras.Params.TIPCAL, 1, 1)
                                ' TIPCAL selects the reference level: 1 the minimum, 2 the
                                ' maximum, 3 the floor of their average. Any other value gives 0.
                                ' For example, with minimum 7 and maximum 12, option 3 gives
                                ' Int(9.5) = 9.
                                Case "1" : nMinimoLoja = nMinimo
                                Case "2" : nMinimoLoja = oEstoque.EstCampo("MAX", nLojCtr, SugestaoCompras.Params.ESTCOD)
                                Case "3" : nMinimoLoja = Int((nMinimo + oEstoque.EstCampo("MAX", nLojCtr, SugestaoCompras.Params.ESTCOD)) / 2)
                                Case Else : nMinimoLoja = 0
                            End Select
                            ' Keeps the unscaled reference level; it is what gets reported as the
                            ' store minimum, not the scaled value.
                            nAux = nMinimoLoja

                            '--> Ajustando minimo pelo periodo de venda definido
                            If Not SugestaoCompras.Params.SITEST.StartsWith("A") OrElse nEstoque < nMinimo Then
                                ' Converts the level, treated as 30 days of stock, to the coverage
                                ' period. For example, a level of 30 with 15 coverage days becomes
                                ' 15.
                                nMinimoLoja *= (nDiasCobertura / 30)
                                ' The scaled level is rounded to the packaging's decimal places
                                ' before stock is subtracted. With 15 and stock 4 the suggestion
                                ' is 11, while stock 20 gives -5, a surplus that the compensation
                                ' step below can use.
                                nSugestaoQtd = Ceiling(maxNumeric.mxRound(nMinimoLoja, maxEmbalagens.CasasDecimais(oDS.MXLISCFI.mxFieldValue("CFIEMBLIS"))) - nEstoque)

                                '--> Loja -> Comprando / Sugestao de Compra / Valor Sugerido
                                If rAux Is Nothing OrElse rAux.Count = 0 Then
                                    nQtdVendida = 0
                                    nPrcVenda = 0
                                Else
                                    nQtdVendida = rAux.First.Item("CFIQTDITE")
                                    nPrcVenda = rAux.First.Item("CFIPRCITE")
                                End If

                                '--> Qunando Consolidada as informacoes ficam em uma sublista 
                                If SugestaoCompras.Params.CONCOM = "N" Then
                                    ' Row layout used below: 0 store, 1 suggestion, 2 priority, 3
                                    ' stock, 4 reference level, 5 quantity sold, 6 price.
                                    oListaGRUPOSCOMPENSADOS.Add({nLojCtr, nSugestaoQtd, nPAELOJ, nEstoque, nAux, nQtdVendida, nPrcVenda})
                                ElseIf oListaGRUPOSCOMPENSADOS.Count = 0 Then
                                    ' Consolidated mode files every store under LOJCOM in one row,
                                    ' created by the first store reached.
                                    oListaGRUPOSCOMPENSADOS.Add({SugestaoCompras.Params.LOJCOM, nSugestaoQtd, nPAELOJ, nEstoque, nAux, nQtdVendida, nPrcVenda})
                                Else
                                    oListaGRUPOSCOMPENSADOS(0)(1) += nSugestaoQtd
                                    oListaGRUPOSCOMPENSADOS(0)(3) += nEstoque
                                    oListaGRUPOSCOMPENSADOS(0)(4) += nAux
                                    ' Merges prices as a weighted average by quantity sold. For
                                    ' example, 10 units at 5 merged with 30 at 7 give (50 + 210) /
                                    ' 40 = 6.5. The guard avoids dividing by zero when neither
                                    ' side sold anything.
                                    If oListaGRUPOSCOMPENSADOS(0)(5) + nQtdVendida <> 0 Then oListaGRUPOSCOMPENSADOS(0)(6) = (oListaGRUPOSCOMPENSADOS(0)(6) * oListaGRUPOSCOMPENSADOS(0)(5) + nPrcVenda * nQtdVendida) / (oListaGRUPOSCOMPENSADOS(0)(5) + nQtdVendida)
                                    oListaGRUPOSCOMPENSADOS(0)(5) += nQtdVendida
                                End If
                            End If
                        End If
                    Next

                    '--> Compensando o total de estoque de todas as lojas, em Itens acima do estoque por itens abaixo
                    If Me.aTotal(oListaGRUPOSCOMPENSADOS, 1) > 0 Then
                        ' Total surplus available is the sum of the negative suggestions. For
                        ' example, rows of -3, -5, 6 and 4 give 8.
                        nCompra = 0
                        For nReg As Int32 = 0 To oListaGRUPOSCOMPENSADOS.Count - 1
                            If oListaGRUPOSCOMPENSADOS(nReg)(1) < 0 Then nCompra += Math.Abs(oListaGRUPOSCOMPENSADOS(nReg)(1))
                        Next

                        ' The order set here decides which shortages absorb the surplus first. The
                        ' rows are sorted in ascending order of position 2.
                        oListaGRUPOSCOMPENSADOS.Sort(Function(x, y) CInt(x(2)).CompareTo(CInt(y(2))))
                        For nReg As Int32 = 0 To oListaGRUPOSCOMPENSADOS.Count - 1
                            nLojCtr = oListaGRUPOSCOMPENSADOS(nReg)(0)
                            nSugestaoQtd = oListaGRUPOSCOMPENSADOS(nReg)(1)
                            If nSugestaoQtd > 0 Then
                                ' Surplus is used up in sorted order. With 8 available, a first
                                ' shortage of 6 drops to 0 leaving 2, and a next shortage of 4
                                ' becomes 2.
                                If nCompra > nSugestaoQtd Then
                                    nCompra -= nSugestaoQtd
                                    nSugestaoQtd = 0
                                Else
                                    nSugestaoQtd -= nCompra
                                    nCompra = 0
                                End If
                                '---------------------------------------------------------------------------
                                If nSugestaoQtd > 0 Then
                                    If SugestaoCompras.Params.ACOSGC = "S" Then
                                        ' When pending-purchase checking is on and
                                        ' isgCompraPendente returns True, this row is dropped.
                                        ' nComprando is passed in and whatever it holds is later
                                        ' stored in CFICOMITC.
                                        If isgCompraPendente(nLojCtr, nSugestaoQtd, nComprando, oListaCODIGOSCOMPENSADOS, oDS, SugestaoCompras.Params.CONCOM) Then
                                            Continue For
                                        End If
                                    End If
                                    ' Only rows accepted by sugEmbFechada are written, and nPerc
                                    ' goes into CFIPCTITC.
                                    If sugEmbFechada(SugestaoCompras.Params.FORVPF, nSugestaoQtd, nPerc, oDS.MXLISCFI.mxFieldValue("CFIPCTLIS")) Then
                                        ' Adds a store missing from aDefLojas, as a code and
                                        ' upper-cased name pair, so lojaIsSelect and later lookups
                                        ' can find it.
                                        If aScan(aDefLojas, 0, nLojCtr) < 0 Then
                                            aDefLojas.Add({nLojCtr, CStr(Me.oDS.mxConn.mxGetField("LOJ", "CFINOMLOJ", $"CFICODLOJ={nLojCtr}").ToString.ToUpper)})
                                        End If
                                        '--- Itens
                                        Dim nRegisAux As DataRow = ARQUIV.NewRow
                                        ' isgIncluir fills the row's base fields first. The
                                        ' assignments that follow then overwrite or add the
                                        ' computed values.
                                        isgIncluir(nRegisAux, nLojCtr, oDS)
                                        nRegisAux("CFIQTDITC") = nSugestaoQtd
                                        nRegisAux("CFIESTITC") = oListaGRUPOSCOMPENSADOS(nReg)(3) 'Estoque
                                        nRegisAux("CFIMINITC") = oListaGRUPOSCOMPENSADOS(nReg)(4)   'Minimo da Loja
                                        nRegisAux("CFIQTVITC") = oListaGRUPOSCOMPENSADOS(nReg)(5) 'Quantidade Vendida
                                        nRegisAux("CFIDVEITC") = SugestaoCompras.Params.DIAVEN        'Dias de Venda
                                        nRegisAux("CFICOMITC") = nComprando   'Comprando
                                        nRegisAux("CFIPCTITC") = nPerc        'Percentual por Embalagem Fechada
                                        nRegisAux("CFICLGITC") = oDS.MXLISCFI.mxFieldValue("CFICLGLIS")
                                        nRegisAux("CFIPRCITC") = oListaGRUPOSCOMPENSADOS(nReg)(6) 'Preco de Venda
                                        ARQUIV.Rows.Add(nRegisAux)
                                    End If
                                End If
                            End If
                        Next
                    End If
                End If
                ' Advances after every record, whether it passed the filter or not.
                oDS.MXLISCFI.mxSkip(1)
            End While

            Return True
        End Function

        ''' <summary>
        ''' Decides whether the current price-list record takes part. Any exception is treated as a
        ''' rejection instead of stopping the run.
        ''' </summary>
        Private Function sugFiltroLIS() As Boolean
            Try
                Dim oDS As maxDataSetRepository = Me.oDS

                ' Records matched by the invalid-code check for these two codes are rejected
                ' before any parameter filtering.
                If oInvalidCod.Execute({"IC", "IG"}) Then Return False

                '---> Filtrando por Grupo do Produto
                If Not Me.ConfParametro(SugestaoCompras.Params.GRPINI, SugestaoCompras.Params.GRPFIM, SugestaoCompras.Params.GRPSEL, oDS.MXLISCFI.mxFieldValue("CFIGRPLIS")) Then
                    ' Groups rejected by the filter are remembered without duplicates, capped at
                    ' 4096 entries so the list cannot grow without bound.
                    If aGrupos.Count < 4096 AndAlso Not aGrupos.Contains(oDS.MXLISCFI.mxFieldValue("CFIGRPLIS")) Then
                        aGrupos.Add(oDS.MXLISCFI.mxFieldValue("CFIGRPLIS"))
                    End If
                    Return False
                End If
                '---> Filtrando por Categoria Fiscal do Produto
                If Not Me.ConfParametro(SugestaoCompras.Params.CFAINI, SugestaoCompras.Params.CFAFIM, SugestaoCompras.Params.CFASEL, oDS.MXLISCFI.mxFieldValue("CFICFALIS")) Then Return False
                oDS = Nothing
                Return True
            Catch
                Return False
            End Try
        End Function

        ''' <summary>
        ''' A non-empty selection list decides alone, by membership. Otherwise the value is checked
        ''' against the ini/fim interval.
        ''' </summary>
        Private Function ConfParametro(uValIni As Object, uValFim As Object, aValSel As List(Of Object), uVal As Object) As Boolean
            If aValSel.Count > 0 Then
                ' IndexOf compares with Equals, so the value must match the list item's type as
                ' well as its content.
                Return aValSel.IndexOf(uVal) >= 0
            End If
            Return maxValid.mxIntervalo(uVal, uValIni, uValFim, False)
        End Function

        Private Function lojaIsSelect(aSelect As List(Of Object), nLoja As Int16) As Boolean
            ' Entries are arrays whose first element is the store code, as built in sugMinimo.
            Return aSelect.Find(Function(x) x(0) = nLoja) IsNot Nothing
        End Function

        ''' <summary>
        ''' Sums one column across every row, and returns 0 for an empty list.
        ''' </summary>
        Private Function aTotal(aArray As List(Of Object()), nPos As Int32) As Decimal
            Dim nRet As Decimal = 0
            For nReg As Int32 = 0 To aArray.Count - 1
                nRet += aArray(nReg)(nPos)
            Next
            Return nRet
        End Function

        ''' <summary>
        ''' Rounds up to the next whole number. Because Int floors, negatives also round toward
        ''' zero: 3.2 gives 4 and -2.5 gives Int(-1.5) = -2.
        ''' </summary>
        Private Function Ceiling(nValor As Decimal) As Decimal
            If nValor = Int(nValor) Then Return nValor
            Return Int(nValor + 1)
        End Function

#End Region


    End Class
#End Region

End Class
