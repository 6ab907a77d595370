' Turns a purchase suggestion into purchase orders and maintains it on screen. It can reassign a
' supplier to suggested items, add products to an existing suggestion, print it and start its
' processing. CriarPedidoCompra writes one order header and one item per ESG row, then marks the
' matching suggestion item through ProcessaISG. AlteraFornecedor and the suggestion generation run
' inside ExecOnThread, and the network grid is refreshed afterwards with FiltraRede. Option
' Compare Text makes the string comparisons here case-insensitive, including the status and
' tax-code tests.
Option Compare Text

Imports RenbeRel.csComercialFuncoes
Imports RenbeRel.csMainControls
Imports RenbeRel.csMainRelParametrosMetodos
Imports maxLib
Imports maxLib.maxComercial
Imports maxLib.maxComercial.maxComprasFuncoes
Imports maxLib.maxGerencial
Imports maxLib.maxPrincipal
Imports maxLib.maxProdutos
Imports maxUtilitarios
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.Extensoes.maxKeys

Partial Public Class csComAnalisarSugestoesGiro
    Inherits csPadrao

    ''' <summary>
    ''' Builds one order from dtESG, which needs at least one row, because the supplier for the
    ''' whole order is read from the first row's CFICFOESG and every row becomes an item of that
    ''' order.
    ''' </summary>
    Private Sub CriarPedidoCompra(ByVal oDS As maxDataSetRepository, ByVal dtESG As DataTable, ByVal dDatHor As Date)
        Dim cTRICFI As String
        ' The observation names the suggestion code and its mode; any CFIMODSGC value other than
        ' the Minimo or Giro descriptions falls through to "REPOSICAO VENDAS".
        Dim cMsgFor As String = String.Format("GERADO PELA SUGESTAO DE COMPRAS {0} / {1}",
                                              oDS.MXSGCCFI.mxFieldValue("CFICODSGC"),
                                              If(oDS.MXSGCCFI.mxFieldValue("CFIMODSGC") = TipoSugestao.Minimo.GetEnumDescription,
                                                "ESTOQUE MINIMO",
                                                If(oDS.MXSGCCFI.mxFieldValue("CFIMODSGC") = TipoSugestao.Giro.GetEnumDescription,
                                                   "GIRO DE VENDAS",
                                                   "REPOSICAO VENDAS")))
        Dim cm As New maxPedidosCompras With {.mxConexao = oDS.mxConn, .MXLISCFI = oDS.MXLISCFI, .MXFORCFI = oDS.MXFORCFI}

        ' Prepares the product and supplier lookups that the mxSeekLocate calls below rely on, so
        ' both must run before the header and the item loop.
        oDS.MXLISCFI.PrepareLocate(oDS.MXESGCFI.mxRetTable, "CFIPROESG", True)
        oDS.MXFORCFI.PrepareLocate(oDS.MXESGCFI.mxRetTable, "CFILJOESG", True)
        oDS.MXFORCFI.mxSeekLocate({"CFICODFOR"}, {dtESG.Rows(0).Item("CFICFOESG")}, True)
        ' Creates the order header for the suggestion's store (CFINLJSGC); the CFICODCOM and
        ' CFINLJCOM it receives are copied into every item appended below.
        oDS.MXCOMCFI.AddCodigo(0, "CFICODCOM", 999999, oDS.MXSGCCFI.mxFieldValue("CFINLJSGC"))

        oDS.MXCOMCFI.mxReplace("CFICFOCOM", dtESG.Rows(0).Item("CFICFOESG"), True)
        oDS.MXCOMCFI.mxReplace("CFIFORCOM", oDS.MXFORCFI.mxFieldValue("CFIFANFOR"), True)
        oDS.MXCOMCFI.mxReplace("CFIESTCOM", oDS.MXFORCFI.mxFieldValue("CFIESTFOR"), True)
        ' The expected date drops the time and adds CFIDIESGC days; a run at day D, 14:30, with
        ' CFIDIESGC 7 gives D+7 at midnight, while CFIDTPCOM keeps day D.
        oDS.MXCOMCFI.mxReplace("CFIDTECOM", dDatHor.Date.AddDays(oDS.MXSGCCFI.mxFieldValue("CFIDIESGC")), True)
        oDS.MXCOMCFI.mxReplace("CFIDTPCOM", dDatHor.Date, True)
        oDS.MXCOMCFI.mxReplace("CFIOBSCOM", cMsgFor, True)
        oDS.MXCOMCFI.mxReplace("CFISTACOM", "Digit", True)
        oDS.MXCOMCFI.mxUnlock()

        For Each row As DataRow In dtESG.AsEnumerable

            oDS.MXLISCFI.mxSeekLocate({"CFICODLIS"}, {row.Item("CFIPROESG")}, True)
            ' Tax code starts from the product list record and may be rewritten for this supplier
            ' before it is stored on the item.
            cTRICFI = oDS.MXLISCFI.mxFieldValue("CFITRILIS")

            'Apenas na aba de Regra Fiscal do Fornecedor
            If Strings.Right(cTRICFI, 2) = "60" AndAlso (oDS.MXFORCFI.mxFieldValue("CFIATVFOR") = "3") Then
                ' Keeps the first character and replaces the "60" ending with "10", so "060"
                ' becomes "010" when the supplier's CFIATVFOR is "3".
                cTRICFI = Strings.Left(cTRICFI, 1) & "10"
            End If

            ' Item prices, discounts, IPI, MVA and related fields come from the product record
            ' located above; ICMS comes from the order helper's default and the quantity from the
            ' ESG row.
            oDS.MXITCCFI.mxAppend()
            oDS.MXITCCFI.mxReplace("CFIPEDITC", oDS.MXCOMCFI.mxFieldValue("CFICODCOM"), True)
            oDS.MXITCCFI.mxReplace("CFINLJITC", oDS.MXCOMCFI.mxFieldValue("CFINLJCOM"), True)
            oDS.MXITCCFI.mxReplace("CFIPROITC", oDS.MXLISCFI.mxFieldValue("CFICODLIS"), True)
            oDS.MXITCCFI.mxReplace("CFIDESITC", oDS.MXLISCFI.mxFieldValue("CFIDESLIS"), True)
            oDS.MXITCCFI.mxReplace("CFIEMBITC", oDS.MXLISCFI.mxFieldValue("CFIEMBLIS"), True)
            oDS.MXITCCFI.mxReplace("CFIFABITC", oDS.MXLISCFI.mxFieldValue("CFIFABLIS"), True)
            oDS.MXITCCFI.mxReplace("CFIPRCITC", oDS.MXLISCFI.mxFieldValue("CFINPRLIS"), True)
            oDS.MXITCCFI.mxReplace("CFIDSCITC", oDS.MXLISCFI.mxFieldValue("CFINDSLIS"), True)
            oDS.MXITCCFI.mxReplace("CFIDS1ITC", oDS.MXLISCFI.mxFieldValue("CFIND1LIS"), True)
            oDS.MXITCCFI.mxReplace("CFIDS2ITC", oDS.MXLISCFI.mxFieldValue("CFIND2LIS"), True)
            oDS.MXITCCFI.mxReplace("CFIIPIITC", oDS.MXLISCFI.mxFieldValue("CFINIPLIS"), True)
            oDS.MXITCCFI.mxReplace("CFIMVAITC", oDS.MXLISCFI.mxFieldValue("CFIMVCLIS"), True)
            oDS.MXITCCFI.mxReplace("CFIRICITC", oDS.MXLISCFI.mxFieldValue("CFIRICLIS"), True)
            oDS.MXITCCFI.mxReplace("CFIRSTITC", oDS.MXLISCFI.mxFieldValue("CFIRSCLIS"), True)
            oDS.MXITCCFI.mxReplace("CFITRIITC", cTRICFI, True)
            oDS.MXITCCFI.mxReplace("CFIICMITC", cm.comDefIcm, True)
            oDS.MXITCCFI.mxReplace("CFIQTDITC", row.Item("CFIQTDESG"), True)
            oDS.MXITCCFI.mxUnlock()

            ' Marks the suggestion item for this product as processed once its order item exists.
            ProcessaISG(oDS.MXISGCFI,
                        oDS.MXSGCCFI.mxFieldValue("CFICODSGC"),
                        oDS.MXSGCCFI.mxFieldValue("CFINLJSGC"),
                        row.Item("CFIPROESG"))

        Next

        ' Runs only after every item is appended: it positions the items on the new header, totals
        ' them with comCalcula and stores the result in CFIVLTCOM.
        oDS.MXITCCFI.csSeek(oDS.MXCOMCFI)
        oDS.MXCOMCFI.mxLockReplace(Nothing, "CFIVLTCOM", cm.comCalcula(oDS.MXITCCFI.mxRetTable), True)

    End Sub

    ''' <summary>
    ''' Looks up the suggestion item by suggestion code, store and product, and sets its status to
    ''' "P"; when no row matches, nothing changes.
    ''' </summary>
    Private Sub ProcessaISG(ByVal MXISGCFI As maxDataSet,
                            ByVal CODSGC As Integer,
                            ByVal NLJSGC As Int16,
                            ByVal PROISG As String)


        If MXISGCFI.mxSeek({"CFISGCISG", "CFINLJISG", "CFIPROISG"}, {CODSGC, NLJSGC, PROISG}) Then
            MXISGCFI.mxLockReplace(Nothing, "CFISTAISG", "P", True)
        End If

    End Sub

    ''' <summary>
    ''' Runs inside ExecOnThread from ProcessaFornecedor; cMsgWait is ByRef so the progress text
    ''' written here is what the wait message reads back.
    ''' </summary>
    Private Sub AlteraFornecedor(ByVal CODFOR As Integer,
                                 ByVal FANFOR As String,
                                 ByVal cWhereProdutos As String,
                                 ByRef cMsgWait As String)

        Dim tProdutos As DataTable = Nothing
        Dim dtESG As DataTable
        Dim esgNdxFor As Integer
        Dim esgNdxRow As Integer
        Dim nCont As Integer = 0

        Using oDS As New maxDataSetRepository
            ' cWhereProdutos is the product IN filter built in ProcessaFornecedor; DISTINCT keeps
            ' codes unique, which the Dictionary.Add below requires.
            oDS.mxConn.ExecuteSQL($"SELECT DISTINCT CFICODLIS FROM MXLISCFI WHERE {cWhereProdutos} ORDER BY CFICODLIS", tProdutos)

            Dim oListProds As New Dictionary(Of String, String)

            ' The dictionary only serves as a set of allowed product codes; its default comparer
            ' is case-sensitive, unlike the Option Compare Text comparisons.
            For Each row In tProdutos.Rows
                oListProds.Add(row("CFICODLIS"), row("CFICODLIS"))
            Next

            For Each rowISG In MXISGCFI.Rows

                ' Counts every suggestion row, including skipped ones, so the message reads for
                ' example "(3/40)" on the third of forty rows.
                nCont.Inc()
                cMsgWait = $"Aguarde, alterando fornecedores ({nCont}/{MXISGCFI.Rows.Count})..."
                'Somente produtos não processados
                If rowISG("CFISTAISG") = "I" OrElse rowISG("CFIQTDISG") <= 0 OrElse
                   (oListProds.Count > 0 AndAlso Not oListProds.ContainsKey(rowISG("CFIPROISG"))) Then
                    ' Skips rows with status "I", a quantity of zero or less, or a product outside
                    ' the chosen set; an empty set disables that last test instead of skipping
                    ' everything.
                    Continue For
                End If

                'Cadastra o fornecedor
                If Not oDS.MXIFOCFI.mxSeek({"CFICPRIFO", "CFICFOIFO"},
                                           {rowISG("CFIPROISG"), CODFOR}) Then
                    ' Registers the product-supplier link only when it does not already exist.
                    maxProduto.ifoInclui(CODFOR,
                                         rowISG("CFIPROISG"),
                                         oDS)
                End If

                ' Works on a copy of the cached ESG table so the cache in aEstoqueRede changes
                ' only when AtualizaArrayESG stores the result.
                If LocTabESG(rowISG("CFIPROISG"), esgNdxRow) Then
                    dtESG = aEstoqueRede(esgNdxRow)(2).copy
                Else
                    'Carregar tabela ESG 
                    dtESG = CarregaESG(rowISG("CFIPROISG"))
                End If

                'Localiza registro do fornecedor na tabela ESG
                esgNdxFor = ESG_LocFor(dtESG,
                                       FieldValueTbEdit("CFINLJSGC"),
                                       rowISG("CFIPROISG"),
                                       rowISG("CFILOJISG"))
                'Incluir o fornecedor
                dtESG = CriaESG("C",
                                CDec(rowISG("CFIQTDISG")),
                                CODFOR,
                                CInt(rowISG("CFILOJISG")),
                                dtESG.Copy,
                                rowISG("CFIPROISG"),
                                esgNdxFor)

                'Atualizar qtd em pedido do item na tabela do ESG
                mxCompra.AtualizaQatIsg(rowISG,
                                        dtESG,
                                        MXISGCFI)

                ' Writes the updated ESG table back into the cache before the suggestion row and
                ' screen get the new supplier.
                AtualizaArrayESG(dtESG, rowISG("CFIPROISG"))

                'Atualizar fornecedor no ISG e na tela
                ISG_AtuFOR(rowISG,
                           CODFOR,
                           FANFOR)
            Next
        End Using

        ' Runs FiltraRede through the form's Invoke so the grid refresh happens on the thread that
        ' owns the controls.
        MyBase.Invoke(Sub() FiltraRede(True))

    End Sub

    ''' <summary>
    ''' Adds products to an existing suggestion: the picker excludes products already in the item
    ''' grid, and memory is generated only for the chosen one.
    ''' </summary>
    Private Sub ProcessaSugestoes()

        Dim cSql As String

        Dim fLI As New List(Of String)

        For Each row As DataRow In liItens.mxDados.Rows
            fLI.Add(row("CFIPROISG"))
        Next

        ' Returns Nothing when the user picks nothing, which ends the method; with an empty grid
        ' the filter becomes NOT IN ('').
        Dim cSugItens As Object = AbreLista(Me, "LIS", Nothing, "", $"CFICODLIS NOT IN ('{Join(fLI.ToArray, "','")}')")

        If cSugItens IsNot Nothing Then

            Using oDS As New maxDataSetRepository(mxConn)

                ' The generator receives only the chosen product, the current edit row and the
                ' Giro mode.
                Dim cSugestaoCompras As New csComSugestoesReposicaoGiro.SugestaoCompras(Me, oDS, {cSugItens.ToString}.ToList, tbEdit.Rows(0), dbEvent.ComSugestoesReposicaoGiro) With
                    {.mxTipoSugestao = TipoSugestao.Giro}

                ExecOnThread(Sub()
                                 cSugestaoCompras.GerarMemoria()
                             End Sub,
                             "Processando ...",
                             Nothing)

                ' Appends ",+" and the new code to the product list, so a base of "A,B" with
                ' chosen product "C" stores "A,B,+C"; the two other product fields are cleared.
                cSql = GetNoEmpty(FieldValueTbEdit("CFIPRSSGC"), String.Join(",", fLI.ToArray)) + String.Format(",+{0}", cSugItens)
                csPadraoGravaCampo("CFIPRISGC", "")
                csPadraoGravaCampo("CFIPRFSGC", "")
                csPadraoGravaCampo("CFIPRSSGC", cSql)

                ' Default values are filled on the generated items before Concluir uses them.
                maxNet.dbDefaultValues(cSugestaoCompras.TempISG)

                Concluir(cSugestaoCompras.TempISG, True, False)

                FiltraRede(True)

                liItens.SetFocus()
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Asks for a set of products and a required supplier, and reassigns only when the dialog
    ''' returns OK with a supplier code above zero.
    ''' </summary>
    Private Sub ProcessaFornecedor()

        Dim objFOR As New mxEditCodigo_V2 With {.mxModulo = "LIS"}
        Dim objITG As New mxEditCodigo With {.mxModuloRelacionado = "FOR", .mxDescricaoCampo = "CFINOMFOR", .mxCampoObrigatorio = True, .mxDescricaoVisible = True, .Width = 350}

        ' Limits the product picker to products already in the suggestion; the same filter text
        ' later becomes the WHERE clause in AlteraFornecedor.
        objFOR.mxFiltro = $"CFICODLIS IN ('{Join((From row In MXISGCFI.AsEnumerable Select row.Field(Of String)("CFIPROISG")).ToArray, "','")}')"

        Using oInputBox As New mxInputBox(Me, {New mxSource With {.displayValue = "Produtos", .boundValue = objFOR},
                                               New mxSource With {.displayValue = "Fornecedor", .boundValue = objITG}}, True)

            With oInputBox

                AddHandler .mxDlgMsg.Paint,
                    Sub(sender As Object, e As PaintEventArgs)
                        DrawInBox(sender, "Produtos", "Fornecedor")
                    End Sub

                objFOR.mxOwner = .mxDlgMsg
                .mxTitle = "Altera fornecedores"
                .Execute()

                If .mxDialogResult = Windows.Forms.DialogResult.OK AndAlso objITG.mxValue > 0 Then

                    Dim cMsgWait As String = "Aguarde, alterando fornecedores..."

                    ShowMessageWait(Me, , cMsgWait, , False)

                    ' The last argument returns the current cMsgWait, so the wait message can show
                    ' the progress AlteraFornecedor writes into it.
                    ExecOnThread(Sub()
                                     AlteraFornecedor(objITG.mxValue,
                                                      objITG.mxValorCampo,
                                                      objFOR.mxFiltro,
                                                      cMsgWait)
                                 End Sub,
                                 Nothing,
                                 Me,
                                 Function() cMsgWait)

                    ReleaseMessageWait(Me)

                End If
            End With
        End Using

    End Sub

    ''' <summary>
    ''' Item totals are calculated from the selected suggestion's items before the report call,
    ''' which takes its totals from the edTotItens, edLitragem, edPesoBru and edPesoLiq fields.
    ''' </summary>
    Private Sub ImprimeSugestao()

        CalculaTotalItens(mxCompra.isgLoadItens(CLng(FieldValueGrid("CFICODSGC", -1)),
                                                CInt(FieldValueGrid("CFINLJSGC", -1)),
                                                Nothing,
                                                "CFINPRLIS"))

        ProcessaRel(maxRelParametros.Menu.Compras.SugestaoCompra(CLng(FieldValueGrid("SR_RECNO", -1)),
                                                                 CLng(FieldValueGrid("CFICODSGC", -1)),
                                                                 CLng(FieldValueGrid("CFINLJSGC", -1)),
                                                                 CLng(StrToVal(edTotItens.mxText)),
                                                                 edLitragem.mxText,
                                                                 edPesoBru.mxText,
                                                                 edPesoLiq.mxText),
                    csMainRelExport.eTipoExport.VisualizarImpressao,
                    Nothing)

    End Sub

    ''' <summary>
    ''' Consult, alter and delete on the item list all lead to the same K_ISG handling.
    ''' </summary>
    Private Sub AtualizaISG1(ByVal sender As Object, ByVal e As EventArgs) Handles liItens.mxConsultar
        K_ISG()
    End Sub

    Private Sub AtualizaISG2(ByVal sender As Object, ByVal e As EventArgs) Handles liItens.mxAlterar
        K_ISG()
    End Sub

    Private Sub AtualizaISG3(ByVal sender As Object, ByVal e As EventArgs) Handles liItens.mxExcluir
        K_ISG()
    End Sub

    Private Sub AtualizaEstoqueRede(ByVal sender As Object, ByVal e As EventArgs) Handles grEstoqueRede.mxAlterar
        K_EstoqueRede()
    End Sub

    ''' <summary>
    ''' During processing the loaded ESG table is added to the main dataset as MXESGCFI; otherwise
    ''' it is only used to update each suggestion row's quantity on order.
    ''' </summary>
    Private Sub CarregaItensESG()

        Dim dtESG As DataTable = mxCompra.esgLoadItens(mxConn,
                                                       CInt(FieldValueTbEdit("CFICODSGC")),
                                                       CInt(FieldValueTbEdit("CFINLJSGC")),
                                                       nEvent,
                                                       Nothing,
                                                       0)

        If nEvent = dbEvent.Processar Then
            dsAddTable(oFormVars.dsPrincipal, "MXESGCFI", dtESG)
            Return
        End If

        For Each row As DataRow In MXISGCFI.Rows
            mxCompra.AtualizaQatIsg(row, dtESG, liItens.mxDados, False)
        Next

    End Sub

    ''' <summary>
    ''' Proceeds only when the consistency check passes and no suggestion is pending; nEvent is
    ''' reset to Nenhum whether or not the user confirms.
    ''' </summary>
    Private Sub ConfirmaProcessamento(ByVal sender As Object, ByVal e As EventArgs)

        If ExecuteConsiste(CLng(FieldValueGrid("SR_RECNO", -1)), dbEvent.Processar) AndAlso Not isSugestaoPendente() Then
            If ConfMsg("Confirma processamento da sugestão de compras?", "0", Nothing) Then
                SeleOpc(dbEvent.Processar, False, "", dbEvent.Nenhum, 0, True)
                ConfirmaClick(sender, e)
            End If
            nEvent = dbEvent.Nenhum
        End If

    End Sub

End Class
