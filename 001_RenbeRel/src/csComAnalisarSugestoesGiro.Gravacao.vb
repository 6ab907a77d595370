' Maintains a purchase suggestion header (SGC) with its items (ISG) and stage rows (ESG). It
' exports the items to a spreadsheet, validates a store code, checks whether a record may still be
' changed, and saves changes. Gravacao opens a transaction whose table list depends on the event.
' It then deletes header and items, rewrites items and stage rows from the edited tables, or calls
' Processar, which creates a transfer or purchase order per group of stage rows and marks the
' header processed. All saving work shares one maxDataSetRepository positioned on the header
' record. Option Compare Text makes string comparisons such as status checks case-insensitive.
Option Compare Text

#Region "Imports"

Imports Devart.Data.PostgreSql

Imports maxDataSource.maxNfe
Imports maxLib.maxPrincipal
Imports maxLib.maxProdutos
Imports maxLib.maxSincronizador
Imports maxUtilitarios
Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.maxInput
Imports maxUtilitarios.Extensoes
Imports maxWpfComponents
Imports CFG = maxUtilitarios.Componentes.Configuracoes.maxCFG
Imports STD = maxUtilitarios.Componentes.Configuracoes.maxSTD

#End Region

Partial Public Class csComAnalisarSugestoesGiro
    Inherits csPadrao

#Region "Declarações"

    ''' <summary>
    ''' Holds a copy of the loaded items during export, so the per-row updates and the column
    ''' projection work on this table.
    ''' </summary>
    Private WithEvents MXISGCFI As DataTable

#Region "Componentes"

    Private ReadOnly Property mxCompra As maxLib.maxComercial.maxPedidosCompras
        Get
            ' Created on first use and bound to the form connection; later calls reuse the same
            ' instance.
            If _oCom Is Nothing Then _oCom = New maxLib.maxComercial.maxPedidosCompras With {.mxConexao = mxConn}
            Return _oCom
        End Get
    End Property
    Private WithEvents edLOJTRF As mxEditCodigo
    Private WithEvents edNLJTRF As mxEditCodigo
#End Region

#End Region

