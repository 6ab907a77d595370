' Drives the product grid of the suggestion analysis screen: toolbar handlers reprocess the
' suggestion with new parameters, show or hide six detail columns, change suppliers and print,
' while helper routines load, filter, reposition and total the items. Suggestion rows come from
' SugestaoCompras.TempISG, pass through Concluir into MXISGCFI and the liItens grid, are narrowed
' by FiltraRede through the view's RowFilter, and are totalled by CalculaTotalItens into the
' footer boxes. The RowFilter is built from clauses joined by " AND " and taken apart again by
' RemoverFiltroItem. aKeyGrid keeps product codes so grouping can be undone back to the earlier
' row. With Option Compare Text, VB string = comparisons such as FieldValueTbEdit("CFIEEDSGC") =
' "S" ignore case.
Option Compare Text
Imports maxLib.maxComercial.maxPedidosCompras
Imports maxLib.maxConsultas
Imports maxLib.maxProdutos
Imports maxLib.maxComercial
Imports maxLib.maxPrincipal
Imports maxLib.maxPrincipal.maxDataSetRepository
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Extensoes
Imports NFe.Classes
Imports maxLib.maxComercial.maxComprasFuncoes
Imports RenbeRel.csComSugestoesReposicaoGiro
Partial Public Class csComAnalisarSugestoesGiro
    Inherits csPadrao

