' Code boxes: a code looked up in its module's table MX<module>CFI (mxEditCodigo) or a filter of codes, range or picked list (mxEditCodigo_V2); and their picker.
Imports System.ComponentModel
Imports DevComponents.DotNetBar
Imports maxUtilitarios.Componentes.BancoDados

Public Class mxEditCodigo
    Inherits mxEditBase

    Public Enum editType
        etNumeric
        etText
    End Enum

    Public Enum tipoMascara
        tmNenhum
        tmCFOP
    End Enum

    ''' <summary>
    ''' The width set here is replaced in Aplica by mxLenEdit, which is kept to at least 20.
    ''' </summary>
    Private ReadOnly ed As New TextBox With {.Dock = DockStyle.Left, .Width = 75}
    Private ReadOnly btLista As New Button With {.Dock = DockStyle.Left, .Width = 22, .Text = "...", .TabStop = False, .FlatStyle = FlatStyle.Flat}
    Private ReadOnly btMapa As New Button With {.Dock = DockStyle.Right, .Width = 22, .TabStop = False, .FlatStyle = FlatStyle.Flat, .Visible = False}
    Private ReadOnly lb As New Label With {.Dock = DockStyle.Fill, .AutoEllipsis = True, .TextAlign = ContentAlignment.MiddleLeft}
    ''' <summary>
    ''' _linha is the row found by the last Busca, or Nothing, and mxValorCampo and mxValoresLista
    ''' read it. _mapa is the action run by the map button.
    ''' </summary>
    Private _linha As DataRow, _mapa As Action
    Public Property mxEditType As editType
    Public Property mxLenEdit As Integer = 75
    Public Property mxShowBotaoLista As Boolean = True
    Public Property mxShowBotaoMapa As Boolean
    Public Property mxCharacterCasing As CharacterCasing
    Public Property mxDescricaoVisible As Boolean = True
    Public Property mxDescricaoBackColor As Color = Color.Transparent
    Public Property mxDescricaoForeColor As Color = Color.Empty
    Public Property mxDescricaoFont As Font
    Public Property mxDescricaoBorderStyle As eStyleBorderType
    Public Property mxModuloRelacionado As String = ""
    Public Property mxDescricaoCampo As String = ""
    Public Property mxCampoRetornoLista As String
    Public Property mxFiltroLista As String = ""
    Public Property mxOrderLista As String
    Public Property mxCodigoRelacionado As Boolean = True
    Public Property mxIncluiMascara As Boolean
    Public Property mxTipoMascara As tipoMascara
    Public Property mxSendTab As Boolean = True
    Public Property mxOwner As Control
    Public Property mxGridRelacionado As DataGridView
    Public Property mxDescricaoAux As String
    Public Property mxDescricaoColorScheme As eColorSchemePart
    Public Property mxDescricaoBorderColor As Color

    Public Sub New()
        Controls.Add(lb) : Controls.Add(btMapa) : Controls.Add(btLista)
        SetEdit(ed, False)
        ' For etNumeric, only digits and control keys such as Backspace get through. The mxValue
        ' getter still parses with TryParse and falls back to 0.
        AddHandler ed.KeyPress, Sub(s, e) e.Handled = mxEditType = editType.etNumeric AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar)
        AddHandler ed.KeyDown, Sub(s, e)
                                   ' F4 opens the picker only while the list button is shown.
                                   ' Otherwise F4, like every other key, goes to EnviaTab.
                                   If e.KeyCode = Keys.F4 AndAlso mxShowBotaoLista Then Lista() Else EnviaTab(e, mxSendTab)
                               End Sub
        AddHandler btLista.Click, Sub() Lista()
        AddHandler btMapa.Click, Sub() _mapa?.Invoke()
    End Sub

    Private ReadOnly Property Chave As String
        Get
            ' The key column is mxCampoRetornoLista as resolved by Coluna, falling back to
            ' "CFICOD" plus the upper-cased module, e.g. "cli" gives "CFICODCLI".
            Dim c = Coluna(mxCampoRetornoLista, mxModuloRelacionado)
            Return If(c = "", "CFICOD" & mxModuloRelacionado.ToUpper, c)
        End Get
    End Property

    ' The code: numeric (Decimal, 0 when empty) for etNumeric, else the text (with the mask only when mxIncluiMascara).
    Public Overrides Property mxValue As Object
        Get
            If mxEditType = editType.etNumeric Then
                Dim n As Decimal
                ' For example, " 0012 " gives 12 and "abc" gives 0.
                Return If(Decimal.TryParse(ed.Text.Trim, n), n, 0D)
            End If
            ' Without mxIncluiMascara the dots are dropped, e.g. "5.102" gives "5102".
            Return If(mxIncluiMascara, ed.Text, ed.Text.Replace(".", "")).Trim
        End Get
        Set(value As Object)
            Dim s = Texto(value).Trim
            If mxEditType = editType.etNumeric Then
                Dim n As Decimal
                ' Zero or unparsable input leaves the box empty. Other numbers are written without
                ' decimals, e.g. 12.0 gives "12" and 12.6 gives "13".
                s = If(Decimal.TryParse(s, n) AndAlso n <> 0, n.ToString("0"), "")
            End If
            ' The mask is applied before the lookup. Busca(False) fills in the description without
            ' flagging an unknown code, so loading a value never raises that error.
            ed.Text = s : Formata()
            Busca(False) : Notifica()
        End Set
    End Property

    Public Overrides Property mxText As String
        Get
            ' Returns the raw box text, mask included, unlike mxValue.
            Return ed.Text
        End Get
        Set(value As String)
            mxValue = value
        End Set
    End Property

    Public Property mxDescricao As String
        Get
            Return lb.Text
        End Get
        Set(value As String)
            lb.Text = If(value, "")
        End Set
    End Property

    ' The value of the description column of the code found.
    Public ReadOnly Property mxValorCampo As Object
        Get
            Dim c = Existe(_linha?.Table, Coluna(mxDescricaoCampo, mxModuloRelacionado))
            ' Falls back to the label text when no row was found or the column is absent.
            Return If(c = "", CObj(mxDescricao), _linha(c))
        End Get
    End Property

    ' Any column of the record of the code found (Nothing when none was found).
    Public ReadOnly Property mxValoresLista(cCampo As String) As Object
        Get
            ' cCampo is passed both as given and as resolved by Coluna. An empty result is treated
            ' as no match and gives Nothing.
            Dim c = Existe(_linha?.Table, cCampo, Coluna(cCampo, mxModuloRelacionado))
            Return If(c = "", Nothing, _linha(c))
        End Get
    End Property

    ' The map button runs oAcao.
    Public Sub ChangeMapaToCustom(oImagem As Image, oAcao As Action)
        ' The visibility uses mxShowBotaoMapa at the time of this call. Aplica later also requires
        ' _mapa to be set.
        btMapa.Image = oImagem : _mapa = oAcao : btMapa.Visible = mxShowBotaoMapa
    End Sub

    ' Shows cDescricao; when empty looks the code up again (lValida: flags an unknown code).
    Public Sub SetDescricao(cDescricao As String, Optional lValida As Boolean = True)
        If String.IsNullOrEmpty(cDescricao) Then Busca(lValida) Else mxDescricao = cDescricao
    End Sub

    Public Sub mxFocus()
        ed.Focus()
    End Sub

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        btLista.Enabled = Not mxReadOnly : btLista.Visible = mxShowBotaoLista
        btMapa.Visible = mxShowBotaoMapa AndAlso _mapa IsNot Nothing
        ed.Width = Math.Max(20, mxLenEdit) : ed.CharacterCasing = mxCharacterCasing
        lb.Visible = mxDescricaoVisible : lb.BackColor = mxDescricaoBackColor
        ' The Color.Empty default means the label uses the control's own ForeColor.
        lb.ForeColor = If(mxDescricaoForeColor.IsEmpty, ForeColor, mxDescricaoForeColor)
        If mxDescricaoFont IsNot Nothing Then lb.Font = mxDescricaoFont
        ' Any border style other than None draws a single fixed border.
        lb.BorderStyle = If(mxDescricaoBorderStyle = eStyleBorderType.None, BorderStyle.None, BorderStyle.FixedSingle)
    End Sub

    Protected Overrides Sub Formata()
        Dim d = ed.Text.Replace(".", "")
        ' A CFOP of exactly four digits, with dots ignored, gets a dot after the first digit:
        ' "5102" and "5.102" both give "5.102". Other lengths stay as typed.
        If mxTipoMascara = tipoMascara.tmCFOP AndAlso d.Length = 4 Then ed.Text = d.Substring(0, 1) & "." & d.Substring(1)
    End Sub

    Protected Overrides Sub Confirma()
        Formata()
    End Sub

    Protected Overrides Sub AoValidar()
        Busca(True)
    End Sub

    Private Function Vazio() As Boolean
        ' A numeric code of 0 counts as empty, just as "" does for text.
        Return If(mxEditType = editType.etNumeric, CDec(mxValue) = 0, CStr(mxValue) = "")
    End Function

    ' Looks the code up (value as @p0, plus mxFiltroLista) to show its description; lErro flags an unknown code.
    Private Sub Busca(lErro As Boolean)
        ' Cleared first so that a failed lookup leaves no stale record for mxValorCampo or
        ' mxValoresLista.
        _linha = Nothing
        ' The error is cleared on validation, or when the current error is this control's own
        ' unknown-code message. A programmatic set then removes that stale message without
        ' touching other errors.
        If lErro OrElse mxMsgError = "Código não cadastrado." Then SetErro("")
        ' With no module, or with mxCodigoRelacionado off, the label keeps whatever text it had.
        If Not mxCodigoRelacionado OrElse String.IsNullOrEmpty(mxModuloRelacionado) Then Return
        If Vazio() Then lb.Text = "" : Return
        Dim cErro As String = Nothing
        ' The code is bound as @p0 instead of being written into the SQL, and LIMIT 1 keeps only
        ' the first match.
        Dim dt = Consulta(cErro, $"SELECT * FROM {maxConexao.mxTabela(mxModuloRelacionado)} WHERE {Chave} = @p0{E(mxFiltroLista)} LIMIT 1", mxValue)
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then _linha = dt.Rows(0)
        ' The description column is chosen from mxDescricaoCampo as resolved by Coluna, then
        ' CFIDES plus the module, then CFINOM plus the module. With no row the label is cleared.
        Dim c = Existe(_linha?.Table, Coluna(mxDescricaoCampo, mxModuloRelacionado), "CFIDES" & mxModuloRelacionado, "CFINOM" & mxModuloRelacionado)
        lb.Text = If(c = "", "", Texto(_linha(c)).Trim)
        ' A database error message from Consulta takes precedence over the not-registered message.
        If lErro AndAlso _linha Is Nothing Then SetErro(If(cErro, "Código não cadastrado."))
    End Sub

    Private Sub Lista()
        If mxReadOnly OrElse String.IsNullOrEmpty(mxModuloRelacionado) Then Return
        Using f As New mxPicker(mxModuloRelacionado, Chave, Coluna(mxDescricaoCampo, mxModuloRelacionado), mxFiltroLista, mxOrderLista, False)
            ' The dialog is owned by mxOwner's form when set, else by this control's form. Cancel,
            ' or OK with no value, leaves everything unchanged.
            If f.ShowDialog(If(mxOwner?.FindForm, FindForm)) <> DialogResult.OK OrElse f.Valor Is Nothing Then Return
            ' Going through mxValue applies the mask, looks up the description and notifies.
            mxValue = f.Valor
        End Using
        ed.Focus()
        ConfirmaUsuario()
    End Sub
End Class

' Filter of codes of a module: all ("Todos"), a range (mxText "start|end") or a picked list (mxSelecao); SetFiltraConsulta adds it to mxFiltro.
Public Class mxEditCodigo_V2
    Inherits mxEditBase

    Private ReadOnly ed As New TextBox With {.ReadOnly = True}
    Private ReadOnly bt As New Button With {.Dock = DockStyle.Right, .Width = 22, .Text = "...", .TabStop = False, .FlatStyle = FlatStyle.Flat}
    ''' <summary>
    ''' _ini, _fim and _intervalo hold the range. _base is the filter last given to mxFiltro, and
    ''' _filtro is _base plus the range or list once SetFiltraConsulta has run.
    ''' </summary>
    Private _ini As String = "", _fim As String = "", _intervalo As Boolean, _base, _filtro As String
    Public Property mxModulo As String = ""
    Public Property mxCampoRetornoLista As String
    Public Property mxOrderLista As String
    Public Property mxMascara As String = ""
    Public Property mxPromptChar As Char = "_"c
    Public Property mxShowCheckBoxColumnListaApoio As Boolean = True
    Public Property mxButtonCustomVisible As Boolean
    Public Property mxEnabledIntervalo As Boolean = True
    Public Property mxEnabledSelecao As Boolean = True
    Public Property mxVisivelIntervalo As Boolean = True
    Public Property mxVisivelSelecao As Boolean = True
    Public Property mxOwner As Control
    Public Property mxPermiteEdicao As Boolean
    Public Property mxTextAlign As HorizontalAlignment
    ''' <summary>
    ''' When it holds any code it takes precedence over the range, both in Mostra and in
    ''' SetFiltraConsulta.
    ''' </summary>
    Public ReadOnly Property mxSelecao As New List(Of Object)

    Public Sub New()
        Controls.Add(bt)
        SetEdit(ed)
        AddHandler bt.Click, Sub() Lista()
        AddHandler ed.DoubleClick, Sub() Lista()
        AddHandler ed.KeyDown, Sub(s, e)
                                   ' Enter opens the picker only while the box is read-only, but
                                   ' F4 always does.
                                   If e.KeyCode = Keys.F4 OrElse (e.KeyCode = Keys.Enter AndAlso ed.ReadOnly) Then Lista()
                               End Sub
        Mostra()
    End Sub

    ' "start|end" ("|" for all); set "Todos" or "" for all, "start|end" for a range.
    Public Overrides Property mxText As String
        Get
            ' A picked list is not represented here: both "all" and a list return "|".
            Return If(_intervalo, _ini & "|" & _fim, "|")
        End Get
        Set(value As String)
            Dim s = If(value, "").Trim
            mxSelecao.Clear()
            _intervalo = s.Contains("|")
            ' "10|20" gives the range 10 to 20, and "|20" keeps only the upper bound. Text after a
            ' second "|" is ignored, and text without "|" means all. Any picked list is dropped.
            _ini = If(_intervalo, s.Split("|"c)(0).Trim, "") : _fim = If(_intervalo, s.Split("|"c)(1).Trim, "")
            Mostra() : Notifica()
        End Set
    End Property

    ' A condition on the module's codes; SetFiltraConsulta adds the current range or list to it.
    Public Property mxFiltro As String
        Get
            Return _filtro
        End Get
        Set(value As String)
            ' Setting a filter discards any range or list previously added to _filtro, so
            ' SetFiltraConsulta has to run again afterwards.
            _base = value : _filtro = value
        End Set
    End Property

    Public Sub SetFiltraConsulta()
        Dim c = Chave, cSel = ""
        If mxSelecao.Count > 0 Then
            ' Each picked code is formatted by Literal, e.g. codes 1 and 5 give "<key> IN (…,…)".
            cSel = $"{c} IN ({String.Join(",", mxSelecao.Select(AddressOf Literal))})"
        ElseIf _intervalo Then
            ' Only bounds that are not empty are kept, so _ini "10" with _fim "" gives just "<key>
            ' >= …".
            cSel = String.Join(" AND ", {If(_ini = "", "", $"{c} >= {Literal(_ini)}"), If(_fim = "", "", $"{c} <= {Literal(_fim)}")}.Where(Function(s) s <> ""))
        End If
        ' Each part that is not blank is wrapped in parentheses and joined with AND, e.g. base
        ' "A=1" plus a range gives "(A=1) AND (<range>)". When both are blank the result is "".
        _filtro = String.Join(" AND ", {_base, cSel}.Where(Function(s) Not String.IsNullOrWhiteSpace(s)).Select(Function(s) "(" & s & ")"))
    End Sub

    ' Paint handler for the dialog that holds the box: a frame around it.
    Public Sub mxPaint(sender As Object, e As PaintEventArgs)
        ' Draws only when called for this control's parent, so other controls the handler is
        ' attached to get no frame.
        If Parent IsNot sender Then Return
        ' The frame sits 2 pixels outside the control, in the parent's coordinates.
        Dim r = Bounds : r.Inflate(2, 2)
        e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
    End Sub

    Private ReadOnly Property Chave As String
        Get
            Dim c = Coluna(mxCampoRetornoLista, mxModulo)
            Return If(c = "", "CFICOD" & mxModulo.ToUpper, c)
        End Get
    End Property

    Private Sub Mostra()
        ' For example, a range with an empty start and an end of "20" shows " a 20".
        ed.Text = If(mxSelecao.Count > 0, String.Join(", ", mxSelecao), If(_intervalo, $"{_ini} a {_fim}", "Todos"))
    End Sub

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        ' The box is editable only with mxPermiteEdicao set and the control not read-only.
        ed.ReadOnly = Not mxPermiteEdicao OrElse mxReadOnly : bt.Enabled = Not mxReadOnly : ed.TextAlign = mxTextAlign
    End Sub

    Protected Overrides Sub Confirma()
        ' Typed text is taken only when it contains "|". Anything else stays in the box but leaves
        ' the range unchanged.
        If Not ed.ReadOnly AndAlso ed.Text.Contains("|") Then mxText = ed.Text
    End Sub

    Private Sub Lista()
        If mxReadOnly OrElse String.IsNullOrEmpty(mxModulo) Then Return
        ' lSel allows marking several codes only when selection is both visible and enabled.
        Dim lSel = mxVisivelSelecao AndAlso mxEnabledSelecao, lInt = mxVisivelIntervalo
        ' The picker gets _base, not _filtro, so the list is not narrowed by the current range. It
        ' allows multiple marks when selection is allowed or when the range panel is hidden.
        Using f As New mxPicker(mxModulo, Chave, "", _base, mxOrderLista, lSel OrElse Not lInt)
            f.Marcados.AddRange(mxSelecao)
            f.pnIntervalo.Visible = lInt : f.pnIntervalo.Enabled = mxEnabledIntervalo : f.edDe.Text = _ini : f.edAte.Text = _fim
            If f.ShowDialog(If(mxOwner?.FindForm, FindForm)) <> DialogResult.OK Then Return
            mxSelecao.Clear() : mxSelecao.AddRange(f.Marcados)
            ' The range is kept only when nothing was marked, the range panel is shown and at
            ' least one bound was typed. Marking any code therefore discards the range.
            _intervalo = mxSelecao.Count = 0 AndAlso lInt AndAlso (f.edDe.Text.Trim <> "" OrElse f.edAte.Text.Trim <> "")
            _ini = If(_intervalo, f.edDe.Text.Trim, "") : _fim = If(_intervalo, f.edAte.Text.Trim, "")
        End Using
        Mostra() : Notifica() : ConfirmaUsuario()
    End Sub
End Class

' Picker of a module's codes (code + description), searched in the database; one code, or several marked, and optionally a range (edDe, edAte).
Friend Class mxPicker
    Inherits Form

    Private ReadOnly gr As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Private ReadOnly edBusca As New TextBox With {.Dock = DockStyle.Top}
    Friend ReadOnly pnIntervalo As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .Visible = False}
    Friend ReadOnly edDe As New TextBox With {.Width = 90}, edAte As New TextBox With {.Width = 90}
    Private ReadOnly cTabela, cChave, cDescricao, cFiltro, cOrdem As String, lMulti As Boolean
    ''' <summary>
    ''' Name of the description column chosen by Carrega, which Colunas uses to decide which column
    ''' to show.
    ''' </summary>
    Private _des As String
    ''' <summary>
    ''' Kept across searches, so a new search re-checks codes that were already marked.
    ''' </summary>
    Public ReadOnly Marcados As New List(Of Object)
    Public Valor As Object

    Public Sub New(cMod As String, cCol As String, cDes As String, cFil As String, cOrd As String, lVarios As Boolean)
        cTabela = maxConexao.mxTabela(cMod) : cChave = cCol : cFiltro = cFil : cOrdem = cOrd : lMulti = lVarios
        cDescricao = If(cDes, "")
        If cDescricao = "" Then cDescricao = "CFIDES" & cMod
        Text = "Selecione - " & cTabela
        Size = New Size(520, 420) : StartPosition = FormStartPosition.CenterParent : KeyPreview = True : MinimizeBox = False : MaximizeBox = False
        Dim pnBotoes As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
        Dim btOk As New Button With {.Text = "OK"}, btCancela As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
        pnBotoes.Controls.AddRange({btCancela, btOk})
        pnIntervalo.Controls.AddRange({New Label With {.Text = "De", .AutoSize = True}, edDe, New Label With {.Text = "até", .AutoSize = True}, edAte})
        Controls.AddRange({gr, edBusca, pnIntervalo, pnBotoes})
        CancelButton = btCancela
        AddHandler btOk.Click, Sub() Confirma()
        AddHandler gr.CellDoubleClick, Sub(s, e)
                                           ' A double-click confirms only in single-choice mode.
                                           ' In multi mode it would bypass the marks.
                                           If e.RowIndex >= 0 AndAlso Not lMulti Then Confirma()
                                       End Sub
        ' Commits a checkbox click at once, so CellValueChanged, and with it Marca, runs on the
        ' click and not only when the cell is left.
        AddHandler gr.CurrentCellDirtyStateChanged, Sub() If gr.IsCurrentCellDirty Then gr.CommitEdit(DataGridViewDataErrorContexts.Commit)
        AddHandler gr.CellValueChanged, AddressOf Marca
        AddHandler gr.DataBindingComplete, Sub() Colunas()
        AddHandler edBusca.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : Carrega()
                                    End Sub
        AddHandler KeyDown, Sub(s, e)
                                ' KeyPreview lets the form see Enter first, and it confirms only
                                ' while the grid has focus.
                                If e.KeyCode = Keys.Enter AndAlso gr.Focused Then e.Handled = True : Confirma()
                            End Sub
        AddHandler Shown, Sub() edBusca.Focus()
        Carrega()
    End Sub

    ' Up to 500 records having the search text in any column.
    Private Sub Carrega()
        Dim cBusca = edBusca.Text.Trim, cErro As String = Nothing
        ' The whole row cast to text is matched case-insensitively with ILIKE, and the search is
        ' wrapped in %, so "ana" matches inside any column. WHERE TRUE lets the search be appended
        ' with AND whether or not a filter comes first.
        Dim dt = Consulta(cErro, $"SELECT * FROM {cTabela} t WHERE TRUE{E(cFiltro)}{If(cBusca = "", "", " AND CAST(t AS TEXT) ILIKE @p0")} ORDER BY {If(String.IsNullOrWhiteSpace(cOrdem), cChave, cOrdem)} LIMIT 500",
                          If(cBusca = "", New Object() {}, New Object() {"%" & cBusca & "%"}))
        Dim cCod = Existe(dt, cChave)
        ' When the key column is missing, including when the query failed, the error or "<key>?"
        ' is shown and the grid keeps its previous data.
        If cCod = "" Then MessageBox.Show(Me, If(cErro, cChave & "?"), Text) : Return
        ' The fallback names take three characters from the table name, starting at the third,
        ' e.g. "MXCLICFI" gives CFINOMCLI and then CFIFANCLI.
        Dim cDes = Existe(dt, cDescricao, "CFINOM" & cTabela.Substring(2, 3), "CFIFAN" & cTabela.Substring(2, 3))
        ' SEL becomes column 0 and the key column 1. Marca, Colunas and Confirma rely on these
        ' positions.
        dt.Columns.Add("SEL", GetType(Boolean)).SetOrdinal(0)
        dt.Columns(cCod).SetOrdinal(1)
        For Each r As DataRow In dt.Rows
            ' Codes are compared as strings, so a marked 5 matches a row code "5".
            r("SEL") = Marcados.Any(Function(m) Convert.ToString(m) = Convert.ToString(r(1)))
        Next
        _des = cDes : gr.DataSource = dt
    End Sub

    Private Sub Colunas()
        For Each c As DataGridViewColumn In gr.Columns
            ' Only the SEL column is editable. The visible columns are SEL in multi mode, the code
            ' and the chosen description column.
            c.ReadOnly = c.Index > 0 : c.Visible = (c.Index = 0 AndAlso lMulti) OrElse c.Index = 1 OrElse c.DataPropertyName = _des
            ' Columns are labelled by position, and every column from index 2 on gets "Descrição",
            ' though only the description column is visible.
            c.HeaderText = {"", "Código", "Descrição"}(Math.Min(c.Index, 2))
        Next
        If gr.Columns.Count > 0 Then gr.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.None : gr.Columns(0).Width = 30
    End Sub

    Private Sub Marca(sender As Object, e As DataGridViewCellEventArgs)
        If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then Return
        Dim r = CType(gr.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
        ' Any existing mark for the code is removed first, then added back if the box is checked,
        ' so a code is never listed twice.
        Marcados.RemoveAll(Function(m) Convert.ToString(m) = Convert.ToString(r(1)))
        If CBool(r(0)) Then Marcados.Add(r(1))
    End Sub

    Private Sub Confirma()
        Dim r = TryCast(gr.CurrentRow?.DataBoundItem, DataRowView)
        ' Single-choice mode needs a current row. Multi mode confirms even with nothing marked,
        ' and Valor stays Nothing.
        If Not lMulti AndAlso r Is Nothing Then Return
        If Not lMulti Then Valor = r.Row(1)
        ' Setting DialogResult closes the modal dialog with OK.
        DialogResult = DialogResult.OK
    End Sub
End Class
