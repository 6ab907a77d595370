' Builds a minimum-stock purchase suggestion: it prepares a working table shaped like the item
' table with extra numeric columns, lets sugMinimo run, then writes one header row per store into
' dtSGC and, under it, one item row per product into dtISG. When consolidated purchasing is on,
' only the configured purchasing store gets a header and each product's rows from all stores are
' summed into a single item; otherwise each store gets its own header, built from its own rows.
' The supplier comes from the product's list record, with the product-supplier table as a
' fallback. Option Compare Text makes the "S" and "1" flag checks below case-insensitive.
Option Compare Text

Imports maxUtilitarios.Extensoes

Partial Public Class csComSugestoesReposicaoGiro
    Inherits csPadraoBasico

    Partial Public Class SugestaoCompras

        Private Sub ProcessarEstoqueMinimo(ByRef cMsgWait As String)
            With CType(mxParent, csComProdutosGiroReposicaoParametros)
                ' True only in consolidated mode, which changes the store list, the sort order,
                ' row skipping and how the row index advances.
                Dim CONCOM = Params.CONCOM = "S"
                Dim CFIPROITC = If(maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER, ",CFINLJITC", "")
                Dim aFields = String.Format("CFIPROITC{0},CFIDESITC,CFIEMBITC", CFIPROITC)
                Dim lNovoPed = False
                Dim cProdutoCFI As String = Nothing
                Dim cDesCFI As String = Nothing
                Dim cEmbCFI As String = Nothing
                Dim nPMeITC As Decimal
                Dim nPMuITC As Decimal
                Dim nQtvITC As Decimal
                Dim nQtdITC As Decimal
                Dim nProSGC As Integer
                Dim nForISG As Integer = 0
                Dim cFlgITC As String
                Dim nVdiITC As Integer
                Dim nEstoqueItc As Decimal
                Dim nEstMinItc As Decimal
                Dim nCMvd As Decimal
                Dim nPrcItc As Decimal
                nProSGC = 0
                ' Both output tables are emptied first so a second run does not append its headers
                ' and items to those of a previous suggestion.
                dtSGC.Rows.Clear()
                dtISG.Rows.Clear()
                ' An empty table with the MXITCCFI schema, renamed and widened with the stock,
                ' minimum, cost and sales columns that the item loop reads; numeric columns
                ' default to 0 and flag columns to "".
                ARQUIV = maxUtilitarios.Componentes.BancoDados.maxNet.dbRetNewTable("MXITCCFI", False, Nothing)

                With ARQUIV
                    .TableName = "TMPISG"
                    Call .dtAddCol("CFIESTITC", "N", , 0)
                    Call .dtAddCol("CFIMINITC", "N", , 0)
                    Call .dtAddCol("CFICOMITC", "N", , 0)
                    Call .dtAddCol("CFIPCTITC", "N", , 0)
                    Call .dtAddCol("CFIISGITC", "N", , 0)
                    Call .dtAddCol("CFIQTVITC", "N", , 0)
                    Call .dtAddCol("CFIDVEITC", "N", , 0)
                    Call .dtAddCol("CFICLGITC", "C", 1, "")
                    Call .dtAddCol("DELETE", "C", 1, "")
                    Call .dtAddCol("CFIPCUITC", "N", , 0)
                    Call .dtAddCol("CFIPRCITC", "N", , 0)
                End With


                ' The Boolean result is kept only to decide whether the explanatory message is
                ' produced at the end; ARQUIV is checked for rows only after this call returns.
                Dim lSg = Me.sugMinimo(cMsgWait)

                If ARQUIV.Rows.Count > 0 Then

                    ' Called with the current row index and the product code of the group being
                    ' built; the summing loop keeps adding rows while it returns True.
                    Dim mySum As Func(Of Integer, String, Boolean) = AddressOf sugMenor

                    ' In consolidated mode the store list is replaced by the single purchasing
                    ' store, with its name read from LOJ and upper-cased, so exactly one header is
                    ' written.
                    If CONCOM Then
                        aDefLojas.Clear()
                        aDefLojas.Add(New Object() {Params.LOJCOM, .oDS.mxConn.mxGetField("LOJ", "CFINOMLOJ", String.Format("CFICODLOJ={0}", Params.LOJCOM)).ToString.ToUpper})
                    Else
                        aDefLojas.Sort(Function(x, y) x(0).CompareTo(y(0)))
                    End If

                    ' Product-first ordering in consolidated mode puts every store's rows for one
                    ' product next to each other, which the summing loop needs; in per-store mode
                    ' the store number leads the sort.
                    ARQUIV.DefaultView.Sort = String.Format("{0}CFIPROITC, CFIDESITC, CFIEMBITC", If(CONCOM, "", "CFINLJITC, "))

                    ' The loop indexes Rows(i) directly rather than the view, so the sorted view
                    ' is materialised into a new table whose physical order matches the sort.
                    ARQUIV = ARQUIV.DefaultView.ToTable

                    For Each a In aDefLojas

                        Dim xLojItc As Short = a(0)

                        Dim dbAddRow = New maxUtilitarios.Componentes.BancoDados.maxNet.dbAddRow(dtSGC)

                        ' The same sequence code is written into every item row of this header,
                        ' linking items to their header.
                        nProSGC = .oDS.MXSGCCFI.codSequencia("CFICODSGC")

                        dbAddRow.mxRow("CFICODSGC") = nProSGC
                        dbAddRow.mxRow("CFINLJSGC") = xLojItc
                        dbAddRow.mxRow("CFISTASGC") = "Digit"
                        dbAddRow.mxRow("CFIDATSGC") = Params.DATPRC
                        dbAddRow.mxRow("CFITESSGC") = Params.ESTCOD
                        dbAddRow.mxRow("CFIPRISGC") = Params.PROINI
                        dbAddRow.mxRow("CFIPRFSGC") = Params.PROFIM
                        ' Selection lists are stored as comma-joined text only when non-empty;
                        ' otherwise the column keeps its default.
                        If Params.PROSEL.Count > 0 Then
                            dbAddRow.mxRow("CFIPRSSGC") = String.Join(",", Params.PROSEL.AsEnumerable)
                        End If
                        dbAddRow.mxRow("CFIGRISGC") = Params.GRPINI
                        dbAddRow.mxRow("CFIGRFSGC") = Params.GRPFIM
                        If Params.GRPSEL.Count > 0 Then
                            dbAddRow.mxRow("CFIGRSSGC") = String.Join(",", Params.GRPSEL.AsEnumerable)
                        End If
                        dbAddRow.mxRow("CFICFISGC") = Params.CFAINI
                        dbAddRow.mxRow("CFICFFSGC") = Params.CFAFIM
                        If Params.CFASEL.Count > 0 Then
                            dbAddRow.mxRow("CFICFSSGC") = String.Join(",", Params.CFASEL.AsEnumerable)
                        End If
                        dbAddRow.mxRow("CFIMODSGC") = maxUtilitarios.Extensoes.maxEnum.GetEnumDescription(mxTipoSugestao)
                        dbAddRow.mxRow("CFICLASGC") = Params.CLGPRO
                        dbAddRow.mxRow("CFIVFRSGC") = Params.FORVPF
                        dbAddRow.mxRow("CFIDIESGC") = Params.DIAENT
                        dbAddRow.mxRow("CFIDTBSGC") = Params.DATPRC
                        dbAddRow.mxRow("CFIDIPSGC") = Params.DIAPRE
                        dbAddRow.mxRow("CFIDIASGC") = Params.DIACLA
                        dbAddRow.mxRow("CFIDIBSGC") = Params.DIACLB
                        dbAddRow.mxRow("CFIDICSGC") = Params.DIACLC
                        dbAddRow.mxRow("CFICCGSGC") = Params.CONCOM
                        dbAddRow.mxRow("CFIMGSSGC") = Params.MGSSGC
                        dbAddRow.mxRow("CFITPCSGC") = Params.TPCSGC

                        ' Sales-day, stock-situation and calculation-type settings are recorded
                        ' only for the giro suggestion type.
                        If mxTipoSugestao = maxLib.maxComercial.maxComprasFuncoes.TipoSugestao.maxGiro Then

                            dbAddRow.mxRow("CFIDVESGC") = Params.DIAVEN
                            dbAddRow.mxRow("CFISITSGC") = Params.SITEST
                            dbAddRow.mxRow("CFIFCASGC") = Params.TIPCAL

                        End If

                        dbAddRow.Commit()

                        dbAddRow = Nothing


                        ' Both lookups are prepared against ARQUIV's product column before the row
                        ' loop, which calls AchaPro and mxSeekLocate on each row.
                        oProduto.PrepareAchaPro(ARQUIV, "CFIPROITC")
                        .oDS.MXIFOCFI.PrepareLocate(ARQUIV, "CFIPROITC")

                        Dim i As Integer = 0
                        ' The index is advanced by hand: in per-store mode once per item at the
                        ' end of the branch, in consolidated mode inside the summing loop.
                        While i < ARQUIV.Rows.Count

                            ' Rows belonging to other stores are skipped one at a time; in
                            ' consolidated mode no row is skipped.
                            If Not CONCOM AndAlso ARQUIV.Rows(i)("CFINLJITC") <> xLojItc Then

                                i += 1

                            Else

                                nForISG = 0

                                ' A found product positions the list record, whose supplier code
                                ' is taken first.
                                If oProduto.AchaPro(ARQUIV.Rows(i)("CFIPROITC"),
                                                    ARQUIV.Rows(i)("CFIDESITC"),
                                                    ARQUIV.Rows(i)("CFIEMBITC")) Then

                                    nForISG = .oDS.MXLISCFI.mxFieldValue("CFIFORLIS")

                                End If

                                ' A zero supplier, whether from a missing product or an empty list
                                ' field, falls back to the product-supplier table looked up by
                                ' product code.
                                If nForISG = 0 Then

                                    If .oDS.MXIFOCFI.mxSeekLocate(New Object() {"CFICPRIFO"}, New Object() {ARQUIV.Rows(i)("CFIPROITC")}) Then

                                        nForISG = .oDS.MXIFOCFI.mxFieldValue("CFICFOIFO")

                                    End If

                                End If

                                cProdutoCFI = ARQUIV.Rows(i)("CFIPROITC")
                                cDesCFI = ARQUIV.Rows(i)("CFIDESITC")
                                cEmbCFI = ARQUIV.Rows(i)("CFIEMBITC")
                                nPMeITC = ARQUIV.Rows(i)("CFICOMITC")
                                nPMuITC = ARQUIV.Rows(i)("CFIPCTITC")
                                cFlgITC = ARQUIV.Rows(i)("CFICLGITC")
                                nQtvITC = ARQUIV.Rows(i)("CFIQTVITC")
                                nVdiITC = ARQUIV.Rows(i)("CFIDVEITC")
                                nEstoqueItc = 0
                                nEstMinItc = 0
                                nPrcItc = ARQUIV.Rows(i)("CFIPRCITC")
                                ' TPCSGC "1" selects CFINPRLIS as the cost, any other value
                                ' CFIPCULIS, read from the list record's current position.
                                nCMvd = .oDS.MXLISCFI.mxFieldValue(If(Params.TPCSGC = "1", "CFINPRLIS", "CFIPCULIS"))
                                nQtdITC = 0

                                ' Example in consolidated mode: product P has adjacent rows for
                                ' store 1 with quantity 4 and store 2 with quantity 6, so one item
                                ' with quantity 10 is written and i ends on the next product's
                                ' first row. In per-store mode the loop exits after one row and i
                                ' is not advanced here.
                                While mySum.Invoke(i, cProdutoCFI)

                                    nQtdITC += ARQUIV.Rows(i)("CFIQTDITC")
                                    nEstoqueItc += ARQUIV.Rows(i)("CFIESTITC")
                                    nEstMinItc += ARQUIV.Rows(i)("CFIMINITC")

                                    If Not CONCOM Then

                                        Exit While

                                    Else
                                        i += 1

                                    End If

                                End While

                                ' Descriptive fields, cost and supplier come from the group's
                                ' first row; quantity, stock and minimum are the group sums.
                                With New maxUtilitarios.Componentes.BancoDados.maxNet.dbAddRow(dtISG)
                                    .mxRow("CFISGCISG") = nProSGC
                                    .mxRow("CFINLJISG") = xLojItc
                                    .mxRow("CFIPROISG") = cProdutoCFI
                                    .mxRow("CFIDESISG") = cDesCFI
                                    .mxRow("CFIEMBISG") = cEmbCFI
                                    .mxRow("CFIQTDISG") = nQtdITC
                                    .mxRow("CFICOMISG") = nPMeITC
                                    .mxRow("CFIPCTISG") = nPMuITC
                                    .mxRow("CFICLGISG") = cFlgITC
                                    .mxRow("CFIFORISG") = nForISG
                                    ' The original quantity starts equal to the suggested
                                    ' quantity.
                                    .mxRow("CFIQTOISG") = nQtdITC
                                    .mxRow("CFIESTISG") = nEstoqueItc
                                    .mxRow("CFIMINISG") = nEstMinItc
                                    .mxRow("CFIQTVISG") = nQtvITC
                                    .mxRow("CFIDVEISG") = nVdiITC
                                    ' Daily sales average, for example 300 sold over 30 days gives
                                    ' 10, rounded to six decimals.
                                    .mxRow("CFIMVDISG") = maxUtilitarios.Extensoes.maxNumeric.mxDiv(nQtvITC, nVdiITC).mxRound(6)
                                    ' Quantity needed to cover the lead and delivery days,
                                    ' unrounded: with 10 per day, DIAPRE 7 and DIAENT 3 this gives
                                    ' 10 * 10 = 100.
                                    .mxRow("CFINCOISG") = maxUtilitarios.Extensoes.maxNumeric.mxDiv(nQtvITC, nVdiITC) * (Params.DIAPRE + Params.DIAENT)
                                    .mxRow("CFIPCUISG") = nCMvd
                                    .mxRow("CFIPRCISG") = nPrcItc
                                    .Commit()
                                End With

                                ' Per-store mode moves past the single row just consumed;
                                ' consolidated mode already did so inside the summing loop.
                                If Not CONCOM Then
                                    i += 1
                                End If

                            End If
                        End While

                        ' Set for every store processed, even one that produced no items, so it
                        ' only stays False when the store loop never ran.
                        lNovoPed = True

                    Next
                End If

                ' Reached with lNovoPed False only when ARQUIV had no rows or the store list was
                ' empty, and only if sugMinimo returned True.
                If lSg AndAlso Not lNovoPed Then
                    Dim cMsgRetorno As String = "Não há produtos que necessitam de reposição de estoque;" & _
                               "ou já fazem parte de outra solicitação ainda não processada;" & _
                               "ou possivelmente também fazem parte de pedidos de compra!;;"
                    cMsgRetorno += "Informamos que os cálculos utilizados para definir a;" & _
                                "necessidade de reposição são efetuados da seguinte forma:;;" & _
                                "Estoque mínimo            = 300 (previsão para 30 dias)         ;" & _
                                "Dias para reposição       = 10                                  ;" & _
                                "Definição da necessidade  = ( 300 / 30 dias ) * 10 dias         ;" & _
                                "Necessidade para 10 dias  = 100                                 ;" & _
                                "Estoque atual             = 150                                 ;" & _
                                "Quantidade para reposição = 150 - 100 = -50 (não há necessidade)"

                    ' The explanation, including the worked example of how the need is computed,
                    ' is handed back through mxRetorno instead of being shown here.
                    mxRetorno = cMsgRetorno

                End If
            End With
        End Sub
    End Class

End Class
