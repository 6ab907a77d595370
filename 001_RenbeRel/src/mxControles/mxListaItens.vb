' Grids: the program's grid (mxDataGridViewX) and the list of items (mxListaItens): title, tool bar, grid bound to mxDados, selection column with a mark/unmark menu, and an event per action.
Imports System.ComponentModel
Imports maxUtilitarios.Extensoes

Public Class mxDataGridViewX
    Inherits DevComponents.DotNetBar.Controls.DataGridViewX

    Private _fill, _recno As Boolean
    Public Property mxProcessKey As Boolean

    ' The last visible column fills the width (unless another already does).
    Public Property mxLastColFill As Boolean
        Get
            Return _fill
        End Get
        Set(value As Boolean)
            _fill = value : Ajusta()
        End Set
    End Property

    Public Property mxShowSrRecno As Boolean
        Get
            Return _recno
        End Get
        Set(value As Boolean)
            _recno = value : Ajusta()
        End Set
    End Property

    ' The data row of the current grid row (Nothing when none).
    <Browsable(False)> Public ReadOnly Property mxCurrentDataRow As DataRow
        Get
            Return TryCast(CurrentRow?.DataBoundItem, DataRowView)?.Row
        End Get
    End Property

    Public Function mxGetDataCurrentRow() As DataRow
        Return mxCurrentDataRow
    End Function

    Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
        MyBase.OnDataBindingComplete(e)
        Ajusta()
    End Sub

    Friend Sub Ajusta()
        Dim cols = Columns.Cast(Of DataGridViewColumn).ToList
        For Each c In cols.Where(Function(x) String.Equals(x.DataPropertyName, "SR_RECNO", StringComparison.OrdinalIgnoreCase))
            c.Visible = _recno
        Next
        Dim vis = cols.Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList
        If _fill AndAlso vis.Count > 0 AndAlso Not vis.Any(Function(c) c.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill) Then vis.Last.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
End Class