#Region "Produtos Grid"

    Private Sub btIncluirItem_Click(sender As Object, e As EventArgs) Handles btIncluirItem.Click
        ' The Boolean handed to mxExecButton is True only while nEvent is dbINSERT or Alterar.
        maxFuncoes.mxExecButton(sender, AddressOf ProcessaSugestoes, {maxKeys.dbEvent.dbINSERT, maxKeys.dbEvent.Alterar}.Contains(nEvent), False)
    End Sub

    Private Sub btParametriza_Click(sender As Object, e As EventArgs) Handles btParametriza.Click
        maxFuncoes.mxExecButton(sender, Sub()
                                            Dim csParametrizaSugestao As New csComAnalisarSugestoesAlteraParametros(tbEdit.Rows(0))
                                            ' Outside insert mode the dialog is only a viewer: its
                                            ' body is disabled and its confirm button hidden, and
                                            ' nothing is copied back below.
                                            If nEvent <> maxKeys.dbEvent.dbINSERT Then
                                                csParametrizaSugestao.pnlBody.Enabled = False
                                                csParametrizaSugestao.mxVisibleBtConfirmar = False
                                            End If

                                            csParametrizaSugestao.ShowDialog(csMainControls.mxMdiParent)
                                            If nEvent = maxKeys.dbEvent.dbINSERT Then
                                                If csParametrizaSugestao.DialogResult = DialogResult.OK Then
                                                    With csParametrizaSugestao
                                                        ' The eight parameters go into the edited record
                                                        ' before reprocessing, so the later FieldValueTbEdit
                                                        ' reads of CFITPCSGC, CFIEEDSGC and CFIPRSSGC
                                                        ' already see the new values.
                                                        csPadraoGravaCampo("CFIVFRSGC", .drSGC("CFIVFRSGC"))
                                                        csPadraoGravaCampo("CFIDIESGC", .drSGC("CFIDIESGC"))
                                                        csPadraoGravaCampo("CFIDIPSGC", .drSGC("CFIDIPSGC"))
                                                        csPadraoGravaCampo("CFIACOSGC", .drSGC("CFIACOSGC"))
                                                        csPadraoGravaCampo("CFIMGSSGC", .drSGC("CFIMGSSGC"))
                                                        csPadraoGravaCampo("CFICZNSGC", .drSGC("CFICZNSGC"))
                                                        csPadraoGravaCampo("CFIEEDSGC", .drSGC("CFIEEDSGC"))
                                                        csPadraoGravaCampo("CFITPCSGC", .drSGC("CFITPCSGC"))
                                                    End With
                                                    ' The temporary repository lives only for this
                                                    ' reprocessing and is disposed when the Using block
                                                    ' ends.
                                                    Using cnTmp As New maxDataSetRepository(mxConn, Nothing, Nothing)
                                                        Dim pSugestaoCompras As New csComSugestoesReposicaoGiro.SugestaoCompras(Me, cnTmp, Nothing, csParametrizaSugestao.drSGC, maxKeys.dbEvent.dbINSERT) With {
                                                             .mxTipoSugestao = TipoSugestao.SugestaoColetivaGiro
                                                         }
                                                        ' The suggestion runs through ExecOnThread under a
                                                        ' "Reprocessando" message, and TempISG is read only
                                                        ' after that call returns.
                                                        ExecOnThread(Sub() pSugestaoCompras.GetExecSugestao(0,, True),
                                                                     "Reprocessando ...", Nothing, Nothing, Nothing, 100)
                                                        If pSugestaoCompras.TempISG.ContemDados Then
                                                            ' lZeraGrid True clears the earlier rows first. When
                                                            ' TempISG is empty, Concluir is skipped and the
                                                            ' previous rows stay in the grid.
                                                            Concluir(pSugestaoCompras.TempISG, False, True)
                                                        End If
                                                        ' Headers follow the new CFITPCSGC. FiltraRede(True)
                                                        ' then applies the quantity filter and recomputes
                                                        ' the totals, and the totals panel is shown
                                                        ' according to lTotalizaRede.
                                                        defHeaderGrid(FieldValueTbEdit("CFITPCSGC").ToString)
                                                        FiltraRede(True)
                                                        showTotalizaRede(lTotalizaRede)
                                                    End Using
                                                End If
                                            End If
                                        End Sub, True, False)
    End Sub

    Private Sub btExibeMenos_Click(sender As Object, e As EventArgs) Handles btExibeMenos.Click
        maxFuncoes.mxExecButton(sender, Sub()
                                            btExibeMenos.Checked = True
                                            btExibeTudo.Checked = False
                                            For Each xCampo As String In { _
                                                                          "CLG",
                                                                          "MIN",
                                                                          "MVD",
                                                                          "DVE",
                                                                          "QTR",
                                                                          "MGS"
                                                                        }
                                                ' mxRetField turns each short code plus "ISG" into
                                                ' the grid column name. A code with no matching
                                                ' column would make the Columns lookup fail.
                                                xCampo = maxDataBase.mxRetField(xCampo, "ISG")
                                                liItens.mxGrid.Columns(xCampo).Visible = False
                                            Next
                                            liItens.SetFocus()
                                        End Sub, True, False)
    End Sub

    Private Sub btExibeTudo_Click(sender As Object, e As EventArgs) Handles btExibeTudo.Click
        maxFuncoes.mxExecButton(sender, Sub()
                                            ' Same six columns as btExibeMenos, made visible
                                            ' again, with the two check states swapped.
                                            btExibeMenos.Checked = False
                                            btExibeTudo.Checked = True
                                            For Each xCampo As String In { _
                                                                          "CLG",
                                                                          "MIN",
                                                                          "MVD",
                                                                          "DVE",
                                                                          "QTR",
                                                                          "MGS"
                                                                        }
                                                xCampo = maxDataBase.mxRetField(xCampo, "ISG")
                                                liItens.mxGrid.Columns(xCampo).Visible = True
                                            Next
                                            liItens.SetFocus()
                                        End Sub, True, False)
    End Sub

    Private Sub btEstMinimo_Click(sender As Object, e As EventArgs) Handles btEstMinimo.Click
        maxFuncoes.mxExecButton(sender, Sub()
                                            For Each xCampo As String In { _
                                                                          "CLG",
                                                                          "MIN",
                                                                          "MVD",
                                                                          "DVE",
                                                                          "QTR",
                                                                          "MGS"
                                                                        }
                                                xCampo = maxDataBase.mxRetField(xCampo, "ISG")
                                                ' Each column flips on its own, so a mixed state
                                                ' stays mixed. The btExibeMenos and btExibeTudo
                                                ' check states are left as they were.
                                                liItens.mxGrid.Columns(xCampo).Visible = Not liItens.mxGrid.Columns(xCampo).Visible
                                            Next
                                            liItens.SetFocus()
                                        End Sub, True, False)
    End Sub

    Private Sub btAlteraFor_Click(sender As Object, e As EventArgs)
        ' The tab panel stays disabled for the whole dialog and update and is re-enabled only
        ' after mxExecButton returns.
        TabControlPanel2.Enabled = False
        maxFuncoes.mxExecButton(sender, Sub()
                                            Dim eProdutos As New mxEditCodigo_V2 With {.mxModulo = "LIS"}
                                            Dim eFornece As New mxEditCodigo With {.mxModuloRelacionado = "FOR", _
                                                                                   .mxDescricaoCampo = "CFINOMFOR",
                                                                                   .mxCampoObrigatorio = True,
                                                                                   .mxDescricaoVisible = True,
                                                                                   .Width = 350
                                                                                  }
                                            ' The picker is limited to products already in
                                            ' MXISGCFI, with single quotes doubled. For example,
                                            ' products A1 and B'2 give "CFICODLIS IN
                                            ' ('A1','B''2')".
                                            eProdutos.mxFiltro = String.Format("CFICODLIS IN ('{0}')",
                                                                               Join(MXISGCFI _
                                                                                    .AsEnumerable _
                                                                                    .Select(Function(row) Replace(row.Field(Of String)("CFIPROISG"), "'", "''")) _
                                                                                    .ToArray(), "','"))
                                            Using eInputBox As New csMainControls.mxInputBox(Me, New csMainControls.mxSource() {New csMainControls.mxSource With {.displayValue = "Produtos", .boundValue = eProdutos},
                                                                                                                                 New csMainControls.mxSource With {.displayValue = "Fornecedor", .boundValue = eFornece}
                                                                                                                                }, True)
                                                ' The product picker paints on the input dialog and
                                                ' is owned by it, so it draws inside that window.
                                                AddHandler eInputBox.mxDlgMsg.Paint, AddressOf eProdutos.mxPaint
                                                eProdutos.mxOwner = eInputBox.mxDlgMsg
                                                eInputBox.mxTitle = "Altera fornecedores"
                                                eInputBox.Execute()
                                                ' Changes are made only on OK with a supplier code
                                                ' above zero. Cancelling or leaving the supplier
                                                ' empty leaves the items untouched.
                                                If eInputBox.mxDialogResult = DialogResult.OK AndAlso eFornece.mxValue > 0 Then
                                                    Dim cMessage As String = "Aguarde, alterando fornecedores..."
                                                    ShowMessageWait(Me, Nothing, cMessage, Nothing, False)
                                                    ExecOnThread(Sub()
                                                                     With liItens.mxGrid
                                                                         ' SetFiltraConsulta runs before eProdutos.mxFiltro
                                                                         ' is passed on, so the filter at that moment decides
                                                                         ' which products AlteraFornecedor changes.
                                                                         eProdutos.SetFiltraConsulta()
                                                                         AlteraFornecedor(eFornece.mxValue, eFornece.mxValorCampo, eProdutos.mxFiltro, cMessage)
                                                                         .Refresh()
                                                                         DoEvents()
                                                                     End With
                                                                 End Sub,
                                                                 Nothing, Me, Function() cMessage, Nothing, 100)
                                                    ' The wait message shown before ExecOnThread is
                                                    ' released here, after the thread work ends.
                                                    ReleaseMessageWait(Me, Nothing, True)
                                                End If
                                            End Using
                                        End Sub, True, False)

        TabControlPanel2.Enabled = True
    End Sub

    Private Sub btImp_Click(sender As Object, e As EventArgs) Handles btImp.Click
        ' ImprimeSugestao runs through mxExecButton with a flag that is True only when
        ' GridRowNothing(True) returns False.
        maxFuncoes.mxExecButton(sender, AddressOf ImprimeSugestao, Not GridRowNothing(True), False)
    End Sub
