' The program's data access: connections to the PostgreSQL database (through Npgsql) and the record helpers.
' Tables are MX<ALIAS>CFI with columns CFI<FIELD><ALIAS> and the record number SR_RECNO.
Imports Npgsql
Imports maxUtilitarios.Componentes.maxInput

Namespace Global.maxUtilitarios.Componentes.BancoDados

    Public Enum eConnection
        dbLoja
        Principal
        MasterConnection
        mxNoLink
    End Enum

    Public Class maxConexao
        Implements IDisposable

        Public ReadOnly Property mxConnection As NpgsqlConnection
        Public ReadOnly Property mxTipo As eConnection
        Private oTrans As NpgsqlTransaction
        Private nTrans As Integer
        Private oErro As Exception

        Public Sub New(Optional eTipo As eConnection = eConnection.dbLoja, Optional oParam As Object = Nothing)
            mxTipo = eTipo
            mxConnection = New NpgsqlConnection(StringConexao())
            mxConnection.Open()
        End Sub

        Public Shared Function StringConexao() As String
            With Global.RenbeRel.My.MySettings.Default
                Return $"Host={ .DbHost};Database={ .DbName};Username={ .DbUser};Password={ .DbPassword}"
            End With
        End Function

        ' The table of an alias: "RAB" is MXRABCFI; a longer name is a table already.
        Public Shared Function mxTabela(cAlias As String) As String
            Return If(cAlias.Length = 3, $"MX{cAlias}CFI", cAlias).ToUpper
        End Function

        ' A command in the open transaction, its values as parameters @p0, @p1, ...
        Public Function mxComando(cSql As String, ParamArray aValores() As Object) As NpgsqlCommand
            Dim oCmd As New NpgsqlCommand(cSql, mxConnection, oTrans)
            For i As Integer = 0 To aValores.Length - 1
                oCmd.Parameters.AddWithValue("p" & i, If(aValores(i), DBNull.Value))
            Next
            Return oCmd
        End Function

        ' Runs a statement: a query fills dtRet and gives whether it found rows; any other statement gives True.
        Public Function ExecuteSQL(cSql As String, Optional ByRef dtRet As DataTable = Nothing, Optional aValores() As Object = Nothing) As Boolean
            Using oCmd = mxComando(cSql, If(aValores, {}))
                If Not System.Text.RegularExpressions.Regex.IsMatch(cSql, "^\s*(\(\s*)*(SELECT|WITH)\b", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
                    oCmd.ExecuteNonQuery()
                    Return True
                End If
                If dtRet Is Nothing Then dtRet = New DataTable Else dtRet.Rows.Clear()
                Using oAdp As New NpgsqlDataAdapter(oCmd)
                    oAdp.Fill(dtRet)
                End Using
                Return dtRet.Rows.Count > 0
            End Using
        End Function

        ' A query's first row (Nothing where it finds none); gives whether it found one.
        Public Function ExecuteSQL(cSql As String, ByRef drRet As DataRow, Optional aValores() As Object = Nothing) As Boolean
            Dim dt As DataTable = Nothing
            ExecuteSQL(cSql, dt, aValores)
            drRet = If(dt.Rows.Count > 0, dt.Rows(0), Nothing)
            Return drRet IsNot Nothing
        End Function

        Public Function ExecuteSQL_DT(cSql As String) As DataTable
            Dim dtRet As DataTable = Nothing
            ExecuteSQL(cSql, dtRet)
            Return dtRet
        End Function

        Public Function mxAcha(cAlias As String, cWhere As String) As Boolean
            Return ExecuteSQL($"SELECT 1 FROM {mxTabela(cAlias)} WHERE {cWhere} LIMIT 1", CType(Nothing, DataTable))
        End Function

        Public Function mxGetField(cAlias As String, cCampo As String, Optional cWhere As String = "", Optional cOrder As String = "", Optional oPadrao As Object = Nothing) As Object
            Dim dt As DataTable = Nothing
            If ExecuteSQL($"SELECT {cCampo} FROM {mxTabela(cAlias)}{If(String.IsNullOrWhiteSpace(cWhere), "", " WHERE " & cWhere)}{If(String.IsNullOrWhiteSpace(cOrder), "", " ORDER BY " & cOrder)} LIMIT 1", dt) AndAlso Not IsDBNull(dt.Rows(0)(0)) Then Return dt.Rows(0)(0)
            Return oPadrao
        End Function

        ' The stores this connection reaches (the head office's reaches the on-line ones), each {store code, connection}:
        ' one database serves them all here.
        Public ReadOnly Property sndConnections As List(Of Object())
            Get
                Dim dt As DataTable = Nothing
                ExecuteSQL("SELECT CFICODLOJ FROM MXLOJCFI WHERE CFIONLLOJ = 'S' ORDER BY CFICODLOJ", dt)
                Return dt.Rows.Cast(Of DataRow).Select(Function(r) New Object() {r(0), Me}).ToList
            End Get
        End Property

        ' Opens or closes the links to the stores' databases: the one database is always open.
        Public Sub sndActive(Optional lAtivo As Boolean = True)
        End Sub

        Public Sub mxBeginTrans(cProcesso As String, Optional aAlias() As String = Nothing)
            If nTrans = 0 Then
                oTrans = mxConnection.BeginTransaction()
                oErro = Nothing
            End If
            nTrans += 1
        End Sub

        Public Sub mxSetErro(ex As Exception)
            oErro = ex
        End Sub

        ' Ends the transaction: committed, or rolled back where an error was set; gives whether it was committed.
        Public Function mxEndTrans(cProcesso As String) As Boolean
            If nTrans = 0 Then Return oErro Is Nothing
            nTrans -= 1
            If nTrans > 0 Then Return oErro Is Nothing
            If oErro Is Nothing Then oTrans.Commit() Else oTrans.Rollback()
            oTrans = Nothing
            Return oErro Is Nothing
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            mxConnection.Dispose()
        End Sub
    End Class

    Public Module maxNet

        Public Function ExecuteSQL(eTipo As eConnection, cSql As String, Optional ByRef dtRet As DataTable = Nothing, Optional oConexao As maxConexao = Nothing) As Boolean
            If oConexao IsNot Nothing Then Return oConexao.ExecuteSQL(cSql, dtRet)
            Using oConn As New maxConexao(eTipo)
                Return oConn.ExecuteSQL(cSql, dtRet)
            End Using
        End Function

        ' The first row of a built query (Nothing where it finds none); gives whether it found one.
        Public Function ExecuteSQL(eTipo As eConnection, oConsulta As maxSql.Consulta, ByRef drRet As DataRow, Optional oConexao As maxConexao = Nothing) As Boolean
            If oConexao IsNot Nothing Then Return oConexao.ExecuteSQL(oConsulta.cSql, drRet, oConsulta.aValores)
            Using oConn As New maxConexao(eTipo)
                Return oConn.ExecuteSQL(oConsulta.cSql, drRet, oConsulta.aValores)
            End Using
        End Function

        ' The table of an alias in SQL.
        Public Function amTabSql(cAlias As String) As String
            Return maxConexao.mxTabela(cAlias)
        End Function

        Public Function sqlDbDate(Optional oConexao As maxConexao = Nothing) As Date
            Return CDate(dbGetField("", "CURRENT_DATE", Nothing, oConexao))
        End Function

        Public Function dbGetField(cAlias As String, cCampo As String, Optional cWhere As String = "", Optional oConexao As maxConexao = Nothing) As Object
            Dim dt As DataTable = sqlGetRecords(cAlias, cWhere, "", cCampo, oConexao, 1)
            Return If(dt.Rows.Count > 0, dt.Rows(0)(0), Nothing)
        End Function

        Public Function sqlGetRecords(cAlias As String, Optional cWhere As String = "", Optional cOrder As String = "", Optional cCampos As String = "*",
                                      Optional oConexao As maxConexao = Nothing, Optional nLimite As Integer = 0) As DataTable
            Dim dtRet As DataTable = Nothing
            ExecuteSQL(eConnection.dbLoja, $"SELECT {If(String.IsNullOrEmpty(cCampos), "*", cCampos)}{If(cAlias = "", "", " FROM " & maxConexao.mxTabela(cAlias))}" &
                       If(String.IsNullOrWhiteSpace(cWhere), "", " WHERE " & cWhere) & If(String.IsNullOrWhiteSpace(cOrder), "", " ORDER BY " & cOrder) &
                       If(nLimite > 0, " LIMIT " & nLimite, ""), dtRet, oConexao)
            Return dtRet
        End Function

        ' An empty table with the columns of a database table, named after it.
        Public Function dbRetNewTable(cAlias As String, Optional lDefault As Boolean = True, Optional oConexao As maxConexao = Nothing) As DataTable
            Dim dtRet As DataTable = sqlGetRecords(cAlias, "FALSE", "", "*", oConexao)
            dtRet.TableName = maxConexao.mxTabela(cAlias)
            If lDefault Then dbDefaultValues(dtRet)
            Return dtRet
        End Function

        ' Blank defaults for a table's columns: zero for numbers, empty text, no date.
        Public Sub dbDefaultValues(dt As DataTable)
            For Each oCol As DataColumn In dt.Columns
                If oCol.ColumnName = "SR_RECNO" Then Continue For
                Select Case Type.GetTypeCode(oCol.DataType)
                    Case TypeCode.String, TypeCode.Char : oCol.DefaultValue = ""
                    Case TypeCode.DateTime, TypeCode.Object, TypeCode.Boolean
                    Case Else : oCol.DefaultValue = Convert.ChangeType(0, oCol.DataType)
                End Select
            Next
        End Sub

        ' Writes a record screen's row: inclusion inserts it, alteration updates it and exclusion deletes it by its SR_RECNO.
        Public Function UpdCadastro(cModulo As String, cAlias As String, dtDados As DataTable, eEvent As maxUtilitarios.Extensoes.maxKeys.dbEvent,
                                    Optional oConexao As maxConexao = Nothing, Optional oParam1 As Object = Nothing, Optional oParam2 As Object = Nothing) As Retorno
            Dim oRet As New Retorno With {.mxValido = True}
            Dim oConn As maxConexao = If(oConexao, New maxConexao())
            Try
                Dim cTabela As String = maxConexao.mxTabela(cAlias)
                For Each oRow As DataRow In dtDados.Rows
                    Dim aCampos = (From c As DataColumn In dtDados.Columns Where c.ColumnName.ToUpper <> "SR_RECNO" Select c.ColumnName).ToList
                    Dim aValores = aCampos.Select(Function(c) oRow(c)).ToList
                    Select Case eEvent
                        Case Extensoes.maxKeys.dbEvent.Incluir
                            oRow("SR_RECNO") = oConn.mxComando($"INSERT INTO {cTabela} ({String.Join(",", aCampos)}) VALUES ({String.Join(",", aCampos.Select(Function(c, i) "@p" & i))}) RETURNING SR_RECNO", aValores.ToArray).ExecuteScalar
                        Case Extensoes.maxKeys.dbEvent.Alterar
                            aValores.Add(oRow("SR_RECNO"))
                            oConn.mxComando($"UPDATE {cTabela} SET {String.Join(",", aCampos.Select(Function(c, i) $"{c}=@p{i}"))} WHERE SR_RECNO=@p{aCampos.Count}", aValores.ToArray).ExecuteNonQuery()
                        Case Extensoes.maxKeys.dbEvent.Excluir
                            oConn.mxComando($"DELETE FROM {cTabela} WHERE SR_RECNO=@p0", oRow("SR_RECNO")).ExecuteNonQuery()
                    End Select
                Next
            Catch ex As Exception
                oRet.mxValido = False
                oRet.mxMensagem = ex.Message
            Finally
                If oConexao Is Nothing Then oConn.Dispose()
            End Try
            Return oRet
        End Function

        ' A new row of a table, added to it by Commit.
        Public Class dbAddRow
            Private ReadOnly dtTabela As DataTable
            Public ReadOnly Property mxRow As DataRow

            Public Sub New(dt As DataTable)
                dtTabela = dt
                mxRow = dt.NewRow()
            End Sub

            Public Sub Commit()
                dtTabela.Rows.Add(mxRow)
            End Sub
        End Class
    End Module
End Namespace
