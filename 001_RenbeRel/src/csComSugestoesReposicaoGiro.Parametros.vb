' Fills the purchase-suggestion parameters (Params, mxTipoSugestao, aDefLojas), either from a
' saved suggestion row in defParamsAnalise or from the parent parameter form in defParamsSugestao.
' It then builds the working table ARQUIV and runs sugVendas and GravaSugestao over it. Processar
' and Reprocessar share ARQUIV and Params, so the parameters must be set before either runs. Each
' run calls CriaARQUIV first and starts from an empty table. Option Compare Text makes the string
' comparisons here, such as cTPCSGC = "1" and EEDSGC = "S", ignore case.
Option Compare Text

Imports maxLib.maxComercial
Imports maxLib.maxProdutos
Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Componentes.BancoDados

Partial Public Class csComSugestoesReposicaoGiro
    Inherits csPadraoBasico

    Partial Public Class SugestaoCompras

        ''' <summary>
        ''' Rebuilds Params from a stored suggestion row instead of the form; when _Event is
        ''' ComSugestoesReposicaoGiro, _CODLIS must hold at least one code, since only _CODLIS(0) is
        ''' read and indexing an empty list throws.
        ''' </summary>
        Private Sub defParamsAnalise(_CODLIS As List(Of String), _RowSGC As DataRow, _Event As maxKeys.dbEvent)
            ' Positions MXSGCCFI on the record matching the row's code and store number before the
            ' parameters are read.
            oDS.MXSGCCFI.mxSeek(New Object() {"CFICODSGC", "CFINLJSGC"}, New Object() {_RowSGC("CFICODSGC"), _RowSGC("CFINLJSGC")})

            ' com isso aqui é possível criar valdações para configurar lojas
            ' por usuários e permitir montar sugestões para várias lojas....
            aDefLojas = New List(Of Object)
            ' On a master connection the row's store list is used, otherwise maxCFG.CFINLJCTR;
            ' either is split on commas, and each trimmed entry becomes a one-element Double
            ' array, so "1, 3" gives two entries, 1 and 3.
            For Each oCFINLJ As String In (If(maxSTD.CNX_MASTER, _RowSGC("CFISLJSGC"), maxCFG.CFINLJCTR).ToString.Split(CChar(",")))
                aDefLojas.Add(New Double() {StrToVal(oCFINLJ.Trim)})
            Next

            ' A mode letter other than G, R or E leaves mxTipoSugestao with whatever value it
            ' already had.
            Select Case _RowSGC("CFIMODSGC")
                Case "G" : mxTipoSugestao = maxComprasFuncoes.TipoSugestao.Giro
                Case "R" : mxTipoSugestao = maxComprasFuncoes.TipoSugestao.Reposicao
                Case "E" : mxTipoSugestao = maxComprasFuncoes.TipoSugestao.Minimo
            End Select

            ' Each date is taken through GetNoEmpty from the row's own period field paired with
            ' CFIDATSGC, then converted with CtoD.
            Params.DATINI = CtoD(GetNoEmpty(_RowSGC("CFIDTISGC"), _RowSGC("CFIDATSGC")))
            Params.DATFIM = CtoD(GetNoEmpty(_RowSGC("CFIDTBSGC"), _RowSGC("CFIDATSGC")))
            Params.DIAVEN = _RowSGC("CFIDVESGC")

            Params.ESTCOD = _RowSGC("CFITESSGC")
            Params.FORVPF = _RowSGC("CFIVFRSGC")
            Params.DIAENT = _RowSGC("CFIDIESGC")
            Params.DIAPRE = _RowSGC("CFIDIPSGC")
            Params.ACOSGC = _RowSGC("CFIACOSGC")
            Params.MGSSGC = _RowSGC("CFIMGSSGC")
            Params.CZNSGC = _RowSGC("CFICZNSGC")
            Params.CPISGC = _RowSGC("CFICPISGC")
            Params.TPCSGC = _RowSGC("CFITPCSGC")
            Params.EEDSGC = _RowSGC("CFIEEDSGC")

            ' For this event the analysis is narrowed to a single product: the selection lists are
            ' emptied and each range collapses to one value.
            If _Event = maxKeys.dbEvent.ComSugestoesReposicaoGiro Then
                ' The seek positions MXLISCFI on that product so the group and family read below
                ' belong to it.
                oDS.MXLISCFI.mxSeek(New Object() {"CFICODLIS"}, New Object() {_CODLIS(0)})
                Params.PROSEL = New List(Of Object)
                Params.GRPSEL = New List(Of Object)
                Params.CFASEL = New List(Of Object)

                Params.PROINI = _CODLIS(0)
                Params.PROFIM = _CODLIS(0)

                Params.GRPINI = oDS.MXLISCFI.mxFieldValue("CFIGRPLIS")
                Params.GRPFIM = oDS.MXLISCFI.mxFieldValue("CFIGRPLIS")

                Params.CFAINI = oDS.MXLISCFI.mxFieldValue("CFICFALIS")
                Params.CFAFIM = oDS.MXLISCFI.mxFieldValue("CFICFALIS")
            End If

        End Sub

        ''' <summary>
        ''' Copies the user's edited items into a fresh ARQUIV, sets aside rows with quantity zero
        ''' or less, runs sugVendas on the rest, adds back only the permitted set-aside rows and
        ''' then saves.
        ''' </summary>
        Public Sub Reprocessar(dtItens As DataTable, cPRSSGC As String, cTPCSGC As String)
            CriaARQUIV()

            ' Prepares MXLISCFI lookups keyed by the items' product codes so the price can be read
            ' per product in the loop.
            oDS.MXLISCFI.PrepareLocate(dtItens, "CFIPROISG", True)

            Dim NewRow As DataRow
            For Each Row As DataRow In dtItens.Rows
                ARQUIV.Rows.Add(ARQUIV.NewRow())

                NewRow = ARQUIV.Rows(ARQUIV.Rows.Count - 1)
                NewRow("CFINLJITC") = Row("CFILOJISG")
                NewRow("CFIPROITC") = Row("CFIPROISG")
                NewRow("CFIDESITC") = Row("CFIDESISG")
                NewRow("CFIEMBITC") = Row("CFIEMBISG")
                NewRow("CFICOMITC") = Row("CFICOMISG")
                NewRow("CFIPCTITC") = Row("CFIPCTISG")
                NewRow("CFICLGITC") = Row("CFICLGISG")
                NewRow("CFIQTVITC") = Row("CFIQTVISG")
                NewRow("CFIQTDITC") = Row("CFIQTDISG")
                NewRow("CFIESTITC") = Row("CFIESTISG")
                NewRow("CFIMINITC") = Row("CFIMINISG")
                NewRow("CFIFORITC") = Row("CFIFORISG")
                NewRow("CFIFFOITC") = Row("CFIFFOISG")
                NewRow("CFIPCUITC") = Row("CFIPCUISG")
                NewRow("CFIPRCITC") = Row("CFIPRCISG")

                ' With a table type given and the product found, the unit price copied from the
                ' item is replaced by a list price: CFINPRLIS when the type is "1", CFIPCULIS for
                ' any other value.
                If Not Empty(cTPCSGC) Then   ' Validar Caso para no giro não utiliza tabela, fica sempre produto novo da sugestão
                    If oProduto.AchaPro(Row("CFIPROISG")) Then
                        NewRow("CFIPCUITC") = oDS.MXLISCFI.mxFieldValue(If(cTPCSGC = "1", "CFINPRLIS", "CFIPCULIS"))
                    End If
                End If
                NewRow = Nothing
            Next

            ' Separando itens com venda a menor que 0
            Dim DCMenor0 As DataTable = dbRowsToTable(ARQUIV.Select("CFIQTDITC <= 0"))
            ' ARQUIV keeps only positive quantities, so sugVendas sees only those; the set-aside
            ' rows rejoin afterwards and reach GravaSugestao untouched by it.
            ARQUIV = dbRowsToTable(ARQUIV.Select("CFIQTDITC > 0"))

            Dim cTxtWhere As String = ""
            sugVendas(cTxtWhere, True)

            ' Processar produtos selecionados / atulaizados pelo usuário.
            If Not DCMenor0 Is Nothing Then
                ' With a master connection and EEDSGC set to "S", every set-aside row is merged
                ' back.
                If maxSTD.CNX_MASTER AndAlso Params.EEDSGC = "S" Then
                    ARQUIV.Merge(DCMenor0)
                Else
                    ' Não deixar estourar produtos em promoção.
                    For Each Row As DataRow In DCMenor0.Rows
                        ' Otherwise a set-aside row is kept only when its product is listed in cPRSSGC, so
                        ' promotional items are not dropped from the suggestion.
                        If cPRSSGC.Split(","c, "+"c).Contains(Row("CFIPROITC")) Then
                            ARQUIV.ImportRow(Row)
                        End If
                    Next
                End If
            End If

            cTxtWhere = ""
            GravaSugestao(cTxtWhere, False)
        End Sub

        ''' <summary>
        ''' Starts ARQUIV from the MXITCCFI structure, renamed TMPISG, and adds the working columns
        ''' Reprocessar and sugVendas fill; "N" columns default to 0, and "C" columns take a length
        ''' and default to "".
        ''' </summary>
        Private Sub CriaARQUIV()
            ARQUIV = dbRetNewTable("MXITCCFI")
            With ARQUIV
                .TableName = "TMPISG"

                .dtAddCol("CFIESTITC", "N", , 0)
                .dtAddCol("CFIMINITC", "N", , 0)
                .dtAddCol("CFICOMITC", "N", , 0)
                .dtAddCol("CFIPCTITC", "N", , 0)
                .dtAddCol("CFIISGITC", "N", , 0)
                .dtAddCol("CFIQTVITC", "N", , 0)
                .dtAddCol("CFICLGITC", "C", 1, "")
                .dtAddCol("CFIFORITC", "N", , 0)
                .dtAddCol("CFIFFOITC", "C", 30, "")
                .dtAddCol("CFIPCUITC", "N", , 0)
            End With

        End Sub


        ''' <summary>
        ''' The minimum-stock type goes through its own routine; the other types build ARQUIV from
        ''' sales through sugVendas.
        ''' </summary>
        Public Sub Processar(ByRef cMsgWait As String)
            If mxTipoSugestao = maxComprasFuncoes.TipoSugestao.Minimo Then
                ProcessarEstoqueMinimo(cMsgWait)
            Else
                CriaARQUIV()
                sugVendas(cMsgWait, False)

                ' If() short-circuits, so GravaSugestao is not called on an empty table and
                ' lRetorno is False, which leads to the no-products message.
                Dim lRetorno = If(ARQUIV.Rows.Count > 0, GravaSugestao(cMsgWait, False), False)
                If Not lRetorno Then
                    Dim cRetorno As String = "Não há produtos que necessitam de reposição de estoque;ou já fazem parte de outra solicitação ainda não processada;ou possivelmente também fazem parte de pedidos de compra!"
                    mxRetorno = cRetorno
                End If

            End If
        End Sub

        ''' <summary>
        ''' Defini o Tipo de Sugestão de Compras
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub defParamsSugestao()
            ' DirectCast throws if mxParent is not the parameter form; every value below comes
            ' from that form's controls.
            With DirectCast(mxParent, csComProdutosGiroReposicaoParametros)
                mxTipoSugestao = .mxTipoSugestao
                ' Produtos
                defParametros(.edProdutos, "LIS", Params.PROSEL, Params.PROINI, Params.PROFIM, oDS)

                ' Grupos
                defParametros(.edGrupos, "GRP", Params.GRPSEL, Params.GRPINI, Params.GRPFIM, oDS)


                ' Famílias
                defParametros(.edFabricantes, "FAB", Params.CFASEL, Params.CFAINI, Params.CFAFIM, oDS)


                ' The processing date comes from the database connection through sqlDbDate.
                Params.DATPRC = maxNet.sqlDbDate(oDS.mxConn)
                Params.ESTCOD = .edESTCOD.mxValue
                Params.EEDSGC = .edEEDSGC.Tag
                Params.FORVPF = .edFORVPF.Tag
                Params.DIAENT = .edDIAENT.Tag
                Params.DIAPRE = .edDIAPRE.Tag
                Params.ACOSGC = .edACOSGC.Tag
                Params.MGSSGC = .edMGSSGC.Tag
                Params.CZNSGC = .edCZNSGC.Tag
                Params.CPISGC = .edCPISGC.Tag
                Params.TPCSGC = .edTPCSGC.Tag

                Select Case mxTipoSugestao
                    Case maxComprasFuncoes.TipoSugestao.Minimo
                        ' The minimum type overrides FORVPF with edFORVPF2 and reads its own
                        ' class-day and calculation fields; it clears both dates, so no sales
                        ' period is defined.
                        Params.FORVPF = .edFORVPF2.Tag
                        Params.CLGPRO = .edCLGPRO.Tag
                        Params.DIACLA = .edDIACLA.Tag
                        Params.DIACLB = .edDIACLB.Tag
                        Params.DIACLC = .edDIACLC.Tag

                        Params.LOJCOM = .edLOJCOM.Tag
                        Params.CONCOM = .edCONCOM.Tag

                        Params.TIPCAL = .edTIPCAL.Tag
                        Params.SITEST = .edSITEST.Tag
                        Params.DIAVEN = .edDIAVEN.Tag

                        Params.DATINI = CtoD("")
                        Params.DATFIM = CtoD("")

                    Case maxComprasFuncoes.TipoSugestao.Giro
                        ' edDATBAS holds the start and end dates in one text, separated by "|".
                        Params.DATINI = CtoD(.edDATBAS.mxText.Split(CChar("|"))(0))
                        Params.DATFIM = CtoD(.edDATBAS.mxText.Split(CChar("|"))(1))

                    Case maxComprasFuncoes.TipoSugestao.Reposicao
                        ' The replenishment window ends on the processing date and starts DIAPRE
                        ' days earlier, passed through Negativa to DateAdd.
                        Params.DATFIM = Params.DATPRC
                        Params.DATINI = DateAdd(DateInterval.Day, Negativa(Params.DIAPRE), Params.DATFIM)

                        ' When edUSAHOJ is "N" the whole window shifts back one day, leaving the
                        ' processing day out while keeping its length.
                        If .edUSAHOJ.Tag = "N" Then
                            Params.DATINI = DateAdd(DateInterval.Day, -1, Params.DATINI)
                            Params.DATFIM = DateAdd(DateInterval.Day, -1, Params.DATFIM)
                        End If
                End Select

                ' DIAVEN is recomputed only when DATINI is not empty; otherwise the value set
                ' earlier stands, such as edDIAVEN for the minimum type.
                If Not Empty(Params.DATINI) Then
                    Params.DIAVEN = DateDiff(DateInterval.Day, Params.DATINI, Params.DATFIM)
                    If .mxTipoSugestao = maxComprasFuncoes.TipoSugestao.Giro Then
                        ' Giro counts both ends of its chosen period, so day 1 to day 10 gives
                        ' DateDiff 9 plus 1, making 10 sales days; Reposicao keeps the plain
                        ' difference, which equals DIAPRE.
                        Params.DIAVEN += 1
                    End If
                End If
            End With
        End Sub
    End Class

End Class
