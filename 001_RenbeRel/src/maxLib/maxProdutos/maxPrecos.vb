' A product's prices and fiscal look-ups, over the product cursor MXLISCFI.
Imports maxLib.maxPrincipal
Imports maxUtilitarios.Componentes.BancoDados

Namespace Global.maxLib.maxProdutos

    Public Class maxPrecos
        Public Property mxConexao As maxConexao
        Public Property MXLISCFI As maxDataSet

        ' The current product's price in price table nTabela (MXPRCCFI), 0 where the table has none for it.
        Public Function ValPrc(nTabela As Integer) As Decimal
            Using oCmd = mxConexao.mxComando("SELECT CFIVALPRC FROM MXPRCCFI WHERE CFIPROPRC = @p0 AND CFITABPRC = @p1",
                                             Convert.ToString(MXLISCFI.mxFieldValue("CFICODLIS")).Trim, nTabela)
                Dim oValor = oCmd.ExecuteScalar()
                Return If(oValor Is Nothing OrElse IsDBNull(oValor), 0D, CDec(oValor))
            End Using
        End Function

        ' A field (MVA, ...) of the NCM table MXNCMCFI for the NCM and its variation in state cEstado, or in no state where that
        ' one has no row of its own; Nothing where there is none.
        Public Function ncmGetCampo(cEstado As String, cCampo As String, oNcm As Object, oVnm As Object) As Object
            Dim dt As DataTable = Nothing
            mxConexao.ExecuteSQL($"SELECT CFI{cCampo}NCM FROM MXNCMCFI WHERE CFICODNCM = @p0 AND CFIVNMNCM = @p1 AND CFIESTNCM IN (@p2, '') ORDER BY CFIESTNCM DESC LIMIT 1",
                                 dt, {Convert.ToString(oNcm).Trim, Convert.ToString(oVnm).Trim, If(cEstado, "").Trim})
            Return If(dt.Rows.Count > 0, dt.Rows(0)(0), Nothing)
        End Function

        ' Whether the text is a tax code: origin and CST of ICMS.
        Public Function CodTrib(cCodigo As String) As Boolean
            Return maxProFiscal.CodigoValido(cCodigo)
        End Function
    End Class
End Namespace
