' Card sales: the card operators (OCA) with the fees of each brand they take (IOC), and the brands (CAR).
Imports System.ComponentModel
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Extensoes

Namespace Global.maxLib.maxFinanceiro

    Public Class maxMovimentoCartoes

        ' The weekday on which the operator credits the sales (none: any day).
        Public Enum eDiaCorte
            <Description("Não possui")> NAO_POSSUI = 0
            <Description("Segunda-feira")> SEGUNDA = 1
            <Description("Terça-feira")> TERCA = 2
            <Description("Quarta-feira")> QUARTA = 3
            <Description("Quinta-feira")> QUINTA = 4
            <Description("Sexta-feira")> SEXTA = 5
        End Enum

        ' The card types (modalities): credit, debit and voucher.
        Public Shared ReadOnly Property mxComboTipo As String() = {"C|Crédito", "D|Débito", "V|Voucher"}

        Public Shared Function iocDescricaoCorte(nDia As Integer) As String
            Return CType(nDia, eDiaCorte).GetEnumDescription
        End Function

        Public Shared Function iocDescricaoModalidade(cTipo As String) As String
            Return If(mxComboTipo.FirstOrDefault(Function(t) t.StartsWith(Trim(cTipo) & "|"))?.Substring(2), "")
        End Function

        ' The operators of the store; lComBandeiras: only those with an active brand.
        Public Shared Function carFiltroOperadora(nLoja As Integer, lComBandeiras As Boolean) As String
            Return $"CFINLJOCA = {nLoja}" & If(lComBandeiras, " AND EXISTS (SELECT 1 FROM MXIOCCFI WHERE CFIOCAIOC = CFICODOCA AND CFIATVIOC = 'S')", "")
        End Function

        ' The brands active at the operator, of the type (C, D or V) where one is given.
        Public Shared Function carFiltroBandeira(nOperadora As Object, cTipo As String) As String
            Return $"CFICODCAR IN (SELECT CFICARIOC FROM MXIOCCFI WHERE CFIOCAIOC = {CInt(Val(nOperadora))} AND CFIATVIOC = 'S'" &
                   If("CDV".Contains(Trim(cTipo)) AndAlso Trim(cTipo) <> "", $" AND CFITIPIOC = '{Trim(cTipo)}'", "") & ")"
        End Function

        ' A brand at an operator: its type, carrier and credit dates, from the operator's fees of the brand (IOC).
        Public Class CartaoInfo
            Private oConn As maxConexao
            Private oIOC As DataRow, cTipoBandeira As String

            Public Sub New(nOperadora As Object, nBandeira As Object, Optional oConexao As maxConexao = Nothing)
                setCartao(nOperadora, nBandeira, oConexao)
            End Sub

            Public Sub setCartao(nOperadora As Object, nBandeira As Object, oConexao As maxConexao)
                oConn = If(oConexao, oConn)
                oIOC = Linha("SELECT * FROM MXIOCCFI WHERE CFIOCAIOC = @p0 AND CFICARIOC = @p1", CInt(Val(nOperadora)), CInt(Val(nBandeira)))
                cTipoBandeira = Convert.ToString(Linha("SELECT CFITIPCAR FROM MXCARCFI WHERE CFICODCAR = @p0", CInt(Val(nBandeira)))?(0)).Trim
            End Sub

            Private Function Linha(cSql As String, ParamArray aValores() As Object) As DataRow
                Dim oRow As DataRow = Nothing
                If oConn IsNot Nothing Then
                    oConn.ExecuteSQL(cSql & " LIMIT 1", oRow, aValores)
                Else
                    Using oNova As New maxConexao()
                        oNova.ExecuteSQL(cSql & " LIMIT 1", oRow, aValores)
                    End Using
                End If
                Return oRow
            End Function

            ' The type at the operator or, where lBandeira and the operator lacks the brand, the brand's own; as its
            ' description where lDescricao.
            Public Function Tipo(Optional lDescricao As Boolean = False, Optional lBandeira As Boolean = True) As String
                Dim cTipo As String = If(oIOC IsNot Nothing, oIOC("CFITIPIOC").ToString.Trim, If(lBandeira, cTipoBandeira, ""))
                Return If(lDescricao, iocDescricaoModalidade(cTipo), cTipo)
            End Function

            ' The carrier (bank account) the operator credits.
            Public Function Portador() As Integer
                Return If(oIOC Is Nothing, 0, CInt(oIOC("CFIPORIOC")))
            End Function

            ' The credit date of installment nParcela of a sale of dData: the first PRV days later, the next ones PRZ
            ' days apart, moved to the operator's cut-off weekday where it has one.
            Public Function DataCredito(dData As Date, nParcela As Integer) As Date
                If oIOC Is Nothing Then Return dData
                Dim dCredito = dData.AddDays(CInt(oIOC("CFIPRVIOC")) + (nParcela - 1) * CInt(oIOC("CFIPRZIOC")))
                Dim nCorte = CInt(oIOC("CFICORIOC"))
                While nCorte <> eDiaCorte.NAO_POSSUI AndAlso dCredito.DayOfWeek <> nCorte
                    dCredito = dCredito.AddDays(1)
                End While
                Return dCredito
            End Function
        End Class

        Public Class mxSelecionarCartao
            ' The installment plans of the brand at the operator: at once, and each number of installments (up to 24)
            ' that has a fee and whose installment of nValor reaches its minimum value.
            Public Shared Function defComboParcelas(nOperadora As Object, nBandeira As Object, nValor As Object, oConexao As maxConexao) As List(Of String)
                Dim aPlanos As New List(Of String), oIOC As DataRow = Nothing
                If Not oConexao.ExecuteSQL("SELECT * FROM MXIOCCFI WHERE CFIOCAIOC = @p0 AND CFICARIOC = @p1 LIMIT 1", oIOC, {CInt(Val(nOperadora)), CInt(Val(nBandeira))}) Then Return aPlanos
                For n = 1 To 24
                    Dim nTaxa As Decimal = oIOC(If(n < 10, "CFITX", "CFIT") & n & "IOC"), nMinimo As Decimal = oIOC(If(n < 10, "CFIMI", "CFIM") & n & "IOC")
                    If n > 1 AndAlso (nTaxa = 0 OrElse CDec(nValor) / n < nMinimo) Then Continue For
                    aPlanos.Add($"{n} {"parcela".Plural(n)} - Taxa {FormataValor(nTaxa, "P", 2, False)}")
                Next
                Return aPlanos
            End Function
        End Class
    End Class
End Namespace
