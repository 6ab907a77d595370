' Entry notes: the checks of their items.
Imports System.Text.RegularExpressions
Imports maxLib.maxPrincipal
Imports maxUtilitarios.Componentes.maxInput
Imports maxUtilitarios.Extensoes

Namespace Global.maxLib.maxComercial

    Public Class maxNotasEntrada

        ' The CFOP of an item of an entry note from supplier nCodFor in store nLoja: four digits of an entry from the store's state
        ' (1...), another state (2...) or abroad (3..., supplier state EX).
        Public Shared Function itsValidaCFOP_Original(oDS As maxDataSetRepository, nLoja As Short, nCodFor As Integer, oCfop As Object) As Retorno
            Dim oRet As New Retorno
            Dim cCfop As String = TiraMascara(oCfop)
            If Not Regex.IsMatch(cCfop, "^[123]\d{3}$") Then
                oRet.mxMensagem = $"CFOP '{cCfop}' inválido: o de entrada tem quatro dígitos e começa por 1, 2 ou 3."
                Return oRet
            End If
            oDS.MXFORCFI.mxSeek({"CFICODFOR"}, {nCodFor})
            oDS.MXLOJCFI.mxSeek({"CFICODLOJ"}, {nLoja})
            Dim cOrigem As String = Convert.ToString(oDS.MXFORCFI.mxFieldValue("CFIESTFOR")).Trim
            Dim cPrimeiro As String = If(cOrigem = "EX", "3", If(cOrigem = Convert.ToString(oDS.MXLOJCFI.mxFieldValue("CFIESTLOJ")).Trim, "1", "2"))
            If cCfop.Substring(0, 1) <> cPrimeiro Then
                oRet.mxMensagem = $"CFOP {cCfop} não é de entrada {If(cPrimeiro = "1", "do estado", If(cPrimeiro = "2", "de outro estado", "do exterior"))}: começa por {cPrimeiro}."
                Return oRet
            End If
            oRet.mxValido = True
            Return oRet
        End Function
    End Class
End Namespace
