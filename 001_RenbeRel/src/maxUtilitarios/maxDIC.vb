' The data dictionary: the fields of each module, by form of payment (table MXDICCFI).
Imports maxUtilitarios.Componentes.BancoDados

Namespace Global.maxUtilitarios.Componentes.Configuracoes

    Public Class maxDIC

        ' The dictionary's fields of the module for the forms of payment, in cOrdem's order.
        Public Shared Function dicRetValores(cModulo As String, aFormas As IEnumerable, cOrdem As String, Optional oConexao As maxConexao = Nothing) As DataTable
            Dim aValores As New List(Of Object) From {cModulo}
            For Each oForma In aFormas
                aValores.Add(Convert.ToString(oForma))
            Next
            Dim dtRet As DataTable = Nothing
            Dim oConn As maxConexao = If(oConexao, New maxConexao())
            Try
                oConn.ExecuteSQL($"SELECT * FROM MXDICCFI WHERE CFIMODDIC = @p0 AND CFIFPGDIC IN ({String.Join(",", aValores.Skip(1).Select(Function(v, i) "@p" & (i + 1)))}) ORDER BY {cOrdem}", dtRet, aValores.ToArray)
            Finally
                If oConexao Is Nothing Then oConn.Dispose()
            End Try
            Return dtRet
        End Function
    End Class
End Namespace