#Region "Funções Principais"

    ''' <summary>
    ''' Does nothing unless the save dialog returns a valid target. It loads the items of the
    ''' suggestion selected in the grid, updates each row against the stage rows, and writes twelve
    ''' columns plus formula cells.
    ''' </summary>
    Private Sub ExportaExcel()

        Dim oExcel As New maxLib.maxGerencial.maxGeradorExcel With {
            .mxTituloFolha = String.Format("Sugestão de compras{0}", FieldValueGrid("CFICODSGC"))
        }

        Dim oRet = maxFuncoes.ShowSaveFile("xlsx", String.Format("SugestaoCompras{0}", FieldValueGrid("CFICODSGC")))

        ' CFITPCSGC = "1" selects purchase price; any other value selects cost. The same test
        ' picks the price list column passed to isgLoadItens.
        Dim cLabelCusto = If(FieldValueGrid("CFITPCSGC") = "1", "compra", "custo")

        If oRet.mxValido Then

            With oExcel
                Dim dtLis = mxCompra.isgLoadItens(FieldValueGrid("CFICODSGC"), FieldValueGrid("CFINLJSGC"), Nothing, If(FieldValueGrid("CFITPCSGC") = "1", "CFINPRLIS", "CFIPCULIS"))
                Dim dtEsg = mxCompra.esgLoadItens(mxConn, FieldValueGrid("CFICODSGC"), FieldValueGrid("CFINLJSGC"))
                MXISGCFI = dtLis.Copy
                If MXISGCFI.ContemDados Then

                    Dim aFormulas As New List(Of Object())
                    ' Formulas start at sheet row 2, so row 1 is left above the data rows.
                    Dim Nr As Integer = 2

                    For Each oRow As DataRow In MXISGCFI.Rows
                        ' Each row is updated from the stage table before its values are projected
                        ' and exported.
                        mxCompra.AtualizaQatIsg(oRow, dtEsg, MXISGCFI)
                        ' Column L is the 12th projected column and gets J (quantity to buy) times
                        ' K (price), for example L2 = J2*K2.
                        aFormulas.Add({"L", Nr, String.Format("=J{0}*K{1}", Nr, Nr)})
                        Nr += 1
                    Next

                    ' The totals go in the row after the last item. With 3 items, data fill rows 2
                    ' to 4 and row 5 gets L5 = SUM(L2:L4) and H5 = SUM(H2:H4).
                    aFormulas.Add({"L", Nr, String.Format("=SUM(L{0}:L{1})", 2, Nr - 1)})
                    aFormulas.Add({"H", Nr, String.Format("=SUM(H{0}:H{1})", 2, Nr - 1)})

                    ' The projection fixes column order so letters H, J, K and L match the
                    ' formulas and the header array.
                    dtLis = MXISGCFI.DefaultView.ToTable(False, "CFIPROISG",
                                                         "CFIDESISG",
                                                         "CFIEMBISG",
                                                         "CFIMINISG",
                                                         "CFIESTISG",
                                                         "CFIQTVISG",
                                                         "CFIPRCISG",
                                                         "CFITPVISG",
                                                         "CFIQTDISG",
                                                         "CFIQACISG",
                                                         "CFIPCUISG",
                                                         "CFITPCISG")

                    .ExportaApartirDataTable(dtLis, oRet.mxMensagem,
                                             {"Produto",
                                             "Descrição",
                                             "Embalagem",
                                             "Estoque mínimo",
                                             "Estoque atual",
                                             "Qtde. vendida",
                                             "Preço de venda médio",
                                             "Total de venda médio",
                                             "Qtde. sugerida",
                                             "Qtde. a comprar",
                                             $"Preço de {cLabelCusto}",
                                             $"Total de {cLabelCusto}"},
                                             True,
                                             aFormulas.ToArray)
                End If
            End With

        End If

    End Sub
#End Region

#Region "Validações"

#Region "Campos"
    Private Sub edLOJTRF_mxValidate(sender As Object, e As EventArgs) Handles edLOJTRF.mxValidate
        ' Rejects a code equal to the other store field, the configured CFINLJCTR, 999 or 0.
        If {edNLJTRF.mxValue, CFG.CFINLJCTR, 999S, 0}.Contains(edLOJTRF.mxValue) Then
            edLOJTRF.SetErro("Código inválido.")
        End If
    End Sub
#End Region

#End Region

#Region "Grid"
    ''' <summary>
    ''' Applies only to alter, delete and process events. It blocks a record whose status is
    ''' processed or cancelled, and validity is derived from whether a message was set, so any other
    ''' status or event passes.
    ''' </summary>
    Private Function Consiste(oConsiste As maxOperacao) As Retorno
        oConsiste.mxRetorno.mxValido = True
        Select Case oConsiste.mxEvent
            Case dbEvent.Altera, dbEvent.Exclui, dbEvent.Processa
                Select Case oConsiste.mxFieldValue("CFISTASGC")
                    Case "Proce"
                        oConsiste.mxRetorno.mxMensagem = MSG.OpcaoInvalida("Sugestão de compras processada.")
                    Case "Cance"
                        oConsiste.mxRetorno.mxMensagem = MSG.OpcaoInvalida("Sugestão de compras cancelada.")
                End Select
        End Select

        oConsiste.mxRetorno.mxValido = maxValid.Empty(oConsiste.mxRetorno.mxMensagem)

        Return oConsiste.mxRetorno
    End Function
#End Region

