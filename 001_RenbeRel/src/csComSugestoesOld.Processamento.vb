' Generates and saves purchase suggestions. The chosen calculation, minimum stock or sales
' replenishment, fills the working table ARQUIV, and each store in aLojas then gets one suggestion
' header in MXSGCCFI with items in MXISGCFI. When edCONCOM.Tag is "S", the stores collapse into
' the single store picked in edLOJCOM and rows for the same product are summed into one item.
' Otherwise each row becomes an item of its own store's header. Option Compare Text makes string
' comparisons such as the Tag checks case-insensitive.
Option Compare Text

Imports maxLib.maxProdutos
Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.Extensoes.maxConv
Imports maxUtilitarios.Extensoes.maxDataBase
Imports maxUtilitarios.Extensoes.maxValid
Imports maxDataSource.DBR100

Partial Public Class csComSugestoesOld
    Inherits csPadraoBasico
    Partial Private Class SugestaoCompras

        Public Sub Processar(ByRef cMsgWait As String)
            Dim RET As Boolean
            Dim OK As Boolean = False
            Dim Campos As String = String.Format("CFIPROITC{0},CFIDESITC,CFIEMBITC", If(maxSTD.CNX_MASTER, ",CFINLJITC", ""))

            Dim ITCPRO As String
            Dim ITCDES As String
            Dim ITCEMB As String
            Dim ITCCOM As Decimal
            Dim ITCPCT As Decimal
            Dim ITCCLG As String
            Dim ITCQTD As Decimal
            Dim ITCEST As Decimal
            Dim ITCMIN As Decimal
            Dim ITCNLJ As Short

            Dim ITSSGC As Integer = 0
            Dim IFOFOR As Integer = 0
            Dim i As Integer


            ARQUIV = New DataTable("TMPISG")
            ' The working table takes the structure of MXITCCFI, plus the stock, minimum,
            ' percentage, classification and ISG-link columns that the suggestion routines and the
            ' writing loop below read.
            ARQUIV = maxNet.dbRetNewTable("MXITCCFI", False)
            dtAddCol(ARQUIV, "CFIESTITC", "N", Integer.MinValue, 0)
            dtAddCol(ARQUIV, "CFIMINITC", "N", Integer.MinValue, 0)
            dtAddCol(ARQUIV, "CFICOMITC", "N", Integer.MinValue, 0)
            dtAddCol(ARQUIV, "CFIPCTITC", "N", Integer.MinValue, 0)
            dtAddCol(ARQUIV, "CFIISGITC", "N", Integer.MinValue, 0)
            dtAddCol(ARQUIV, "CFICLGITC", "C", 1, "")
            dtAddCol(ARQUIV, "DELETE", "C", 1, "")


            ESTCOD = Sender.edESTCOD.mxValue

            ' Only these two suggestion types call a routine that fills ARQUIV and returns RET;
            ' any other type leaves RET False and ARQUIV as built above.
            Select Case Sender.oTipoSugestao
                Case TipoSugestao.tsEstoqueMinimo
                    RET = sugMinimo(cMsgWait)
                Case TipoSugestao.tsReposicaoVendas
                    RET = sugVendas(cMsgWait)
            End Select


            With Sender
                If ARQUIV.Rows.Count > 0 Then
                    ' In consolidated mode the store list is replaced by one entry {code,
                    ' uppercased name} for the store in edLOJCOM.Tag. Otherwise the existing
                    ' entries are ordered by their first element, the store code.
                    If .edCONCOM.Tag = "S" Then
                        aLojas.Clear()
                        aLojas.Add(New Object() {.edLOJCOM.Tag, .oDS.mxConn.mxGetField("LOJ", "CFINOMLOJ", $"CFICODLOJ = {.edLOJCOM.Tag}").ToString.ToUpper})
                    Else
                        aLojas.Sort(Function(x, y) x(0).CompareTo(y(0)))
                    End If

                    cMsgWait = "Gravando sugestão de compras..."

                    ' Sorting by store (only when not consolidated), then product, then the other
                    ' columns and copying with ToTable puts each product's rows next to each
                    ' other. The grouping loop below depends on that order, because it stops at
                    ' the first row with a different product code.
                    ARQUIV.DefaultView.Sort = If(.edCONCOM.Tag = "S", "", "CFINLJITC, ") & "CFIPROITC, CFIDESITC, CFIEMBITC"
                    ARQUIV = ARQUIV.DefaultView.ToTable

                    For Each x As Object In aLojas
                        ITCNLJ = x(0)

                        Try
                            ' Each store runs in its own SUG_COMPRAS transaction over the listed
                            ' tables. The Finally block always ends it. An exception is passed to
                            ' mxSetErro and processing moves on to the next store.
                            .mxConn.mxBeginTrans("SUG_COMPRAS", New String() {"SGC", "ISG", "COD", "LIS", "EMB", "IFO"})

                            ' The same ITSSGC variable passed here is written into every item's
                            ' CFISGCISG below, which ties the items to this header.
                            .oDS.MXSGCCFI.AddCodigo(ITSSGC)

                            .oDS.MXSGCCFI.mxReplace("CFINLJSGC", ITCNLJ)

                            .oDS.MXSGCCFI.mxReplace("CFISTASGC", "Digit")
                            .oDS.MXSGCCFI.mxReplace("CFIDATSGC", DATPRC)
                            .oDS.MXSGCCFI.mxReplace("CFITESSGC", ESTCOD)
                            .oDS.MXSGCCFI.mxReplace("CFIPRISGC", PROINI)
                            .oDS.MXSGCCFI.mxReplace("CFIPRFSGC", PROFIM)

                            ' The selection lists are stored as comma-joined values only when
                            ' PROSEL, GRPSEL or CFASEL has entries. Otherwise only the
                            ' initial/final range values are recorded.
                            If PROSEL.Count > 0 Then
                                .oDS.MXSGCCFI.mxReplace("CFIPRSSGC", String.Join(",", .edProdutos.mxSelecao))
                            End If

                            .oDS.MXSGCCFI.mxReplace("CFIGRISGC", GRPINI)
                            .oDS.MXSGCCFI.mxReplace("CFIGRFSGC", GRPFIM)

                            If GRPSEL.Count > 0 Then
                                .oDS.MXSGCCFI.mxReplace("CFIGRSSGC", String.Join(",", .edGrupos.mxSelecao))
                            End If

                            .oDS.MXSGCCFI.mxReplace("CFICFISGC", CFAINI)
                            .oDS.MXSGCCFI.mxReplace("CFICFFSGC", CFAFIM)

                            If CFASEL.Count > 0 Then
                                .oDS.MXSGCCFI.mxReplace("CFICFSSGC", String.Join(",", .edFabricantes.mxSelecao))
                            End If

                            .oDS.MXSGCCFI.mxReplace("CFICLASGC", .edCLGPRO.Tag)
                            .oDS.MXSGCCFI.mxReplace("CFIMODSGC", If(.oTipoSugestao = TipoSugestao.tsEstoqueMinimo, "E", "R"))

                            .oDS.MXSGCCFI.mxReplace("CFIVFRSGC", .edFORVPF.Tag)

                            .oDS.MXSGCCFI.mxReplace("CFIDIESGC", .edDIAENT.Tag)
                            .oDS.MXSGCCFI.mxReplace("CFIDTBSGC", GetNoEmpty(.edDATBAS.Tag, DATPRC))
                            .oDS.MXSGCCFI.mxReplace("CFIDIPSGC", .edDIAPRE.Tag)
                            .oDS.MXSGCCFI.mxReplace("CFIDIASGC", .edDIACLA.Tag)
                            .oDS.MXSGCCFI.mxReplace("CFIDIBSGC", .edDIACLB.Tag)
                            .oDS.MXSGCCFI.mxReplace("CFIDICSGC", .edDIACLC.Tag)
                            .oDS.MXSGCCFI.mxReplace("CFICCGSGC", .edCONCOM.Tag)

                            ' Sales days, stock situation and calculation type are recorded only
                            ' for minimum-stock suggestions.
                            If .oTipoSugestao = TipoSugestao.tsEstoqueMinimo Then
                                .oDS.MXSGCCFI.mxReplace("CFIDVESGC", .edDIAVEN.Tag)
                                .oDS.MXSGCCFI.mxReplace("CFISITSGC", .edSITEST.Tag)
                                .oDS.MXSGCCFI.mxReplace("CFIFCASGC", .edTIPCAL.Tag)
                            End If


                            .oDS.MXSGCCFI.mxUnlock()

                            i = 0
                            Do While i <= ARQUIV.Rows.Count - 1
                                ' When not consolidated, rows of other stores are skipped here, so
                                ' each header gets only its own store's rows.
                                If .edCONCOM.Tag = "N" AndAlso ARQUIV.Rows(i)("CFINLJITC") <> ITCNLJ Then
                                    i += 1
                                    Continue Do
                                End If

                                ' The supplier comes first from the product's MXLISCFI record
                                ' found by AchaPro. If there is none or it is zero, the first
                                ' MXIFOCFI entry for the product code is used.
                                If oProduto.AchaPro(ARQUIV.Rows(i)("CFIPROITC"), ARQUIV.Rows(i)("CFIDESITC"), ARQUIV.Rows(i)("CFIEMBITC")) Then
                                    IFOFOR = .oDS.MXLISCFI.mxFieldValue("CFIFORLIS")
                                Else
                                    IFOFOR = 0
                                End If

                                If IFOFOR = 0 Then
                                    .oDS.MXIFOCFI.mxSeek("CFICPRIFO", ARQUIV.Rows(i)("CFIPROITC"))
                                    IFOFOR = .oDS.MXIFOCFI.mxFieldValue("CFICFOIFO")
                                End If

                                ITCPRO = ARQUIV.Rows(i)("CFIPROITC")
                                ITCDES = ARQUIV.Rows(i)("CFIDESITC")
                                ITCEMB = ARQUIV.Rows(i)("CFIEMBITC")
                                ITCCOM = ARQUIV.Rows(i)("CFICOMITC")
                                ITCPCT = ARQUIV.Rows(i)("CFIPCTITC")
                                ITCCLG = ARQUIV.Rows(i)("CFICLGITC")


                                ITCQTD = 0
                                ITCEST = 0
                                ITCMIN = 0

                                ' In consolidated mode the inner loop keeps consuming consecutive
                                ' rows with the same product code. For example, product A with
                                ' quantity 5 in store 1 and 3 in store 2 gives one item with
                                ' quantity 8, and i ends on the first row after A. When not
                                ' consolidated, the loop runs once and exits.
                                Dim Continua As Func(Of Boolean) = Function() True
                                If .edCONCOM.Tag = "S" Then Continua = Function() i <= ARQUIV.Rows.Count - 1 AndAlso ARQUIV.Rows(i)("CFIPROITC") = ITCPRO

                                Do While Continua()
                                    ' A nonzero CFIISGITC marks a product that already has earlier
                                    ' items. Those whose status is blank, limited to this store
                                    ' when not consolidated, are locked and set to "I".
                                    If ARQUIV.Rows(i)("CFIISGITC") <> 0 Then
                                        ' Single quotes in the product code are doubled so the
                                        ' value stays a valid SQL string literal.
                                        Dim WHR As String = $"CFIPROISG = '{ARQUIV.Rows(i)("CFIPROITC").ToString.Replace("'", "''")}' AND TRIM(CFISTAISG) = ''"
                                        If .edCONCOM.Tag <> "S" Then WHR += $" AND CFINLJISG = {ITCNLJ}"

                                        For Each y As DataRow In maxNet.sqlGetRecords("ISG", WHR, , , .oDS.mxConn).Rows
                                            .oDS.MXISGCFI.mxGoTo(y.Item("SR_RECNO"), False)
                                            .oDS.MXISGCFI.mxLockReplace(, "CFISTAISG", "I")
                                        Next
                                    End If

                                    ' Quantity, stock and minimum are summed over the group.
                                    ' Description, packaging, purchase, percentage and
                                    ' classification come from the group's first row.
                                    ITCQTD += ARQUIV.Rows(i)("CFIQTDITC")
                                    ITCEST += ARQUIV.Rows(i)("CFIESTITC")
                                    ITCMIN += ARQUIV.Rows(i)("CFIMINITC")

                                    If .edCONCOM.Tag = "N" Then Exit Do
                                    i += 1
                                Loop

                                ' One item record per product group is appended. CFIQTDISG and
                                ' CFIQTOISG both start with the same summed quantity.
                                .oDS.MXISGCFI.mxAppend()
                                .oDS.MXISGCFI.mxReplace("CFISGCISG", ITSSGC)
                                .oDS.MXISGCFI.mxReplace("CFINLJISG", ITCNLJ)
                                .oDS.MXISGCFI.mxReplace("CFIPROISG", ITCPRO)
                                .oDS.MXISGCFI.mxReplace("CFIDESISG", ITCDES)
                                .oDS.MXISGCFI.mxReplace("CFIEMBISG", ITCEMB)
                                .oDS.MXISGCFI.mxReplace("CFICOMISG", ITCCOM)
                                .oDS.MXISGCFI.mxReplace("CFIPCTISG", ITCPCT)
                                .oDS.MXISGCFI.mxReplace("CFICLGISG", ITCCLG)
                                .oDS.MXISGCFI.mxReplace("CFIFORISG", IFOFOR)
                                .oDS.MXISGCFI.mxReplace("CFIQTDISG", ITCQTD)
                                .oDS.MXISGCFI.mxReplace("CFIQTOISG", ITCQTD)
                                .oDS.MXISGCFI.mxReplace("CFIESTISG", ITCEST)
                                .oDS.MXISGCFI.mxReplace("CFIMINISG", ITCMIN)
                                .oDS.MXISGCFI.mxUnlock()

                                ' The item is also added to the in-memory dtISG table, which keeps
                                ' store, product, description, packaging and quantity.
                                With New maxNet.dbAddRow(dtISG)
                                    .mxRow("CFINLJISG") = ITCNLJ
                                    .mxRow("CFIPROISG") = ITCPRO
                                    .mxRow("CFIDESISG") = ITCDES
                                    .mxRow("CFIEMBISG") = ITCEMB
                                    .mxRow("CFIQTDISG") = ITCQTD
                                    .Commit()
                                End With

                                ' Consolidated mode has already moved i past the group inside the
                                ' inner loop, so only the per-row mode advances here.
                                If .edCONCOM.Tag = "N" Then i += 1
                            Loop

                            ' OK becomes True once any store's block finishes without an
                            ' exception, so one successful store is enough for the success
                            ' message.
                            OK = True
                        Catch ex As Exception
                            .mxConn.mxSetErro(ex)
                        Finally
                            .mxConn.mxEndTrans("SUG_COMPRAS")
                        End Try
                    Next
                End If

                If RET Then
                    ' The groups in aGrupos are sorted and joined with ", " into chunks. A chunk
                    ' closes once it reaches 60 characters, is wrapped in "^" and is followed by
                    ' ";" unless it holds the last group. Empty groups appear as a quoted blank.
                    ' After 11 closed chunks the rest are dropped. Any unfinished chunk is
                    ' appended after the loop.
                    If aGrupos.Count > 0 Then
                        Dim aStr As String = "Grupos que não constam na faixa determinada pela parametrização:;;"
                        Dim T_Str As String = ""
                        Dim Nr As Integer = 0
                        aGrupos.Sort(Function(x, y) x.CompareTo(y))
                        For k As Integer = 0 To aGrupos.Count - 1
                            If Empty(aGrupos(k)) Then
                                T_Str = T_Str + "'     '"
                            Else
                                T_Str = T_Str + aGrupos(k).ToString.Trim
                            End If
                            ' For example, groups of 10 characters plus ", " close a chunk after
                            ' the sixth group, at 60 characters.
                            If Len(T_Str) >= 60 Then
                                aStr = aStr + "^" + T_Str + "^"
                                If k < aGrupos.Count - 1 Then aStr = aStr + ";"
                                T_Str = ""
                                Nr += 1
                                If Nr = 11 Then Exit For
                            Else
                                If k < aGrupos.Count - 1 Then T_Str = T_Str + ", "
                            End If
                        Next

                        If T_Str.Length > 0 Then
                            aStr = aStr + "^" + T_Str + "^"
                        End If

                        mxRetornoGrp = aStr
                    End If


                    ' When no rows were saved, the message lists the possible reasons.
                    ' Minimum-stock mode adds a worked example of the calculation, with segments
                    ' separated by ";".
                    If OK Then
                        mxRetorno = "Sugestão de compras gerada com sucesso!"

                    Else
                        Dim aStr = "Não há produtos que necessitam de reposição de estoque;ou já fazem parte de outra solicitação ainda não processada;ou possivelmente também fazem parte de pedidos de compra!"
                        If .oTipoSugestao = TipoSugestao.tsEstoqueMinimo Then
                            aStr += ";;Informamos que os cálculos utilizados para definir a;necessidade de reposição são efetuados da seguinte forma:;;Estoque mínimo            = 300 (previsão para 30 dias)         ;Dias para reposição       = 10                                  ;Definição da necessidade  = ( 300 / 30 dias ) * 10 dias         ;Necessidade para 10 dias  = 100                                 ;Estoque atual             = 150                                 ;Quantidade para reposição = 150 - 100 = -50 (não há necessidade)"
                        End If

                        mxRetorno = aStr
                    End If
                End If
            End With
        End Sub
    End Class

End Class
