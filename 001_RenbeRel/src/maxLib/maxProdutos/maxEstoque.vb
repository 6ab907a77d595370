' A product's stock per store (MXESTCFI), over the product cursor MXLISCFI.
Imports maxLib.maxPrincipal
Imports maxUtilitarios.Componentes.BancoDados

Namespace Global.maxLib.maxProdutos

    Public Class maxEstoque
        Public Property mxConn As maxConexao
        Public Property MXLISCFI As maxDataSet

        ' A stock field of the current product in store nLoja: "EST" the stock, "MIN" and "MAX" its limits; of stock nEstoque, or
        ' of all the store's stocks together where it is 0. 0 where there is none.
        Public Function EstCampo(cCampo As String, nLoja As Short, Optional nEstoque As Integer = 0) As Decimal
            Using oCmd = mxConn.mxComando($"SELECT COALESCE(SUM(CFI{cCampo}EST), 0) FROM MXESTCFI WHERE CFIPROEST = @p0 AND CFINLJEST = @p1 AND (@p2 = 0 OR CFICODEST = @p2)",
                                          Convert.ToString(MXLISCFI.mxFieldValue("CFICODLIS")).Trim, nLoja, nEstoque)
                Return CDec(oCmd.ExecuteScalar())
            End Using
        End Function
    End Class
End Namespace
