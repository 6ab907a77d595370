' The financial module's helpers.
Namespace Global.maxLib.maxFinanceiro

    Public Class maxFinanceiro

        ' The document number that follows cDoc: its final digits plus one, in the same width ("000123" gives "000124").
        Public Shared Function NewCod_Doc(cDoc As Object) As String
            Dim cTexto = Convert.ToString(cDoc).TrimEnd
            Dim nDigitos = cTexto.Length - cTexto.TrimEnd("0123456789".ToCharArray).Length
            If nDigitos = 0 Then Return cTexto
            Dim cNumero = (Decimal.Parse(cTexto.Substring(cTexto.Length - nDigitos)) + 1).ToString
            Return cTexto.Substring(0, cTexto.Length - nDigitos) & cNumero.PadLeft(nDigitos, "0"c)
        End Function
    End Class
End Namespace
