Imports maxLib
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.maxInput
Imports maxUtilitarios.Extensoes

' The standard record screen: a browse grid filled from the screen's SQL with its IncCampoGrid columns, and a data
' page where the ed* controls (edFIELDALIAS for column CFIFIELDALIAS) edit the current row for Incluir, Alterar,
' Consultar and Excluir. Confirmar runs the consist delegate, then the save delegate, then returns to the grid.
Public Class csPadrao

    ' What the screen shows and reads.
    Public Class mxFormVars
        Public cCaption As String = ""
        Public cSQL As String = ""
        Public cOrder As String = ""
        Public cModulo As String = ""
        Public dsPrincipal As New DataSet
        Public lExcluirCancela As Boolean
        ' True while Confirmar checks the record.
        Public lFormConsistindo As Boolean
    End Class

    Public Event mxFormDefinicoes(sender As Object, e As EventArgs)
    Public Event mxInicializarVariaveis(sender As Object, e As EventArgs)

    Public oFormVars As New mxFormVars
    Public nEvent As maxKeys.dbEvent = maxKeys.dbEvent.Nenhum
    Public mxConn As maxConexao
    ' The record being edited: one row with the table's columns.
    Public tbEdit As DataTable
    Public mxExecuteConsiste As maxOperacao.delExecuteOperacao
    Public mxExecuteGravacao As maxOperacao.delExecuteOperacao
    Public mxFocoInclusao As String
    Public mxFocoAlteracao As String
    Public mxFocoConclusao As String
    Public Property mxCadastros As Boolean
    ' The colours a row of the grid takes, given by the screen.
    Public Property mxFormatRowGrid As csMainControls.FormatRowGrid
    ' Run once the data page of a record is shown.
    Public Property mxSetFocusAfterDisplayed As Action(Of maxKeys.dbEvent)
    ' The data page's title: mxTituloTextoOpcional followed by the record's field mxTituloCampoOpcional.
    Public Property mxTituloCampoOpcional As String
    Public Property mxTituloTextoOpcional As String
    Private _oOperacao As maxOperacao

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected ReadOnly Property dtPrincipal As DataTable
        Get
            Return If(oFormVars.dsPrincipal.Tables.Count > 0, oFormVars.dsPrincipal.Tables(0), Nothing)
        End Get
    End Property

    Private Sub csPadrao_Load(sender As Object, e As EventArgs) Handles Me.Load
        If csMainFuncoes.isDesignMode(DesignMode) Then Return
        mxConn = New maxConexao()
        RaiseEvent mxFormDefinicoes(Me, EventArgs.Empty)
        Text = oFormVars.cCaption
        ExpandablePanel2.TitleText = oFormVars.cCaption
        CarregaGrid()
        MostraGrid()
    End Sub

    Private Sub csPadrao_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        mxConn?.Dispose()
    End Sub

    ' The grid's columns: field, title, widths and alignment of each.
    Public Sub IncCampoGrid(aCampos As csMainControls.sParamCampo())
        For Each oCampo In aCampos
            Dim oCol As New DataGridViewTextBoxColumn With {.Name = oCampo.mxCampo, .DataPropertyName = oCampo.mxCampo, .HeaderText = oCampo.mxTitulo?.Replace(";", vbCrLf),
                                                            .Visible = oCampo.mxVisible.GetValueOrDefault(True)}
            If oCampo.mxWidth > 0 Then oCol.Width = oCampo.mxWidth
            If oCampo.mxMinimumWidth > 0 Then oCol.MinimumWidth = oCampo.mxMinimumWidth
            If oCampo.mxSizeMode <> DataGridViewAutoSizeColumnMode.NotSet Then oCol.AutoSizeMode = oCampo.mxSizeMode
            If oCampo.mxAlinhamento <> DataGridViewContentAlignment.NotSet Then oCol.DefaultCellStyle.Alignment = oCampo.mxAlinhamento
            If Not String.IsNullOrEmpty(oCampo.mxMascara) Then oCol.DefaultCellStyle.Format = oCampo.mxMascara
            grPrincipal.Columns.Add(oCol)
        Next
    End Sub

    ' An option of the screen: enabled and visible as given.
    Public Sub AddKeyModulo(oBotao As Control, lHabilitado As Boolean, lVisivel As Boolean, lParam3 As Boolean, lParam4 As Boolean, lParam5 As Boolean)
        oBotao.Enabled = lHabilitado
        oBotao.Visible = lVisivel
    End Sub

    ' Confirmar runs the standard confirmation.
    Public Sub DefConfirmaClick()
        AddHandler btConfirmar.Click, AddressOf ConfirmaPadrao
    End Sub

    Public Sub CarregaGrid()
        Dim dt As DataTable = If(dtPrincipal, New DataTable(maxConexao.mxTabela(oFormVars.cModulo)))
        mxConn.ExecuteSQL(oFormVars.cSQL & If(String.IsNullOrEmpty(oFormVars.cOrder), "", " ORDER BY " & oFormVars.cOrder), dt)
        If dtPrincipal Is Nothing Then oFormVars.dsPrincipal.Tables.Add(dt)
        grPrincipal.DataSource = dt
    End Sub

    Public Function FieldValueGrid(cCampo As String, Optional nLinha As Integer = -1) As Object
        Dim oRow As DataGridViewRow = If(nLinha < 0, grPrincipal.CurrentRow, grPrincipal.Rows(nLinha))
        If oRow Is Nothing Then Return Nothing
        Return CType(oRow.DataBoundItem, DataRowView).Row(cCampo)
    End Function

    Public Function FieldValueTbEdit(cCampo As String) As Object
        Return tbEdit.Rows(0)(cCampo)
    End Function

    ' Writes a field of the record, and of its field on the data page.
    Public Sub csPadraoGravaCampo(cCampo As String, oValor As Object)
        tbEdit.Rows(0)(cCampo) = If(oValor, DBNull.Value)
        Dim oEdit As Object = CamposEdicao().FirstOrDefault(Function(c) c.Key = cCampo.ToUpper).Value
        If oEdit IsNot Nothing Then oEdit.mxValue = oValor
    End Sub

    ' Whether the grid has no current record (saying so where lMensagem).
    Public Function GridRowNothing(lMensagem As Boolean) As Boolean
        If grPrincipal.CurrentRow IsNot Nothing Then Return False
        If lMensagem Then csMainFuncoesDlg.MsgDlg("Nenhum registro selecionado.")
        Return True
    End Function

    ' A table of the screen's data (oFormVars.dsPrincipal), replacing the one of that name.
    Public Sub AddTableDS(cNome As String, dt As DataTable)
        If oFormVars.dsPrincipal.Tables.Contains(cNome) Then oFormVars.dsPrincipal.Tables.Remove(cNome)
        If dt.DataSet IsNot Nothing Then dt = dt.Copy()
        dt.TableName = cNome
        oFormVars.dsPrincipal.Tables.Add(dt)
    End Sub

    Private Sub grPrincipal_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grPrincipal.CellFormatting
        If mxFormatRowGrid Is Nothing OrElse e.RowIndex < 0 Then Return
        Dim oFormato = mxFormatRowGrid(sender, e)
        If Not oFormato.mxBackColor.IsEmpty Then e.CellStyle.BackColor = oFormato.mxBackColor
        If Not oFormato.mxForeColor.IsEmpty Then e.CellStyle.ForeColor = oFormato.mxForeColor
    End Sub

    Protected Overridable Sub btIncluir_Click(sender As Object, e As EventArgs) Handles btIncluir.Click
        tbEdit = dtPrincipal.Clone()
        maxNet.dbDefaultValues(tbEdit)
        tbEdit.Rows.Add(tbEdit.NewRow())
        AbreRegistro(maxKeys.dbEvent.Incluir)
    End Sub

    Protected Overridable Sub btAlterar_Click(sender As Object, e As EventArgs) Handles btAlterar.Click
        If LeRegistro() Then AbreRegistro(maxKeys.dbEvent.Alterar)
    End Sub

    Protected Overridable Sub btConsultar_Click(sender As Object, e As EventArgs) Handles btConsultar.Click
        If LeRegistro() Then AbreRegistro(maxKeys.dbEvent.Consultar)
    End Sub

    Protected Overridable Sub btExcluir_Click(sender As Object, e As EventArgs) Handles btExcluir.Click
        If LeRegistro() Then AbreRegistro(maxKeys.dbEvent.Excluir)
    End Sub

    Protected Overridable Sub btCancelar_Click(sender As Object, e As EventArgs) Handles btCancelar.Click
        MostraGrid()
    End Sub

    ' Reads the grid's current record again from its table.
    Private Function LeRegistro() As Boolean
        If grPrincipal.CurrentRow Is Nothing Then Return False
        tbEdit = dtPrincipal.Clone()
        mxConn.ExecuteSQL($"SELECT * FROM {maxConexao.mxTabela(oFormVars.cModulo)} WHERE SR_RECNO = @p0", tbEdit, {FieldValueGrid("SR_RECNO")})
        Return tbEdit.Rows.Count > 0
    End Function

    ' The screen's ed* controls, each with the column it edits.
    Protected Function CamposEdicao() As List(Of KeyValuePair(Of String, Control))
        Return csMainControls.mxEditsDaTabela(Me, tbEdit).Select(Function(c) New KeyValuePair(Of String, Control)(c.Value.ToUpper, c.Key)).ToList
    End Function

    Private Sub AbreRegistro(eEvent As maxKeys.dbEvent, Optional lMostra As Boolean = True)
        nEvent = eEvent
        _oOperacao = Nothing
        For Each oCampo In CamposEdicao()
            Dim oEdit As Object = oCampo.Value
            oEdit.mxValue = If(IsDBNull(tbEdit.Rows(0)(oCampo.Key)), Nothing, tbEdit.Rows(0)(oCampo.Key))
            oEdit.mxReadOnly = nEvent = maxKeys.dbEvent.Consultar OrElse nEvent = maxKeys.dbEvent.Excluir
            oEdit.SetErro("")
        Next
        RaiseEvent mxInicializarVariaveis(Me, EventArgs.Empty)
        If Not lMostra Then Return
        ExpandablePanel2.TitleText = If(String.IsNullOrEmpty(mxTituloCampoOpcional), oFormVars.cCaption, mxTituloTextoOpcional & FieldValueTbEdit(mxTituloCampoOpcional))
        btConfirmar.Visible = nEvent <> maxKeys.dbEvent.Consultar
        btConfirmar.Text = If(nEvent = maxKeys.dbEvent.Excluir, "Excluir", "Confirmar")
        TabControl1.SelectedTab = TabItem2
        Dim cFoco As String = If(nEvent = maxKeys.dbEvent.Incluir, mxFocoInclusao, mxFocoAlteracao)
        Dim aFoco = If(String.IsNullOrEmpty(cFoco), Nothing, Controls.Find(cFoco, True))
        If aFoco?.Length > 0 Then aFoco(0).Select()
        mxSetFocusAfterDisplayed?.Invoke(nEvent)
    End Sub

    ' Reads the grid's current record for the operation eEvent; its data page is shown where lMostra.
    Protected Sub SeleOpc(eEvent As maxKeys.dbEvent, lMostra As Boolean, Optional cParam3 As String = "", Optional eParam4 As maxKeys.dbEvent = maxKeys.dbEvent.Nenhum,
                          Optional nParam5 As Integer = 0, Optional lParam6 As Boolean = False)
        If LeRegistro() Then AbreRegistro(eEvent, lMostra)
    End Sub

    Protected Sub MostraGrid()
        nEvent = maxKeys.dbEvent.Nenhum
        TabControl1.SelectedTab = TabItem1
        grPrincipal.Focus()
    End Sub

    ' The operation of the record on the data page (kept until another record is opened).
    Public ReadOnly Property mxOperacao As maxOperacao
        Get
            If _oOperacao Is Nothing Then _oOperacao = CriaOperacao()
            Return _oOperacao
        End Get
    End Property

    ' The operation of the record on the data page, with its required fields (oOperacao brought up to date where given); the
    ' page's fields are written to the record where lCampos.
    Protected Function CriaOperacao(Optional oOperacao As maxOperacao = Nothing, Optional lCampos As Boolean = True) As maxOperacao
        oOperacao = If(oOperacao, New maxOperacao With {.mxEvent = nEvent})
        With oOperacao
            .mxModulo = oFormVars.cModulo : .mxAlias = oFormVars.cModulo : .mxConexao = mxConn : .mxDadosUpd = tbEdit : .mxDataSet = oFormVars.dsPrincipal
            .mxObrigatorios.Clear()
        End With
        For Each oCampo In CamposEdicao()
            Dim oEdit As Object = oCampo.Value
            If lCampos AndAlso nEvent <> maxKeys.dbEvent.Excluir Then tbEdit.Rows(0)(oCampo.Key) = If(oEdit.mxValue, DBNull.Value)
            If oEdit.mxCampoObrigatorio Then
                Dim aRotulo = Controls.Find("lb" & oCampo.Value.Name.Substring(2), True)
                oOperacao.mxObrigatorios.Add(New KeyValuePair(Of String, String)(oCampo.Key, If(aRotulo.Length > 0, aRotulo(0).Text, oCampo.Key)))
            End If
        Next
        Return oOperacao
    End Function

    Private Sub ConfirmaPadrao(sender As Object, e As EventArgs)
        If nEvent = maxKeys.dbEvent.Excluir AndAlso Not csMainFuncoesDlg.ConfMsg("Confirma a exclusão do registro?") Then Return
        Confirma(CriaOperacao())
    End Sub

    ' Whether the record's required fields are filled, for an operation that writes it (the first missing one is told).
    Protected Function ConsisteForm(sender As Object, e As EventArgs) As Boolean
        If Not mxOperacao.mxGravacao OrElse Not CriaOperacao(mxOperacao).CampoObrigatorio(Nothing) Then Return True
        csMainFuncoesDlg.MsgDlg(mxOperacao.mxRetorno.mxMensagem)
        Return False
    End Function

    ' Writes the record for the operation eEvent (through mxOperacao): consist, then save, then back to the grid.
    Protected Sub GravacaoDados(eEvent As maxKeys.dbEvent)
        nEvent = eEvent
        mxOperacao.mxEvent = eEvent
        Confirma(CriaOperacao(mxOperacao))
    End Sub

    ' Whether the record nRecno passes the screen's consist for the operation eEvent (else its message is told).
    Protected Function ExecuteConsiste(nRecno As Long, eEvent As maxKeys.dbEvent) As Boolean
        tbEdit = dtPrincipal.Clone()
        If Not mxConn.ExecuteSQL($"SELECT * FROM {maxConexao.mxTabela(oFormVars.cModulo)} WHERE SR_RECNO = @p0", tbEdit, {nRecno}) Then Return False
        Dim oOperacao As New maxOperacao With {.mxEvent = eEvent}
        Dim oRet As Retorno = If(mxExecuteConsiste Is Nothing, oOperacao.mxRetorno, mxExecuteConsiste(CriaOperacao(oOperacao, False)))
        If Not oRet.mxValido Then csMainFuncoesDlg.MsgDlg(oRet.mxMensagem)
        Return oRet.mxValido
    End Function

    Private Sub Confirma(oOperacao As maxOperacao)
        ' A field its own control refuses (an unknown code, ...) is told with its message, and nothing is written.
        Dim oErro = csMainControls.mxEditsDaTabela(Me, tbEdit).Select(Function(c) c.Key).FirstOrDefault(Function(ed) ed.mxError AndAlso Not ed.mxReadOnly AndAlso ed.Enabled)
        If oErro IsNot Nothing Then csMainFuncoesDlg.MsgDlg(oErro.mxMsgError) : Return
        oFormVars.lFormConsistindo = True
        Dim oRet As Retorno = If(mxExecuteConsiste Is Nothing, oOperacao.mxRetorno, mxExecuteConsiste(oOperacao))
        oFormVars.lFormConsistindo = False
        If oRet.mxValido AndAlso mxExecuteGravacao IsNot Nothing Then oRet = mxExecuteGravacao(oOperacao)
        If Not oRet.mxValido Then
            csMainFuncoesDlg.MsgDlg(oRet.mxMensagem)
            Return
        End If
        CarregaGrid()
        MostraGrid()
    End Sub
End Class
