' Turns the sorted item table ARQUIV into a purchase suggestion, either recorded in the database
' or built as an in-memory preview in dtISG, depending on lGrava. When recording, a header record
' holding the run parameters is written first inside one named transaction, and then one item
' record per row, plus an extra record when a supplier is found and the connection is not the
' master one. DefineFOR picks each row's supplier from lookups that are prepared just before the
' loop. In preview mode it derives a daily average and a needed quantity for each row instead. The
' Finally block always closes the transaction or accepts the preview rows, and errors are recorded
' or logged rather than raised.
Imports maxLib.maxPrincipal
Imports maxLib.maxProdutos
Imports maxLib.maxFornecedores
Imports maxLib.maxComercial.maxComprasFuncoes
Imports maxUtilitarios
Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.maxInput
Imports maxUtilitarios.Componentes.Configuracoes.maxSTD
Imports CFG = maxUtilitarios.Componentes.Configuracoes.maxCFG
Imports RenbeRel.csComSugestoesReposicaoGiro.SugestaoCompras.Params
Partial Public Class csComSugestoesReposicaoGiro
    Inherits csPadraoBasico
    Partial Public Class SugestaoCompras

        ''' <summary>
        ''' Returns True when at least one row was recorded, or, in preview mode, when at least one
        ''' row has a positive quantity. cMsgWait receives the progress text while recording.
        ''' </summary>
        Public Function GravaSugestao(ByRef cMsgWait As String, lGrava As Boolean) As Boolean
            Dim lFirstItem As Boolean = False
            ' ToTable copies the view in its sorted order, so the loop visits rows grouped by
            ' product, description, packaging and then store. Sorting alone would leave Rows in
            ' the old order.
            ARQUIV.DefaultView.Sort = "CFIPROITC, CFIDESITC, CFIEMBITC, CFINLJITC"
            ARQUIV = ARQUIV.DefaultView.ToTable
            Try
                Dim cCodPro As String, cDesPro As String, cEmbPro As String, cClaPro As String
                Dim nComPro As Decimal, nPctPro As Decimal, nQtvPro As Decimal, nQtdPro As Decimal, nSalAtu As Decimal
                Dim nMinPro As Decimal, nCusMed As Decimal, nPrcPro As Decimal
                Dim iProOri As Integer, iCodFor As Integer
                Dim sNumLoj As Short, nCntPro As Integer, nTotPro As Integer

                If lGrava Then
                    If CNX_MASTER Then oDS.mxConn.sndActive(False)
                    ' Each call opened here is matched by mxEndTrans with the same name in the
                    ' Finally block, which runs even after an exception.
                    oDS.mxConn.mxBeginTrans("SUG_COMPRAS", {"SGC", "ISG", "LIS", "EMB", "IFO", "ESG"})
                    ' iProOri is handed to AddCodigo here, and the same variable is then written
                    ' into every item record and extra record as their link to this header.
                    oDS.MXSGCCFI.AddCodigo(iProOri, "CFICODSGC", 999999, CFG.CFINLJCTR)
                    oDS.MXSGCCFI.mxReplace("CFISTASGC", "Digit")
                    oDS.MXSGCCFI.mxReplace("CFIDATSGC", Params.DATPRC)
                    oDS.MXSGCCFI.mxReplace("CFITESSGC", Params.ESTCOD)
                    oDS.MXSGCCFI.mxReplace("CFISLJSGC", String.Join(",", aDefLojas.Select(Function(a) a(0))))
                    oDS.MXSGCCFI.mxReplace("CFIPRISGC", Params.PROINI)
                    oDS.MXSGCCFI.mxReplace("CFIPRFSGC", Params.PROFIM)
                    oDS.MXSGCCFI.mxReplace("CFIPRSSGC", String.Join(",", Params.PROSEL.AsEnumerable), Params.PROSEL.Count > 0)
                    oDS.MXSGCCFI.mxReplace("CFIGRISGC", Params.GRPINI)
                    oDS.MXSGCCFI.mxReplace("CFIGRFSGC", Params.GRPFIM)
                    oDS.MXSGCCFI.mxReplace("CFIGRSSGC", String.Join(",", Params.GRPSEL.AsEnumerable), Params.GRPSEL.Count > 0)
                    oDS.MXSGCCFI.mxReplace("CFICFISGC", Params.CFAINI)
                    oDS.MXSGCCFI.mxReplace("CFICFFSGC", Params.CFAFIM)
                    oDS.MXSGCCFI.mxReplace("CFICFSSGC", String.Join(",", Params.CFASEL.AsEnumerable), Params.CFASEL.Count > 0)
                    ' Mode "G" is stored for GiroLucro suggestions and "R" for every other type.
                    oDS.MXSGCCFI.mxReplace("CFIMODSGC", If(mxTipoSugestao = TipoSugestao.GiroLucro, "G", "R"))
                    oDS.MXSGCCFI.mxReplace("CFIVFRSGC", Params.FORVPF)
                    oDS.MXSGCCFI.mxReplace("CFIDIESGC", Params.DIAENT)
                    oDS.MXSGCCFI.mxReplace("CFIDIPSGC", Params.DIAPRE)
                    oDS.MXSGCCFI.mxReplace("CFIACOSGC", Params.ACOSGC)
                    oDS.MXSGCCFI.mxReplace("CFIMGSSGC", Params.MGSSGC)
                    oDS.MXSGCCFI.mxReplace("CFIEEDSGC", Params.EEDSGC)
                    oDS.MXSGCCFI.mxReplace("CFIDVESGC", Params.DIAVEN)
                    oDS.MXSGCCFI.mxReplace("CFIDTISGC", Params.DATINI)
                    oDS.MXSGCCFI.mxReplace("CFIDTBSGC", Params.DATFIM)
                    oDS.MXSGCCFI.mxReplace("CFICZNSGC", Params.CZNSGC)
                    oDS.MXSGCCFI.mxReplace("CFICPISGC", Params.CPISGC)
                    oDS.MXSGCCFI.mxReplace("CFITPCSGC", Params.TPCSGC)
                    oDS.MXSGCCFI.mxUnlock()
                End If

                If lGrava Then
                    ' These lookups must be prepared before the loop, because DefineFOR calls
                    ' AchaPro and mxSeekLocate for every row.
                    oProduto.PrepareAchaPro(ARQUIV, "CFIPROITC")
                    oDS.MXIFOCFI.PrepareLocate(ARQUIV, "CFIPROITC")
                End If
                nCntPro = 0
                nTotPro = ARQUIV.Rows.Count
                ' The preview table is cleared on every call, including recording calls, so rows
                ' from an earlier preview never remain.
                dtISG.Rows.Clear()
                For Each rowITC As DataRow In ARQUIV.Rows
                    nCntPro += 1
                    If lGrava Then
                        ' For example, the third of ten rows yields the progress message for 3 of
                        ' 10.
                        cMsgWait = MSG.WaitProgress("Gravando", nCntPro, nTotPro)
                    End If
                    ' Plain conversions from the row: a missing or incompatible value throws and
                    ' ends the loop through the Catch below.
                    sNumLoj = rowITC("CFINLJITC")
                    cCodPro = rowITC("CFIPROITC")
                    cDesPro = rowITC("CFIDESITC")
                    cEmbPro = rowITC("CFIEMBITC")
                    nComPro = rowITC("CFICOMITC")
                    nPctPro = rowITC("CFIPCTITC")
                    cClaPro = rowITC("CFICLGITC")
                    nQtvPro = rowITC("CFIQTVITC")
                    nQtdPro = rowITC("CFIQTDITC")
                    nSalAtu = rowITC("CFIESTITC")
                    nMinPro = rowITC("CFIMINITC")
                    nCusMed = rowITC("CFIPCUITC")
                    nPrcPro = rowITC("CFIPRCITC")
                    If lGrava Then
                        iCodFor = DefineFOR(rowITC)
                        oDS.MXISGCFI.mxAppend()
                        oDS.MXISGCFI.mxReplace("CFISGCISG", iProOri)
                        oDS.MXISGCFI.mxReplace("CFINLJISG", CFG.CFINLJCTR)
                        oDS.MXISGCFI.mxReplace("CFILOJISG", sNumLoj)
                        oDS.MXISGCFI.mxReplace("CFIPROISG", cCodPro)
                        oDS.MXISGCFI.mxReplace("CFIDESISG", cDesPro)
                        oDS.MXISGCFI.mxReplace("CFIEMBISG", cEmbPro)
                        oDS.MXISGCFI.mxReplace("CFICOMISG", nComPro)
                        oDS.MXISGCFI.mxReplace("CFIPCTISG", nPctPro)
                        oDS.MXISGCFI.mxReplace("CFICLGISG", cClaPro)
                        oDS.MXISGCFI.mxReplace("CFIFORISG", iCodFor)
                        oDS.MXISGCFI.mxReplace("CFIQTVISG", nQtvPro)
                        oDS.MXISGCFI.mxReplace("CFIQTDISG", nQtdPro)
                        ' The second quantity field starts equal to the suggested quantity.
                        oDS.MXISGCFI.mxReplace("CFIQTOISG", nQtdPro)
                        oDS.MXISGCFI.mxReplace("CFIESTISG", nSalAtu)
                        oDS.MXISGCFI.mxReplace("CFIMINISG", nMinPro)
                        oDS.MXISGCFI.mxReplace("CFIPCUISG", nCusMed)
                        oDS.MXISGCFI.mxReplace("CFIPRCISG", nPrcPro)
                        oDS.MXISGCFI.mxUnlock()
                        ' A supplier code of 0 means neither lookup in DefineFOR found a supplier,
                        ' so no extra record is written.
                        If Not CNX_MASTER AndAlso iCodFor > 0 Then
                            oDS.MXESGCFI.mxAppend()
                            oDS.MXESGCFI.mxReplace("CFISGCESG", iProOri)
                            oDS.MXESGCFI.mxReplace("CFINLJESG", CFG.CFINLJCTR)
                            oDS.MXESGCFI.mxReplace("CFIPROESG", cCodPro)
                            oDS.MXESGCFI.mxReplace("CFITIPESG", "C")
                            oDS.MXESGCFI.mxReplace("CFICFOESG", iCodFor)
                            oDS.MXESGCFI.mxReplace("CFILJDESG", CFG.CFINLJCTR)
                            oDS.MXESGCFI.mxReplace("CFIQTDESG", nQtdPro)
                            oDS.MXESGCFI.mxUnlock()
                        End If
                    Else
                        ' Preview rows get no header link, because no header record exists when
                        ' nothing is being recorded.
                        dtISG.Rows.Add(dtISG.NewRow())
                        With dtISG.Rows(dtISG.Rows.Count - 1)
                            .Item("CFINLJISG") = CFG.CFINLJCTR
                            .Item("CFILOJISG") = sNumLoj
                            .Item("CFIPROISG") = cCodPro
                            .Item("CFIDESISG") = cDesPro
                            .Item("CFIEMBISG") = cEmbPro
                            .Item("CFIQTDISG") = nQtdPro
                            .Item("CFIPCTISG") = nPctPro
                            .Item("CFICLGISG") = cClaPro
                            .Item("CFIESTISG") = nSalAtu
                            .Item("CFICOMISG") = nComPro
                            .Item("CFIMINISG") = nMinPro
                            .Item("CFIQTVISG") = nQtvPro
                            .Item("CFIDVEISG") = Params.DIAVEN
                            ' Daily average equals quantity sold divided by DIAVEN, rounded to 6
                            ' places. For example, 30 units over 15 days gives 2.
                            .Item("CFIMVDISG") = nQtvPro.mxDiv(Params.DIAVEN).mxRound(6)
                            .Item("CFIMGSISG") = Params.MGSSGC
                            ' Coverage days are the lead days plus the delivery days. For example,
                            ' DIAPRE 10 and DIAENT 5 give 15.
                            .Item("CFIQTRISG") = Params.DIAPRE + Params.DIAENT
                            ' Needed quantity equals daily average times coverage days, and
                            ' Percent then applies the margin MGSSGC. It uses the unrounded
                            ' division, not the rounded value stored above. With the earlier
                            ' numbers, 2 × 15 = 30 before the margin.
                            .Item("CFINCOISG") = CDec(nQtvPro.mxDiv(Params.DIAVEN) * .Item("CFIQTRISG")).Percent(Params.MGSSGC, False)
                            .Item("CFIFORISG") = rowITC("CFIFORITC")
                            .Item("CFIFFOISG") = rowITC("CFIFFOITC")
                            .Item("CFIPCUISG") = nCusMed
                            .Item("CFIPRCISG") = nPrcPro
                        End With
                    End If
                    ' Once set, the flag stays True. An empty ARQUIV leaves it False in both
                    ' modes.
                    If lGrava OrElse (Not lFirstItem AndAlso nQtdPro > 0) Then lFirstItem = True
                Next
            Catch ex As Exception
                ' The exception is not raised again. While recording, it is passed to the
                ' connection before mxEndTrans closes the transaction, and the method returns
                ' whatever flag was reached so far.
                If lGrava Then
                    oDS.mxConn.mxSetErro(ex)
                Else
                    maxLog.mxErrorLog(ex)
                End If
            Finally
                If lGrava Then
                    oDS.mxConn.mxEndTrans("SUG_COMPRAS")
                Else
                    ' Marks the preview rows as unchanged, so later edits to them can be detected
                    ' as changes.
                    dtISG.AcceptChanges()
                End If
            End Try
            Return lFirstItem
        End Function
        ''' <summary>
        ''' Tries the product lookup by code, description and packaging first and uses its supplier
        ''' field. If that is not found or gives 0, it searches the supplier table by product code
        ''' alone. It returns 0 when neither yields a supplier.
        ''' </summary>
        Private Function DefineFOR(rowITC As DataRow) As Integer
            DefineFOR = 0
            If oProduto.AchaPro(rowITC("CFIPROITC"), rowITC("CFIDESITC"), rowITC("CFIEMBITC")) Then
                DefineFOR = oProduto.MXLISCFI.mxFieldValue("CFIFORLIS")
            End If
            If DefineFOR = 0 AndAlso oDS.MXIFOCFI.mxSeekLocate({"CFICPRIFO"}, {rowITC("CFIPROITC")}) Then
                DefineFOR = oDS.MXIFOCFI.mxFieldValue("CFICFOIFO")
            End If
        End Function

    End Class
End Class
