' The tax codes of products (origin and CST of ICMS, CST of IPI) and their checks on purchases.
Imports maxLib.maxPrincipal
Imports maxUtilitarios.Componentes.maxInput

Namespace Global.maxLib.maxProdutos

    ' A product's tax codes: the ICMS one (origin and CST, e.g. "060").
    Public Class ProCodigosTrib
        Public ReadOnly Property ICM As String

        Public Sub New(cIcm As String)
            ICM = If(cIcm, "").Trim
        End Sub
    End Class

    Public Class maxProFiscal

        ' The CSTs of ICMS: a tax code is the goods' origin (0 to 8) followed by one of them.
        Public Shared ReadOnly CST_ICMS As New Dictionary(Of String, String) From {
            {"00", "Tributada integralmente"}, {"10", "Tributada e com cobrança do ICMS por substituição tributária"},
            {"20", "Com redução de base de cálculo"}, {"30", "Isenta ou não tributada e com cobrança do ICMS por substituição tributária"},
            {"40", "Isenta"}, {"41", "Não tributada"}, {"50", "Suspensão"}, {"51", "Diferimento"},
            {"60", "ICMS cobrado anteriormente por substituição tributária"},
            {"70", "Com redução de base de cálculo e cobrança do ICMS por substituição tributária"}, {"90", "Outras"}}

        ' The CSTs of IPI on outputs, for the pickers (columns Codigo and Display).
        Public Shared ReadOnly Property CST_IPI_SAIDA As DataTable
            Get
                Dim dt As New DataTable
                dt.Columns.Add("Codigo") : dt.Columns.Add("Display")
                For Each c In {"50|Saída tributada", "51|Saída tributada com alíquota zero", "52|Saída isenta", "53|Saída não tributada",
                               "54|Saída imune", "55|Saída com suspensão", "99|Outras saídas"}
                    dt.Rows.Add(c.Substring(0, 2), c.Replace("|", " - "))
                Next
                Return dt
            End Get
        End Property

        Public Shared Function CodigoValido(cTri As String) As Boolean
            cTri = If(cTri, "").Trim
            Return cTri.Length = 3 AndAlso cTri(0) >= "0"c AndAlso cTri(0) <= "8"c AndAlso CST_ICMS.ContainsKey(cTri.Substring(1))
        End Function

        ' A purchase's tax code against its supplier (MXFORCFI positioned on it): a code that isn't one is refused; CST 60 from an
        ' industry (CFIATVFOR 3, which charges the ST itself: CST 10) is refused too, but may be kept where the user confirms
        ' (mxValueObject True).
        Public Shared Function vldTribCompra(MXFORCFI As maxDataSet, cTri As String) As Retorno
            Dim oRet As New Retorno With {.mxValido = False, .mxValueObject = False}
            cTri = If(cTri, "").Trim
            If Not CodigoValido(cTri) Then
                oRet.mxMensagem = $"Código tributário '{cTri}' inválido, verifique."
            ElseIf cTri.EndsWith("60") AndAlso Convert.ToString(MXFORCFI?.mxFieldValue("CFIATVFOR")).Trim = "3" Then
                oRet.mxValueObject = True
                oRet.mxMensagem = $"O fornecedor é indústria: o ICMS-ST vem cobrado na nota (CST 10), não anteriormente (CST 60).;;Confirma o código {cTri}?"
            Else
                oRet.mxValido = True
            End If
            Return oRet
        End Function

        ' A purchase's IPI against its tax code: IPI on an item without a valid tax code, or exempt or not taxed (CST 40, 41), is
        ' refused (the user may still confirm it).
        Public Shared Function vldIpiCompra(cTri As String, nIpi As Decimal) As Retorno
            Dim oRet As New Retorno With {.mxValido = True}
            cTri = If(cTri, "").Trim
            If nIpi = 0 Then Return oRet
            If Not CodigoValido(cTri) Then
                oRet.mxValido = False
                oRet.mxMensagem = $"IPI de {nIpi:0.00}% num item sem código tributário válido.;;Confirma o IPI?"
            ElseIf {"40", "41"}.Contains(cTri.Substring(1)) Then
                oRet.mxValido = False
                oRet.mxMensagem = $"IPI de {nIpi:0.00}% num item {CST_ICMS(cTri.Substring(1)).ToLower} (código {cTri}).;;Confirma o IPI?"
            End If
            Return oRet
        End Function
    End Class
End Namespace
