' A query built from its parts (table, joins, fields, conditions, grouping, order, limit), its values as parameters.
Imports maxLib.maxProdutos

Namespace Global.maxUtilitarios.Componentes

    Public Class maxSql
        Implements IDisposable

        Public Enum eTipo
            Igual
        End Enum

        Public Enum eJoin
            Equal
            Left
        End Enum

        ' The built query: its SQL with @p0, @p1, ... and their values.
        Public Class Consulta
            Public cSql As String
            Public aValores As Object()
        End Class

        Public Property From As String
        Public Property Limit As Integer
        Public Property GroupBy As String
        Public Property OrderBy As String
        ' DISTINCT rows (for Result()).
        Public Property mxDistincao As Boolean
        Private ReadOnly aCampos As New List(Of String), aJuncoes As New List(Of String), aCondicoes As New List(Of String), aValores As New List(Of Object)

        ' A field (or expression) of the result, under cAlias where given.
        Public Sub AddFields(cCampo As String, Optional cAlias As String = Nothing, Optional oParam As Object = Nothing)
            aCampos.Add(cCampo & If(String.IsNullOrEmpty(cAlias), "", " AS " & cAlias))
        End Sub

        ' A joined table on the conditions ("A=B"), inner (Equal) or left.
        Public Sub AddJoin(cTabela As String, aCondicoes As String(), eTipo As eJoin)
            aJuncoes.Add($" {If(eTipo = eJoin.Left, "LEFT OUTER", "INNER")} JOIN {cTabela} ON {String.Join(" AND ", aCondicoes)}")
        End Sub

        Public Sub AddWhere(cCondicao As String)
            aCondicoes.Add("(" & cCondicao & ")")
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

        Public Function Result() As String
            Return Texto(mxDistincao)
        End Function

        Public Function Result(lDistinct As Boolean) As Consulta
            Return New Consulta With {.aValores = aValores.ToArray, .cSql = Texto(lDistinct)}
        End Function

        Private Function Texto(lDistinct As Boolean) As String
            Return $"SELECT {If(lDistinct, "DISTINCT ", "")}{If(aCampos.Count = 0, "*", String.Join(",", aCampos))} FROM {From}{String.Concat(aJuncoes)}" &
                   If(aCondicoes.Count = 0, "", " WHERE " & String.Join(" AND ", aCondicoes)) & If(String.IsNullOrEmpty(GroupBy), "", " GROUP BY " & GroupBy) &
                   If(String.IsNullOrEmpty(OrderBy), "", " ORDER BY " & OrderBy) & If(Limit > 0, " LIMIT " & Limit, "")
        End Function

        ' The condition that the code field is of one of the kinds of codes not bought (see maxProduto.InvalidCod).
        Public Function sqlInvalidCod(aTipos As Object, cCampo As String) As String
            Dim aPrefixos = maxProduto.InvalidCod.Prefixos(aTipos)
            If aPrefixos.Length = 0 Then Return " FALSE "
            Return " (" & String.Join(" OR ", aPrefixos.Select(Function(p) $"UPPER({cCampo}) LIKE '{p.ToUpper.Replace("'", "''")}%'")) & ") "
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            aCampos.Clear() : aJuncoes.Clear() : aCondicoes.Clear() : aValores.Clear()
        End Sub
    End Class
End Namespace
