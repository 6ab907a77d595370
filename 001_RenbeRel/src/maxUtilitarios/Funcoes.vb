' General helpers of the purchase screens: enum descriptions, numbers, dates, arrays, messages and the error log.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Runtime.CompilerServices

Namespace Global.maxUtilitarios.Extensoes

    Public Module maxEnum
        ' The enum value's Description (its name where it has none).
        <Extension> Public Function GetEnumDescription(eValor As [Enum]) As String
            Dim oCampo = eValor.GetType.GetField(eValor.ToString)
            Return If(oCampo?.GetCustomAttributes(GetType(DescriptionAttribute), False).OfType(Of DescriptionAttribute).FirstOrDefault?.Description, eValor.ToString)
        End Function

        Public Function EnumToInt(eValor As [Enum]) As Integer
            Return Convert.ToInt32(eValor)
        End Function
    End Module

    Public Module maxNumeric
        ' The quotient, 0 where the divisor is 0.
        <Extension> Public Function mxDiv(nValor As Decimal, nDivisor As Decimal) As Decimal
            Return If(nDivisor = 0, 0, nValor / nDivisor)
        End Function

        <Extension> Public Function mxRound(nValor As Decimal, nDecimais As Integer) As Decimal
            Return Math.Round(nValor, nDecimais, MidpointRounding.AwayFromZero)
        End Function

        ' nPercentual % of the value (lSoPercentual) or the value plus it.
        <Extension> Public Function Percent(nValor As Decimal, nPercentual As Decimal, lSoPercentual As Boolean) As Decimal
            Return If(lSoPercentual, 0, nValor) + nValor * nPercentual / 100
        End Function

        Public Function NumToStr(nValor As Decimal) As String
            Return nValor.ToString(CultureInfo.GetCultureInfo("pt-BR"))
        End Function

        ' The number in a text (pt-BR or invariant), 0 where there is none.
        Public Function StrToVal(cTexto As Object) As Decimal
            Dim nValor As Decimal
            Dim cValor As String = Convert.ToString(cTexto).Trim
            If Decimal.TryParse(cValor, NumberStyles.Number, CultureInfo.GetCultureInfo("pt-BR"), nValor) OrElse Decimal.TryParse(cValor, NumberStyles.Number, CultureInfo.InvariantCulture, nValor) Then Return nValor
            Return 0
        End Function

        Public Function Negativa(nValor As Decimal) As Decimal
            Return -Math.Abs(nValor)
        End Function

        <Extension> Public Sub Inc(ByRef nValor As Integer)
            nValor += 1
        End Sub
    End Module

    Public Module maxData
        ' The kinds of day a date may fall on (any day, or a business day).
        Public Enum eTipoDia
            diaNone
            eEntrada = 0
            Uteis
            Anterior = 1
            Posterior = 1
        End Enum

        ' The date of a value: a date, or a text dd/mm/yyyy (or yyyymmdd); an empty value gives the empty date.
        Public Function CtoD(oValor As Object) As Date
            If TypeOf oValor Is Date Then Return CDate(oValor)
            Dim dData As Date
            If Date.TryParseExact(Convert.ToString(oValor).Trim, {"dd/MM/yyyy", "d/M/yyyy", "yyyyMMdd", "yyyy-MM-dd"}, CultureInfo.InvariantCulture, DateTimeStyles.None, dData) Then Return dData
            Return Date.MinValue
        End Function

        ' The date as text yyyymmdd.
        Public Function DToS(dData As Date) As String
            Return dData.ToString("yyyyMMdd")
        End Function

        ' The database's date and time.
        Public Function DefDateTime(oConexao As Componentes.BancoDados.maxConexao) As Date
            Return CDate(oConexao.mxComando("SELECT LOCALTIMESTAMP(0)").ExecuteScalar())
        End Function
    End Module

    Public Module maxArray
        <Extension> Public Sub aAppend(ByRef aLista As String(), aItens As String())
            aLista = aLista.Concat(aItens).ToArray
        End Sub

        ' The index of the first entry whose element nPos equals the value, -1 where none does.
        Public Function aScan(aLista As IEnumerable, nPos As Integer, oValor As Object) As Integer
            Dim i As Integer = 0
            For Each oItem As Object In aLista
                If Object.Equals(Convert.ToString(oItem(nPos)), Convert.ToString(oValor)) Then Return i
                i += 1
            Next
            Return -1
        End Function

        Public Sub SwitchVal(Of T)(ByRef oValor1 As T, ByRef oValor2 As T)
            Dim oAux As T = oValor1
            oValor1 = oValor2
            oValor2 = oAux
        End Sub
    End Module

    Public Module maxLog
        ' Writes an error to the program's trace.
        Public Sub mxErrorLog(ex As Exception)
            Trace.TraceError(ex.ToString)
        End Sub
    End Module

    Public Module maxFuncoes
        ' Runs a button's action where lExecuta, the button disabled meanwhile.
        Public Sub mxExecButton(oBotao As Object, oAcao As Action, lExecuta As Boolean, lParam4 As Boolean)
            If Not lExecuta Then Return
            Dim oControle = TryCast(oBotao, Control)
            If oControle IsNot Nothing Then oControle.Enabled = False
            Try
                oAcao()
            Finally
                If oControle IsNot Nothing Then oControle.Enabled = True
            End Try
        End Sub

        ' The kind of a value: "N" number, "C" text, "D" date, "L" logical, "U" none.
        Public Function ValType(oValor As Object) As String
            If oValor Is Nothing OrElse IsDBNull(oValor) Then Return "U"
            Return If(TypeOf oValor Is String OrElse TypeOf oValor Is Char, "C", If(TypeOf oValor Is Date, "D", If(TypeOf oValor Is Boolean, "L", If(IsNumeric(oValor), "N", "U"))))
        End Function

        ' Asks where to save a file of the extension; valid with the path in mxMensagem.
        Public Function ShowSaveFile(cExtensao As String, cNome As String) As Componentes.maxInput.Retorno
            Using oDlg As New SaveFileDialog With {.DefaultExt = cExtensao, .FileName = cNome & "." & cExtensao, .Filter = $"*.{cExtensao}|*.{cExtensao}"}
                Dim lOk As Boolean = oDlg.ShowDialog() = DialogResult.OK
                Return New Componentes.maxInput.Retorno With {.mxValido = lOk, .mxMensagem = If(lOk, oDlg.FileName, "")}
            End Using
        End Function

        Public Sub DoEvents()
            Application.DoEvents()
        End Sub
    End Module
End Namespace

Namespace Global.maxLib.maxPrincipal

    ' The user of the session: this program has no login, so no user's cost centre.
    Public Module mxUsuarios
        Public Class maxUsuario
            Public Property nCusUsu As Integer
        End Class

        Public ReadOnly Property mxUsuario As New maxUsuario
    End Module
End Namespace

Namespace Global.maxUtilitarios.Componentes.Configuracoes

    ' The data dictionary (MXDICCFI): the fields of the tables, read once.
    Partial Public Class maxDIC
        Private Shared _dtDicionario As DataTable

        Public Shared ReadOnly Property csDicionario As DataTable
            Get
                If _dtDicionario Is Nothing Then _dtDicionario = BancoDados.maxNet.sqlGetRecords("DIC")
                Return _dtDicionario
            End Get
        End Property
    End Class
End Namespace
