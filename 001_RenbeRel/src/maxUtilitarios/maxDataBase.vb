' Helpers for in-memory tables: reading a row's field, finding rows, adding columns, copying rows and tables.
Imports System.Runtime.CompilerServices

Namespace Global.maxUtilitarios.Extensoes

    Public Module maxDataBase

        ' Whether the table has rows.
        <Extension> Public Function ContemDados(dt As DataTable) As Boolean
            Return dt IsNot Nothing AndAlso dt.Rows.Count > 0
        End Function

        ' Whether there is a row.
        <Extension> Public Function ContemDados(oRow As DataRow) As Boolean
            Return oRow IsNot Nothing AndAlso oRow.RowState <> DataRowState.Deleted
        End Function

        ' A field of the row; Nothing where the row, the column or the value is missing.
        <Extension> Public Function mxFieldValue(oRow As DataRow, cCampo As String) As Object
            If oRow Is Nothing OrElse Not oRow.Table.Columns.Contains(cCampo) Then Return Nothing
            Dim oValor As Object = oRow(cCampo)
            Return If(IsDBNull(oValor), Nothing, oValor)
        End Function

        ' The column of a field in a table: ("CLG", "ISG") and ("CFICLG", "MXISGCFI") give "CFICLGISG".
        Public Function mxRetField(cCampo As String, cAlias As String) As String
            Dim cNome As String = cCampo.Trim.ToUpper
            If cNome.StartsWith("CFI") AndAlso cNome.Length > 3 Then cNome = cNome.Substring(3)
            Dim cAli As String = cAlias.Trim.ToUpper
            If cAli.Length = 8 AndAlso cAli.StartsWith("MX") Then cAli = cAli.Substring(2, 3)
            Return "CFI" & cNome.Substring(0, Math.Min(3, cNome.Length)) & cAli
        End Function

        ' Adds a column unless the table has it: "N" number, "C" text (nTamanho its size), "D" date, "L" logical.
        <Extension> Public Sub dtAddCol(dt As DataTable, cNome As String, cTipo As String, Optional nTamanho As Integer = Integer.MinValue, Optional oPadrao As Object = Nothing)
            If dt.Columns.Contains(cNome) Then Return
            Dim oTipo As Type = GetType(String)
            Select Case UCase(cTipo)
                Case "N" : oTipo = GetType(Decimal)
                Case "D" : oTipo = GetType(Date)
                Case "L" : oTipo = GetType(Boolean)
            End Select
            Dim oCol As DataColumn = dt.Columns.Add(cNome, oTipo)
            If oTipo Is GetType(String) AndAlso nTamanho > 0 Then oCol.MaxLength = nTamanho
            If oPadrao IsNot Nothing Then oCol.DefaultValue = Convert.ChangeType(oPadrao, oTipo)
        End Sub

        ' Finds the first row whose fields equal the values (text compared without trailing blanks).
        <Extension> Public Function dtSeek(dt As DataTable, aCampos As Object(), aValores As Object(), Optional ByRef oRow As DataRow = Nothing) As Boolean
            oRow = dt?.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r.RowState <> DataRowState.Deleted AndAlso
                                                                Enumerable.Range(0, aCampos.Length).All(Function(i) dbValorIgual(r(CStr(aCampos(i))), aValores(i))))
            Return oRow IsNot Nothing
        End Function

        ' A field of the first row whose fields equal the values; Nothing where none does.
        <Extension> Public Function dtGetField(dt As DataTable, cCampo As String, aCampos As Object(), aValores As Object()) As Object
            Dim oRow As DataRow = Nothing
            Return If(dtSeek(dt, aCampos, aValores, oRow), mxFieldValue(oRow, cCampo), Nothing)
        End Function

        ' An aggregate ("SUM", "MAX", ...) of a column over the rows that meet the filter; 0 where no row has a value.
        Public Function dtCompute(dt As DataTable, cFuncao As String, cCampo As String, Optional cFiltro As String = "") As Decimal
            Dim oRet As Object = dt.Compute($"{cFuncao}({cCampo})", cFiltro)
            Return If(IsDBNull(oRet), 0D, CDec(oRet))
        End Function

        ' Index of the first row that meets the filter expression, or -1.
        <Extension> Public Function RowIndex(dt As DataTable, cFiltro As String) As Integer
            Dim aAchados As DataRow() = dt.Select(cFiltro)
            Return If(aAchados.Length = 0, -1, dt.Rows.IndexOf(aAchados(0)))
        End Function

        ' Removes the rows for which the test is true; gives how many.
        <Extension> Public Function dtDeleteRow(dt As DataTable, fTeste As Func(Of DataRow, Boolean)) As Integer
            Dim aRemover As List(Of DataRow) = dt.Rows.Cast(Of DataRow).Where(fTeste).ToList
            aRemover.ForEach(Sub(r) dt.Rows.Remove(r))
            Return aRemover.Count
        End Function

        <Extension> Public Sub ForEachRow(dt As DataTable, oAcao As Action(Of DataRow))
            For Each oRow As DataRow In dt.Rows.Cast(Of DataRow).ToList
                oAcao(oRow)
            Next
        End Sub

        ' A new table with copies of the rows and their table's columns; an empty table where there are none.
        Public Function dbRowsToTable(aRows As IEnumerable(Of DataRow)) As DataTable
            Dim aLista As List(Of DataRow) = If(aRows, Enumerable.Empty(Of DataRow)()).ToList
            If aLista.Count = 0 Then Return New DataTable
            Dim dtRet As DataTable = aLista(0).Table.Clone()
            aLista.ForEach(Sub(r) dtRet.ImportRow(r))
            Return dtRet
        End Function

        ' A new data set holding one table with copies of the rows.
        Public Function dbRowsToDataSet(aRows As IEnumerable(Of DataRow)) As DataSet
            Dim dsRet As New DataSet
            dsRet.Tables.Add(dbRowsToTable(aRows))
            Return dsRet
        End Function

        ' Puts the table in the data set under the name, replacing a table of that name (a copy where it belongs to another set).
        <Extension> Public Function dsAddTable(ds As DataSet, cNome As String, dt As DataTable) As DataTable
            If ds.Tables.Contains(cNome) Then ds.Tables.Remove(cNome)
            Dim dtNova As DataTable = If(dt.DataSet Is Nothing, dt, dt.Copy())
            dtNova.TableName = cNome
            ds.Tables.Add(dtNova)
            Return dtNova
        End Function

        ' Copies the fields of one row into the same-named columns of another, but SR_RECNO and the fields to skip.
        <Extension> Public Sub Repl_Field(oOrigem As DataRow, oDestino As DataRow, Optional aIgnorar As String() = Nothing)
            For Each oCol As DataColumn In oOrigem.Table.Columns
                Dim cNome As String = oCol.ColumnName
                If cNome.ToUpper = "SR_RECNO" OrElse Not oDestino.Table.Columns.Contains(cNome) OrElse oDestino.Table.Columns(cNome).ReadOnly Then Continue For
                If aIgnorar IsNot Nothing AndAlso aIgnorar.Contains(cNome, StringComparer.OrdinalIgnoreCase) Then Continue For
                oDestino(cNome) = oOrigem(oCol)
            Next
        End Sub

        ' Equal values: blanks (Nothing, DBNull, "") alike, numbers by value, text without trailing blanks.
        Friend Function dbValorIgual(oA As Object, oB As Object) As Boolean
            If oA Is Nothing OrElse IsDBNull(oA) Then oA = ""
            If oB Is Nothing OrElse IsDBNull(oB) Then oB = ""
            If dbNumero(oA) AndAlso dbNumero(oB) Then Return CDec(oA) = CDec(oB)
            If TypeOf oA Is Date OrElse TypeOf oB Is Date Then Return oA.Equals(oB)
            Return String.Equals(oA.ToString.TrimEnd, oB.ToString.TrimEnd, StringComparison.Ordinal)
        End Function

        Private Function dbNumero(o As Object) As Boolean
            Select Case Type.GetTypeCode(o.GetType)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function
    End Module
End Namespace
