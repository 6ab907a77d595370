' An item of a purchase suggestion (mxRowISG, of the suggestion mxRowSGC) with its product's data, shown for reading.
Public Class csComSugestaoItem

    Public Property mxRowSGC As DataRow
    Public Property mxRowISG As DataRow

    ' Fills the view: the item's figures, then those of its product in the product list (oProduto).
    Public Sub CarregarDados(oProduto As maxLib.maxProdutos.maxProduto)
        Text = $"Sugestão de compras {mxRowSGC("CFICODSGC")}"
        lbProduto.Text = $"{mxRowISG("CFIPROISG")} - {mxRowISG("CFIDESISG")} ({mxRowISG("CFIEMBISG")})"
        grDados.Rows.Add("Fornecedor", $"{mxRowISG("CFIFORISG")} - {maxUtilitarios.Extensoes.maxConv.GetNoEmpty(mxRowISG("CFIFFOISG"), "")}")
        For Each cCampo In {"CFILOJISG|Unidade de negócios", "CFIESTISG|Estoque no momento", "CFIMINISG|Estoque mínimo", "CFICOMISG|Compras pendentes",
                            "CFIQTVISG|Quantidade vendida", "CFIMVDISG|Média de vendas", "CFINCOISG|Necessidade de reposição", "CFIQTDISG|Quantidade sugerida",
                            "CFIQACISG|Quantidade a comprar", "CFIQATISG|Quantidade em transferência", "CFIPCUISG|Preço de custo", "CFIPRCISG|Preço médio de venda"}
            Dim a = cCampo.Split("|"c)
            If mxRowISG.Table.Columns.Contains(a(0)) Then grDados.Rows.Add(a(1), mxRowISG(a(0)))
        Next
        If Not oProduto.AchaPro(mxRowISG("CFIPROISG")) Then Return
        For Each cCampo In {"CFINPRLIS|Preço de compra do produto", "CFIPCULIS|Preço de custo do produto", "CFIPCTLIS|Pacote fechado", "CFILIQLIS|Peso líquido",
                            "CFIBRULIS|Peso bruto", "CFILTRLIS|Litros"}
            Dim a = cCampo.Split("|"c)
            grDados.Rows.Add(a(1), oProduto.MXLISCFI.mxFieldValue(a(0)))
        Next
    End Sub
End Class
