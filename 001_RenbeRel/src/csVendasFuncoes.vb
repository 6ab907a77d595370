' What the product panels share with the item forms they open (sales and purchases).
Imports maxUtilitarios.Extensoes

Namespace csVendas

    Public Class csVendasFuncoes

        ' A panel's row picked (nRow), by bar code or not, with a quantity.
        Public Delegate Function CellSelect(nRow As Integer, lCodeBar As Boolean, nQtd As Double, lMudaAba As Boolean, lItemIndividual As Boolean) As Boolean
        ' A key (+ or -; lShift: with Shift, where known) that changes the current row's quantity; gives whether it did.
        Public Delegate Function AddOrSubQtdCell(keyData As Keys, lShift As Boolean?) As Boolean

        Public Enum eTipoExibicaoPreco
            PrecoVenda
            PrecoCusto
        End Enum

        ' The item of a product (code, description, package: its CFIPRO, CFIDES and CFIEMB columns) among the items; Nothing where none.
        Public Shared Function FindItem(dtItens As DataTable, aProduto As Object()) As DataRow
            Dim oCol = dtItens?.Columns.Cast(Of DataColumn).FirstOrDefault(Function(c) c.ColumnName.Length = 9 AndAlso c.ColumnName.StartsWith("CFIPRO", StringComparison.OrdinalIgnoreCase))
            If oCol Is Nothing Then Return Nothing
            Dim cAlias As String = oCol.ColumnName.Substring(6)
            Dim oRow As DataRow = Nothing
            dtItens.dtSeek({"CFIPRO" & cAlias, "CFIDES" & cAlias, "CFIEMB" & cAlias}, aProduto, oRow)
            Return oRow
        End Function
    End Class
End Namespace