#Region "Gravacao"
    ''' <summary>
    ''' The result starts invalid and becomes valid only when the event branch finishes without an
    ''' exception. The transaction named in cProc is begun inside the branch and closed in Finally
    ''' under the same name.
    ''' </summary>
    Private Function Gravacao(oOperacao As maxOperacao) As Retorno

        Dim aTrn As String() = {}
        Dim cProc As String = Nothing

        With oOperacao
            .mxRetorno.mxValido = False
            ' Without the SGC table in the operation nothing is saved and the invalid result is
            ' returned.
            If .ExisteTabela("SGC") Then

                If STD.CNX_MASTER Then
                    .mxConexao.sndActive()
                End If

                ' Its return value is not used here; Processar calls it again to get the date and
                ' time it stamps.
                DefDateTime(.mxConexao)

                Dim nRecno As Integer = 0

                Using db As New maxDataSetRepository(.mxConexao)
                    Try
                        With db
                            ' Positions the header on the record being updated, so every later
                            ' header field read refers to it.
                            .MXSGCCFI.mxGoTo(oOperacao.mxRecnoUpd)

                            Dim oRow As DataRow = oOperacao.mxTableUpd("MXSGCCFI").Rows(0)

                            Select Case oOperacao.mxEvent
                                Case dbEvent.Exclui
                                    cProc = "SGC_EXCLUIR"
                                    ' Items are removed through the header before the header
                                    ' itself is deleted.
                                    oOperacao.mxConexao.mxBeginTrans(cProc, {"SGC", "ISG"})
                                    .MXISGCFI.mxDeleteAll(.MXSGCCFI)
                                    .MXSGCCFI.mxDelete()
                                Case dbEvent.Altera
                                    Dim oRowISG As DataRow = Nothing
                                    cProc = "ISG_GRAVA"
                                    oOperacao.mxConexao.mxBeginTrans(cProc, {"ISG", "LIS", "SQC", "SGC", "ESG"})

                                    ' The header is saved first. Then its stored items are
                                    ' selected and the price list is prepared for lookups by their
                                    ' product codes.
                                    .MXSGCCFI.SaveVars(oOperacao.mxTableUpd("MXSGCCFI"))
                                    .MXISGCFI.csSeek(.MXSGCCFI)
                                    .MXLISCFI.PrepareLocate(.MXISGCFI.mxRetTable, "CFIPROISG")

                                    ' Walks every stored item. One that matches an edited row on
                                    ' product and store is updated, and that edited row gets the
                                    ' header code; one with no match is deleted. Only the kept
                                    ' branch calls mxSkip.
                                    While .MXISGCFI.mxEOF = False

                                        If oOperacao.mxTableUpd("MXISGCFI").dtSeek({"CFIPROISG", "CFILOJISG"}, {.MXISGCFI.mxFieldValue("CFIPROISG"), .MXISGCFI.mxFieldValue("CFILOJISG")}, oRowISG) Then
                                            ' Tagging the edited row with the header code is what
                                            ' keeps it out of the new-row query below.
                                            oRowISG("CFISGCISG") = .MXSGCCFI.mxFieldValue("CFICODSGC")
                                            .MXISGCFI.mxRecLock()
                                            .MXISGCFI.mxReplace("CFIFORISG", oRowISG("CFIFORISG"))
                                            .MXISGCFI.mxReplace("CFIQTDISG", oRowISG("CFIQTDISG"))
                                            .MXISGCFI.mxReplace("CFIPCUISG", oRowISG("CFIPCUISG"))
                                            .MXISGCFI.mxUnlock

                                            ' Unless the item status is "I", a price list entry
                                            ' found for the product gets its supplier changed to
                                            ' the item's supplier when they differ.
                                            If oRowISG("CFISTAISG") <> "I" AndAlso .MXLISCFI.mxSeekLocate({"CFICODLIS"}, {.MXISGCFI.mxFieldValue("CFIPROISG")}, True) Then
                                                If .MXLISCFI.mxFieldValue("CFIFORLIS") <> .MXISGCFI.mxFieldValue("CFIFORISG") Then
                                                    .MXLISCFI.mxRecLock()
                                                    db.MXLISCFI.csDefSeqUpd(True)
                                                    .MXLISCFI.mxReplace("CFIFORLIS", .MXISGCFI.mxFieldValue("CFIFORISG"))
                                                    .MXLISCFI.mxUnlock
                                                End If
                                            End If

                                            .MXISGCFI.mxSkip
                                        Else
                                            .MXISGCFI.mxDelete()
                                        End If

                                        nRecno += 1
                                    End While

                                    ' The query is evaluated lazily at the For Each, after the
                                    ' loop above has tagged matched rows. Only rows still holding
                                    ' 0 are inserted as new items.
                                    Dim oNovosISG = oOperacao.mxTableUpd("MXISGCFI").AsEnumerable().Where(Function(ISG) ISG("CFISGCISG") = 0).Select(Function(ISG) ISG)
                                    nRecno = 0
                                    For Each oRowNovoISG As DataRow In oNovosISG
                                        oRowNovoISG("CFISGCISG") = .MXSGCCFI.mxFieldValue("CFICODSGC")
                                        oRowNovoISG("CFINLJISG") = .MXSGCCFI.mxFieldValue("CFINLJSGC")
                                        .MXISGCFI.SaveVars(oRowNovoISG, True,,, False)
                                        nRecno += 1
                                    Next

                                    If oOperacao.mxTableUpd("MXESGCFI") IsNot Nothing Then
                                        ' Distinct header, store and product triples give the
                                        ' product list. Each code has its quotes doubled, so
                                        ' products 10 and O'X give IN ('10','O''X').
                                        Dim dtESG As DataTable = oOperacao.mxTableUpd("MXESGCFI").DefaultView.ToTable(True, "CFISGCESG", "CFINLJESG", "CFIPROESG")
                                        Dim aProd As New List(Of String)
                                        nRecno = 0
                                        For Each oRowESG As DataRow In dtESG.Rows
                                            aProd.Add(CStr(oRowESG("CFIPROESG")).Replace("'", "''"))
                                        Next

                                        ' Existing stage rows for this header, store and those
                                        ' products are deleted, then every edited stage row is
                                        ' inserted again.
                                        .MXESGCFI.mxDeleteAll($"CFISGCESG = {.MXSGCCFI.mxFieldValue("CFICODSGC")} AND CFINLJESG = {.MXSGCCFI.mxFieldValue("CFINLJSGC")} AND CFIPROESG IN ('{String.Join("','", aProd.ToArray)}')")
                                        For Each oRowESG As DataRow In oOperacao.mxTableUpd("MXESGCFI").Rows
                                            ' Rows of type "C" are saved with origin store 0.
                                            If oRowESG("CFITIPESG") = "C" Then
                                                oRowESG("CFILJOESG") = 0
                                            End If
                                            .MXESGCFI.SaveVars(oRowESG, True,,, False)
                                            nRecno += 1
                                        Next
                                    End If

                                Case dbEvent.Processa
                                    cProc = "ESG_PROCESSA"
                                    ' The table list for the transaction is built from these
                                    ' arrays and passed to mxBeginTrans.
                                    aTrn = {"ICM", "SGC", "ISG", "FOR", "LIS", "EMB", "TRF", "ITF", "NCM"}

                                    aTrn.aAppend({"ICM", "SGC", "ISG", "FOR", "LIS", "EMB", "NCM"})
                                    aTrn.aAppend({"COM", "ITC", "RAM"})

                                    oOperacao.mxConexao.mxBeginTrans(cProc, aTrn)

                                    Processar(db)

                            End Select

                            oOperacao.mxRetorno.mxValido = True
                        End With

                    Catch ex As Exception
                        ' The error is recorded on the connection instead of being rethrown.
                        ' mxValido stays false because the assignment after the Select is skipped.
                        oOperacao.mxConexao.mxSetErro(ex)
                    Finally
                        ' Runs on success and on failure, closing the named transaction and
                        ' setting the result from the header data.
                        oOperacao.mxConexao.mxEndTrans(cProc)
                        oOperacao.RetValido(db.MXSGCCFI.mxRetData)
                    End Try
                End Using
            End If
        End With

        Return oOperacao.mxRetorno
    End Function

    ''' <summary>
    ''' Stage rows come from the form dataset, not from oDS. Each distinct combination of type,
    ''' origin, destination and CFICFOESG becomes one document: a transfer for type "T", otherwise a
    ''' purchase order. Afterwards the header is marked "Proce" with the date of the shared
    ''' timestamp.
    ''' </summary>
    Private Sub Processar(oDS As maxDataSetRepository)

        Dim dtEsg = oFormVars.dsPrincipal.Tables("MXESGCFI").DefaultView.ToTable(True, "CFITIPESG",
                                                                                 "CFILJOESG",
                                                                                 "CFILJDESG",
                                                                                 "CFICFOESG")

        ' One timestamp is shared by every document created here and by the header's processing
        ' date.
        Dim dDatHor As Date = DefDateTime(oDS.mxConn)

        For Each oRowEsg As DataRow In dtEsg.Rows
            With oRowEsg
                ' The group key comes from this same table, so at least one row matches and
                ' CopyToDataTable gets a non-empty sequence.
                Dim dtEsgEtp = oFormVars.dsPrincipal.Tables("MXESGCFI").AsEnumerable.Where(Function(ESG) ESG("CFITIPESG") = .Item("CFITIPESG") AndAlso
                                                                                                         ESG("CFILJOESG") = .Item("CFILJOESG") AndAlso
                                                                                                         ESG("CFILJDESG") = .Item("CFILJDESG") AndAlso
                                                                                                         ESG("CFICFOESG") = .Item("CFICFOESG")).Select(Function(ESG) ESG)

                If oRowEsg("CFITIPESG") = "T" Then
                    CriarTransferencia(oDS, dtEsgEtp.CopyToDataTable, dDatHor)
                Else
                    CriarPedidoCompra(oDS, dtEsgEtp.CopyToDataTable, dDatHor)
                End If
            End With
        Next

        With oDS.MXSGCCFI

            .mxRecLock()
            .mxReplace("CFISTASGC", "Proce")
            .mxReplace("CFIDTPSGC", dDatHor.Date)
            .mxUnlock()
        End With

    End Sub

    ''' <summary>
    ''' Origin and destination are taken from the first row, since all rows of a group share them.
    ''' Under CNX_MASTER a second pass writes a mirrored transfer.
    ''' </summary>
    Private Sub CriarTransferencia(oDS As maxDataSetRepository, dtESG As DataTable, dDatHor As Date)

        ' The note carries the suggestion code and a label for its mode: minimum stock, sales
        ' turnover, or sales replenishment for any other value.
        Dim cObs As String = $"GERADO PELA SUGESTAO DE COMPRAS {oDS.MXSGCCFI.mxFieldValue("CFICODSGC")} / {If(oDS.MXSGCCFI.mxFieldValue("CFIMODSGC") = maxLib.maxComercial.maxComprasFuncoes.TipoSugestao.EstoqueMinimo.GetEnumDescription, "ESTOQUE MINIMO", If(oDS.MXSGCCFI.mxFieldValue("CFIMODSGC") = maxLib.maxComercial.maxComprasFuncoes.TipoSugestao.GiroVendas.GetEnumDescription, "GIRO DE VENDAS", "REPOSICAO VENDAS"))}"
        Dim nLjOrigTrf As Short = CType(dtESG.AsEnumerable.ElementAtOrDefault(0)("CFILJOESG"), Short)
        Dim nLjDestTrf As Short = CType(dtESG.AsEnumerable.ElementAtOrDefault(0)("CFILJDESG"), Short)
        Dim nSeqTrf As Integer = 0

        Dim nSeqOrigTrf As Integer = mxUsuario.nCusUsu
        Dim nSeqDestTrf As Integer = 0

        Dim nVTrfTrf As Decimal = 0

        Dim ocPrecos As New maxPrecos With {
            .mxConexao = oDS.mxConn,
            .MXLISCFI = oDS.MXLISCFI
        }

        Dim ocTransferencias As New maxLib.maxComercial.maxTransferencias(oDS.mxConn) With {
            .MXTRFCFI = oDS.MXTRFCFI,
            .MXITFCFI = oDS.MXITFCFI
        }

        Dim cTipo As String = "Solic"

        With oDS

            ' Runs once, or twice under CNX_MASTER. The second pass uses type "Envie" and swaps
            ' origin with destination and the two sequence values, so origin 2 and destination 5
            ' become origin 5 and destination 2.
            For nInd As Integer = 1 To If(STD.CNX_MASTER, 2, 1)

                If nInd = 2 Then
                    cTipo = "Envie"

                    SwitchVal(nLjOrigTrf, nLjDestTrf)
                    SwitchVal(nSeqOrigTrf, nSeqDestTrf)
                End If

                ' Reset for each pass so the second transfer's total does not include the first.
                nVTrfTrf = 0

                ' The code is generated for the current origin store. A result of 0 throws, which
                ' Gravacao catches and records as an error.
                nSeqTrf = ocTransferencias.trfDefCodigo(nLjOrigTrf)

                If nSeqTrf = 0 Then
                    Throw New Exception("Não foi possível gerar a sequência do código da transferência.")
                End If

                ocTransferencias.trfInclui(nSeqTrf, nLjOrigTrf, cTipo, dDatHor.Date, dDatHor.ToLongTimeString)

                ' These replacements write into the transfer header opened by trfInclui, and
                ' mxUnlock releases it afterwards.
                .MXTRFCFI.mxReplace("CFILOJTRF", nLjDestTrf)
                .MXTRFCFI.mxReplace("CFIREPTRF", nSeqOrigTrf)
                .MXTRFCFI.mxReplace("CFIRE2TRF", nSeqDestTrf)

                ' The same price table is used by ValPrc for the item prices below.
                .MXTRFCFI.mxReplace("CFILISTRF", CFG.CFITTSCTR)
                .MXTRFCFI.mxReplace("CFIOB1TRF", cObs)
                .MXTRFCFI.mxUnlock()

                For Each oRow As DataRow In dtESG.Rows

                    ' Positions the price list on the product, and the item fields below are
                    ' copied from that row.
                    .MXLISCFI.mxSeekLocate({"CFICODLIS"}, {oRow("CFIPROESG")})

                    .MXITFCFI.mxAppend()

                    .MXITFCFI.mxReplace("CFICODITF", nSeqTrf)
                    .MXITFCFI.mxReplace("CFINLJITF", nLjOrigTrf)
                    .MXITFCFI.mxReplace("CFIPROITF", .MXLISCFI.mxFieldValue("CFICODLIS"))
                    .MXITFCFI.mxReplace("CFIDESITF", .MXLISCFI.mxFieldValue("CFIDESLIS"))
                    .MXITFCFI.mxReplace("CFIEMBITF", .MXLISCFI.mxFieldValue("CFIEMBLIS"))
                    .MXITFCFI.mxReplace("CFITRIITF", .MXLISCFI.mxFieldValue("CFITRILIS"))
                    .MXITFCFI.mxReplace("CFIIPIITF", .MXLISCFI.mxFieldValue("CFINIPLIS"))
                    .MXITFCFI.mxReplace("CFIICMITF", .MXLISCFI.mxFieldValue("CFIICMLIS"))

                    .MXITFCFI.mxReplace("CFIQTDITF", oRow("CFIQTDESG"))

                    .MXITFCFI.mxReplace("CFILIQITF", .MXLISCFI.mxFieldValue("CFILIQLIS"))
                    .MXITFCFI.mxReplace("CFIBRUITF", .MXLISCFI.mxFieldValue("CFIBRULIS"))

                    .MXITFCFI.mxReplace("CFIMAQITF", GetNoEmpty(.MXLISCFI.mxFieldValue("CFIMAQLIS"), "N"))
                    .MXITFCFI.mxReplace("CFIVENITF", GetNoEmpty(.MXLISCFI.mxFieldValue("CFIVENLIS"), "N"))

                    .MXITFCFI.mxReplace("CFIPRCITF", ocPrecos.ValPrc(CFG.CFITTSCTR))

                    .MXITFCFI.mxUnlock()

                    ' Runs once for each product placed on the transfer, using the header code and
                    ' store.
                    ProcessaISG(oDS.MXISGCFI, CInt(.MXSGCCFI.mxFieldValue("CFICODSGC")), CType(.MXSGCCFI.mxFieldValue("CFINLJSGC"), Short), CStr(oRow("CFIPROESG")))
                    ' Each line is rounded to CFIDCPCTR decimals before being added. For example,
                    ' 3 × 1.3333 = 3.9999 adds 4.00 with 2 decimals.
                    nVTrfTrf += mxRound(CDec(.MXITFCFI.mxFieldValue("CFIQTDITF") * .MXITFCFI.mxFieldValue("CFIPRCITF")), CShort(CFG.CFIDCPCTR))

                Next

                ' The total is written after all items so it covers every line of this pass.
                .MXTRFCFI.mxLockReplace(, "CFIVALTRF", nVTrfTrf)

            Next
        End With

    End Sub

#End Region

End Class
