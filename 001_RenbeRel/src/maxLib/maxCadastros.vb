' Customers and carriers (the bank accounts the money goes through).
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.maxInput

Namespace Global.maxLib.maxCadastros

    Public Module maxClientesConstantes

        ' The final consumer: the customer without a record (code 0), known only by the CPF of its purchases.
        Public Function isConsumidor(oCodigo As Object) As Boolean
            Return Val(oCodigo) = 0
        End Function

        ' The record of a CPF/CNPJ in the table of cAlias (column CFICPF<alias>): valid, with its mxRow, where found.
        Public Function CliAchaCnp(cCnp As String, cAlias As String, Optional oConexao As maxConexao = Nothing, Optional cCampos As String = Nothing) As Retorno
            Dim oRet As New Retorno
            Dim oConn As maxConexao = If(oConexao, New maxConexao())
            Try
                oRet.mxValido = oConn.ExecuteSQL($"SELECT {If(cCampos, "*")} FROM {maxConexao.mxTabela(cAlias)} WHERE TRIM(CFICPF{cAlias}) = @p0 LIMIT 1", oRet.mxRow, {cCnp.Trim})
            Finally
                If oConexao Is Nothing Then oConn.Dispose()
            End Try
            If Not oRet.mxValido Then oRet.mxMensagem = "CPF/CNPJ não cadastrado."
            Return oRet
        End Function
    End Module

    Public Module maxPortadores

        Public Enum eTipoMovimento
            Receber
            Pagar
        End Enum

        ' The carriers of the store that move money in the ways given (column CFIMOVPOR: R receive, P pay, A both),
        ' nCodigo alone where given (Integer.MinValue: any), the active ones where lAtivos.
        Public Function porDefWhere(aTipos As eTipoMovimento(), nLoja As Integer, nCodigo As Integer, lAtivos As Boolean) As String
            Dim aFiltro As New List(Of String) From {$"CFINLJPOR = {nLoja}", $"CFIMOVPOR IN ('A',{String.Join(",", aTipos.Select(Function(t) If(t = eTipoMovimento.Receber, "'R'", "'P'")))})"}
            If nCodigo <> Integer.MinValue Then aFiltro.Add($"CFICODPOR = {nCodigo}")
            If lAtivos Then aFiltro.Add("CFIATVPOR = 'S'")
            Return String.Join(" AND ", aFiltro)
        End Function

        ' The number of a bank given as its number or as text starting with it ("341 - ITAU"), in three digits.
        Public Function getNumeroBanco(oBanco As Object) As String
            Dim cNumero = New String(Convert.ToString(oBanco).Trim.TakeWhile(AddressOf Char.IsDigit).ToArray)
            Return If(cNumero = "", "", cNumero.PadLeft(3, "0"c))
        End Function
    End Module
End Namespace
