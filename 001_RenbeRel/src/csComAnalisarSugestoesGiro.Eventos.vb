' Event handlers for the purchase-suggestion review form. The form-definition handler runs first:
' it sets the source table, the grid columns and the button rules, and registers Consiste and
' Gravacao as the validation and save delegates. Each time a record is loaded,
' mxInicializarVariaveis unhooks the item-grid handlers, loads the items, sets up the panels for
' the current nEvent mode and then hooks the handlers back up. After that, selection changes keep
' the network totals and network stock in step with the chosen item. ConfirmaClick gathers the
' item table and the network stock tables into the main dataset before calling GravacaoDados.
' Option Compare Text makes every = comparison between strings in this file case-insensitive.
Option Compare Text

Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.SuperGrid
Imports maxLib
Imports maxLib.maxComercial
Imports maxLib.maxComercial.maxComprasFuncoes
Imports maxUtilitarios
Imports maxUtilitarios.Componentes
Imports RenbeRel.csVendas.csVendasFuncoes
Imports maxUtilitarios.Extensoes
Imports System.ComponentModel


Partial Public Class csComAnalisarSugestoesGiro
    Inherits csPadrao

#Region " PROPRIEDADES "

    ''' <summary>
    ''' True only when a record is loaded, the connection is master, CFIMODSGC holds the description
    ''' of EstoqueRede or ReposicaoRede, and CFIEEDSGC is "S". It decides whether the network totals
    ''' are shown and calculated.
    ''' </summary>
    Private ReadOnly Property lTotalizaRede As Boolean
        Get
            ' With no record loaded there are no fields to read, so the totals stay off.
            If tbEdit Is Nothing Then
                Return False
            End If
            Return Configuracoes.maxSTD.CNX_MASTER AndAlso {
                maxEnum.GetEnumDescription(TipoSugestao.EstoqueRede),
                maxEnum.GetEnumDescription(TipoSugestao.ReposicaoRede)
                       }.Contains(FieldValueTbEdit("CFIMODSGC")) AndAlso FieldValueTbEdit("CFIEEDSGC") = "S"
        End Get
    End Property

#End Region

#Region " EVENTOS "

    ''' <summary>
    ''' Runs once to set up the form. It fixes the query, sort order, module, caption, grid columns,
    ''' button rules, panel styles and delegates that every record load relies on.
    ''' </summary>
    Private Sub csComAnalisarSugestoes_mxFormDefinicoes(sender As Object, e As EventArgs) Handles Me.mxFormDefinicoes

        oFormVars.cCaption = "Sugestões de compras para análise|Sugestões de compras"
        oFormVars.cSQL = "SELECT * FROM MXSGCCFI"
        oFormVars.cOrder = "CFICODSGC"
        oFormVars.cModulo = "SGC"
        oFormVars.lExcluirCancela = True

        ' The business-unit column is visible only on a master connection. CFITPCSGC is loaded but
        ' hidden.
        IncCampoGrid({
                        New sParamCampo With {.mxCampo = "CFICODSGC", .mxTitulo = "Código", .mxWidth = 100}, New sParamCampo With {.mxCampo = "CFINLJSGC", .mxTitulo = "Unidade;negócios", .mxWidth = 60, .mxVisible = Configuracoes.maxSTD.CNX_MASTER},
                        New sParamCampo With {.mxCampo = "CFIDATSGC", .mxTitulo = "Data da;sugestão", .mxWidth = 80},
                        New sParamCampo With {.mxCampo = "CFIPRISGC", .mxTitulo = "Produto inicial", .mxWidth = 75},
                        New sParamCampo With {.mxCampo = "CFIPRFSGC", .mxTitulo = "Produto final", .mxWidth = 75},
                        New sParamCampo With {.mxCampo = "CFICLASGC", .mxTitulo = "Classificação;ABC", .mxWidth = 90, .mxMascara = "SN", .mxAlinhamento = DataGridViewContentAlignment.MiddleCenter},
                        New sParamCampo With {.mxCampo = "CFIDTPSGC", .mxTitulo = "Data do;processamento", .mxWidth = 90},
                        New sParamCampo With {.mxCampo = "CFISTASGC", .mxTitulo = "Status", .mxWidth = 60},
                        New sParamCampo With {.mxCampo = "CFIMODSGC", .mxTitulo = "Modo", .mxSizeMode = DataGridViewAutoSizeColumnMode.Fill},
                        New sParamCampo With {.mxCampo = "CFITPCSGC", .mxVisible = False}
                        })

        ' Include, alter, delete and process are enabled only while CSSET_ARQMORTO is off.
        ' Consult, print and Excel do not depend on that setting.
        AddKeyModulo(btIncluir, Not Configuracoes.maxSet.CSSET_ARQMORTO, True, False, False, False)
        AddKeyModulo(btAlterar, Not Configuracoes.maxSet.CSSET_ARQMORTO, True, False, False, False)
        AddKeyModulo(btConsultar, True, True, False, False, False)
        AddKeyModulo(btExcluir, Not Configuracoes.maxSet.CSSET_ARQMORTO, True, False, False, False)
        AddKeyModulo(btMapa, False, True, False, False, False)
        AddKeyModulo(btProcessar, Not Configuracoes.maxSet.CSSET_ARQMORTO, True, False, False, False)
        AddKeyModulo(btImp, True, True, True, False, True)
        AddKeyModulo(btExcel, True, True, True, False, True)

        ' btConfirmar is wired by hand, so saving goes through ConfirmaClick and its dataset
        ' preparation.
        AddHandler btConfirmar.Click, AddressOf ConfirmaClick

        csMainControlPadrao.DefPadraoComponents({epParametrizacao, epDadosPedido, epProcTransf, epDetalhes}, ePadraoComponentes.Flat)
        csMainControlPadrao.DefPadraoPanelTotal({pnTotItens, pnPesoLiq, pnPesoBru, pnLitragem}, ePadraoComponentes.Normal)
        csMainControlPadrao.DefPadraoTabItem(TabSugestao, 3)
        TabItens.Style.Border = eBorderType.None

        ' Each entry pairs a stored code with the label shown, separated by "|".
        edFCASGC.mxAddItens({"1|1-Diferença para estoque mínimo", "2|2-Diferença para estoque máximo", "3|3-Diferença para estoque médio"})
        edSITEST.mxAddItens({"Q|Qualquer situação", "A|Abaixo do mínimo"})

        pnlDados1.AutoScrollMinSize = New Size

        btEstMinimo.Checked = True

        ' Grouping and transfer parts exist only on a master connection. When they are hidden, the
        ' purchase-order label is moved up 10 pixels to close the gap.
        setVisible({pnAgrupaItens, pnTransferencias, spDivisorHor, lbTransferencias}.AsEnumerable, Configuracoes.maxSTD.CNX_MASTER)
        If Configuracoes.maxSTD.CNX_MASTER = False Then lbPedidosCompra.Location = New Point(lbPedidosCompra.Location.X, lbPedidosCompra.Location.Y - 10)

        ' Rows of the main grid are formatted by SGC_DrawGrid.
        mxFormatRowGrid = New csMainControls.FormatRowGrid(AddressOf SGC_DrawGrid)

        ' After the form is shown, focus goes to the item list only for Incluir or event value 32.
        mxSetFocusAfterDisplayed = Sub(oEvent As maxKeys.dbEvent)
                                       If {maxKeys.dbEvent.Incluir, CType(32, maxKeys.dbEvent)}.Contains(oEvent) Then
                                           liItens.SetFocus()
                                       End If
                                   End Sub

        ' The base operation calls these delegates for validation and for writing data.
        mxExecuteConsiste = New maxOperacao.delExecuteOperacao(AddressOf Consiste)
        mxExecuteGravacao = New maxOperacao.delExecuteOperacao(AddressOf Gravacao)

    End Sub

    ''' <summary>
    ''' Runs on every record load. Order matters here: handlers off, load, configure, handlers back
    ''' on, then load network stock.
    ''' </summary>
    Private Sub csComAnalisarSugestoes_mxInicializarVariaveis(sender As Object, e As EventArgs) Handles Me.mxInicializarVariaveis

        ' Removing the handlers first keeps formatting and selection events from running
        ' TotalizaRede and CarregaEstoqueRede while the items are only half loaded. It also stops
        ' the handlers from piling up, because they are added again at the end of every load.
        RemoveHandler liItens.mxGrid.CellFormatting, AddressOf liItens_CellFormatting
        RemoveHandler liItens.mxGrid.SelectionChanged, AddressOf liItens_SelectionChanged

        Dim lEstoqueMinimo As Boolean = FieldValueTbEdit("CFIMODSGC") = maxEnum.GetEnumDescription(TipoSugestao.EstoqueMinimo)
        Dim cModoSugestao As String = FieldValueTbEdit("CFIMODSGC")
        ' The panel label depends on the mode: EstoqueRede gives "GIRO DE VENDAS", ReposicaoRede
        ' gives "REPOSICAO DE VENDAS", and any other mode gives "ESTOQUE MÍNIMO".
        Dim cTipoSugestao As String = If(cModoSugestao = maxEnum.GetEnumDescription(TipoSugestao.EstoqueRede),
                                         "GIRO DE VENDAS",
                                         If(cModoSugestao = maxEnum.GetEnumDescription(TipoSugestao.ReposicaoRede),
                                         "REPOSICAO DE VENDAS",
                                         "ESTOQUE MÍNIMO"))

        ' The network stock list is reset for each record. ConfirmaClick later reads element 2 of
        ' each entry as a DataTable.
        aEstoqueRede = New List(Of Object())
        pnIncluirItem.Visible = {maxKeys.dbEvent.Incluir, maxKeys.dbEvent.Alterar}.Contains(nEvent)
        pnAlteraFor.Visible = nEvent = maxKeys.dbEvent.Incluir
        setAGrupamento(False, True)

        ' The item list is read-only when consulting or deleting.
        liItens.mxModoConsulta = nEvent = maxKeys.dbEvent.Consultar OrElse nEvent = maxKeys.dbEvent.Excluir
        ' The items are loaded into MXISGCFI and bound first. The network status is then
        ' refreshed, and the list is reloaded so it shows that status.
        MXISGCFI = mxCompra.isgLoadItens(FieldValueTbEdit("CFICODSGC"), FieldValueTbEdit("CFINLJSGC")) : liItens.Carregar(MXISGCFI) : AtualizaStatusRede() : liItens.Carregar()
        esgLoadItens()

        ' Transfer fields can be edited only in Alterar mode.
        setReadOnly({edLOJTRF, edREPTRF, edLISTRF, edOB1TRF, edOB2TRF, edOB3TRF}.AsEnumerable, nEvent <> maxKeys.dbEvent.Alterar)
        pnDATSGC.Text = FieldValueTbEdit("CFIDATSGC")

        pnTipoSugestao.Style.ForeColor.Color = If(cModoSugestao = maxEnum.GetEnumDescription(TipoSugestao.EstoqueRede),
                                               mxDefColors.Color_Green_Panel,
                                               If(cModoSugestao = maxEnum.GetEnumDescription(TipoSugestao.ReposicaoRede),
                                                  mxDefColors.Color_Blue_Panel,
                                                  mxDefColors.Color_Orange_Panel))

        pnTipoSugestao.Text = cTipoSugestao

        ' Alterar shows the transfer-processing panel in place of the order and parameter panels,
        ' and prefills the transfer fields.
        If (nEvent = maxKeys.dbEvent.Alterar) Then

            epProcTransf.Visible = True
            setVisible({epDadosPedido, Div1, epParametrizacao}.AsEnumerable, False)

            ' On master the transfer unit is the suggestion's own unit; otherwise it is the
            ' configured unit.
            edNLJTRF.mxValue = If(Configuracoes.maxSTD.CNX_MASTER, FieldValueTbEdit("CFINLJSGC"), Configuracoes.maxCFG.CFINLJCTR)
            edOB2TRF.mxText = $"SUGESTAO DE COMPRAS {FieldValueTbEdit("CFICODSGC")}"

            edOB3TRF.mxText = cModoSugestao

        Else

            ' Every other mode processes as a purchase. The order and parameter panels stay hidden
            ' while including.
            mxOpcProcessa = eOpcGPC.Compra
            epProcTransf.Visible = False
            setVisible({epDadosPedido, Div1, epParametrizacao}.AsEnumerable, nEvent <> maxKeys.dbEvent.Incluir)
            ' The title has only two outcomes. A mode equal to the EstoqueMinimo description gives
            ' ".../ ESTOQUE MÍNIMO", and any other mode, including the network ones, gives ".../
            ' REPOSIÇÃO DE VENDAS".
            epDadosPedido.TitleText = $"DADOS DOS PEDIDOS / {If(lEstoqueMinimo, "ESTOQUE MÍNIMO", "REPOSIÇÃO DE VENDAS")}"

            ' Stock-situation and calculation-form options apply only to minimum-stock
            ' suggestions.
            setEnabled({edSITEST, edFCASGC}.AsEnumerable, lEstoqueMinimo)

            ' With a single stock and no master connection, stock type 1 is forced.
            If Configuracoes.maxSTD.MULTIPLOS_ESTOQUE = False AndAlso Configuracoes.maxSTD.CNX_MASTER = False Then
                edTESSGC.mxValue = 1S
            End If

            SayHidden(edLJISGC, edLJISGC.mxValue, Configuracoes.maxSTD.CNX_MASTER)
            SayHidden(edLJFSGC, edLJFSGC.mxValue, Configuracoes.maxSTD.CNX_MASTER)
            setVisible({lbCCGSGC, edCCGSGC, lbNLJSGC, edNLJSGC}.AsEnumerable, Configuracoes.maxSTD.CNX_MASTER)

        End If

        ' Both calls use lTotalizaRede, so the totals panel is shown and filled under the same
        ' condition.
        showTotalizaRede(lTotalizaRede)
        TotalizaRede(lTotalizaRede)
        iniFiltraRede()
        ResizePanels()

        ' Handlers go back on only after the items, panels and totals are ready.
        AddHandler liItens.mxGrid.CellFormatting, AddressOf liItens_CellFormatting
        AddHandler liItens.mxGrid.SelectionChanged, AddressOf liItens_SelectionChanged

        CarregaEstoqueRede()

        ' The section labels take the title colour of the ESG grid so they match it.
        lbPedidosCompra.BackColor = grESG.itensPnTitle.Style.BackColor1.Color
        If Configuracoes.maxSTD.CNX_MASTER Then
            lbTransferencias.BackColor = grESG.itensPnTitle.Style.BackColor1.Color
        End If

    End Sub

    ''' <summary>
    ''' Escape cancels only while an operation is in progress and the item list has focus. The
    ''' numeric-keypad Divide key runs Processar only when the form is enabled.
    ''' </summary>
    Private Sub csComAnalisarSugestoes_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Escape
                If nEvent = maxKeys.dbEvent.nothing Then Return
                If ActiveControl Is liItens Then btCancelar.PerformClick()
            Case Keys.Divide
                If Me.Enabled = False Then Return
                btProcessar.PerformClick()
        End Select
    End Sub

    Private Sub csComAnalisarSugestoes_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ResizePanels()
    End Sub

    Private Sub csComAnalisarSugestoes_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The null-conditional call disposes _oCom only if it was created.
        _oCom?.Dispose()
    End Sub

    ''' <summary>
    ''' Passes the main grid and the cell coordinates on to sgcDrawGrid.
    ''' </summary>
    Public Function SGC_DrawGrid(sender As Object, e As DataGridViewCellFormattingEventArgs) As csMainControls.sRowCellFormating
        Return sgcDrawGrid(grPrincipal, e.RowIndex, e.ColumnIndex)
    End Function

    ''' <summary>
    ''' Changes only the displayed value, never the stored cell. For example, with CFICZNSGC "S", a
    ''' stock of -5 is shown as 0, and with CFIACOSGC "N", every CFICOMISG value shows 0.
    ''' </summary>
    Private Sub liItens_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        Select Case liItens.mxGrid.Columns(e.ColumnIndex).Name.ToUpper
            Case "CFICOMISG"
                If FieldValueTbEdit("CFIACOSGC") = "N" Then
                    e.Value = 0
                End If
            Case "CFIESTISG"
                If liItens.mxGrid.Rows(e.RowIndex).Cells("CFIESTISG").Value < 0 AndAlso FieldValueTbEdit("CFICZNSGC") = "S" Then
                    e.Value = 0
                End If
        End Select

        ' This check reads the stored cell value rather than e.Value. A value zeroed above
        ' therefore stays 0, while a stored value that maxValid.Empty treats as empty shows "..."
        ' instead.
        If {"CFICOMISG", "CFIQTVISG", "CFIMVDISG", "CFINCOISG", "CFIQTDISG", "CFIESTISG", "CFIQACISG", "CFIQATISG", "CFIQSAISG"}.Contains(liItens.mxGrid.Columns(e.ColumnIndex).Name.ToUpper) Then
            If maxValid.Empty(liItens.mxGrid.Rows(e.RowIndex).Cells(liItens.mxGrid.Columns(e.ColumnIndex).Name).Value) Then e.Value = "..."
        End If

        ' Background colours mark the sales, stock and quantity columns.
        Select Case liItens.mxGrid.Columns(e.ColumnIndex).Name.ToUpper
            Case "CFIQTVISG"
                e.CellStyle.BackColor = mxDefColors.Color_Blue_Fundo_Grid
            Case "CFIESTISG"
                e.CellStyle.BackColor = mxDefColors.Color_Red_Fundo_Grid
            Case "CFINCOISG", "CFIQTDISG"
                e.CellStyle.BackColor = mxDefColors.Color_Yellow_Fundo_Grid
        End Select

    End Sub

    ''' <summary>
    ''' Totals are recalculated only when the totals panel is visible. Network stock is always
    ''' reloaded for the newly selected item.
    ''' </summary>
    Private Sub liItens_SelectionChanged(sender As Object, e As EventArgs)
        TotalizaRede(tlpTotais1.Visible)
        CarregaEstoqueRede()
    End Sub

    ''' <summary>
    ''' Runs as a row is being deleted from MXISGCFI. It keeps the product list in CFIPRSSGC in line
    ''' with the remaining items.
    ''' </summary>
    Private Sub liItens_RowsRemoved(sender As Object, e As DataRowChangeEventArgs) Handles MXISGCFI.RowDeleting

        If e.Row Is Nothing Then Exit Sub

        Dim cProdutos As String = FieldValueTbEdit("CFIPRSSGC")
        Dim cProdutoExcluido As String = CStr(e.Row("CFIPROISG"))

        ' Entries are compared after a leading "+" is removed. For example, "+10,20,+30" with
        ' product 20 deleted becomes "+10,+30".
        cProdutos = String.Join(",", cProdutos.Split(","c).Where(Function(cItem) cItem.TrimStart("+"c) <> cProdutoExcluido))

        ' The initial and final product range is cleared whenever an item is removed.
        csPadraoGravaCampo("CFIPRISGC", "")
        csPadraoGravaCampo("CFIPRFSGC", "")
        csPadraoGravaCampo("CFIPRSSGC", cProdutos)

    End Sub

    ''' <summary>
    ''' Regroups the item list without the second flag used at load time, then returns focus to the
    ''' list.
    ''' </summary>
    Private Sub btAgrupaItens_CheckedChanged(sender As Object, e As EventArgs) Handles btAgrupaItens.CheckedChanged

        setAGrupamento(btAgrupaItens.Checked, False)
        liItens.SetFocus()

    End Sub

    Private Sub grEstoqueRede_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        ' A zero in the stock, transfer or balance columns is shown as "...".
        If {"CFIESTISG", "CFITRFISG", "CFISALISG"}.Contains(grEstoqueRede.mxGrid.Columns(e.ColumnIndex).Name.ToUpper) AndAlso e.Value = 0 Then
            e.Value = "..."
        End If
    End Sub

    ''' <summary>
    ''' Only a click on the edit column asks for a transfer quantity.
    ''' </summary>
    Private Sub grEstoqueRede_CellClick(sender As Object, e As DataGridViewCellEventArgs)
        If grEstoqueRede.mxGrid.Columns(e.ColumnIndex).Name = "colEdicao" Then
            getQuantidadeTRF()
        End If
    End Sub

    ''' <summary>
    ''' While formatting the type cell, this also writes text into other cells of the same row. For
    ''' "T", the origin type becomes "Unidade de negócio". For any other type, the origin type
    ''' becomes "Fornecedor" and CFICFOESG is copied into CFILJOESG.
    ''' </summary>
    Private Sub grESG_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        If grESG.mxGrid.Columns(e.ColumnIndex).Name.ToUpper = "CFITIPESG" Then
            With grESG.mxGrid.Rows(e.RowIndex)
                If .Cells("CFITIPESG").Value = "T" Then
                    .Cells("CFITPOESG").Value = "Unidade de negócio"
                    e.Value = "Transferência"
                Else
                    .Cells("CFITPOESG").Value = "Fornecedor"
                    .Cells("CFILJOESG").Value = .Cells("CFICFOESG").Value
                    e.Value = "Pedido de compra"
                End If
            End With
        End If
    End Sub

    Private Sub grESG_CellClick(sender As Object, e As DataGridViewCellEventArgs)
        ' After the row is removed, the totals, the current item's quantity, the label and the
        ' stored array for that product are each rebuilt from the reduced table, in that order.
        If grESG.mxGrid.Columns(e.ColumnIndex).Name = "colExclusao" Then  'Ação para exclusão de item
            grESG.mxDados.Rows.Remove(grESG.mxGrid.mxGetDataCurrentRow)
            TotalizaTrfRede(grESG.mxDados)    'Atualiza totais
            mxCompra.AtualizaQatIsg(liItens.mxGrid.mxCurrentDataRow, grESG.mxDados, liItens.mxDados, True)
            AtualizaLabelISG()
            AtualizaArrayESG(grESG.mxDados, CStr(liItens.mxGrid.CurrentRow.Cells("CFIPROISG").Value))
        End If
    End Sub

    ''' <summary>
    ''' All three titles are reset to the default colour first, so only the grid just entered stays
    ''' highlighted.
    ''' </summary>
    Private Sub gr_Enter(sender As Object, e As EventArgs) Handles liItens.Enter, grEstoqueRede.Enter, grESG.Enter
        AplicarEstilos(epDetalhes.TitleStyle, mxDefColors.FundoTituloPainel, Color.Black)
        AplicarEstilos(grEstoqueRede.itensPnTitle.Style, mxDefColors.FundoTituloPainel, Color.Black)
        AplicarEstilos(grESG.itensPnTitle.Style, mxDefColors.FundoTituloPainel, Color.Black)

        Select Case sender.name
            Case liItens.Name
                AplicarEstilos(epDetalhes.TitleStyle, Color.FromArgb(195, 207, 224), Color.Black)

            Case grEstoqueRede.Name
                AplicarEstilos(grEstoqueRede.itensPnTitle.Style, Color.FromArgb(195, 207, 224), Color.Black)

            Case grESG.Name
                AplicarEstilos(grESG.itensPnTitle.Style, Color.FromArgb(195, 207, 224), Color.Black)

        End Select

    End Sub

    Private Sub ConfirmaClick(sender As Object, e As EventArgs)

        ' Form validation runs here only for Excluir and Incluir.
        If ({maxKeys.dbEvent.Excluir, maxKeys.dbEvent.Incluir}.Contains(nEvent)) Then
            ' A failed validation stops here, before any dataset change or save.
            If Not ConsisteForm(Nothing, Nothing) Then Exit Sub
        End If

        If nEvent = maxKeys.dbEvent.Excluir Then
            ' Declining the delete confirmation cancels the whole operation rather than just
            ' closing the prompt.
            If Not ConfMsg("Tem certeza que deseja cancelar/excluir a sugestão de compras?", "1", Nothing) Then
                btCancelar.PerformClick()
                Exit Sub
            End If
        ElseIf {maxKeys.dbEvent.Incluir, maxKeys.dbEvent.Alterar}.Contains(nEvent) Then

            ' The item table goes into the main dataset for saving.
            AddTableDS("MXISGCFI", MXISGCFI)

            If aEstoqueRede.Count > 0 Then

                ' DataTable.Clone copies only the structure of the first entry's table. Each
                ' entry's rows are then merged in, so two entries of 3 and 4 rows give one
                ' MXESGCFI table of 7 rows.
                AddTableDS("MXESGCFI", aEstoqueRede(0)(2).Clone)

                For Each aDados As Object() In aEstoqueRede
                    oFormVars.dsPrincipal.Tables("MXESGCFI").Merge(aDados(2))
                Next aDados

            End If

        End If

        ' Runs for whatever event is current once the steps above have finished.
        GravacaoDados(nEvent)

    End Sub

    Protected Overrides Sub btCancelar_Click(sender As Object, e As EventArgs)
        ' Consulting or including cancels straight away; any other mode asks for confirmation
        ' first.
        If {maxKeys.dbEvent.Consultar, maxKeys.dbEvent.Incluir}.Contains(nEvent) OrElse ConfMsg("Confirma o cancelamento das alterações efetuadas?", "1", Nothing) Then
            MyBase.btCancelar_Click(sender, e)
        End If
    End Sub

    Protected Overrides Sub btIncluir_Click(sender As Object, e As EventArgs)

        ' Including is allowed only when no operation is active or when the event value is 32.
        If {maxKeys.dbEvent.nothing, CType(32, maxKeys.dbEvent)}.Contains(nEvent) = False Then Exit Sub

        If CType(mxDlgTIP, Form).ShowDialog <> DialogResult.Cancel Then

            Dim nOpcao As Byte = CByte(mxDlgTIP.mxOpcao)
            Dim oForm As Form

            ' Option 0 opens the older suggestion form named "scEST". Option 1 opens the
            ' reposition/giro form named "scREP", and any other option opens it named "scGIR".
            Select Case nOpcao
                Case 0
                    Dim oSugestoes As New csComSugestoesOld(nOpcao)
                    oSugestoes.Name = "scEST"
                    oForm = oSugestoes
                    AbreForm(oForm, "COM", 9, Nothing, csMainFuncoes.TipoControleVideo.tcvLockWindow, maxKeys.dbEvent.nothing, Nothing, Nothing, Nothing, True, False, True, Nothing, Nothing)
                Case Else
                    Dim oReposicaoGiro As New csComSugestoesReposicaoGiro(nOpcao)
                    oReposicaoGiro.Name = If(nOpcao = 1, "scREP", "scGIR")
                    oForm = oReposicaoGiro
                    AbreForm(oForm, "COM", 9, Nothing, csMainFuncoes.TipoControleVideo.tcvLockWindow, maxKeys.dbEvent.nothing, Nothing, Nothing, Nothing, True, False, True, Nothing, Nothing)
            End Select

        End If

        ' Focus returns to the main grid whether the dialog was confirmed or cancelled.
        grPrincipal.Focus()

    End Sub

    Private Sub btProcessar_Click(sender As Object, e As EventArgs) Handles btProcessar.Click
        ' Processing is allowed only when the main grid has a selected row.
        mxExecButton(sender, Sub() ConfirmaProcessamento(sender, e), Not GridRowNothing(True), False)
    End Sub

    Private Sub btExcel_Click(sender As Object, e As EventArgs) Handles btExcel.Click
        ' Excel export has the same selected-row requirement as processing.
        mxExecButton(sender, Sub() ExportaExcel(), Not GridRowNothing(True), False)
    End Sub

#End Region

End Class
