' Purchases: the items of a purchase suggestion (MXISGCFI) with their purchase/transfer split (MXESGCFI), and the
' totals of a purchase (litres).
Imports maxLib.maxPrincipal
Imports maxLib.maxProdutos
Imports maxUtilitarios.Componentes.BancoDados

Namespace Global.maxLib.maxComercial

    Partial Public Class maxPedidosCompras
        Implements IDisposable

        Private _oDS As maxDataSetRepository, _oProduto As maxProduto, _oPreco As maxPrecos
        Public Property mxConexao As maxConexao
        Public Property MXLISCFI As maxDataSet
        Public Property MXFORCFI As maxDataSet
        ' The litres of the items summed by comCalcLitros.
        Public Property LTRCOM As Decimal

        Private ReadOnly Property oDS As maxDataSetRepository
            Get
                If _oDS Is Nothing Then _oDS = New maxDataSetRepository(mxConexao)
                Return _oDS
            End Get
        End Property

        Public ReadOnly Property mxProduto As maxProduto
            Get
                If _oProduto Is Nothing Then _oProduto = New maxProduto With {.MXLISCFI = If(MXLISCFI, oDS.MXLISCFI), .MXEMBCFI = New maxDataSet(oDS.mxConn, oDS.mxConn.mxTipo, "EMB")}
                Return _oProduto
            End Get
        End Property

        Public ReadOnly Property mxPreco As maxPrecos
            Get
                If _oPreco Is Nothing Then _oPreco = New maxPrecos With {.mxConexao = oDS.mxConn, .MXLISCFI = mxProduto.MXLISCFI, .oDS = oDS}
                Return _oPreco
            End Get
        End Property

        Public Sub ZerarValoresItc()
            LTRCOM = 0
        End Sub

        ' Adds ("+") or takes ("-") the litres of a quantity of the product.
        Public Sub comCalcLitros(cOperacao As String, nQtde As Decimal, cProduto As String, cEmbalagem As String)
            If Not mxProduto.AchaPro(cProduto, , cEmbalagem) Then Return
            LTRCOM += If(cOperacao = "-", -1, 1) * nQtde * CDec(If(mxProduto.MXLISCFI.mxFieldValue("CFILTRLIS"), 0))
        End Sub

        ' A column of the items' table, added where missing (cExpressao: computed).
        Public Sub isgAddCol(dt As DataTable, cNome As String, oTipo As Type, oPadrao As Object, cExpressao As String)
            If dt Is Nothing OrElse dt.Columns.Contains(cNome) Then Return
            Dim oCol As DataColumn = dt.Columns.Add(cNome, oTipo)
            If oPadrao IsNot Nothing Then oCol.DefaultValue = oPadrao
            If Not String.IsNullOrEmpty(cExpressao) Then oCol.Expression = cExpressao
        End Sub

        ' The suggestion's items, by product and store, with the supplier's name, the totals of cost and sale and the
        ' product's current price cCampoPreco (where given) as the cost.
        Public Function isgLoadItens(nCodigo As Long, nLoja As Integer, Optional oParam As Object = Nothing, Optional cCampoPreco As String = Nothing) As DataTable
            Dim dt As DataTable = Nothing
            Dim cPreco As String = If(String.IsNullOrEmpty(cCampoPreco), "CFIPCUISG", $"COALESCE(L.{cCampoPreco}, CFIPCUISG)")
            oDS.mxConn.ExecuteSQL($"SELECT I.*, COALESCE(F.CFIFANFOR, '') AS CFIFFOISG, {cPreco} AS CFIPCUATU, CFIQTVISG * CFIPRCISG AS CFITPVISG" &
                                  " FROM MXISGCFI I LEFT JOIN MXFORCFI F ON F.CFICODFOR = I.CFIFORISG LEFT JOIN MXLISCFI L ON L.CFICODLIS = I.CFIPROISG" &
                                  " WHERE CFISGCISG = @p0 AND CFINLJISG = @p1 ORDER BY CFIPROISG, CFILOJISG", dt, {CInt(nCodigo), CShort(nLoja)})
            For Each oRow As DataRow In dt.Rows
                oRow("CFIPCUISG") = oRow("CFIPCUATU")
            Next
            dt.Columns.Remove("CFIPCUATU")
            isgAddCol(dt, "CFITPCISG", GetType(Decimal), 0, "CFIQTDISG * CFIPCUISG")
            dt.AcceptChanges()
            Return dt
        End Function

        ' The suggestion's purchase/transfer split, with the name of each origin (supplier or store).
        Public Function esgLoadItens(oConexao As maxConexao, nCodigo As Integer, nLoja As Integer, Optional eEvent As Object = Nothing, Optional oParam As Object = Nothing, Optional nParam As Integer = 0) As DataTable
            Dim dt As DataTable = Nothing
            oConexao.ExecuteSQL("SELECT E.*, '' AS CFITPOESG, CASE WHEN CFITIPESG = 'C' THEN COALESCE((SELECT CFINOMFOR FROM MXFORCFI WHERE CFICODFOR = CFICFOESG LIMIT 1), '')" &
                                " ELSE COALESCE((SELECT CFINOMLOJ FROM MXLOJCFI WHERE CFICODLOJ = CFILJOESG LIMIT 1), '') END AS CFINLOESG" &
                                " FROM MXESGCFI E WHERE CFISGCESG = @p0 AND CFINLJESG = @p1", dt, {nCodigo, CShort(nLoja)})
            Return dt
        End Function

        ' The quantities of the item's split: to buy (CFIQACISG, purchase rows) and in transfer (CFIQATISG, transfer rows).
        Public Sub AtualizaQatIsg(oRowISG As DataRow, dtESG As DataTable, dtISG As DataTable, Optional lParam As Boolean = False)
            isgAddCol(oRowISG.Table, "CFIQACISG", GetType(Decimal), 0, Nothing)
            isgAddCol(oRowISG.Table, "CFIQATISG", GetType(Decimal), 0, Nothing)
            Dim aESG = dtESG.AsEnumerable.Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso CStr(r("CFIPROESG")) = CStr(oRowISG("CFIPROISG")) AndAlso r("CFILJDESG") = oRowISG("CFILOJISG"))
            oRowISG("CFIQACISG") = aESG.Where(Function(r) CStr(r("CFITIPESG")) = "C").Sum(Function(r) CDec(r("CFIQTDESG")))
            oRowISG("CFIQATISG") = aESG.Where(Function(r) CStr(r("CFITIPESG")) = "T").Sum(Function(r) CDec(r("CFIQTDESG")))
        End Sub

        ' The value of the purchase's items (quantity times price).
        Public Function comCalcula(dtItens As DataTable) As Decimal
            Return dtItens.AsEnumerable.Where(Function(r) r.RowState <> DataRowState.Deleted).Sum(Function(r) CDec(r("CFIQTDITC")) * CDec(r("CFIPRCITC")))
        End Function

        ' The components of nQtde kits cKit added to dt: only the sales suggestion calls it, which the program has no way to start.
        Public Sub iteQtdKit(dt As DataTable, nQtde As Decimal, cKit As String)
            Throw New NotSupportedException("Composição de kits: só a sugestão por vendas a usa, e ela não tem início no programa.")
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _oDS?.Dispose()
        End Sub
    End Class
End Namespace