Public Class mxListaItens
    Inherits UserControl

    Public Enum ShowButtons
        None
        btIncluir
        btAlterar
        btExcluir
        btConsultar
        btConfirmar
        btCancelar
    End Enum

    ' A tool bar button whose PerformClick also works while the bar is hidden.
    Public Class Botao
        Inherits DevComponents.DotNetBar.ButtonX
        Public Shadows Sub PerformClick()
            OnClick(EventArgs.Empty)
        End Sub
    End Class

    ' Raised by the buttons and keys (Insert, Enter, Delete, Escape) with mxEvent set; the handler does the work.
    Public Event mxIncluir(sender As Object, e As EventArgs)
    Public Event mxAlterar(sender As Object, e As EventArgs)
    Public Event mxExcluir(sender As Object, e As EventArgs)
    Public Event mxConsultar(sender As Object, e As EventArgs)
    Public Event mxConfirmar(sender As Object, e As EventArgs)
    Public Event mxCancelar(sender As Object, e As EventArgs)

    Public ReadOnly Property mxGrid As New mxDataGridViewX With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .BackgroundColor = Color.White, .BorderStyle = BorderStyle.None}
    Public ReadOnly Property itensPnTitle As New DevComponents.DotNetBar.PanelEx With {.Dock = DockStyle.Top, .Height = 24, .Visible = False}
    Public ReadOnly btItensINC As New Botao With {.Text = "&Incluir"}, btItensALT As New Botao With {.Text = "&Alterar"}, btItensEXC As New Botao With {.Text = "E&xcluir"},
                    btItensCON As New Botao With {.Text = "C&onsultar"}, btItensConfirmar As New Botao With {.Text = "Con&firmar"}, btItensCancelar As New Botao With {.Text = "&Cancelar"}
    Private ReadOnly pnBarra As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .Visible = False}
    Private ReadOnly edPesquisa As New TextBox With {.Width = 160, .Visible = False}
    Private ReadOnly _botoes As Dictionary(Of ShowButtons, Botao)
    Private _dados As DataTable, _campos As New List(Of Object), _selecao As Boolean, _colSel As DataGridViewCheckBoxColumn
    Private _mostra As ShowButtons() = {ShowButtons.btIncluir, ShowButtons.btAlterar, ShowButtons.btExcluir, ShowButtons.btConsultar, ShowButtons.btConfirmar, ShowButtons.btCancelar}
    Private _consulta, _edicao, _permite, _pesquisa As Boolean, _cor As Color
    Public Property mxEvent As maxKeys.dbEvent
    Public Property mxFilterAll As Boolean = True
    Public Property mxTabela As String = ""

    Public Sub New()
        _botoes = New Dictionary(Of ShowButtons, Botao) From {{ShowButtons.btIncluir, btItensINC}, {ShowButtons.btAlterar, btItensALT}, {ShowButtons.btExcluir, btItensEXC},
            {ShowButtons.btConsultar, btItensCON}, {ShowButtons.btConfirmar, btItensConfirmar}, {ShowButtons.btCancelar, btItensCancelar}}
        For Each kv In _botoes
            Dim b = kv.Key
            kv.Value.AutoSize = True
            AddHandler kv.Value.Click, Sub() Executa(b)
            pnBarra.Controls.Add(kv.Value)
        Next
        pnBarra.Controls.Add(edPesquisa)
        itensPnTitle.Style.BackColor1.Color = Color.FromArgb(223, 231, 242)
        itensPnTitle.Style.Alignment = StringAlignment.Center
        Controls.AddRange({mxGrid, pnBarra, itensPnTitle})
        AddHandler mxGrid.KeyDown, AddressOf Tecla
        AddHandler mxGrid.CurrentCellDirtyStateChanged, Sub()
                                                            If mxGrid.IsCurrentCellDirty AndAlso TypeOf mxGrid.CurrentCell Is DataGridViewCheckBoxCell Then mxGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
                                                        End Sub
        AddHandler edPesquisa.TextChanged, Sub() Filtra()
        StateButtons(True)
    End Sub

    ' The table shown; setting it shows it at once.
    <Browsable(False)> Public Property mxDados As DataTable
        Get
            Return _dados
        End Get
        Set(value As DataTable)
            _dados = value : Carregar(Nothing, False)
        End Set
    End Property

    Public Property mxShowButtons As ShowButtons()
        Get
            Return _mostra
        End Get
        Set(value As ShowButtons())
            _mostra = If(value, {}) : StateButtons(Not _edicao)
        End Set
    End Property

    Public Property mxModoConsulta As Boolean
        Get
            Return _consulta
        End Get
        Set(value As Boolean)
            _consulta = value : StateButtons(Not _edicao) : Colunas()
        End Set
    End Property

    ' The grid's data cells can be edited (outside consult mode).
    Public Property mxPermiteEdicao As Boolean
        Get
            Return _permite
        End Get
        Set(value As Boolean)
            _permite = value : Colunas()
        End Set
    End Property

    Public Property mxMultSelecao As Boolean
        Get
            Return mxGrid.MultiSelect
        End Get
        Set(value As Boolean)
            mxGrid.MultiSelect = value
        End Set
    End Property

    Public Property mxLastColFill As Boolean
        Get
            Return mxGrid.mxLastColFill
        End Get
        Set(value As Boolean)
            mxGrid.mxLastColFill = value
        End Set
    End Property

    Public Property mxShowSrRecno As Boolean
        Get
            Return mxGrid.mxShowSrRecno
        End Get
        Set(value As Boolean)
            mxGrid.mxShowSrRecno = value
        End Set
    End Property

    Public Property mxShowToolBar As Boolean
        Get
            Return pnBarra.Visible
        End Get
        Set(value As Boolean)
            pnBarra.Visible = value
        End Set
    End Property

    Public Property mxShowPesquisa As Boolean
        Get
            Return _pesquisa
        End Get
        Set(value As Boolean)
            _pesquisa = value : edPesquisa.Visible = value
        End Set
    End Property

    Public Property mxShowBorder As Boolean
        Get
            Return BorderStyle <> BorderStyle.None
        End Get
        Set(value As Boolean)
            BorderStyle = If(value, BorderStyle.FixedSingle, BorderStyle.None)
        End Set
    End Property

    Public Property mxColorButtons As Color
        Get
            Return _cor
        End Get
        Set(value As Color)
            _cor = value
            For Each b In _botoes.Values
                b.BackColor = If(value.IsEmpty, SystemColors.Control, value)
            Next
        End Set
    End Property

    Public Property mxTitle As String
        Get
            Return itensPnTitle.Text
        End Get
        Set(value As String)
            itensPnTitle.Text = value : itensPnTitle.Visible = Not String.IsNullOrEmpty(value)
        End Set
    End Property

    Public Property mxTitleAlignment As StringAlignment
        Get
            Return itensPnTitle.Style.Alignment
        End Get
        Set(value As StringAlignment)
            itensPnTitle.Style.Alignment = value : itensPnTitle.Invalidate()
        End Set
    End Property

    ' Shows dtDados (or mxDados; or, with neither, the table mxTabela) again, with the columns set by incCampo and the selection column.
    Public Sub Carregar(Optional dtDados As DataTable = Nothing, Optional lFoco As Boolean = True)
        If dtDados IsNot Nothing Then _dados = dtDados
        If _dados Is Nothing AndAlso Not String.IsNullOrWhiteSpace(mxTabela) Then
            Dim cErro As String = Nothing
            _dados = Consulta(cErro, "SELECT * FROM " & maxUtilitarios.Componentes.BancoDados.maxConexao.mxTabela(mxTabela))
        End If
        If _selecao AndAlso _dados IsNot Nothing AndAlso Not _dados.Columns.Contains("SELECAO") Then
            _dados.Columns.Add("SELECAO", GetType(Integer)).DefaultValue = 0
            For Each r As DataRow In _dados.Rows
                r("SELECAO") = 0
            Next
        End If
        mxGrid.DataSource = Nothing
        mxGrid.DataSource = _dados
        Colunas()
        Filtra()
        If lFoco Then SetFocus()
    End Sub

    ' The grid's columns: each given as an object with mxCampo, mxTitulo, mxWidth, mxMinimumWidth, mxAlinhamento, mxMascara, mxBackColorCell,
    ' mxVisible and mxSizeMode (read by name); once given, the other columns are hidden.
    Public Sub incCampo(aCampos As IEnumerable)
        _campos = If(aCampos, {}).Cast(Of Object).ToList
        Colunas()
    End Sub

    Public Sub IncluirColunaSelecao()
        _selecao = True
        IncluirMenuMarcaDesmarca()
        If _dados IsNot Nothing Then Carregar(Nothing, False)
    End Sub

    Public Sub IncluirMenuMarcaDesmarca()
        If mxGrid.ContextMenuStrip IsNot Nothing Then Return
        Dim m As New ContextMenuStrip
        m.Items.Add("Marcar todos", Nothing, Sub() Marca(1))
        m.Items.Add("Desmarcar todos", Nothing, Sub() Marca(0))
        m.Items.Add("Inverter seleção", Nothing, Sub() Marca(-1))
        mxGrid.ContextMenuStrip = m
    End Sub

    Public Sub CurrentRowMarcaDesmarcaSelecao()
        Dim r = mxGrid.mxCurrentDataRow
        If r Is Nothing OrElse Not r.Table.Columns.Contains("SELECAO") Then Return
        mxGrid.EndEdit()
        r("SELECAO") = ValorSel(r.Table, Not Marcado(r("SELECAO")))
    End Sub

    Public Sub SetFocus()
        mxGrid.Focus()
        If mxGrid.CurrentCell Is Nothing AndAlso mxGrid.Rows.Count > 0 Then
            Dim c = mxGrid.Columns.Cast(Of DataGridViewColumn).Where(Function(x) x.Visible).OrderBy(Function(x) x.DisplayIndex).FirstOrDefault
            If c IsNot Nothing Then mxGrid.CurrentCell = mxGrid.Rows(0).Cells(c.Index)
        End If
    End Sub

    ' Browsing (True): include, alter, delete and consult on, confirm and cancel off; editing (False) the other way round.
    Public Sub StateButtons(lNavega As Boolean)
        _edicao = Not lNavega
        For Each kv In _botoes
            Dim lEdita = kv.Key = ShowButtons.btConfirmar OrElse kv.Key = ShowButtons.btCancelar
            kv.Value.Visible = _mostra.Contains(kv.Key) AndAlso (Not _consulta OrElse kv.Key = ShowButtons.btConsultar)
            kv.Value.Enabled = lEdita <> lNavega
        Next
    End Sub

    Private Sub Executa(b As ShowButtons)
        Select Case b
            Case ShowButtons.btIncluir
                mxEvent = maxKeys.dbEvent.Incluir
                If mxPermiteEdicao Then StateButtons(False)
                RaiseEvent mxIncluir(Me, EventArgs.Empty)
            Case ShowButtons.btAlterar
                mxEvent = maxKeys.dbEvent.Alterar
                If mxPermiteEdicao Then StateButtons(False)
                RaiseEvent mxAlterar(Me, EventArgs.Empty)
            Case ShowButtons.btExcluir
                mxEvent = maxKeys.dbEvent.Excluir
                RaiseEvent mxExcluir(Me, EventArgs.Empty)
            Case ShowButtons.btConsultar
                mxEvent = maxKeys.dbEvent.Consultar
                RaiseEvent mxConsultar(Me, EventArgs.Empty)
            Case ShowButtons.btConfirmar
                mxGrid.EndEdit()
                mxEvent = maxKeys.dbEvent.Processar
                RaiseEvent mxConfirmar(Me, EventArgs.Empty)
                StateButtons(True)
            Case ShowButtons.btCancelar
                mxGrid.CancelEdit()
                mxEvent = maxKeys.dbEvent.Cancelar
                RaiseEvent mxCancelar(Me, EventArgs.Empty)
                StateButtons(True)
        End Select
    End Sub

    Private Sub Tecla(sender As Object, e As KeyEventArgs)
        Dim b = ShowButtons.None
        Select Case e.KeyCode
            Case Keys.Insert : b = ShowButtons.btIncluir
            Case Keys.Enter : b = If(_mostra.Contains(ShowButtons.btAlterar) AndAlso Not _consulta, ShowButtons.btAlterar, ShowButtons.btConsultar)
            Case Keys.Delete : b = ShowButtons.btExcluir
            Case Keys.Escape : If _edicao Then b = ShowButtons.btCancelar
        End Select
        If b = ShowButtons.None OrElse Not _mostra.Contains(b) OrElse Not _botoes(b).Enabled OrElse (_consulta AndAlso b <> ShowButtons.btConsultar) Then Return
        e.Handled = True
        Executa(b)
    End Sub

    Private Sub Colunas()
        If mxGrid.DataSource Is Nothing Then Return
        If _selecao Then ColunaSelecao()
        Dim dados = mxGrid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.IsDataBound).ToList
        For Each c In dados
            If c.Name = c.Name.ToLower Then c.Name = c.Name.ToUpper
            c.ReadOnly = c IsNot _colSel AndAlso (_consulta OrElse Not _permite OrElse String.Equals(c.DataPropertyName, "SR_RECNO", StringComparison.OrdinalIgnoreCase))
            If _campos.Count > 0 AndAlso c IsNot _colSel Then c.Visible = False
        Next
        Dim n = If(_colSel IsNot Nothing, 1, 0)
        For Each p In _campos
            Dim c = dados.FirstOrDefault(Function(x) String.Equals(x.DataPropertyName, Texto(Membro(p, "mxCampo")), StringComparison.OrdinalIgnoreCase))
            If c Is Nothing Then Continue For
            Dim v = Membro(p, "mxVisible")
            c.Visible = v Is Nothing OrElse CBool(v)
            c.HeaderText = If(Texto(Membro(p, "mxTitulo")), c.HeaderText)
            If Numero(Membro(p, "mxWidth")) > 0 Then c.Width = Numero(Membro(p, "mxWidth"))
            If Numero(Membro(p, "mxMinimumWidth")) > 0 Then c.MinimumWidth = Numero(Membro(p, "mxMinimumWidth"))
            If Numero(Membro(p, "mxAlinhamento")) > 0 Then c.DefaultCellStyle.Alignment = CType(Numero(Membro(p, "mxAlinhamento")), DataGridViewContentAlignment)
            If Numero(Membro(p, "mxSizeMode")) > 0 Then c.AutoSizeMode = CType(Numero(Membro(p, "mxSizeMode")), DataGridViewAutoSizeColumnMode)
            If Texto(Membro(p, "mxMascara")) <> "" Then c.DefaultCellStyle.Format = Texto(Membro(p, "mxMascara"))
            If TypeOf Membro(p, "mxBackColorCell") Is Color AndAlso Not CType(Membro(p, "mxBackColorCell"), Color).IsEmpty Then c.DefaultCellStyle.BackColor = CType(Membro(p, "mxBackColorCell"), Color)
            c.DisplayIndex = Math.Min(n, mxGrid.Columns.Count - 1) : n += 1
        Next
        mxGrid.Ajusta()
    End Sub

    Private Sub ColunaSelecao()
        Dim dc = _dados.Columns("SELECAO")
        For Each c In mxGrid.Columns.Cast(Of DataGridViewColumn).Where(Function(x) x IsNot _colSel AndAlso String.Equals(x.DataPropertyName, "SELECAO", StringComparison.OrdinalIgnoreCase)).ToList
            mxGrid.Columns.Remove(c)
        Next
        If _colSel Is Nothing Then
            _colSel = New DataGridViewCheckBoxColumn With {.Name = "SELECAO", .HeaderText = "", .Width = 30, .AutoSizeMode = DataGridViewAutoSizeColumnMode.None}
            mxGrid.Columns.Insert(0, _colSel)
        End If
        _colSel.DataPropertyName = dc.ColumnName
        _colSel.TrueValue = ValorSel(_dados, True) : _colSel.FalseValue = ValorSel(_dados, False)
        _colSel.DisplayIndex = 0 : _colSel.ReadOnly = False
    End Sub

    ' Marks (1), unmarks (0) or inverts (-1) the rows shown.
    Private Sub Marca(n As Integer)
        If _dados Is Nothing OrElse Not _dados.Columns.Contains("SELECAO") Then Return
        mxGrid.EndEdit()
        For Each r As DataRowView In _dados.DefaultView
            r("SELECAO") = ValorSel(_dados, If(n < 0, Not Marcado(r("SELECAO")), n = 1))
        Next
    End Sub

    Private Shared Function ValorSel(dt As DataTable, lMarca As Boolean) As Object
        Dim t = dt.Columns("SELECAO").DataType
        If t Is GetType(Boolean) Then Return lMarca
        If t Is GetType(String) Then Return If(lMarca, "S", "N")
        Return Convert.ChangeType(If(lMarca, 1, 0), t)
    End Function

    Private Shared Function Marcado(v As Object) As Boolean
        If v Is Nothing OrElse IsDBNull(v) Then Return False
        If TypeOf v Is Boolean Then Return CBool(v)
        If TypeOf v Is String Then Return {"S", "1", "T"}.Contains(CStr(v).Trim.ToUpper)
        Return Convert.ToDecimal(v) <> 0
    End Function

    ' Filters the rows shown by the search text (all text of the row, or the current column's when not mxFilterAll).
    Private Sub Filtra()
        If _dados Is Nothing OrElse Not _pesquisa Then Return
        Dim t = edPesquisa.Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        Dim cols = _dados.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)
        Dim atual = mxGrid.CurrentCell?.OwningColumn?.DataPropertyName
        If Not mxFilterAll AndAlso Not String.IsNullOrEmpty(atual) Then cols = {atual}
        _dados.DefaultView.RowFilter = If(t = "", "", String.Join(" OR ", cols.Select(Function(c) $"CONVERT([{c}], 'System.String') LIKE '%{t}%'")))
    End Sub

    Private Shared Function Membro(o As Object, cNome As String) As Object
        If o Is Nothing Then Return Nothing
        Dim p = o.GetType.GetProperty(cNome)
        If p IsNot Nothing Then Return p.GetValue(o)
        Return o.GetType.GetField(cNome)?.GetValue(o)
    End Function

    Private Shared Function Texto(v As Object) As String
        Return If(v Is Nothing OrElse IsDBNull(v), Nothing, Convert.ToString(v))
    End Function

    Private Shared Function Numero(v As Object) As Integer
        Try
            Return If(v Is Nothing, 0, Convert.ToInt32(v))
        Catch
            Return 0
        End Try
    End Function
End Class
