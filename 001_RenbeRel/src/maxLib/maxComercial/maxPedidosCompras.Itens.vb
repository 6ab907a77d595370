' The purchase order's items (MXITCCFI): a new item's tax code and ICMS, the supplier, and an item's cost.
Imports maxLib.maxPrincipal
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Extensoes

Namespace Global.maxLib.maxComercial

    Partial Public Class maxPedidosCompras

        ' The table an item's price belongs to: the purchase item (ITC), the entry note item (ITS), another (COM), an expense.
        Public Enum ST_Preco
            Despesa
            ITC
            ITS
            COM
        End Enum

        ' An item's cost: its price after the first, second and third discounts, and the unit cost (the product's CFIPCULIS).
        Public Class PrecoCusto
            Public Property nPrecoDesconto1 As Decimal
            Public Property nPrecoDesconto2 As Decimal
            Public Property nPrecoDesconto3 As Decimal
            Public Property PCULIS As Decimal
        End Class

        ' Set once the user has been through an item's IPI.
        Public Shared Property CSSET_COMCONFIPI As Boolean

        ' The item being edited is a new one.
        Public Property InclusaoItem As Boolean

        ' The supplier cursor (made on first use), positioned on supplier nCodFor where one is given.
        Public Sub setFORCFI(nCodFor As Integer)
            If MXFORCFI Is Nothing Then MXFORCFI = New maxDataSet(mxConexao, eConnection.mxNoLink, "FOR")
            If nCodFor <> 0 Then MXFORCFI.mxSeek({"CFICODFOR"}, {nCodFor})
        End Sub

        ' A new item's tax code: the product's (CFITRILIS); from an industry (supplier CFIATVFOR 3, which charges the ST itself)
        ' a CST 60 becomes 10.
        Public Function comDefTrib() As String
            Dim cTri As String = Convert.ToString(MXLISCFI?.mxFieldValue("CFITRILIS")).Trim
            If cTri.EndsWith("60") AndAlso Convert.ToString(MXFORCFI?.mxFieldValue("CFIATVFOR")).Trim = "3" Then cTri = Strings.Left(cTri, 1) & "10"
            Return cTri
        End Function

        ' A new item's ICMS rate: the product's (CFINICLIS) from a supplier of the store's state (or where a state is unknown);
        ' from another state the interstate rate: 7% from the South and Southeast (but ES) to the other states, else 12%.
        Public Function comDefIcm() As Decimal
            Dim cOrigem As String = Convert.ToString(MXFORCFI?.mxFieldValue("CFIESTFOR")).Trim
            Dim cDestino As String
            Using oCmd = mxConexao.mxComando("SELECT CFIESTLOJ FROM MXLOJCFI WHERE CFICODLOJ = @p0", CFINLJCTR)
                cDestino = Convert.ToString(oCmd.ExecuteScalar()).Trim
            End Using
            If cOrigem = "" OrElse cDestino = "" OrElse cOrigem = cDestino Then Return CDec(maxConv.GetNoEmpty(MXLISCFI?.mxFieldValue("CFINICLIS"), 0D))
            Dim aSulSudeste = {"SP", "RJ", "MG", "PR", "SC", "RS"}
            Return If(aSulSudeste.Contains(cOrigem) AndAlso Not aSulSudeste.Contains(cDestino), 7D, 12D)
        End Function

        ' An item's cost (oRow, a row of table eModo ITC or ITS, else of its own): the price after each of the three discounts in
        ' turn; the unit cost is the last of them plus IPI (cSomaIpi "S"), the ICMS-ST by the MVA (base reduced by CFIRST, less
        ' the item's own ICMS, reduced by CFIRIC), freight, insurance and other expenses, less other discounts, all per unit.
        ' A price of 0 costs CustoDefault, or the product's last cost (CFIPCULIS) where it is -1. RVROMC rounds to 4 decimals.
        Public Function comPrcCusto(oRow As DataRow, eModo As ST_Preco, Optional nFrete As Decimal = 0, Optional nSeguro As Decimal = 0,
                                    Optional nOutras As Decimal = 0, Optional nDespesas As Decimal = 0, Optional nDescontos As Decimal = 0,
                                    Optional cSomaIpi As String = "S", Optional RVROMC As Boolean = False, Optional CustoDefault As Decimal = -1) As PrecoCusto
            Dim cAlias As String = If(eModo = ST_Preco.ITC OrElse eModo = ST_Preco.ITS, eModo.ToString,
                                      oRow.Table.Columns.Cast(Of DataColumn).First(Function(c) c.ColumnName.StartsWith("CFIPRC")).ColumnName.Substring(6))
            Dim V = Function(cCampo As String) CDec(maxConv.GetNoEmpty(oRow.mxFieldValue("CFI" & cCampo & cAlias), 0D))
            Dim R = Function(n As Decimal) If(RVROMC, Math.Round(n, 4, MidpointRounding.AwayFromZero), n)
            Dim oCusto As New PrecoCusto
            oCusto.nPrecoDesconto1 = R(V("PRC") * (1 - V("DSC") / 100))
            oCusto.nPrecoDesconto2 = R(oCusto.nPrecoDesconto1 * (1 - V("DS1") / 100))
            oCusto.nPrecoDesconto3 = R(oCusto.nPrecoDesconto2 * (1 - V("DS2") / 100))
            Dim nBase As Decimal = oCusto.nPrecoDesconto3
            If nBase = 0 Then
                oCusto.PCULIS = If(CustoDefault < 0, CDec(maxConv.GetNoEmpty(MXLISCFI?.mxFieldValue("CFIPCULIS"), 0D)), CustoDefault)
                Return oCusto
            End If
            Dim nIpi As Decimal = If(cSomaIpi = "S", nBase * V("IPI") / 100, 0D)
            Dim nIcms As Decimal = nBase * (1 - V("RIC") / 100) * V("ICM") / 100
            Dim nSt As Decimal = If(V("MVA") > 0, Math.Max(0, (nBase + nIpi) * (1 + V("MVA") / 100) * (1 - V("RST") / 100) * V("ICM") / 100 - nIcms), 0D)
            oCusto.PCULIS = R(nBase + nIpi + nSt + nFrete + nSeguro + nOutras + nDespesas - nDescontos)
            Return oCusto
        End Function
    End Class
End Namespace
