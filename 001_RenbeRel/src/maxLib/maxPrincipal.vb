' Record cursors over the tables MX<ALIAS>CFI. A maxDataSet holds the rows its last seek read (mxRetTable), a current
' record and the end (mxEof); mxUnlock writes the current record's change (INSERT for an appended one, UPDATE of the
' changed fields by SR_RECNO) through the connection, so inside its open transaction. The repository gives one per table.
Imports System.Text.RegularExpressions
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Extensoes

Namespace Global.maxLib.maxPrincipal

    Public Class maxDataSet
        Implements IDisposable

        Private ReadOnly oConn As maxConexao
        Private ReadOnly cTabela, cAlias As String
        Private ReadOnly dtDados, dtLocate As DataTable    ' rows of the last seek; rows held for mxSeekLocate
        Private aRows As New List(Of DataRow)              ' the rows the cursor moves over
        Private nPos As Integer
        Private ReadOnly aPendentes As New List(Of Object)  ' PrepareLocate keys not read yet
        Private ReadOnly hsLidas As New HashSet(Of String)  ' "FIELD|key" read for mxSeekLocate: a miss there is final
        Private ReadOnly dCodigos As New Dictionary(Of String, Integer)
        Private dTamanhos As Dictionary(Of String, Integer)
        Private lSeqUpd As Boolean

        ' While True, rows mxSeekLocate reads from the database are held too, and PrepareLocate adds to the held rows.
        Public Property mxKeepDataLocate As Boolean

        Public Sub New(oConexao As maxConexao, eTipo As eConnection, cAliasTabela As String)
            oConn = oConexao
            cTabela = maxConexao.mxTabela(cAliasTabela.Trim)
            cAlias = If(cTabela Like "MX???CFI", cTabela.Substring(2, 3), cTabela)
            dtDados = maxNet.dbRetNewTable(cTabela, True, oConn)
            dtLocate = dtDados.Clone()
        End Sub

        Public ReadOnly Property mxRetTable As DataTable
            Get
                Return dtDados
            End Get
        End Property

        ' A new table with a copy of the current record (empty past the end).
        Public ReadOnly Property mxRetData As DataTable
            Get
                Dim dtRet As DataTable = dtDados.Clone()
                If oAtual IsNot Nothing Then dtRet.ImportRow(oAtual)
                Return dtRet
            End Get
        End Property

        Public ReadOnly Property mxEof As Boolean
            Get
                Return nPos >= aRows.Count
            End Get
        End Property

        Private ReadOnly Property oAtual As DataRow
            Get
                Return If(nPos < aRows.Count, aRows(nPos), Nothing)
            End Get
        End Property

        ' A field of the current record; Nothing past the end, for a missing column or NULL.
        Public Function mxFieldValue(cCampo As String) As Object
            Return If(oAtual Is Nothing, Nothing, oAtual.mxFieldValue(cCampo))
        End Function

        ' Reads the records whose fields equal the values and positions on the first; gives whether any was found.
        Public Function mxSeek(aCampos As Object(), aValores As Object(), Optional cOrdem As String = "") As Boolean
            Dim aParams As New List(Of Object)
            Return Posicionar(Ler(Condicao(aCampos, aValores, aParams), aParams, cOrdem))
        End Function

        ' mxSeek("CFICPRIFO", value): a field and its value; mxSeek(condition[, order]): an SQL condition of the caller.
        Public Function mxSeek(cCondicao As String, Optional oValor As Object = Nothing) As Boolean
            If Regex.IsMatch(cCondicao, "^\s*\w+\s*$") Then Return mxSeek({cCondicao.Trim}, {oValor})
            Return Posicionar(Ler(cCondicao, {}, CStr(If(oValor, ""))))
        End Function

        ' Reads the details of the master's current record (link: see Vinculo).
        Public Function csSeek(oMestre As maxDataSet) As Boolean
            Dim aParams As New List(Of Object)
            Return Posicionar(Ler(Vinculo(oMestre, aParams), aParams))
        End Function

        ' Positions on record nRecno; with lLer False a record already held is not read again.
        Public Function mxGoTo(nRecno As Object, Optional lLer As Boolean = True) As Boolean
            Dim nAchado As Integer = aRows.FindIndex(Function(r) r.RowState <> DataRowState.Added AndAlso dbValorIgual(r("SR_RECNO"), nRecno))
            If lLer OrElse nAchado < 0 Then Return Posicionar(Ler("SR_RECNO = @p0", {CLng(nRecno)}))
            Gravar()
            nPos = nAchado
            Return True
        End Function

        Public Sub mxSkip(Optional nRegistros As Integer = 1)
            Gravar()
            nPos = Math.Max(0, Math.Min(aRows.Count, nPos + nRegistros))
        End Sub

        ' Notes the values of a column (e.g. the items' product codes): the records whose key is among them are read
        ' at once by the next mxSeekLocate, on its first field, for the look-ups that follow.
        Public Sub PrepareLocate(dtChaves As DataTable, cColuna As String, Optional lAdicionar As Boolean = False)
            If Not (lAdicionar OrElse mxKeepDataLocate) Then
                If oAtual IsNot Nothing AndAlso oAtual.Table Is dtLocate Then Gravar() : aRows = New List(Of DataRow)
                dtLocate.Clear() : hsLidas.Clear() : aPendentes.Clear()
            End If
            If dtChaves Is Nothing OrElse Not dtChaves.Columns.Contains(cColuna) Then Return
            aPendentes.AddRange(From r As DataRow In dtChaves.Rows Where r.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(r(cColuna)) Select r(cColuna))
        End Sub

        ' Positions on the held records whose fields equal the values; where none is held the database is read,
        ' unless the key was among those prepared (then none exists) and lBanco is False.
        Public Function mxSeekLocate(aCampos As Object(), aValores As Object(), Optional lBanco As Boolean = False) As Boolean
            Gravar()
            Dim cCampo As String = CStr(aCampos(0)).ToUpper
            Dim oCol As DataColumn = dtDados.Columns(cCampo)
            If aPendentes.Count > 0 AndAlso oCol IsNot Nothing Then
                Dim aChaves As Object() = (From v In aPendentes Let c = Valor(cCampo, v) Where c IsNot Nothing AndAlso c.GetType Is oCol.DataType AndAlso hsLidas.Add(cCampo & "|" & c.ToString.TrimEnd) Select c).ToArray
                aPendentes.Clear()
                Dim aArray As Array = Array.CreateInstance(oCol.DataType, aChaves.Length)
                Array.Copy(aChaves, aArray, aChaves.Length)
                If aChaves.Length > 0 Then dtLocate.Merge(Ler($"{cCampo} = ANY(@p0)", {aArray}))
            End If
            Dim aAchados As List(Of DataRow) = (From r As DataRow In dtLocate.Rows Where Enumerable.Range(0, aCampos.Length).All(Function(i) dbValorIgual(r(CStr(aCampos(i))), Valor(CStr(aCampos(i)), aValores(i))))).ToList
            If aAchados.Count = 0 AndAlso (lBanco OrElse Not hsLidas.Contains(cCampo & "|" & If(Valor(cCampo, aValores(0)), "").ToString.TrimEnd)) Then
                If Not mxKeepDataLocate Then Return mxSeek(aCampos, aValores)
                Dim aParams As New List(Of Object)
                aAchados = (From r As DataRow In Ler(Condicao(aCampos, aValores, aParams), aParams).Rows Select dtLocate.LoadDataRow(r.ItemArray, True)).ToList
            End If
            aRows = aAchados
            nPos = 0
            Return aRows.Count > 0
        End Function

        ' Starts a new record with the table's blank defaults, written by mxUnlock.
        Public Sub mxAppend()
            Gravar()
            aRows = New List(Of DataRow) From {dtDados.NewRow()}
            dtDados.Rows.Add(aRows(0))
            nPos = 0
        End Sub

        ' Locks the current record (SELECT ... FOR UPDATE, held until the open transaction ends).
        Public Function mxRecLock() As Boolean
            If oAtual Is Nothing OrElse oAtual.RowState = DataRowState.Added Then Return oAtual IsNot Nothing
            Using oCmd = oConn.mxComando($"SELECT 1 FROM {cTabela} WHERE SR_RECNO = @p0 FOR UPDATE", oAtual("SR_RECNO", DataRowVersion.Original))
                Return oCmd.ExecuteScalar() IsNot Nothing
            End Using
        End Function

        ' Sets a field of the current record where lGravar; text is cut to the column's size.
        Public Sub mxReplace(cCampo As String, oValor As Object, Optional lGravar As Boolean = True)
            If Not lGravar Then Return
            If oAtual Is Nothing Then Throw New InvalidOperationException($"{cTabela}: nenhum registro posicionado para gravar {cCampo}.")
            If TypeOf oValor Is String AndAlso Tamanho(cCampo) > 0 AndAlso CStr(oValor).Length > Tamanho(cCampo) Then oValor = CStr(oValor).Substring(0, Tamanho(cCampo))
            oAtual(cCampo) = If(oValor, DBNull.Value)
        End Sub

        Public Sub mxUnlock()
            Gravar()
        End Sub

        ' Locks, sets one field and writes; with a process name, inside a transaction of that name.
        Public Sub mxLockReplace(Optional cProcesso As String = Nothing, Optional cCampo As String = "", Optional oValor As Object = Nothing, Optional lGravar As Boolean = True)
            If Not lGravar Then Return
            Dim lTrans As Boolean = Not String.IsNullOrEmpty(cProcesso)
            If lTrans Then oConn.mxBeginTrans(cProcesso)
            Try
                mxRecLock()
                mxReplace(cCampo, oValor)
                mxUnlock()
            Catch ex As Exception
                If lTrans Then oConn.mxSetErro(ex)
                Throw
            Finally
                If lTrans Then oConn.mxEndTrans(cProcesso)
            End Try
        End Sub

        ' Copies the same-named fields but SR_RECNO of a row (the table's first) into the current record, or a new one
        ' with lIncluir or past the end (aCampos: only these; aIgnorar: not these), writes it and, with lReler, reads it back.
        Public Sub SaveVars(dtOrigem As DataTable, Optional lIncluir As Boolean = False, Optional aCampos As String() = Nothing, Optional aIgnorar As String() = Nothing, Optional lReler As Boolean = True)
            SaveVars(dtOrigem.Rows(0), lIncluir, aCampos, aIgnorar, lReler)
        End Sub

        Public Sub SaveVars(oOrigem As DataRow, Optional lIncluir As Boolean = False, Optional aCampos As String() = Nothing, Optional aIgnorar As String() = Nothing, Optional lReler As Boolean = True)
            If oOrigem Is Nothing OrElse oOrigem.RowState = DataRowState.Deleted Then Return
            If lIncluir OrElse oAtual Is Nothing Then mxAppend() Else mxRecLock()
            For Each oCol As DataColumn In oOrigem.Table.Columns
                Dim c As String = oCol.ColumnName
                If c.ToUpper <> "SR_RECNO" AndAlso dtDados.Columns.Contains(c) AndAlso (aCampos Is Nothing OrElse aCampos.Contains(c, StringComparer.OrdinalIgnoreCase)) AndAlso
                   (aIgnorar Is Nothing OrElse Not aIgnorar.Contains(c, StringComparer.OrdinalIgnoreCase)) Then mxReplace(c, oOrigem(oCol))
            Next
            mxUnlock()
            If lReler Then mxGoTo(oAtual("SR_RECNO"))
        End Sub

        ' While on, each write stamps CFIUPD<ALIAS> where the table has it: the time, or the next number for a numeric one.
        Public Sub csDefSeqUpd(lAtivo As Boolean)
            lSeqUpd = lAtivo
        End Sub

        ' Deletes the current record; the cursor is then on the next one.
        Public Function mxDelete() As Boolean
            Dim oRow As DataRow = oAtual
            If oRow Is Nothing Then Return False
            If oRow.RowState <> DataRowState.Added Then Executar($"DELETE FROM {cTabela} WHERE SR_RECNO = @p0", oRow("SR_RECNO", DataRowVersion.Original))
            aRows.RemoveAt(nPos)
            oRow.Table.Rows.Remove(oRow)
            Return True
        End Function

        ' Deletes the details of the master's current record (the link of csSeek).
        Public Sub mxDeleteAll(oMestre As maxDataSet)
            Dim aParams As New List(Of Object)
            mxDeleteAll(Vinculo(oMestre, aParams), aParams.ToArray)
        End Sub

        ' Deletes the records that meet an SQL condition.
        Public Sub mxDeleteAll(cCondicao As String, ParamArray aParams As Object())
            If String.IsNullOrWhiteSpace(cCondicao) Then Throw New ArgumentException($"{cTabela}: exclusão sem condição.")
            Executar($"DELETE FROM {cTabela} WHERE {cCondicao}", aParams)
            Posicionar(dtDados.Clone())
        End Sub

        ' Starts a new record (mxAppend) with the next free code, the greatest up to nLimite (of store oLoja where given,
        ' which CFINLJ<ALIAS> then takes) plus one; also handed back in nCodigo.
        Public Function AddCodigo(ByRef nCodigo As Integer, Optional cCampo As String = Nothing, Optional nLimite As Integer = 0, Optional oLoja As Object = Nothing) As Integer
            cCampo = If(String.IsNullOrEmpty(cCampo), "CFICOD" & cAlias, cCampo)
            Dim cLoja As String = If(Not maxValid.Empty(oLoja) AndAlso dtDados.Columns.Contains("CFINLJ" & cAlias), "CFINLJ" & cAlias, Nothing)
            nCodigo = ProximoCodigo(cCampo, nLimite, cLoja, oLoja)
            mxAppend()
            mxReplace(cCampo, nCodigo)
            If cLoja IsNot Nothing Then mxReplace(cLoja, oLoja)
            Return nCodigo
        End Function

        ' The next free code of the field (greatest plus one), not given before by this cursor.
        Public Function codSequencia(Optional cCampo As String = Nothing) As Integer
            Return ProximoCodigo(If(String.IsNullOrEmpty(cCampo), "CFICOD" & cAlias, cCampo), 0, Nothing, Nothing)
        End Function

        Private Function Ler(cCondicao As String, aParams As IEnumerable(Of Object), Optional cOrdem As String = "") As DataTable
            Dim dtRet As DataTable = dtDados.Clone()
            oConn.ExecuteSQL($"SELECT * FROM {cTabela}{If(cCondicao = "", "", " WHERE " & cCondicao)} ORDER BY {If(cOrdem = "", "SR_RECNO", cOrdem)}", dtRet, aParams.ToArray)
            Return dtRet
        End Function

        Private Function Posicionar(dtLidos As DataTable) As Boolean
            Gravar()
            dtDados.Clear()
            dtDados.Merge(dtLidos)
            aRows = dtDados.Rows.Cast(Of DataRow).ToList
            nPos = 0
            Return aRows.Count > 0
        End Function

        Private Sub Executar(cSql As String, ParamArray aParams As Object())
            Using oCmd = oConn.mxComando(cSql, aParams)
                oCmd.ExecuteNonQuery()
            End Using
        End Sub

        ' "field = @pN AND ...", the values (as the columns' types) added to aParams; a blank text matches blank or NULL.
        Private Function Condicao(aCampos As IList, aValores As IList, aParams As List(Of Object)) As String
            Dim aCond As New List(Of String)
            For i As Integer = 0 To aCampos.Count - 1
                Dim cCampo As String = CStr(aCampos(i)).Trim
                If Not Regex.IsMatch(cCampo, "^\w+$") Then Throw New ArgumentException($"{cTabela}: campo inválido '{cCampo}'.")
                Dim oValor As Object = Valor(cCampo, If(i < aValores.Count, aValores(i), Nothing))
                If oValor Is Nothing Then
                    aCond.Add($"{cCampo} IS NULL")
                Else
                    Dim lTexto As Boolean = TypeOf oValor Is String AndAlso (CStr(oValor).TrimEnd <> CStr(oValor) OrElse CStr(oValor) = "")
                    aCond.Add(If(lTexto, $"COALESCE(RTRIM({cCampo}), '')", cCampo) & $" = @p{aParams.Count}")
                    aParams.Add(If(lTexto, CStr(oValor).TrimEnd, oValor))
                End If
            Next
            Return String.Join(" AND ", aCond)
        End Function

        ' The link of the details to the master's current record: detail CFI<MASTER><DETAIL> (else CFIPED<DETAIL>, else
        ' CFICOD<DETAIL>) equal to master CFICOD<MASTER>, and CFINLJ<DETAIL> to CFINLJ<MASTER> where both have it.
        Private Function Vinculo(oMestre As maxDataSet, aParams As List(Of Object)) As String
            Dim cM As String = oMestre.cAlias
            Dim cLink As String = {$"CFI{cM}{cAlias}", $"CFIPED{cAlias}", $"CFICOD{cAlias}"}.FirstOrDefault(Function(c) dtDados.Columns.Contains(c))
            If cLink Is Nothing Then Throw New InvalidOperationException($"{cTabela}: sem campo de ligação com {oMestre.cTabela}.")
            Dim lLoja As Boolean = dtDados.Columns.Contains("CFINLJ" & cAlias) AndAlso oMestre.dtDados.Columns.Contains("CFINLJ" & cM)
            Return Condicao(If(lLoja, {cLink, "CFINLJ" & cAlias}, {cLink}),
                            If(lLoja, {oMestre.mxFieldValue("CFICOD" & cM), oMestre.mxFieldValue("CFINLJ" & cM)}, {oMestre.mxFieldValue("CFICOD" & cM)}), aParams)
        End Function

        ' The value as the column's type where it converts (Nothing for NULL).
        Private Function Valor(cCampo As String, oValor As Object) As Object
            If oValor Is Nothing OrElse IsDBNull(oValor) Then Return Nothing
            Dim oCol As DataColumn = dtDados.Columns(cCampo)
            If oCol Is Nothing OrElse oCol.DataType Is oValor.GetType OrElse Not TypeOf oValor Is IConvertible Then Return oValor
            Try
                Return Convert.ChangeType(oValor, oCol.DataType)
            Catch
                Return oValor
            End Try
        End Function

        Private Function Tamanho(cCampo As String) As Integer
            If dTamanhos Is Nothing Then
                Dim dt As DataTable = Nothing
                oConn.ExecuteSQL("SELECT column_name, character_maximum_length FROM information_schema.columns WHERE table_schema = current_schema() AND table_name = @p0 AND character_maximum_length IS NOT NULL", dt, {cTabela.ToLower})
                dTamanhos = dt.Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r(0)), Function(r) CInt(r(1)), StringComparer.OrdinalIgnoreCase)
            End If
            Return If(dTamanhos.ContainsKey(cCampo), dTamanhos(cCampo), 0)
        End Function

        Private Function ProximoCodigo(cCampo As String, nLimite As Integer, cLoja As String, oLoja As Object) As Integer
            Dim cWhere As String = If(cLoja Is Nothing, "TRUE", $"{cLoja} = @p0") & If(nLimite > 0, $" AND {cCampo} <= @p1", "")
            Dim nCodigo As Integer
            Using oCmd = oConn.mxComando($"SELECT COALESCE(MAX({cCampo}), 0) FROM {cTabela} WHERE {cWhere}", Valor(If(cLoja, ""), oLoja), nLimite)
                nCodigo = CInt(oCmd.ExecuteScalar())
            End Using
            Dim cChave As String = $"{cCampo}|{oLoja}".ToUpper
            nCodigo = Math.Max(nCodigo, If(dCodigos.ContainsKey(cChave), dCodigos(cChave), 0)) + 1
            If nLimite > 0 AndAlso nCodigo > nLimite Then Throw New InvalidOperationException($"{cTabela}: não há código livre até {nLimite}.")
            dCodigos(cChave) = nCodigo
            Return nCodigo
        End Function

        ' Writes the current record where it changed: INSERT of the fields with a value, or UPDATE of the changed ones.
        Private Sub Gravar()
            Dim oRow As DataRow = oAtual
            If oRow Is Nothing OrElse oRow.RowState = DataRowState.Unchanged OrElse oRow.RowState = DataRowState.Detached Then Return
            Dim oUpd As DataColumn = oRow.Table.Columns("CFIUPD" & cAlias)
            If lSeqUpd AndAlso oUpd IsNot Nothing Then
                If oUpd.DataType Is GetType(Date) Then
                    oRow(oUpd) = Now
                ElseIf {GetType(Short), GetType(Integer), GetType(Long), GetType(Decimal)}.Contains(oUpd.DataType) Then
                    oRow(oUpd) = ProximoCodigo(oUpd.ColumnName, 0, Nothing, Nothing)
                End If
            End If
            Dim lNovo As Boolean = oRow.RowState = DataRowState.Added
            Dim aCampos As List(Of String) = (From c As DataColumn In oRow.Table.Columns Where c.ColumnName.ToUpper <> "SR_RECNO" AndAlso
                                              If(lNovo, Not IsDBNull(oRow(c)), Not oRow(c, DataRowVersion.Original).Equals(oRow(c))) Select c.ColumnName).ToList
            Dim aValores As List(Of Object) = aCampos.Select(Function(c) oRow(c)).ToList
            If lNovo Then
                Dim cSql As String = If(aCampos.Count = 0, " DEFAULT VALUES", $" ({String.Join(",", aCampos)}) VALUES ({String.Join(",", aCampos.Select(Function(c, i) "@p" & i))})")
                Using oCmd = oConn.mxComando($"INSERT INTO {cTabela}{cSql} RETURNING SR_RECNO", aValores.ToArray)
                    oRow("SR_RECNO") = oCmd.ExecuteScalar()
                End Using
            ElseIf aCampos.Count > 0 Then
                aValores.Add(oRow("SR_RECNO", DataRowVersion.Original))
                Executar($"UPDATE {cTabela} SET {String.Join(",", aCampos.Select(Function(c, i) $"{c}=@p{i}"))} WHERE SR_RECNO=@p{aCampos.Count}", aValores.ToArray)
            End If
            oRow.AcceptChanges()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            dtDados.Dispose()
            dtLocate.Dispose()
        End Sub
    End Class

    ' One maxDataSet per table over one connection, each made on first use; without a connection it opens (and closes) its own.
    Public Class maxDataSetRepository
        Implements IDisposable

        Private ReadOnly lConnPropria As Boolean
        Private ReadOnly dTabelas As New Dictionary(Of String, maxDataSet)
        Public ReadOnly Property mxConn As maxConexao

        Public Sub New(Optional oConexao As maxConexao = Nothing, Optional oParam1 As Object = Nothing, Optional oParam2 As Object = Nothing)
            lConnPropria = oConexao Is Nothing
            mxConn = If(oConexao, New maxConexao())
        End Sub

        Private Function Tabela(cAlias As String) As maxDataSet
            If Not dTabelas.ContainsKey(cAlias) Then dTabelas(cAlias) = New maxDataSet(mxConn, mxConn.mxTipo, cAlias)
            Return dTabelas(cAlias)
        End Function

        Public ReadOnly Property MXCOMCFI As maxDataSet
            Get
                Return Tabela("COM")
            End Get
        End Property
        Public ReadOnly Property MXESGCFI As maxDataSet
            Get
                Return Tabela("ESG")
            End Get
        End Property
        Public ReadOnly Property MXFORCFI As maxDataSet
            Get
                Return Tabela("FOR")
            End Get
        End Property
        Public ReadOnly Property MXIFOCFI As maxDataSet
            Get
                Return Tabela("IFO")
            End Get
        End Property
        Public ReadOnly Property MXISGCFI As maxDataSet
            Get
                Return Tabela("ISG")
            End Get
        End Property
        Public ReadOnly Property MXITCCFI As maxDataSet
            Get
                Return Tabela("ITC")
            End Get
        End Property
        Public ReadOnly Property MXITECFI As maxDataSet
            Get
                Return Tabela("ITE")
            End Get
        End Property
        Public ReadOnly Property MXITFCFI As maxDataSet
            Get
                Return Tabela("ITF")
            End Get
        End Property
        Public ReadOnly Property MXLISCFI As maxDataSet
            Get
                Return Tabela("LIS")
            End Get
        End Property
        Public ReadOnly Property MXLOJCFI As maxDataSet
            Get
                Return Tabela("LOJ")
            End Get
        End Property
        Public ReadOnly Property MXPEDCFI As maxDataSet
            Get
                Return Tabela("PED")
            End Get
        End Property
        Public ReadOnly Property MXSGCCFI As maxDataSet
            Get
                Return Tabela("SGC")
            End Get
        End Property
        Public ReadOnly Property MXTRFCFI As maxDataSet
            Get
                Return Tabela("TRF")
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each oDS As maxDataSet In dTabelas.Values
                oDS.Dispose()
            Next
            If lConnPropria Then mxConn.Dispose()
        End Sub
    End Class
End Namespace
