' The program's general helpers: record events, value checks and conversions.
Namespace Global.maxUtilitarios.Extensoes

    Public Class maxKeys
        ' What a screen is doing with its record. Names that the files use for the same event share its value.
        Public Enum dbEvent
            Nenhum = 0
            [Nothing] = 0
            Incluir = 1
            dbINSERT = 1
            Append = 1
            Insert = 1
            dbCodigoDuplicado = 1
            Alterar = 2
            Altera = 2
            Edit = 2
            dbDuplicar = 2
            Excluir = 3
            Exclui = 3
            dbInclusao = 3
            Consultar = 4
            View = 4
            dbIncluir = 4
            ' The events of a list of items (mxListaItens) as its dialogs name them.
            fInclusao = 1
            fEdita = 2
            fLocaliza = 4
            Cancelar = 5
            Processar = 6
            Processa = 6
            ' The purchase item form's names: INCLUSÃO, ALTERAÇÃO (editing) and CONSULTA (navigating, read-only).
            mxCaixaRecebimento = 1
            mxProdutoBalanca = 2
            EdtRecord = 2
            Modificar = 2
            mxProcurar = 4
            EventNavigate = 4
            ' Item actions of the suggestion analysis, as its item lists raise them: viewing an item (Consultar), its
            ' quantity and supplier (Alterar, Enter), dropping it (Excluir, Delete), Enter on the network stock.
            dbEditar = 4
            dbEditarItem = 2
            dbExcluirItem = 3
            dbKEYDOWN = 2
            ' The analysis of one product of a suggestion.
            ComSugestoesReposicaoGiro = 11
        End Enum

        ' Holds (or frees) the user's input while a process runs: the wait cursor shows on every window.
        Public Shared Sub mxBlockInput(lBloquear As Boolean)
            Application.UseWaitCursor = lBloquear
        End Sub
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

        ' Whether any of the values is empty.
        Public Function AnyEmpty(ParamArray aValores() As Object) As Boolean
            Return aValores.Any(AddressOf Empty)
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

    Public Module maxDig
        ' The document a CPF/CNPJ field checks (none: any digits).
        Public Enum eTipoDocumento
            Nenhum
        End Enum
    End Module

    Public Module maxCompara
        ' Whether the first value is less than the second (numbers, dates or text); a missing one (DBNull) is the least.
        Public Function Menor(oValor1 As Object, oValor2 As Object) As Boolean
            Return If(IsDBNull(oValor1), Nothing, oValor1) < If(IsDBNull(oValor2), Nothing, oValor2)
        End Function
    End Module

    Public Module maxStr
        ' The part of the text from nInicio (1 is the first character), nTamanho long; empty beyond its end.
        <System.Runtime.CompilerServices.Extension>
        Public Function Subs(cTexto As String, nInicio As Integer, Optional nTamanho As Integer = 1) As String
            Return Mid(cTexto, nInicio, nTamanho)
        End Function

        ' The word in the plural (an "s" added) unless nQuantidade is 1, with the number before it (Left) or after it (Right).
        <System.Runtime.CompilerServices.Extension>
        Public Function Plural(cTexto As String, nQuantidade As Decimal, Optional eNumero As AnchorStyles = AnchorStyles.None) As String
            Dim cPalavra = If(nQuantidade = 1, cTexto, cTexto & "s")
            Return If(eNumero = AnchorStyles.Left, $"{nQuantidade} {cPalavra}", If(eNumero = AnchorStyles.Right, $"{cPalavra} {nQuantidade}", cPalavra))
        End Function

        ' Whether cParte (not empty) is found in cTexto.
        Public Function foundStr(cParte As String, cTexto As String) As Boolean
            Return Not String.IsNullOrEmpty(cParte) AndAlso If(cTexto, "").Contains(cParte)
        End Function

        ' The number as text of nTamanho digits, zeros on the left.
        Public Function StrZero(nValor As Object, nTamanho As Integer) As String
            Return Format(CDec(nValor), New String("0"c, nTamanho))
        End Function

        ' The text between cPrefixo and cSufixo (trimmed first where lTrim), or empty where it is empty.
        <System.Runtime.CompilerServices.Extension>
        Public Function NoEmpty(cTexto As String, cPrefixo As String, cSufixo As String, lTrim As Boolean) As String
            If lTrim Then cTexto = cTexto?.Trim
            Return If(String.IsNullOrEmpty(cTexto), "", cPrefixo & cTexto & cSufixo)
        End Function

        Public Function GetPtBR() As Globalization.CultureInfo
            Return Globalization.CultureInfo.GetCultureInfo("pt-BR")
        End Function

        ' A value in pt-BR: "M" money (R$ 1.234,50), "P" percent (2,50%), else the number alone; lSimbolo False leaves out R$ and %.
        <System.Runtime.CompilerServices.Extension>
        Public Function FormataValor(nValor As Decimal, Optional cTipo As String = "M", Optional nDecimais As Integer = 2, Optional lSimbolo As Boolean = True) As String
            Dim cValor As String = nValor.ToString("N" & nDecimais, GetPtBR())
            If Not lSimbolo Then Return cValor
            Return If(cTipo = "M", "R$ " & cValor, If(cTipo = "P", cValor & "%", cValor))
        End Function

        ' The text without its mask characters (CFOP 1.102 gives 1102, CNPJ 12.345.678/0001-90 gives 12345678000190).
        Public Function TiraMascara(oTexto As Object) As String
            Return System.Text.RegularExpressions.Regex.Replace(Convert.ToString(oTexto), "[\s.\-/()_,]", "")
        End Function
    End Module

    Public Module maxConv
        ' The value, or the default where it is empty.
        Public Function GetNoEmpty(oValor As Object, Optional oPadrao As Object = "") As Object
            Return If(maxValid.Empty(oValor), oPadrao, oValor)
        End Function

        ' A number as text nTamanho wide with nDecimais decimals (pt-BR), padded on the left.
        Public Function StrDef(nValor As Decimal, nTamanho As Integer, nDecimais As Integer) As String
            Return nValor.ToString("F" & nDecimais, maxStr.GetPtBR()).PadLeft(nTamanho)
        End Function
    End Module

    Public Module maxTeclado
        ' Drops the keys typed ahead: waits nEspera ms, then the key messages still queued are discarded.
        Public Sub ClearKeybBuffer(nEspera As Integer)
            Threading.Thread.Sleep(nEspera)
            Dim oFiltro As New FiltroTeclas
            Application.AddMessageFilter(oFiltro)
            Try
                Application.DoEvents()
            Finally
                Application.RemoveMessageFilter(oFiltro)
            End Try
        End Sub

        Private Class FiltroTeclas
            Implements IMessageFilter
            Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
                Return m.Msg >= &H100 AndAlso m.Msg <= &H109   ' WM_KEYDOWN .. WM_UNICHAR
            End Function
        End Class
    End Module
End Namespace
