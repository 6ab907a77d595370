' An operation of a record screen (include, alter, delete) handed to its consist and save delegates.
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.maxInput
Imports maxUtilitarios.Extensoes

Namespace Global.maxLib

    Public Class maxOperacao

        Public Delegate Function delExecuteOperacao(oOperacao As maxOperacao) As Retorno

        Public Property mxModulo As String
        Public Property mxAlias As String
        Public Property mxEvent As maxKeys.dbEvent
        Public Property mxConexao As maxConexao
        ' The record being written: one row with the table's columns.
        Public Property mxDadosUpd As DataTable
        ' The screen's other tables (items and the like), by table name.
        Public Property mxDataSet As DataSet
        Public Property mxRetorno As New Retorno With {.mxValido = True}
        ' The required fields of the screen, each with the title its message names.
        Public Property mxObrigatorios As New List(Of KeyValuePair(Of String, String))

        Public ReadOnly Property mxGravacao As Boolean
            Get
                Return mxEvent = maxKeys.dbEvent.Incluir OrElse mxEvent = maxKeys.dbEvent.Alterar
            End Get
        End Property

        Public Function mxFieldUpd(cCampo As String) As Object
            Return mxDadosUpd.Rows(0)(cCampo)
        End Function

        Public Function mxFieldValue(cCampo As String) As Object
            Return mxFieldUpd(cCampo)
        End Function

        Public ReadOnly Property mxRecnoUpd As Long
            Get
                Return CLng(maxConv.GetNoEmpty(mxFieldUpd("SR_RECNO"), 0))
            End Get
        End Property

        ' The record (the table of the operation's alias) or another table of the screen; Nothing where there is none.
        Public Function mxTableUpd(cTabela As String) As DataTable
            If maxConexao.mxTabela(cTabela) = maxConexao.mxTabela(mxAlias) Then Return mxDadosUpd
            Return If(mxDataSet IsNot Nothing AndAlso mxDataSet.Tables.Contains(maxConexao.mxTabela(cTabela)), mxDataSet.Tables(maxConexao.mxTabela(cTabela)), Nothing)
        End Function

        Public Function ExisteTabela(cTabela As String) As Boolean
            Return mxTableUpd(cTabela) IsNot Nothing
        End Function

        ' Keeps the record as written (dtDados) as the operation's record, where it was written.
        Public Sub RetValido(dtDados As DataTable)
            If mxRetorno.mxValido AndAlso dtDados?.Rows.Count > 0 Then mxDadosUpd = dtDados
        End Sub

        ' Whether one of the operations ("+" include, "*" alter, "-" delete) is barred by the store's on-line connection; the message says so.
        Public Function OperacaoLojaOnLine(cOperacoes As String) As Boolean
            Dim cOperacao As String = If(mxEvent = maxKeys.dbEvent.Incluir, "+", If(mxEvent = maxKeys.dbEvent.Alterar, "*", If(mxEvent = maxKeys.dbEvent.Excluir, "-", "")))
            If Not maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_ONLINE OrElse cOperacao = "" OrElse Not cOperacoes.Contains(cOperacao) Then Return False
            mxRetorno.mxMensagem = "Operação não permitida com a conexão on-line."
            Return True
        End Function

        ' Whether a required field (of aCampos, or of the screen where Nothing) is empty; the message names it.
        Public Function CampoObrigatorio(aCampos As String()) As Boolean
            For Each oCampo In mxObrigatorios
                If (aCampos Is Nothing OrElse aCampos.Contains(oCampo.Key)) AndAlso maxValid.Empty(mxFieldUpd(oCampo.Key)) Then
                    mxRetorno.mxMensagem = $"Campo obrigatório não informado: {oCampo.Value}."
                    Return True
                End If
            Next
            Return False
        End Function

        ' Whether another record meets the key condition; the message says it is a duplicate.
        Public Function ChaveDuplicada(cWhere As String) As Boolean
            Dim oRecno As Object = If(mxDadosUpd.Columns.Contains("SR_RECNO"), mxDadosUpd.Rows(0)("SR_RECNO"), Nothing)
            If Not mxConexao.mxAcha(mxAlias, $"({cWhere}){If(maxValid.Empty(oRecno), "", " AND SR_RECNO <> " & CLng(oRecno))}") Then Return False
            mxRetorno.mxMensagem = "Registro já cadastrado."
            Return True
        End Function
    End Class
End Namespace
