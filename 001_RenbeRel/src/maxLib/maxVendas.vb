' Sales: the quotes among the orders (MXPEDCFI) and the products a tinting machine mixes from a formula.
Imports maxLib.maxPrincipal

Namespace Global.maxLib.maxComercial

    Public Class maxOperacoesComerciais
        ' Whether an order's status is a quote ("Orcam", ...), which sells nothing.
        Public Shared Function isOrcamento(cStatus As Object) As Boolean
            Return CStr(If(cStatus, "")).Trim Like "Or[cç]*"
        End Function
    End Class
End Namespace

Namespace Global.maxLib.maxProdutos

    ' Products mixed by a tinting machine: only the sales suggestion calls these, which the program has no way to start.
    Public Class maxMaquinas
        Public Function proMaquina(cProduto As String) As Boolean
            Throw New NotSupportedException("Máquinas tintométricas: só a sugestão por vendas as usa, e ela não tem início no programa.")
        End Function

        Public Shared Sub fcvValores(oRow As DataRow, oDS As maxDataSetRepository, ByRef nQtde As Decimal)
            Throw New NotSupportedException("Máquinas tintométricas: só a sugestão por vendas as usa, e ela não tem início no programa.")
        End Sub
    End Class
End Namespace
