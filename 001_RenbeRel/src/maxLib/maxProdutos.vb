' Products: the product list (MXLISCFI) look-ups, the stock of each store (MXESTCFI), packaging and supplier links.
Imports maxLib.maxPrincipal
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Extensoes

Namespace Global.maxLib.maxProdutos

    Public Class maxProduto
        Public Property MXLISCFI As maxDataSet
        ' The packagings (MXEMBCFI).
        Public Property MXEMBCFI As maxDataSet

        ' Positions MXLISCFI on the product (the description and packaging are the item's own, kept for kit codes).
        Public Function AchaPro(cCodigo As Object, Optional cDescricao As Object = Nothing, Optional cEmbalagem As Object = Nothing) As Boolean
            Return MXLISCFI.mxSeekLocate({"CFICODLIS"}, {CStr(If(cCodigo, "")).Trim})
        End Function

        ' The products of a column of a table, read at once for the AchaPro that follow.
        Public Sub PrepareAchaPro(dt As DataTable, cColuna As String)
            MXLISCFI.PrepareLocate(dt, cColuna)
        End Sub

        ' Links a product to a supplier (MXIFOCFI).
        Public Shared Sub ifoInclui(nFornecedor As Integer, cProduto As String, oDS As maxDataSetRepository)
            oDS.MXIFOCFI.mxAppend()
            oDS.MXIFOCFI.mxReplace("CFICFOIFO", nFornecedor)
            oDS.MXIFOCFI.mxReplace("CFICPRIFO", cProduto)
            oDS.MXIFOCFI.mxUnlock()
        End Sub

        ' Codes that are not bought: each kind ("PDV", "8", "9", "K", "IC", "IG", "Z0", given as a list or with ";") is
        ' a prefix of such codes.
        Public Class InvalidCod
            Public Property MXLISCFI As maxDataSet

            Public Shared Function Prefixos(oTipos As Object) As String()
                Dim aTipos As IEnumerable(Of String) = If(TypeOf oTipos Is String, {CStr(oTipos)}, CType(oTipos, IEnumerable).Cast(Of Object).Select(Function(o) CStr(o)))
                Return aTipos.SelectMany(Function(t) t.Split(";"c)).Select(Function(t) t.Trim).Where(Function(t) t <> "").ToArray
            End Function

            ' Whether the code (or the current product's) is of one of the kinds.
            Public Function Execute(oTipos As Object, Optional cCodigo As Object = Nothing) As Boolean
                Dim cCod As String = CStr(If(cCodigo, MXLISCFI?.mxFieldValue("CFICODLIS"))).Trim.ToUpper
                Return Prefixos(oTipos).Any(Function(p) cCod.StartsWith(p.ToUpper))
            End Function
        End Class
    End Class

    ' The stock of the current product of MXLISCFI in a store.
    Public Class maxEstoque
        Implements IDisposable
        Public Property mxConn As maxConexao
        Public Property MXLISCFI As maxDataSet

        ' "EST" the quantity, "MIN" the minimum, "MAX" the maximum of the store in stock nEstoque (0: all its stocks).
        Public Function EstCampo(cCampo As String, nLoja As Short, Optional nEstoque As Short = 0) As Decimal
            Return CDec(mxConn.mxComando($"SELECT COALESCE(SUM(CFI{cCampo}EST), 0) FROM MXESTCFI WHERE CFIPROEST = @p0 AND CFINLJEST = @p1 AND (@p2 = 0 OR CFICODEST = @p2)",
                                         MXLISCFI.mxFieldValue("CFICODLIS"), nLoja, nEstoque).ExecuteScalar())
        End Function

        ' Whether the store keeps stocks other than nEstoque.
        Public Shared Function estMultEstoques(nEstoque As Short) As Boolean
            Using oConn As New maxConexao(), oCmd = oConn.mxComando("SELECT 1 FROM MXESTCFI WHERE CFINLJEST = @p0 AND CFICODEST <> @p1 LIMIT 1", maxCFG.CFINLJCTR, nEstoque)
                Return oCmd.ExecuteScalar() IsNot Nothing
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' Prices of the products, and the suppliers (oDS.MXFORCFI) they are bought from.
    Public Class maxPrecos
        Public Property mxConexao As maxConexao
        Public Property MXLISCFI As maxDataSet
        Public Property oDS As maxDataSetRepository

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

    Public Class maxEmbalagens
        ' The decimals a quantity of the packaging takes: fractional units (weight, volume, length) 3, the others none.
        Public Shared Function CasasDecimais(cEmbalagem As Object) As Integer
            Return If({"KG", "G", "LT", "L", "ML", "MT", "M", "M2", "M3"}.Contains(CStr(If(cEmbalagem, "")).Trim.ToUpper), 3, 0)
        End Function
    End Class
End Namespace
