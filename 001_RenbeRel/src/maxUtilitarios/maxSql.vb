' A query built from its parts (table, fields, conditions, limit), its values as parameters.
Namespace Global.maxUtilitarios.Componentes

    Public Class maxSql
        Implements IDisposable

        Public Enum eTipo
            Igual
        End Enum

        ' The built query: its SQL with @p0, @p1, ... and their values.
        Public Class Consulta
            Public cSql As String
            Public aValores As Object()
        End Class

        Public Property From As String
        Public Property Limit As Integer
        Private ReadOnly aCampos As New List(Of String), aCondicoes As New List(Of String), aValores As New List(Of Object)

        ' A field (or expression) of the result, under cAlias where given.
        Public Sub AddFields(cCampo As String, cAlias As String, oParam As Object)
            aCampos.Add(cCampo & If(String.IsNullOrEmpty(cAlias), "", " AS " & cAlias))
        End Sub

        ' A condition: the field equal to one of the values.
        Public Sub AddWhere(cCampo As String, aValor As Object(), eCondicao As eTipo, oParam As Object)
            Dim aParam As New List(Of String)
            For Each oValor In aValor
                aParam.Add("@p" & aValores.Count)
                aValores.Add(oValor)
            Next
            aCondicoes.Add($"{cCampo} IN ({String.Join(",", aParam)})")
        End Sub

        Public Function Result(lDistinct As Boolean) As Consulta
            Return New Consulta With {.aValores = aValores.ToArray,
                .cSql = $"SELECT {If(lDistinct, "DISTINCT ", "")}{If(aCampos.Count = 0, "*", String.Join(",", aCampos))} FROM {From}" &
                        If(aCondicoes.Count = 0, "", " WHERE " & String.Join(" AND ", aCondicoes)) & If(Limit > 0, " LIMIT " & Limit, "")}
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            aCampos.Clear() : aCondicoes.Clear() : aValores.Clear()
        End Sub
    End Class
End Namespace