#End Region


#Region "Produtos"
    ''' <summary>
    ''' Loads suggestion rows into MXISGCFI, rebuilds it as a sorted distinct table, binds it to
    ''' liItens and fills each line total. lZeraGrid decides whether earlier rows are kept.
    ''' lSetFocusRow moves the cursor to the first incoming product, so it needs dtItens to have at
    ''' least one row.
    ''' </summary>
    Private Sub Concluir(dtItens As DataTable, lSetFocusRow As Boolean, lZeraGrid As Boolean)
        If lZeraGrid Then MXISGCFI.Rows.Clear()
        For Each row As DataRow In dtItens.Rows
            ' A row is kept if its product is marked with "+" in CFIPRSSGC, if its quantity is
            ' above zero, or if CFIEEDSGC is "S". With CFIPRSSGC "+123,456", product 123 at
            ' quantity 0 is kept, while 456 at quantity 0 is dropped unless CFIEEDSGC is "S".
            If FieldValueTbEdit("CFIPRSSGC").ToString.Split(","c).Contains($"+{row.Item("CFIPROISG")}") OrElse
               row.Item("CFIQTDISG") > 0 OrElse
               FieldValueTbEdit("CFIEEDSGC") = "S" Then
                MXISGCFI.ImportRow(row)
            End If
        Next
        ' The current filter is saved and cleared, so that ToTable copies every row and not just
        ' the visible ones. It is put back on the new table afterwards.
        Dim cRowFilter As String = MXISGCFI.DefaultView.RowFilter
        MXISGCFI.DefaultView.Sort = "CFIPROISG,CFILOJISG"
        MXISGCFI.DefaultView.RowFilter = ""
        ' ToTable(True) drops rows that are identical in every column and keeps the
        ' product-then-store sort order. MXISGCFI is replaced by that copy.
        MXISGCFI = MXISGCFI.DefaultView.ToTable(True).Copy

        liItens.Carregar(MXISGCFI, False)
        For Each _row As DataRow In liItens.mxDados.Rows
            ' Line total is quantity times unit price. For example, 4 × 2.50 gives 10.00.
            _row.Item("CFITPCISG") = _row.Item("CFIQTDISG") * _row.Item("CFIPCUISG")
        Next

        ' Recupera antigo filtro
        MXISGCFI.DefaultView.RowFilter = cRowFilter

        If lSetFocusRow Then
            ReposicionaLinhaGrid(dtItens(0).Item("CFIPROISG"))
        End If
    End Sub

    ''' <summary>
    ''' Applies the quantity filter to the MXISGCFI view and recomputes the totals from the rows
    ''' left visible.
    ''' </summary>
    Private Sub FiltraRede(lExibeEstoqueRede As Boolean)
        With MXISGCFI.DefaultView
            Dim aListProISG As New List(Of String)
            For Each cPRSSGC As String In FieldValueTbEdit("CFIPRSSGC").ToString.Split(",")
                If cPRSSGC.Contains("+") Then
                    aListProISG.Add(cPRSSGC.Replace("+", ""))
                End If
            Next
            ' The quantity clause is removed before it may be re-added, so it never appears twice
            ' in the filter.
            RemoverFiltroItem("CFIQTDISG > 0")
            If lExibeEstoqueRede OrElse
               FieldValueTbEdit("CFIEEDSGC") = "N" Then
                ' The clause is appended after any existing filter. For example, "CFIPROISG =
                ' '12'" becomes "CFIPROISG = '12' AND CFIQTDISG > 0". With lExibeEstoqueRede False
                ' and CFIEEDSGC other than "N", the filter is left without it.
                .RowFilter = $"{ .RowFilter}{If(maxValid.Empty(.RowFilter), "", " AND ")}CFIQTDISG > 0"
            End If

            ' Totals come from a copy of the filtered view, so hidden rows do not count.
            CalculaTotalItens(.ToTable)
        End With

        liItens.SetFocus()
    End Sub

    ''' <summary>
    ''' Turns grouping by the current product on or off. On, it filters the grid to that product.
    ''' Off, it removes that filter and returns to the saved row. Nothing happens when the grid is
    ''' empty.
    ''' </summary>
    Private Sub setAGrupamento(lAgrupar As Boolean, lIsNew As Boolean)
        With liItens
            If .mxDados.ContemDados Then
                If Not lAgrupar Then
                    btAgrupaItens.Checked = False
                    RemoverFiltroItem("CFIPROISG = '")
                    ReposicionaLinhaGrid()
                Else
                    ' The current product is pushed at index 0 of aKeyGrid, so the newest key is
                    ' always first for ReposicionaLinhaGrid.
                    aKeyGrid.Insert(0, $"{ .mxGrid.CurrentRow.Cells("CFIPROISG").Value}")
                    .mxDados.DefaultView.RowFilter = $"{ .mxDados.DefaultView.RowFilter}{If(maxValid.Empty(.mxDados.DefaultView.RowFilter), "", " AND ")}CFIPROISG = '{ .mxGrid.CurrentRow.Cells("CFIPROISG").Value}'"
                End If

                CalculaTotalItens(.mxDados.DefaultView.ToTable)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Scans the grid rows in order and puts the cursor on the first row whose CFIPROISG equals
    ''' cPROISG. Returns False, leaving the cursor alone, when no row matches.
    ''' </summary>
    Private Function ReposicionaLinhaGrid(cPROISG As String) As Boolean
        Dim lFinded As Boolean = False
        With liItens
            For Each eRow As DataGridViewRow In .mxGrid.Rows
                If eRow.Cells("CFIPROISG").Value = cPROISG Then
                    .mxGrid.CurrentCell = eRow.Cells("CFIPROISG")
                    lFinded = True
                    Exit For
                End If
            Next
        End With
        Return lFinded
    End Function

    ''' <summary>
    ''' Tries the saved keys from newest to oldest and stops at the first product still found in the
    ''' grid. An empty aKeyGrid does nothing.
    ''' </summary>
    Private Sub ReposicionaLinhaGrid()
        With liItens
            If aKeyGrid.Count > 0 Then
                For i As Integer = 0 To aKeyGrid.Count - 1
                    If ReposicionaLinhaGrid(aKeyGrid(i)) Then
                        ' Index 0, the newest key, is the one removed, even when the match came
                        ' from an older entry further down the list.
                        aKeyGrid.RemoveAt(0)
                        Exit For
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Breaks the filter at " AND " and keeps only the first non-empty clause that does not contain
    ''' cRemoverFiltro. For example, "CFIPROISG = '12' AND CFIQTDISG &gt; 0" with "CFIQTDISG &gt; 0"
    ''' gives "CFIPROISG = '12'". If no clause survives, the filter ends empty.
    ''' </summary>
    Private Sub RemoverFiltroItem(cRemoverFiltro As String)
        Dim aListFilter As String() = MXISGCFI.DefaultView.RowFilter.Replace(" AND ", "&&").Split("&")
        With MXISGCFI.DefaultView
            .RowFilter = ""
            For Each cFilter As String In aListFilter
                If Not cFilter.Contains(cRemoverFiltro) AndAlso Not maxValid.Empty(cFilter) Then
                    .RowFilter = cFilter
                    Exit For
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Makes sure the status columns exist, zeroes the replenishment and transfer quantities, and,
    ''' when lTotalizaRede is set, stores each product's summed stock and replenishment on all its
    ''' rows with an OK or error icon.
    ''' </summary>
    Private Sub AtualizaStatusRede()
        mxCompra.isgAddCol(liItens.mxDados, "ImgSaldo", GetType(Image), Nothing, Nothing)
        mxCompra.isgAddCol(liItens.mxDados, "CFIQACISG", GetType(Decimal), 0, Nothing) ' Quantidade de Reposição
        mxCompra.isgAddCol(liItens.mxDados, "CFIQATISG", GetType(Decimal), 0, Nothing) ' Quantidade em transferência
        ' CFIQSAISG is an expression column: quantity minus replenishment plus transfer.
        mxCompra.isgAddCol(liItens.mxDados, "CFIQSAISG", GetType(Decimal), 0, "CFIQTDISG - (CFIQACISG + CFIQATISG)") ' Quantidade Saldo

        ' Both parts are reset to zero here, so at this point CFIQSAISG equals CFIQTDISG.
        For Each xRowMXISGCFI As DataRow In MXISGCFI.Rows
            xRowMXISGCFI.Item("CFIQACISG") = 0
            xRowMXISGCFI.Item("CFIQATISG") = 0
        Next

        If lTotalizaRede Then
            ' The distinct product codes come from the filtered view, so only products currently
            ' visible get network figures.
            Dim dtTmp As DataTable = MXISGCFI.DefaultView.ToTable(True, "CFIPROISG")
            For Each xRowMXISGCFI As DataRow In dtTmp.Rows
                Dim xPROISG As DataRow = xRowMXISGCFI
                ' dtCompute sums over the rows of that product, and GetNoEmpty turns an empty
                ' result into 0. For example, stores with stock 5 and 3 give 8.
                Dim nEstoqueRede As Decimal = CDec(GetNoEmpty(dtCompute(MXISGCFI, "SUM", "CFIESTISG", $"CFIPROISG='{xPROISG.Item("CFIPROISG")}'"), 0))
                Dim nReposicoRede As Decimal = CDec(GetNoEmpty(dtCompute(MXISGCFI, "SUM", "CFINCOISG", $"CFIPROISG='{xPROISG.Item("CFIPROISG")}'"), 0))
                For Each xRowMXISG As DataRow In MXISGCFI.AsEnumerable _
                                                          .Where(Function(ISG) ISG.Field(Of String)("CFIPROISG") = xPROISG.Item("CFIPROISG")) _
                                                          .Select(Function(ISG) ISG)
                    xRowMXISG.Item("EstoqueRede") = nEstoqueRede
                    xRowMXISG.Item("ReposicRede") = nReposicoRede
                    ' Stock 8 against replenishment 10 gives -2 and the error icon. Exactly 0 also
                    ' gets the error icon. Only a positive balance gets the OK icon.
                    If (nEstoqueRede - nReposicoRede) <= 0 Then
                        xRowMXISG.Item("ImgSaldo") = My.Resources.erroEmail
                    Else
                        xRowMXISG.Item("ImgSaldo") = My.Resources.okemail
                    End If

                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' CFITPCSGC "1" labels the price columns as purchase prices. Any other value, including empty,
    ''' labels them as cost prices.
    ''' </summary>
    Private Sub defHeaderGrid(cTPCSGC As String)
        If cTPCSGC = "1" Then
            liItens.mxGrid.Columns("CFIPCUISG").HeaderText = "Preço de compra"
            liItens.mxGrid.Columns("CFITPCISG").HeaderText = "Preço total de compra"
        Else
            liItens.mxGrid.Columns("CFIPCUISG").HeaderText = "Preço de custo"
            liItens.mxGrid.Columns("CFITPCISG").HeaderText = "Preço total de custo"
        End If
    End Sub

    ''' <summary>
    ''' The totals panel and the grouping button are shown or enabled together.
    ''' </summary>
    Private Sub showTotalizaRede(lExibe As Boolean)
        tlpTotais1.Visible = lExibe
        btAgrupaItens.Enabled = lExibe
    End Sub

    ''' <summary>
    ''' Totals net weight, gross weight and litres for the given rows and writes them, with the row
    ''' count, to the footer boxes. Missing supplier codes and supplier short names are filled into
    ''' dtISG on the way.
    ''' </summary>
    Private Sub CalculaTotalItens(dtISG As DataTable)
        Dim nTotalMin As Decimal = 0 ' Peso Líquido
        Dim nTotalMax As Decimal = 0 ' Peso Bruto
        Dim nTotalLTR As Decimal = 0 ' Cubagem (litros)
        Dim nQtdItens As Integer = 0
        Dim nCFIFORISG As Integer
        Dim lFindProd As Boolean

        If dtISG.ContemDados Then
            ' ZerarValoresItc runs before the loop, and LTRCOM is read after it as the litres
            ' built up by the comCalcLitros calls.
            mxCompra.ZerarValoresItc()
            mxCompra.mxProduto.PrepareAchaPro(dtISG, "CFIPROISG")
            ' The keep-locate flags stay on only for the loop and are switched off again after it.
            mxCompra.mxProduto.MXEMBCFI.mxKeepDataLocate = True
            mxCompra.mxPreco.oDS.MXFORCFI.mxKeepDataLocate = True
            For Each xRowISG As DataRow In dtISG.AsEnumerable
                lFindProd = mxCompra.mxProduto.AchaPro(xRowISG.mxFieldValue("CFIPROISG"),
                                                       xRowISG.mxFieldValue("CFIDESISG"),
                                                       xRowISG.mxFieldValue("CFIEMBISG")
                                                      )
                ' Weights count only when AchaPro finds the product. For example, net weight 1.250
                ' at quantity 4 adds 5.000.
                If lFindProd Then
                    nTotalMin += mxCompra.mxProduto.MXLISCFI.mxFieldValue("CFILIQLIS") * xRowISG.mxFieldValue("CFIQTDISG")
                    nTotalMax += mxCompra.mxProduto.MXLISCFI.mxFieldValue("CFIBRULIS") * xRowISG.mxFieldValue("CFIQTDISG")
                End If
                nCFIFORISG = xRowISG.mxFieldValue("CFIFORISG")
                ' A zero supplier is filled first from the product record, then from the IFO table
                ' by product code with quotes doubled. Whatever results, zero included, is written
                ' back to the row.
                If nCFIFORISG = 0 Then
                    If lFindProd Then
                        nCFIFORISG = mxCompra.mxProduto.MXLISCFI.mxFieldValue("CFIFORLIS")
                    End If
                    If nCFIFORISG = 0 Then
                        nCFIFORISG = mxConn.mxGetField("IFO",
                                                       "CFICFOIFO",
                                                       $"CFICPRIFO = '{Replace(CStr(xRowISG.mxFieldValue("CFIPROISG")), "'", "''")}'",
                                                       Nothing,
                                                       Nothing
                                                      )
                    End If
                    xRowISG.Item("CFIFORISG") = nCFIFORISG
                End If
                ' The supplier short name is set only when the supplier is found in MXFORCFI.
                ' Otherwise CFIFFOISG keeps its old value.
                If mxCompra.mxPreco.oDS.MXFORCFI.mxSeekLocate({"CFICODFOR"}, {nCFIFORISG}, True) Then
                    xRowISG.Item("CFIFFOISG") = mxCompra.mxPreco.oDS.MXFORCFI.mxFieldValue("CFIFANFOR")
                End If

                ' Litres are added for every row, even when AchaPro did not find the product.
                mxCompra.comCalcLitros("+",
                                       xRowISG.mxFieldValue("CFIQTDISG"),
                                       xRowISG.mxFieldValue("CFIPROISG"),
                                       xRowISG.mxFieldValue("CFIEMBISG")
                                      )
            Next
            mxCompra.mxProduto.MXEMBCFI.mxKeepDataLocate = False
            mxCompra.mxPreco.oDS.MXFORCFI.mxKeepDataLocate = False
            ' With an empty table this block is skipped, so every box shows zero.
            nQtdItens = dtISG.Rows.Count
            nTotalLTR = mxCompra.LTRCOM
        End If
        edTotItens.mxText = NumToStr(nQtdItens)
        edPesoLiq.mxText = nTotalMin.FormataValor("V", 3, False)
        edPesoBru.mxText = nTotalMax.FormataValor("V", 3, False)
        edLitragem.mxText = nTotalLTR.FormataValor("V", 3, False)
    End Sub

    ''' <summary>
    ''' Runs getQuantidadeTRF only when grEstoqueRede has a current row and its last event was
    ''' dbKEYDOWN. An empty grid leaves xRow at -1 and does nothing.
    ''' </summary>
    Private Sub K_EstoqueRede()
        Dim xRow As Integer = -1
        If grEstoqueRede.mxGrid.CurrentRow IsNot Nothing Then xRow = grEstoqueRede.mxGrid.CurrentRow.Index
        If xRow >= 0 AndAlso grEstoqueRede.mxEvent = maxKeys.dbEvent.dbKEYDOWN Then
            getQuantidadeTRF()
        End If
    End Sub
#End Region

End Class
