' Loads one purchase item row (mxRowItem) into this dialog's editors and writes edits back to it.
' CarregarCampos positions the product record MXLISCFI on the row's key, fills in default price,
' discounts and taxes for a new item, and sets read-only state. It then recalculates cost, shows
' product and stock data and schedules focus. Column names combine a field prefix with mxAlias
' ("ITC" or "ITS"), and GravaCampo uses the same pattern to store an editor's value.
' ExecuteCellSelect builds a fresh row from a grid selection and confirms it through the parent.
' mxRowItem and mxAlias must be set before CarregarCampos runs.
Option Compare Text

Imports System.Threading
Imports NFe.Classes.Informacoes.Detalhe
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Federal
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.ICMS
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.ISSQN
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Municipal
Imports maxLib.maxProdutos
Imports maxLib
Imports maxLib.maxComercial
Imports maxUtilitarios
Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.imx

Partial Public Class csComComprasItem2
    Inherits DevComponents.DotNetBar.Office2007Form


    Sub CarregarCampos()
        ClearKeybBuffer(50)
        Dim lModoLeitura As Boolean = False
        ' Editing is allowed only for ITC/ITS rows outside navigation; any other alias, or a
        ' navigation event, makes every listed editor read-only.
        If Not {"ITC", "ITS"}.Contains(mxAlias) OrElse mxEvent = maxKeys.dbEvent.EventNavigate Then
            lModoLeitura = True
        End If

        ' Cancel is the default; ExecuteCellSelect copies editor values into the row only when
        ' this becomes OK.
        mxDialogResult = DialogResult.Cancel
        Dim nCODLIS As String = mxRowItem.mxFieldValue(mxRetField("CFIPRO", mxAlias))
        Dim nDESLIS As String = mxRowItem.mxFieldValue(mxRetField("CFIDES", mxAlias))
        Dim nEMBLIS As String = mxRowItem.mxFieldValue(mxRetField("CFIEMB", mxAlias))
        edDESLIS.mxText = mxRowItem.mxFieldValue(mxRetField("CFIDES", mxAlias))
        edTRIITC.Enabled = True
        edTRIITC.mxReadOnly = lModoLeitura
        edDSCITC.mxReadOnly = lModoLeitura
        edDS1ITC.mxReadOnly = lModoLeitura
        edDS2ITC.mxReadOnly = lModoLeitura
        edIPIITC.mxReadOnly = lModoLeitura
        edRICITC.mxReadOnly = lModoLeitura
        edBICITS.mxReadOnly = lModoLeitura
        edMVAITS.mxReadOnly = lModoLeitura
        edQTDITC.mxReadOnly = lModoLeitura
        edPRCITC.mxReadOnly = lModoLeitura
        edNOPITS.mxReadOnly = lModoLeitura
        edSIPITS.mxReadOnly = lModoLeitura
        edRSTITS.mxReadOnly = lModoLeitura
        edISTITS.mxReadOnly = lModoLeitura
        edFCPITS.mxReadOnly = lModoLeitura

        ' Later MXLISCFI.mxFieldValue reads depend on this seek by code, description and
        ' packaging; the same cursor is handed to mxPedidoCompra.
        MXLISCFI.mxSeek({"CFICODLIS", "CFIDESLIS", "CFIEMBLIS"}, {nCODLIS, nDESLIS, nEMBLIS})
        mxPedidoCompra.MXLISCFI = MXLISCFI
        ' An empty quantity marks a new item, so defaults are filled in. With mxTIPLIS = 0, price
        ' and the three discounts come from the product record. Otherwise price is
        ' mxPreco.ValPrc(mxTIPLIS) and discounts are 0, e.g. mxTIPLIS = 2 gives price ValPrc(2)
        ' and DSC/DS1/DS2 = 0.
        If Empty(mxRowItem(mxRetField("CFIQTD", mxAlias))) Then
            mxRowItem(mxRetField("CFIPRC", mxAlias)) = If(mxTIPLIS = 0, MXLISCFI.mxFieldValue("CFINPRLIS"), mxPreco.ValPrc(mxTIPLIS))
            mxRowItem(mxRetField("CFIDSC", mxAlias)) = If(mxTIPLIS = 0, MXLISCFI.mxFieldValue("CFINDSLIS"), 0)
            mxRowItem(mxRetField("CFIDS1", mxAlias)) = If(mxTIPLIS = 0, MXLISCFI.mxFieldValue("CFIND1LIS"), 0)
            mxRowItem(mxRetField("CFIDS2", mxAlias)) = If(mxTIPLIS = 0, MXLISCFI.mxFieldValue("CFIND2LIS"), 0)
            mxRowItem(mxRetField("CFITRI", mxAlias)) = mxPedidoCompra.comDefTrib()
            ' ITS copies ICMS and IPI straight from the product; other aliases call DefICM, which
            ' may return 0 after loading the base editor instead.
            If mxAlias = "ITS" Then
                mxRowItem(mxRetField("CFIICM", mxAlias)) = MXLISCFI.mxFieldValue("CFIICMLIS")
                mxRowItem(mxRetField("CFIIPI", mxAlias)) = MXLISCFI.mxFieldValue("CFIIPILIS")
            Else
                mxRowItem(mxRetField("CFIICM", mxAlias)) = DefICM()
                mxRowItem(mxRetField("CFIIPI", mxAlias)) = If(mxTIPLIS = 0, MXLISCFI.mxFieldValue("CFINIPLIS"), 0)
            End If
            ' _ICMCNF is set only on this default path, so for a row that already has a quantity
            ' it keeps its previous value.
            _ICMCNF = mxPedidoCompra.comDefIcm()
        End If

        ' Except when editing, MVA is recomputed from the NCM lookup for _estcom; GetNoEmpty falls
        ' back to CFIISDLIS when that lookup is empty.
        If Not mxEvent = maxKeys.dbEvent.EdtRecord Then
            mxRowItem(mxRetField("CFIMVA", mxAlias)) = maxConv.GetNoEmpty(mxPedidoCompra.mxPreco.ncmGetCampo(_estcom, "MVA", MXLISCFI.mxFieldValue("CFINCMLIS"), MXLISCFI.mxFieldValue("CFIVNMLIS")), MXLISCFI.mxFieldValue("CFIISDLIS"))
        End If


        If mxAlias.Equals("ITS") Then
            edNOPITS.mxValue = mxRowItem.mxFieldValue(mxRetField("CFINOP", mxAlias))
        End If

        If {"ITC", "ITS"}.Contains(mxAlias) Then CarregaEdits()

        ' The row price is shown in every case except EdtRecord on an alias outside ITC/ITS, which
        ' shows 0.
        If mxEvent <> maxKeys.dbEvent.EdtRecord OrElse {"ITC", "ITS"}.Contains(mxAlias) Then
            edPRCITC.mxValue = mxRowItem.mxFieldValue(mxRetField("CFIPRC", mxAlias))
        Else
            edPRCITC.mxValue = 0
        End If

        edQTDITC.mxValue = mxRowItem.mxFieldValue(mxRetField("CFIQTD", mxAlias))

        pnPrecoCusto.Visible = {"ITC", "ITS"}.Contains(mxAlias)

        ' Calls the cost handler with the inner NumericUpDown as sender, exactly as a user edit of
        ' the price would.
        RecalcularCusto(edPRCITC.NumericUpDown1, EventArgs.Empty)

        CarregaImg(False)
        InformacoesProduto()
        FormatarValoresEstoque()
        FormatarTitulo()

        ' ITS always hides the min/max stock area; other aliases show it unless navigating.
        If mxAlias = "ITS" Then
            ExibirMinimoMaximoEstoque(False)
        Else
            ExibirMinimoMaximoEstoque(Not mxEvent = maxKeys.dbEvent.EventNavigate)
        End If

        setFoco()

    End Sub

    ''' <summary>
    ''' The 300 ms timer defers moving the form and focusing until after loading completes; it stops
    ''' on its first tick, so each call acts once. ITC focuses edNOPITS, every other alias the
    ''' quantity.
    ''' </summary>
    Private Sub setFoco()
        Dim t As New System.Windows.Forms.Timer With {.Interval = 300}

        AddHandler t.Tick, Sub()
                               t.Stop()
                               Me.Location = New Point(0, 0)
                               If mxAlias <> "ITC" Then
                                   Me.edQTDITC.Focus()
                               Else
                                   edNOPITS.mxFocus()
                               End If

                           End Sub
        t.Start()

    End Sub

    Sub CarregaEdits()

        ' Column names here are built as prefix plus alias, e.g. CFIRSTITS for alias ITS.
        edRSTITS.mxValue = mxRowItem.mxFieldValue("CFIRST" & mxAlias)
        edISTITS.mxValue = mxRowItem.mxFieldValue("CFIIST" & mxAlias)
        edFCPITS.mxValue = mxRowItem.mxFieldValue("CFIFCP" & mxAlias)
        edMVAITS.mxValue = mxRowItem.mxFieldValue("CFIMVA" & mxAlias)
        edBICITS.mxValue = mxRowItem.mxFieldValue("CFIICM" & mxAlias)
        edRICITC.mxValue = mxRowItem.mxFieldValue("CFIRIC" & mxAlias)
        edDSCITC.mxValue = mxRowItem.mxFieldValue("CFIDSC" & mxAlias)
        edDS1ITC.mxValue = mxRowItem.mxFieldValue("CFIDS1" & mxAlias)
        edDS2ITC.mxValue = mxRowItem.mxFieldValue("CFIDS2" & mxAlias)
        edIPIITC.mxValue = mxRowItem.mxFieldValue("CFIIPI" & mxAlias)
        ' When editing, the supplier record is positioned on mxCODFOR before comDefTrib supplies
        ' the tax code; otherwise the row's saved code is shown.
        If mxEvent = maxKeys.dbEvent.EdtRecord Then
            mxPedidoCompra.MXFORCFI.mxSeek({"CFICODFOR"}, {mxCODFOR})
            edTRIITC.mxText = mxPedidoCompra.comDefTrib()
        Else
            edTRIITC.mxText = mxRowItem.mxFieldValue("CFITRI" & mxAlias)
        End If

        ' The SIP field applies only to ITS; for other aliases its editor is hidden and cleared.
        If mxAlias = "ITS" Then
            lbSIPITS.Visible = True
            edSIPITS.mxText = mxRowItem.mxFieldValue("CFISIP" & mxAlias)
        Else
            lbSIPITS.Visible = False
            edSIPITS.Visible = False
            edSIPITS.mxText = ""
        End If

        ' TRIANT keeps the tax code as it stood right after loading.
        TRIANT = edTRIITC.mxText

        setFoco()

    End Sub

    ''' <summary>
    ''' Runs the cost handler for price and then quantity, with no event arguments.
    ''' </summary>
    Sub Recalcular()
        RecalcularCusto(edPRCITC, Nothing)
        RecalcularCusto(edQTDITC, Nothing)
    End Sub

    ''' <summary>
    ''' Loads the product for grid row nRow into MXLISCFI, appends a new row to dsItcAux and fills
    ''' its key, store and manufacturer. Returns False on every path.
    ''' </summary>
    Private Function ExecuteCellSelect(nRow As Integer, lCodeBar As Boolean, nQtd As Double, lMudaAba As Boolean, lItemIndividual As Boolean) As Boolean
        Dim nCODLIS As String = mxParent.grLIS.Rows(nRow).Cells("CFICODLIS").Value
        Dim nDESLIS As String = mxParent.grLIS.Rows(nRow).Cells("CFIDESLIS").Value
        Dim nEMBLIS As String = mxParent.grLIS.Rows(nRow).Cells("CFIEMBLIS").Value
        mxParent.ImportDrLis(MXLISCFI, nCODLIS, nDESLIS, nEMBLIS)
        ' ImportDrLis must leave at least one row; with none, Rows(0) throws.
        Dim drCadLis As DataRow = MXLISCFI.mxRetTable.Rows(0)
        Dim DrVendaItem As DataRow = csVendas.csVendasFuncoes.FindItem(mxParent.dtIteLoja, {nCODLIS, nDESLIS, nEMBLIS})
        mxRowItem = dsItcAux.mxRetTable.NewRow()
        dsItcAux.mxRetTable.Rows.Add(mxRowItem)
        mxRowItem(mxRetField("CFIPRO", mxAlias)) = nCODLIS
        mxRowItem(mxRetField("CFIDES", mxAlias)) = nDESLIS
        mxRowItem(mxRetField("CFIEMB", mxAlias)) = nEMBLIS
        mxRowItem(mxRetField("CFINLJ", mxAlias)) = Configuracoes.maxCFG.CFINLJCTR
        mxRowItem(mxRetField("CFIFAB", mxAlias)) = MXLISCFI.mxFieldValue("CFIFABLIS")

        ' Without a parent tab, an OK result copies the editors into the row and confirms the
        ' item, and lCellSelect is cleared either way; with a parent tab only input is unblocked.
        If mxParentTab Is Nothing Then
            If mxDialogResult = Windows.Forms.DialogResult.OK Then
                mxRowItem(mxRetField("CFIPRC", mxAlias)) = GetPreco()
                mxRowItem(mxRetField("CFIDSC", mxAlias)) = edDSCITC.mxValue
                mxRowItem(mxRetField("CFIDS1", mxAlias)) = edDS1ITC.mxValue
                mxRowItem(mxRetField("CFIDS2", mxAlias)) = edDS2ITC.mxValue
                mxRowItem(mxRetField("CFIIPI", mxAlias)) = edIPIITC.mxValue
                mxRowItem(mxRetField("CFIMVA", mxAlias)) = edMVAITS.mxValue
                mxRowItem(mxRetField("CFIQTD", mxAlias)) = edQTDITC.mxValue
                mxRowItem(mxRetField("CFIICM", mxAlias)) = edBICITS.mxValue
                mxRowItem(mxRetField("CFIIPI", mxAlias)) = edIPIITC.mxValue
                ' An empty tax code leaves the row's existing CFITRI untouched.
                If Not Empty(edTRIITC.mxText) Then
                    mxRowItem(mxRetField("CFITRI", mxAlias)) = edTRIITC.mxText
                End If
                mxParent.CallConfirmaItemCompraClick()
            End If
            mxParent.lCellSelect = False
        Else
            maxKeys.mxBlockInput(False)
        End If
        Return False
    End Function


    Private Function ExecuteAddOrSubQtdCell(keyData As Keys, lShift As Boolean?) As Boolean
        Return mxParent.ExecuteAddOrSubQtdCell(keyData, lShift)
    End Function

    Private Function FormatarTotalItem(precoCusto As Decimal, qtdItem As Decimal) As String
        ' Quantity uses four pt-BR decimals: qty 2.5 at price 10 gives "2,5000 x " then the
        ' formatted 10, with the formatted 25 in bold.
        Return $"{qtdItem.ToString("N4", maxStr.GetPtBR)} x {maxStr.FormataValor(precoCusto)} = <b>{maxStr.FormataValor(precoCusto * qtdItem)}</b>"
    End Function

    Private Sub InformacoesProduto()
        edCODLIS.mxText = MXLISCFI.mxFieldValue("CFICODLIS")
        lbFabricante.mxText = MXLISCFI.mxFieldValue("CFIFABLIS")
        lbGrupo.mxText = MXLISCFI.mxFieldValue("CFIGRPLIS")
        lbPacote.mxText = MXLISCFI.mxFieldValue("CFIPCTLIS")
        edEMBLIS.mxText = MXLISCFI.mxFieldValue("CFIEMBLIS")
        edBARLIS.mxText = MXLISCFI.mxFieldValue("CFIBARLIS")
    End Sub

    Private Sub FormatarValoresEstoque()
        ' Uses the row's store, falling back to the configured store when the row has none.
        Dim nLoja As Short = maxConv.GetNoEmpty(mxRowItem(mxRetField("CFINLJ", mxAlias)), Configuracoes.maxCFG.CFINLJCTR)
        Dim mMinEstoque = CDec(mxEstoque.EstCampo("MIN", nLoja))
        Dim mMaxEstoque = CDec(mxEstoque.EstCampo("MAX", nLoja))
        Dim mEstoque = CDec(mxEstoque.EstCampo("EST", nLoja))

        ' The text is the absolute gap plus "+" when stock is at or above the minimum, or "-" when
        ' below; it is then converted to Decimal by the assignment. Stock 8 with minimum 5 gives
        ' "3+"; equal values give 0.
        Dim DifMinEstoque As Decimal = If(mEstoque <> mMinEstoque, If(mEstoque >= mMinEstoque, Math.Abs(mEstoque - mMinEstoque) & "+",
                                                           Math.Abs(mMinEstoque - mEstoque) & "-"),
                                                        Math.Abs(mEstoque - mMinEstoque))

        ' Mirror of the minimum case: "-" when stock is at or below the maximum, "+" above it;
        ' stock 8 with maximum 10 gives "2-".
        Dim DifMaxEstoque As Decimal = If(mEstoque <> mMaxEstoque, If(mEstoque <= mMaxEstoque, Math.Abs(mMaxEstoque - mEstoque) & "-",
                                                           Math.Abs(mMaxEstoque - mEstoque) & "+"),
                                                        Math.Abs(mEstoque - mMaxEstoque))
        edESTEST.mxValue = Convert.ToDouble(mEstoque)
        edMINEST.mxValue = Convert.ToDouble(mMinEstoque)
        edMAXEST.mxValue = Convert.ToDouble(mMaxEstoque)
        edDiferencaMinEst.mxValue = Convert.ToDouble(DifMinEstoque)
        edDiferencaMaxEst.mxValue = Convert.ToDouble(DifMaxEstoque)
    End Sub

    Private Function DefICM() As Decimal
        '*** Pega o valor do ICMS conforme campo CFIICMLIS
        Dim ICM As Decimal = 0
        ' When maxStr.Subs of the tax code with 1 gives "1" and INOVACAO is set, the product's
        ' ICMS goes into the base editor and 0 is returned; otherwise the order's configured ICMS
        ' is returned.
        If maxStr.Subs(CStr(mxRowItem(mxRetField("CFITRI", mxAlias))), 1) = "1" AndAlso maxCliCS.INOVACAO Then
            edBICITS.mxValue = MXLISCFI.mxFieldValue("CFIICMLIS")
        Else
            ICM = mxPedidoCompra.comDefIcm()
        End If
        Return ICM
    End Function

    Private Function vldIcmCompra(lUpdate As Boolean, PERICM As Decimal, ICMCNF As Decimal, nStatus As Byte) As Boolean
        ' The user is asked only when updating, outside Simples Nacional, and when the rates
        ' differ; declining returns False and everything else returns True.
        If lUpdate AndAlso Not Configuracoes.maxSTD.lSimplesNacional_Geral AndAlso PERICM <> ICMCNF Then
            If Not csMainFuncoesDlg.ConfMsg("O ICMS correspondente ao estado de;" +
                       "origem (" + mxPedidoCompra.MXFORCFI.mxFieldValue("CFIESTFOR") +
                       ") deste produto é de " + maxConv.StrDef(ICMCNF, 5, 2) + "%;;" +
                       "Deseja realmente efetuar a alteração?", "0", Nothing) Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Toggles Enabled, which is separate from the mxReadOnly state set in CarregarCampos; tax
    ''' code, NOP, SIP, RST, IST and FCP editors are left alone.
    ''' </summary>
    Sub AtivarCamposEdicao(lAtiva As Boolean)
        edPRCITC.Enabled = lAtiva
        edDSCITC.Enabled = lAtiva
        edDS1ITC.Enabled = lAtiva
        edDS2ITC.Enabled = lAtiva
        edIPIITC.Enabled = lAtiva
        edMVAITS.Enabled = lAtiva
        edBICITS.Enabled = lAtiva
        edQTDITC.Enabled = lAtiva
        edIPIITC.Enabled = lAtiva
        edRICITC.Enabled = lAtiva
        edBICITS.Enabled = lAtiva
    End Sub

    Private Sub ExibirMinimoMaximoEstoque(lExibir As Boolean)
        lbMAXEST.Visible = lExibir
        lbMINEST.Visible = lExibir
        lbDiferencaMaxEst.Visible = lExibir
        lbDiferencaMinEst.Visible = lExibir
        edMINEST.Visible = lExibir
        edMAXEST.Visible = lExibir
        edDiferencaMinEst.Visible = lExibir
        edDiferencaMaxEst.Visible = lExibir
    End Sub

    Private Function GetPreco() As Decimal
        Return edPRCITC.mxValue
    End Function

    Private Sub GravaCampo(sender As Object, e As EventArgs)
        ' The sender is usually an inner control, so its parent is checked first for an mxValue or
        ' mxText property. If the parent has neither, the sender itself is checked; if that fails
        ' too, nothing is written. A missing parent returns at once.
        Dim objCampo = sender.parent
        If objCampo Is Nothing Then Return

        Dim lCampo As Boolean = False
        Dim _cProperty As String = ""
        For Each _property In objCampo.GetType.GetProperties
            If _property.Name = "mxValue" Then
                lCampo = True
                _cProperty = "mxValue"
                Exit For
            End If
            If _property.Name = "mxText" Then
                lCampo = True
                _cProperty = "mxText"
                Exit For
            End If
        Next

        If Not lCampo Then objCampo = sender

        For Each _property In objCampo.GetType.GetProperties
            If _property.Name = "mxValue" Then
                lCampo = True
                _cProperty = "mxValue"
                Exit For
            End If
            If _property.Name = "mxText" Then
                lCampo = True
                _cProperty = "mxText"
                Exit For
            End If
        Next


        ' Characters 3 to 5 of the control name give the field, e.g. edQTDITC with alias ITS
        ' writes CFIQTDITS; names absent from the table are ignored.
        Dim nCampo As String = "CFI" + objCampo.Name.Substring(2, 3) + mxAlias
        If mxRowItem.Table.Columns.Contains(nCampo) Then
            If _cProperty = "mxValue" Then
                mxRowItem(nCampo) = objCampo.mxValue
            ElseIf _cProperty = "mxText" Then
                mxRowItem(nCampo) = objCampo.mxText
            End If


        End If

    End Sub

    Private Sub ValidarCodigoTributario()
        Dim retTrib = maxProFiscal.vldTribCompra(mxPedidoCompra.MXFORCFI, edTRIITC.mxText)
        If Not retTrib.mxValido Then
            Dim lReg As Boolean
            ' A mxValueObject that does not parse as True leaves lReg False, so the code is
            ' rejected by throwing without asking.
            Boolean.TryParse(retTrib.mxValueObject, lReg)
            If Not lReg OrElse Not csMainFuncoesDlg.ConfMsg(retTrib.mxMensagem, "0", Nothing) Then
                ' An invalid code passes only when lReg is True and the user confirms; otherwise
                ' the message is thrown to the caller.
                Throw New Exception(retTrib.mxMensagem)
            End If
        End If
        ' Same INOVACAO rule as DefICM: a tax code starting with "1" reloads the base editor from
        ' the product's ICMS.
        If Strings.Left(edTRIITC.mxText, 1) = "1" AndAlso maxCliCS.INOVACAO Then
            edBICITS.mxValue = MXLISCFI.mxFieldValue("CFIICMLIS")
        End If
    End Sub

End Class
