' The program's general helpers: record events, value checks and conversions.
Namespace Global.maxUtilitarios.Extensoes

    Public Class maxKeys
        ' What a screen is doing with its record. Names that the files use for the same event share its value.
        Public Enum dbEvent
            Nenhum = 0
            [Nothing] = 0
            Incluir = 1
            dbINSERT = 1
            Alterar = 2
            Altera = 2
            Excluir = 3
            Exclui = 3
            Consultar = 4
            Cancelar = 5
            Processar = 6
            Processa = 6
            ' Item actions of the suggestion analysis (editing an item, its quantity and supplier, dropping it, a key on
            ' the network stock) and the analysis of one product of a suggestion.
            dbEditar = 7
            dbEditarItem = 8
            dbExcluirItem = 9
            dbKEYDOWN = 10
            ComSugestoesReposicaoGiro = 11
        End Enum
    End Class

    Public Module maxValid
        ' Nothing, DBNull, blank text, zero or an empty date.
        Public Function Empty(oValor As Object) As Boolean
            If oValor Is Nothing OrElse IsDBNull(oValor) Then Return True
            If TypeOf oValor Is String Then Return String.IsNullOrWhiteSpace(CStr(oValor))
            If TypeOf oValor Is Date Then Return CDate(oValor) = Date.MinValue
            If IsNumeric(oValor) AndAlso Not TypeOf oValor Is Boolean Then Return CDec(oValor) = 0
            Return False
        End Function

        ' Whether the value lies between the limits (an empty text limit leaves that side open); text is compared
        ' trimmed, without case unless lCaixa.
        Public Function mxIntervalo(oValor As Object, oInicio As Object, oFim As Object, Optional lCaixa As Boolean = False) As Boolean
            Dim fAberto = Function(o As Object) o Is Nothing OrElse IsDBNull(o) OrElse (TypeOf o Is String AndAlso String.IsNullOrWhiteSpace(CStr(o)))
            Dim fCompara = Function(a As Object, b As Object) If(TypeOf a Is String OrElse TypeOf b Is String,
                                                               String.Compare(Convert.ToString(a).Trim, Convert.ToString(b).Trim, Not lCaixa), CDec(a).CompareTo(CDec(b)))
            Return (fAberto(oInicio) OrElse fCompara(oValor, oInicio) >= 0) AndAlso (fAberto(oFim) OrElse fCompara(oValor, oFim) <= 0)
        End Function
    End Module

    Public Module maxConv
        ' The value, or the default where it is empty.
        Public Function GetNoEmpty(oValor As Object, Optional oPadrao As Object = "") As Object
            Return If(maxValid.Empty(oValor), oPadrao, oValor)
        End Function
    End Module
End Namespace
