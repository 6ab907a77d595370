' An item of a purchase suggestion: its fields and its product's, shown for reading.
Public Class csComSugestaoItem
    Inherits Form

    Public Property mxRowSGC As DataRow
    Public Property mxRowISG As DataRow
    Private ReadOnly grDados As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
                                                       .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

    Public Sub New()
        Size = New Size(480, 520) : StartPosition = FormStartPosition.CenterParent : MinimizeBox = False : MaximizeBox = False : ShowInTaskbar = False
        grDados.Columns.Add("Campo", "Campo") : grDados.Columns.Add("Valor", "Valor")
        Controls.Add(grDados)
    End Sub

    ' Shows the item's fields, then the fields of its product in the product list.
    Public Sub CarregarDados(oProduto As maxLib.maxProdutos.maxProduto)
        Text = $"Sugestão {mxRowSGC("CFICODSGC")} - item {mxRowISG("CFIPROISG")}"
        For Each oCol As DataColumn In mxRowISG.Table.Columns
            grDados.Rows.Add(oCol.ColumnName, mxRowISG(oCol))
        Next
        If Not oProduto.AchaPro(mxRowISG("CFIPROISG")) Then Return
        For Each oCol As DataColumn In oProduto.MXLISCFI.mxRetTable.Columns
            grDados.Rows.Add(oCol.ColumnName, oProduto.MXLISCFI.mxFieldValue(oCol.ColumnName))
        Next
    End Sub
End Class
