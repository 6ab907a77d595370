' A query built from its parts (table, joins, fields, conditions, grouping, order).
Imports maxLib.maxProdutos

Namespace Global.maxUtilitarios.Componentes

    Public Class maxSql
        Implements IDisposable

        Public Enum eJoin
            Equal
            Left
        End Enum

        Public Property From As String
        Public Property GroupBy As String
        Public Property OrderBy As String
        ' DISTINCT rows.
        Public Property mxDistincao As Boolean
        Private ReadOnly aCampos As New List(Of String), aJuncoes As New List(Of String), aCondicoes As New List(Of String)

        Public Sub AddFields(cCampo As String)
            aCampos.Add(cCampo)
        End Sub

        ' A joined table on the conditions ("A=B"), inner (Equal) or left.
        Public Sub AddJoin(cTabela As String, aCondicoes As String(), eTipo As eJoin)
            aJuncoes.Add($" {If(eTipo = eJoin.Left, "LEFT OUTER", "INNER")} JOIN {cTabela} ON {String.Join(" AND ", aCondicoes)}")
        End Sub

        Public Sub AddWhere(cCondicao As String)
            aCondicoes.Add("(" & cCondicao & ")")
        End Sub

        Public Function Result() As String
            Return $"SELECT {If(mxDistincao, "DISTINCT ", "")}{If(aCampos.Count = 0, "*", String.Join(", ", aCampos))} FROM {From}{String.Concat(aJuncoes)}" &
                   If(aCondicoes.Count = 0, "", " WHERE " & String.Join(" AND ", aCondicoes)) &
                   If(String.IsNullOrEmpty(GroupBy), "", " GROUP BY " & GroupBy) & If(String.IsNullOrEmpty(OrderBy), "", " ORDER BY " & OrderBy)
        End Function

        ' The condition that the code field is of one of the kinds of codes not bought (see maxProduto.InvalidCod).
        Public Function sqlInvalidCod(aTipos As Object, cCampo As String) As String
            Dim aPrefixos = maxProduto.InvalidCod.Prefixos(aTipos)
            If aPrefixos.Length = 0 Then Return " FALSE "
            Return " (" & String.Join(" OR ", aPrefixos.Select(Function(p) $"UPPER({cCampo}) LIKE '{p.ToUpper.Replace("'", "''")}%'")) & ") "
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            aCampos.Clear() : aJuncoes.Clear() : aCondicoes.Clear()
        End Sub
    End Class
End Namespace
