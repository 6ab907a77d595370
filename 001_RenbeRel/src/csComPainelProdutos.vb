Imports maxLib.maxPrincipal
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.Extensoes.maxKeys
Imports RenbeRel.csVendas.csVendasFuncoes

' The products panel of a purchase order (edCODCOM, of this store): the products (grLIS), the order's items first with their
' quantity and price. Editar opens the item form (csComComprasItem2) on the product's item, or on a new one; + and - change
' an item's quantity by one (- not below 0); what the item form confirms is saved to MXITCCFI.
Partial Public Class csComPainelProdutos
    Inherits DevComponents.DotNetBar.Office2007Form

    Private ReadOnly oConn As New maxConexao()
    Private ReadOnly MXLISCFI As New maxDataSet(oConn, eConnection.mxNoLink, "LIS")
    Private oItem As csComComprasItem2
    Private drCOM As DataRow          ' the order
    Private drEdicao As DataRow       ' a copy of the item the item form edits
    ' The order's items (MXITCCFI).
    Public dtIteLoja As DataTable
    ' While the item form hands back what it confirmed (its CellSelect).
    Public lCellSelect As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub edCODCOM_mxValueChanged(sender As Object, e As EventArgs) Handles edCODCOM.mxValueChanged
        Dim dt As DataTable = Nothing
        drCOM = If(oConn.ExecuteSQL("SELECT * FROM MXCOMCFI WHERE CFICODCOM = @p0 AND CFINLJCOM = @p1", dt, {CInt(edCODCOM.mxValue), CFINLJCTR}), dt.Rows(0), Nothing)
        CarregaItens()
    End Sub

    Private Sub CarregaItens()
        Dim nLinha As Integer = If(grLIS.CurrentRow?.Index, 0)
        dtIteLoja = maxNet.dbRetNewTable("ITC", True, oConn)
        grLIS.DataSource = Nothing
        If drCOM Is Nothing Then Return
        Dim aChave As Object() = {drCOM("CFICODCOM"), drCOM("CFINLJCOM")}
        oConn.ExecuteSQL("SELECT * FROM MXITCCFI WHERE CFIPEDITC = @p0 AND CFINLJITC = @p1 ORDER BY SR_RECNO", dtIteLoja, aChave)
        Dim dtLis As DataTable = Nothing
        oConn.ExecuteSQL("SELECT L.CFICODLIS, L.CFIDESLIS, L.CFIEMBLIS, COALESCE(I.CFIQTDITC, 0) AS CFIQTDITC, COALESCE(I.CFIPRCITC, 0) AS CFIPRCITC " &
                         "FROM MXLISCFI L LEFT JOIN MXITCCFI I ON I.CFIPEDITC = @p0 AND I.CFINLJITC = @p1 AND I.CFIPROITC = L.CFICODLIS " &
                         "AND I.CFIDESITC = L.CFIDESLIS AND I.CFIEMBITC = L.CFIEMBLIS ORDER BY I.SR_RECNO IS NULL, I.SR_RECNO, L.CFIDESLIS", dtLis, aChave)
        grLIS.DataSource = dtLis
        If nLinha < grLIS.Rows.Count Then grLIS.CurrentCell = grLIS.Rows(nLinha).Cells(CFICODLIS.Index)
    End Sub

    Private Function Produto(nRow As Integer) As Object()
        Return {"CFICODLIS", "CFIDESLIS", "CFIEMBLIS"}.Select(Function(c) grLIS.Rows(nRow).Cells(c).Value).ToArray
    End Function

    ' Positions the product cursor on the product.
    Public Sub ImportDrLis(oLIS As maxDataSet, cCodigo As String, cDescricao As String, cEmbalagem As String)
        oLIS.mxSeek({"CFICODLIS", "CFIDESLIS", "CFIEMBLIS"}, {cCodigo, cDescricao, cEmbalagem})
    End Sub

    Private ReadOnly Property Item As csComComprasItem2
        Get
            If oItem Is Nothing Then oItem = New csComComprasItem2(oConn, "ITC") With {.mxParent = Me}
            Return oItem
        End Get
    End Property

    Private Sub grLIS_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grLIS.CellContentClick
        If e.RowIndex < 0 OrElse lCellSelect Then Return
        grLIS.CurrentCell = grLIS.Rows(e.RowIndex).Cells(CFICODLIS.Index)
        If e.ColumnIndex = colEdit.Index OrElse (e.ColumnIndex = colAdd.Index AndAlso Not Item.AddOrSubQtdCell.Invoke(Keys.Add, Nothing)) Then
            EditarItem(e.RowIndex)
        ElseIf e.ColumnIndex = colSub.Index Then
            Item.AddOrSubQtdCell.Invoke(Keys.Subtract, Nothing)
        End If
    End Sub

    Private Sub grLIS_KeyDown(sender As Object, e As KeyEventArgs) Handles grLIS.KeyDown
        If drCOM IsNot Nothing AndAlso Item.AddOrSubQtdCell.Invoke(e.KeyCode, e.Shift) Then e.Handled = True
    End Sub

    ' Opens the item form on the row's product: its item in the order (alteration), or a new one (inclusion).
    Private Sub EditarItem(nRow As Integer)
        If drCOM Is Nothing Then Return
        Dim aProduto As Object() = Produto(nRow)
        Dim drItem As DataRow = FindItem(dtIteLoja, aProduto)
        Dim dtEdicao As DataTable = dtIteLoja.Clone()
        If drItem IsNot Nothing Then
            dtEdicao.ImportRow(drItem)
        Else
            dtEdicao.Rows.Add(dtEdicao.NewRow())
            Dim aValores As Object() = {drCOM("CFICODCOM"), drCOM("CFINLJCOM"), aProduto(0), aProduto(1), aProduto(2)}
            For i As Integer = 0 To 4
                dtEdicao.Rows(0)({"CFIPEDITC", "CFINLJITC", "CFIPROITC", "CFIDESITC", "CFIEMBITC"}(i)) = aValores(i)
            Next
        End If
        drEdicao = dtEdicao.Rows(0)
        ImportDrLis(MXLISCFI, aProduto(0), aProduto(1), aProduto(2))
        With Item
            .MXLISCFI = MXLISCFI
            .mxTIPLIS = CShort(edTIPLIS.mxValue)
            .mxRowItem = drEdicao
            .mxEvent = If(drItem Is Nothing, dbEvent.mxCaixaRecebimento, dbEvent.mxProdutoBalanca)
            .mxCODFOR = CInt(drCOM("CFICFOCOM"))
            .mxPedidoCompra.setFORCFI(.mxCODFOR)
            .mxPedidoCompra.InclusaoItem = drItem Is Nothing
            .CarregarCampos()
            .ShowDialog(Me)
            If .mxDialogResult = DialogResult.OK Then
                lCellSelect = True
                .CellSelect.Invoke(nRow, False, 0, False, False)
            End If
        End With
        colEdit.Visible = True : colAdd.Visible = True : colSub.Visible = True
    End Sub

    ' Saves the item the item form confirmed: the product and the fields it hands back (its mxRowItem) over the edited copy.
    Public Sub CallConfirmaItemCompraClick()
        Dim drConfirmado As DataRow = Item.mxRowItem
        For Each cCampo In {"PRO", "DES", "EMB", "NLJ", "FAB", "PRC", "DSC", "DS1", "DS2", "IPI", "MVA", "QTD", "ICM", "TRI"}
            If cCampo <> "TRI" OrElse Not Empty(drConfirmado("CFITRIITC")) Then drEdicao("CFI" & cCampo & "ITC") = drConfirmado("CFI" & cCampo & "ITC")
        Next
        Gravar(drEdicao)
    End Sub

    ' + (Add, or Shift and the +/= key where known) and - add one to or take one from the current row's item; False where the
    ' key is another or the row's product has no item.
    Public Function ExecuteAddOrSubQtdCell(keyData As Keys, lShift As Boolean?) As Boolean
        Dim nPasso As Integer = If(keyData = Keys.Add OrElse (keyData = Keys.Oemplus AndAlso lShift.GetValueOrDefault(True)), 1,
                                   If(keyData = Keys.Subtract OrElse keyData = Keys.OemMinus, -1, 0))
        If nPasso = 0 OrElse lCellSelect OrElse grLIS.CurrentRow Is Nothing Then Return False
        Dim drItem As DataRow = FindItem(dtIteLoja, Produto(grLIS.CurrentRow.Index))
        If drItem Is Nothing Then Return False
        drItem("CFIQTDITC") = Math.Max(0, CDec(drItem("CFIQTDITC")) + nPasso)
        Gravar(drItem)
        Return True
    End Function

    Private Sub Gravar(drItem As DataRow)
        Dim lNovo As Boolean = IsDBNull(drItem("SR_RECNO"))
        Using oITC As New maxDataSet(oConn, eConnection.mxNoLink, "ITC")
            If Not lNovo Then oITC.mxGoTo(drItem("SR_RECNO"))
            oITC.SaveVars(drItem, lNovo, lReler:=False)
        End Using
        CarregaItens()
    End Sub

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)
        oItem?.Dispose()
        MXLISCFI.Dispose()
        oConn.Dispose()
    End Sub
End Class
