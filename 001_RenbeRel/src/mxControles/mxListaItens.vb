' Grids: mxDataGridViewX and the list of items (title, tool bar, grid bound to mxDados, selection column and menu, an event per action).
Imports System.ComponentModel
Imports DevComponents.DotNetBar
Imports maxUtilitarios.Extensoes

Public Class mxDataGridViewX
    Inherits DevComponents.DotNetBar.Controls.DataGridViewX

    Public Property mxProcessKey As Boolean
    ' The last visible column fills the width (unless another already does).
    Public Property mxLastColFill As Boolean
    Public Property mxShowSrRecno As Boolean

    ' The last visible column fills the width (unless another already does).
    ' The data row of the current grid row (Nothing when none).
    Public ReadOnly Property mxCurrentDataRow As DataRow
        Get
            ' The null-conditionals and TryCast make this Nothing when there is no current row or
            ' when the row's bound item is not a DataRowView, such as a grid bound to a list of
            ' objects.
            Return TryCast(CurrentRow?.DataBoundItem, DataRowView)?.Row
        End Get
    End Property

    Public Function mxGetDataCurrentRow() As DataRow
        Return mxCurrentDataRow
    End Function

    Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
        MyBase.OnDataBindingComplete(e)
        ' Runs after the base call, so the columns the binding has just made are there to adjust.
        Ajusta()
    End Sub

    Friend Sub Ajusta()
        Dim cols = Columns.Cast(Of DataGridViewColumn).ToList
        ' Matching is by DataPropertyName ignoring case, so a field named sr_recno is hidden as
        ' well.
        For Each c In cols.Where(Function(x) String.Equals(x.DataPropertyName, "SR_RECNO", StringComparison.OrdinalIgnoreCase))
            c.Visible = mxShowSrRecno
        Next
        ' Sorting by DisplayIndex makes Last the column furthest right on screen, not the last in
        ' the collection: with A at display 2, B at 0 and C at 1, A is the one made to fill.
        Dim vis = cols.Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList
        ' The Any check means a second call adds no second fill column, and a column already set
        ' to Fill by a spec or by hand is left as the only one.
        If mxLastColFill AndAlso vis.Count > 0 AndAlso Not vis.Any(Function(c) c.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill) Then vis.Last.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
End Class

''' <summary>
''' The user control stacks a title panel, a button bar and the grid, and turns buttons and keys
''' into the mx events.
''' </summary>
Public Class mxListaItens
    Inherits UserControl

    ''' <summary>
    ''' The order matters: Executa indexes arrays by these values, and its test b &gt;= btConfirmar
    ''' relies on Confirmar and Cancelar being the last two.
    ''' </summary>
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
        Inherits ButtonX
        ''' <summary>
        ''' Shadows hides ButtonX.PerformClick instead of overriding it, so a call made through a
        ''' ButtonX-typed reference still reaches the base method.
        ''' </summary>
        Public Shadows Sub PerformClick()
            OnClick(EventArgs.Empty)
        End Sub
    End Class

    ' Raised by the buttons and keys (Insert, Enter, Delete, Escape) with mxEvent set; the handler does the work.
    Public Event mxIncluir As EventHandler
    Public Event mxAlterar As EventHandler
    Public Event mxExcluir As EventHandler
    Public Event mxConsultar As EventHandler
    Public Event mxConfirmar As EventHandler
    Public Event mxCancelar As EventHandler

    ''' <summary>
    ''' Users cannot add or delete rows in the grid itself, and Aplica later replaces MultiSelect
    ''' with mxMultSelecao.
    ''' </summary>
    Public ReadOnly Property mxGrid As New mxDataGridViewX With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .BackgroundColor = Color.White, .BorderStyle = BorderStyle.None}
    Public ReadOnly Property itensPnTitle As New PanelEx With {.Dock = DockStyle.Top, .Height = 24, .Visible = False}
    Public ReadOnly btItensINC As New Botao With {.Text = "&Incluir"}, btItensALT As New Botao With {.Text = "&Alterar"}, btItensEXC As New Botao With {.Text = "E&xcluir"},
                    btItensCON As New Botao With {.Text = "C&onsultar"}, btItensConfirmar As New Botao With {.Text = "Con&firmar"}, btItensCancelar As New Botao With {.Text = "&Cancelar"}
    Private ReadOnly pnBarra As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .Visible = False}
    ''' <summary>
    ''' Filled in New, so its insertion order is also the order in which the buttons are added to
    ''' the bar.
    ''' </summary>
    Private ReadOnly _botoes As Dictionary(Of ShowButtons, Botao)
    ''' <summary>
    ''' _campos holds the column specs from incCampo, _selecao asks for the check box column, and
    ''' _colSel is that column once ColunaSelecao has made it.
    ''' </summary>
    Private _dados As DataTable, _campos As New List(Of Object), _selecao As Boolean, _colSel As DataGridViewCheckBoxColumn
    ''' <summary>
    ''' True from an Incluir or Alterar that switches to editing until Confirmar or Cancelar; Escape
    ''' acts only while it is set.
    ''' </summary>
    Private _edicao As Boolean
    ' The format and title a bound column had when the grid dropped it, by its field: the screen's, given again to the column made anew.
    Private ReadOnly _ajustes As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' Set by Executa just before the event is raised, so a handler shared by several events can
    ''' tell which action it was.
    ''' </summary>
    Public Property mxEvent As maxKeys.dbEvent
    Public Property mxFilterAll As Boolean
    Public Property mxTabela As String = ""
    ' Look and behaviour, applied when the list is created and on Carregar.
    Public Property mxShowButtons As ShowButtons() = {ShowButtons.btIncluir, ShowButtons.btAlterar, ShowButtons.btExcluir, ShowButtons.btConsultar, ShowButtons.btConfirmar, ShowButtons.btCancelar}
    Public Property mxModoConsulta As Boolean
    Public Property mxPermiteEdicao As Boolean ' the grid's data cells can be edited
    Public Property mxMultSelecao As Boolean
    Public Property mxLastColFill As Boolean
    Public Property mxShowSrRecno As Boolean
    Public Property mxShowToolBar As Boolean
    Public Property mxShowPesquisa As Boolean ' kept: no search box
    ' Given as the list is made: a border given once the window exists would make it again (under Mono, a window with no contents).
    Public Property mxShowBorder As Boolean
        Get
            Return BorderStyle <> BorderStyle.None
        End Get
        Set(value As Boolean)
            BorderStyle = If(value, BorderStyle.FixedSingle, BorderStyle.None)
        End Set
    End Property
    Public Property mxColorButtons As Color
    Public Property mxTitle As String = ""
    Public Property mxTitleAlignment As StringAlignment = StringAlignment.Center

    Public Sub New()
        _botoes = New Dictionary(Of ShowButtons, Botao) From {{ShowButtons.btIncluir, btItensINC}, {ShowButtons.btAlterar, btItensALT}, {ShowButtons.btExcluir, btItensEXC},
            {ShowButtons.btConsultar, btItensCON}, {ShowButtons.btConfirmar, btItensConfirmar}, {ShowButtons.btCancelar, btItensCancelar}}
        For Each kv In _botoes
            ' Copying the key into a local keeps each lambda tied to its own button.
            Dim b = kv.Key
            kv.Value.AutoSize = True
            ' Clicks, PerformClick and the keys handled in Tecla all end in Executa.
            AddHandler kv.Value.Click, Sub() Executa(b)
            pnBarra.Controls.Add(kv.Value)
        Next
        itensPnTitle.Style.BackColor1.Color = Color.FromArgb(223, 231, 242)
        ' Docking is applied from the end of the collection, so the title takes the top edge
        ' first, the bar sits under it and the grid fills the rest.
        Controls.AddRange({mxGrid, pnBarra, itensPnTitle})
        AddHandler mxGrid.KeyDown, AddressOf Tecla
        ' The grid makes its columns again when it binds anew (as when first shown): they take their settings again.
        AddHandler mxGrid.DataBindingComplete, Sub() If _campos.Count > 0 Then Colunas()
        ' Columns with no DataPropertyName, such as the unbound selection column, are not
        ' recorded.
        AddHandler mxGrid.ColumnRemoved, Sub(o, e) If e.Column.DataPropertyName <> "" Then _ajustes(e.Column.DataPropertyName) = {e.Column.DefaultCellStyle.Format, e.Column.HeaderText}
        StateButtons(True)
    End Sub

    ' The table shown; setting it shows it at once.
    <Browsable(False)> Public Property mxDados As DataTable
        Get
            Return _dados
        End Get
        Set(value As DataTable)
            ' The table is shown without moving focus to the grid.
            _dados = value : Carregar(Nothing, False)
        End Set
    End Property

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Applies the properties set in the designer or before the control is first shown.
        Aplica()
    End Sub

    Private Sub Aplica()
        mxGrid.MultiSelect = mxMultSelecao : mxGrid.mxLastColFill = mxLastColFill : mxGrid.mxShowSrRecno = mxShowSrRecno
        pnBarra.Visible = mxShowToolBar
        For Each b In _botoes.Values
            ' An unset mxColorButtons is Color.Empty, which gives the system control colour.
            b.BackColor = If(mxColorButtons.IsEmpty, SystemColors.Control, mxColorButtons)
        Next
        itensPnTitle.Text = mxTitle : itensPnTitle.Visible = Not String.IsNullOrEmpty(mxTitle) : itensPnTitle.Style.Alignment = mxTitleAlignment
        ' Reapplies the current mode, so button visibility follows mxShowButtons or mxModoConsulta
        ' when they are set after construction.
        StateButtons(Not _edicao)
    End Sub

    ' Shows dtDados (or mxDados; or, with neither, the table mxTabela) again, with the columns set by incCampo and the selection column.
    Public Sub Carregar(Optional dtDados As DataTable = Nothing, Optional lFoco As Boolean = True)
        If dtDados IsNot Nothing Then _dados = dtDados
        ' The table is queried only while _dados is Nothing, so later calls reuse the loaded rows.
        If _dados Is Nothing AndAlso Not String.IsNullOrWhiteSpace(mxTabela) Then
            Dim cErro As String = Nothing
            _dados = Consulta(cErro, "SELECT * FROM " & maxUtilitarios.Componentes.BancoDados.maxConexao.mxTabela(mxTabela))
        End If
        If _selecao AndAlso _dados IsNot Nothing AndAlso Not _dados.Columns.Contains("SELECAO") Then
            ' The new default applies only to rows added later; rows already in the table are
            ' given 0 by the loop.
            _dados.Columns.Add("SELECAO", GetType(Integer)).DefaultValue = 0
            For Each r As DataRow In _dados.Rows
                r("SELECAO") = 0
            Next
        End If
        Aplica()
        ' Clearing the source first makes the grid bind again even for the same table, which
        ' rebuilds its columns.
        mxGrid.DataSource = Nothing
        mxGrid.DataSource = _dados
        ' Called here as well because the DataBindingComplete handler only calls Colunas when
        ' specs exist.
        Colunas()
        Sincroniza()
        If lFoco Then SetFocus()
    End Sub

    ' The grid's columns: each given as an object with mxCampo, mxTitulo, mxWidth, mxMinimumWidth, mxAlinhamento, mxMascara, mxBackColorCell,
    ' mxVisible and mxSizeMode (read by name); once given, the other columns are hidden.
    Public Sub incCampo(aCampos As IEnumerable)
        ' Nothing gives an empty list, after which Colunas no longer hides columns.
        _campos = If(aCampos, {}).Cast(Of Object).ToList
        Colunas()
    End Sub

    Public Sub IncluirColunaSelecao()
        _selecao = True
        IncluirMenuMarcaDesmarca()
        ' Reloading is what adds the SELECAO column to a table that is already shown.
        If _dados IsNot Nothing Then Carregar(Nothing, False)
    End Sub

    Public Sub IncluirMenuMarcaDesmarca()
        ' Any menu already on the grid, even one set elsewhere, is kept as it is.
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
        ' Commits a pending cell edit before the row is changed underneath it.
        mxGrid.EndEdit()
        r("SELECAO") = ValorSel(r.Table, Not Marcado(r("SELECAO")))
        Sincroniza()
    End Sub

    Public Sub SetFocus()
        mxGrid.Focus()
        ' A hidden column cannot be made current, so the first visible column in display order is
        ' used.
        If mxGrid.CurrentCell Is Nothing AndAlso mxGrid.Rows.Count > 0 Then
            Dim c = mxGrid.Columns.Cast(Of DataGridViewColumn).Where(Function(x) x.Visible).OrderBy(Function(x) x.DisplayIndex).FirstOrDefault
            If c IsNot Nothing Then mxGrid.CurrentCell = mxGrid.Rows(0).Cells(c.Index)
        End If
    End Sub

    ' Browsing (True): confirm and cancel off, the others on; editing (False) the other way round.
    Public Sub StateButtons(lNavega As Boolean)
        _edicao = Not lNavega
        For Each kv In _botoes
            ' In browsing mode (lNavega True), Confirmar has lEdita True and gets Enabled = True
            ' <> True = False, while Incluir gets False <> True = True.
            Dim lEdita = kv.Key = ShowButtons.btConfirmar OrElse kv.Key = ShowButtons.btCancelar
            ' In query mode only Consultar can be visible.
            kv.Value.Visible = mxShowButtons.Contains(kv.Key) AndAlso (Not mxModoConsulta OrElse kv.Key = ShowButtons.btConsultar)
            kv.Value.Enabled = lEdita <> lNavega
        Next
    End Sub

    Private Sub Executa(b As ShowButtons)
        If b = ShowButtons.btConfirmar Then mxGrid.EndEdit()
        If b = ShowButtons.btCancelar Then mxGrid.CancelEdit()
        ' The array follows the enum order, for example btConfirmar (5) gives dbEvent.Processar
        ' and None (0) gives Nenhum.
        mxEvent = {maxKeys.dbEvent.Nenhum, maxKeys.dbEvent.Incluir, maxKeys.dbEvent.Alterar, maxKeys.dbEvent.Excluir, maxKeys.dbEvent.Consultar, maxKeys.dbEvent.Processar, maxKeys.dbEvent.Cancelar}(b)
        If mxPermiteEdicao AndAlso (b = ShowButtons.btIncluir OrElse b = ShowButtons.btAlterar) Then StateButtons(False)
        ' An editable list drops its current row itself; the handler then sees the list without it.
        If mxPermiteEdicao AndAlso b = ShowButtons.btExcluir AndAlso mxGrid.mxCurrentDataRow IsNot Nothing Then _dados.Rows.Remove(mxGrid.mxCurrentDataRow)
        ' VB keeps each event's delegate in a hidden field named with an Event suffix; ev is
        ' Nothing when no handler is attached, and index 0 stands for None.
        Dim ev = {Nothing, mxIncluirEvent, mxAlterarEvent, mxExcluirEvent, mxConsultarEvent, mxConfirmarEvent, mxCancelarEvent}(b)
        ev?.Invoke(Me, EventArgs.Empty)
        ' The state returns to browsing only after the handler, which still sees _edicao set.
        If b >= ShowButtons.btConfirmar Then StateButtons(True)
    End Sub

    Private Sub Tecla(sender As Object, e As KeyEventArgs)
        Dim b = ShowButtons.None
        Select Case e.KeyCode
            Case Keys.Insert : b = ShowButtons.btIncluir
            ' Enter edits when Alterar is shown and query mode is off, and otherwise consults.
            Case Keys.Enter : b = If(mxShowButtons.Contains(ShowButtons.btAlterar) AndAlso Not mxModoConsulta, ShowButtons.btAlterar, ShowButtons.btConsultar)
            Case Keys.Delete : b = ShowButtons.btExcluir
            Case Keys.Escape : If _edicao Then b = ShowButtons.btCancelar
        End Select
        ' Keys follow the same rules as the buttons: shown, enabled and allowed in query mode;
        ' e.Handled is set only when an action runs, so other keys still reach the grid.
        If b = ShowButtons.None OrElse Not mxShowButtons.Contains(b) OrElse Not _botoes(b).Enabled OrElse (mxModoConsulta AndAlso b <> ShowButtons.btConsultar) Then Return
        e.Handled = True
        Executa(b)
    End Sub

    Private Sub Colunas()
        If mxGrid.DataSource Is Nothing Then Return
        ' The selection column is set up before the bound columns are read, so the bound SELECAO
        ' copy is already removed.
        If _selecao Then ColunaSelecao()
        Dim dados = mxGrid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.IsDataBound).ToList
        For Each c In dados
            ' An all-lowercase name such as nome becomes NOME, while a mixed name such as Nome
            ' stays as it is.
            If c.Name = c.Name.ToLower Then c.Name = c.Name.ToUpper
            ' SR_RECNO stays read-only even when editing is allowed.
            c.ReadOnly = c IsNot _colSel AndAlso (mxModoConsulta OrElse Not mxPermiteEdicao OrElse String.Equals(c.DataPropertyName, "SR_RECNO", StringComparison.OrdinalIgnoreCase))
            If _campos.Count > 0 AndAlso c IsNot _colSel Then c.Visible = False
        Next
        ' Numbering starts at 1 when the selection column exists, which keeps the check box first.
        Dim n = If(_colSel IsNot Nothing, 1, 0)
        For Each p In _campos
            Dim m = Function(cNome As String) Membro(p, cNome), num = Function(cNome As String) Numero(Membro(p, cNome))
            ' A spec whose mxCampo matches no bound field, ignoring case, is skipped.
            Dim c = dados.FirstOrDefault(Function(x) String.Equals(x.DataPropertyName, Texto(m("mxCampo")), StringComparison.OrdinalIgnoreCase))
            If c Is Nothing Then Continue For
            ' A spec with no mxVisible member leaves the column visible.
            c.Visible = m("mxVisible") Is Nothing OrElse CBool(m("mxVisible"))
            If m("mxTitulo") IsNot Nothing Then c.HeaderText = Texto(m("mxTitulo"))
            ' Numero returns 0 for a missing or non-numeric member, so 0 leaves the grid's own
            ' value.
            If num("mxWidth") > 0 Then c.Width = num("mxWidth")
            If num("mxMinimumWidth") > 0 Then c.MinimumWidth = num("mxMinimumWidth")
            If num("mxAlinhamento") > 0 Then c.DefaultCellStyle.Alignment = CType(num("mxAlinhamento"), DataGridViewContentAlignment)
            If num("mxSizeMode") > 0 Then c.AutoSizeMode = CType(num("mxSizeMode"), DataGridViewAutoSizeColumnMode)
            If Texto(m("mxMascara")) <> "" Then c.DefaultCellStyle.Format = Texto(m("mxMascara"))
            If TypeOf m("mxBackColorCell") Is Color AndAlso Not CType(m("mxBackColorCell"), Color).IsEmpty Then c.DefaultCellStyle.BackColor = CType(m("mxBackColorCell"), Color)
            ' Display order follows the order of the specs, and Math.Min keeps the index inside
            ' the column count.
            c.DisplayIndex = Math.Min(n, mxGrid.Columns.Count - 1) : n += 1
        Next
        ' Runs after the specs, so a format or title saved when a column was dropped wins over
        ' mxMascara and mxTitulo.
        For Each c In dados.Where(Function(x) _ajustes.ContainsKey(x.DataPropertyName))
            c.DefaultCellStyle.Format = _ajustes(c.DataPropertyName)(0) : c.HeaderText = _ajustes(c.DataPropertyName)(1)
        Next
        mxGrid.Ajusta()
    End Sub

    ' The selection column: an unbound check box copied from the row's SELECAO (Mono maps no TrueValue for numbers).
    Private Sub ColunaSelecao()
        ' Removing the bound SELECAO columns leaves only the check box, and each removal is
        ' recorded by the ColumnRemoved handler.
        For Each c In mxGrid.Columns.Cast(Of DataGridViewColumn).Where(Function(x) x IsNot _colSel AndAlso String.Equals(x.DataPropertyName, "SELECAO", StringComparison.OrdinalIgnoreCase)).ToList
            mxGrid.Columns.Remove(c)
        Next
        If _colSel IsNot Nothing Then Return
        ' The column is ReadOnly so a click does not change the cell itself; the CellClick handler
        ' changes the data row and Sincroniza redraws it.
        _colSel = New DataGridViewCheckBoxColumn With {.Name = "SELECAO", .HeaderText = "", .Width = 30, .AutoSizeMode = DataGridViewAutoSizeColumnMode.None, .ReadOnly = True}
        mxGrid.Columns.Insert(0, _colSel)
        ' These handlers are attached once because _colSel is created only once.
        AddHandler mxGrid.DataBindingComplete, Sub() Sincroniza()
        AddHandler mxGrid.CellClick, Sub(s, e)
                                         If e.RowIndex >= 0 AndAlso e.ColumnIndex = _colSel.Index Then CurrentRowMarcaDesmarcaSelecao()
                                     End Sub
    End Sub

    Private Sub Sincroniza()
        ' Nothing to do before the selection column has been made and added to the grid.
        If _colSel Is Nothing OrElse _colSel.DataGridView Is Nothing Then Return
        For Each r As DataGridViewRow In mxGrid.Rows
            r.Cells(_colSel.Index).Value = Marcado(TryCast(r.DataBoundItem, DataRowView)?("SELECAO"))
        Next
    End Sub

    ' Marks (1), unmarks (0) or inverts (-1) the rows shown.
    Private Sub Marca(n As Integer)
        If _dados Is Nothing OrElse Not _dados.Columns.Contains("SELECAO") Then Return
        mxGrid.EndEdit()
        ' Walks DefaultView, so a filter limits the change to the rows currently shown.
        For Each r As DataRowView In _dados.DefaultView
            ' With n = -1 each row is inverted on its own: a marked row becomes unmarked and an
            ' unmarked row becomes marked.
            r("SELECAO") = ValorSel(_dados, If(n < 0, Not Marcado(r("SELECAO")), n = 1))
        Next
        Sincroniza()
    End Sub

    Private Shared Function ValorSel(dt As DataTable, lMarca As Boolean) As Object
        Dim t = dt.Columns("SELECAO").DataType
        If t Is GetType(Boolean) Then Return lMarca
        If t Is GetType(String) Then Return If(lMarca, "S", "N")
        ' For any other type, 1 or 0 is converted to it, for example an Int16 column gets a Short
        ' 1.
        Return Convert.ChangeType(If(lMarca, 1, 0), t)
    End Function

    Private Shared Function Marcado(v As Object) As Boolean
        If v Is Nothing OrElse IsDBNull(v) Then Return False
        If TypeOf v Is Boolean Then Return CBool(v)
        ' The strings S, 1 and T count as marked, ignoring case and spaces; N or any other text
        ' counts as unmarked.
        If TypeOf v Is String Then Return {"S", "1", "T"}.Contains(CStr(v).Trim.ToUpper)
        ' Any other value counts as marked when it is not zero.
        Return Convert.ToDecimal(v) <> 0
    End Function

    Private Shared Function Membro(o As Object, cNome As String) As Object
        If o Is Nothing Then Return Nothing
        ' A public property is looked up first, then a public field, so anonymous types and plain
        ' classes both work as specs.
        Dim p = o.GetType.GetProperty(cNome)
        If p IsNot Nothing Then Return p.GetValue(o)
        Return o.GetType.GetField(cNome)?.GetValue(o)
    End Function

    Private Shared Function Numero(v As Object) As Integer
        Try
            Return If(v Is Nothing, 0, Convert.ToInt32(v))
        Catch
            ' A value that cannot be converted counts as 0, which Colunas treats as not given.
            Return 0
        End Try
    End Function
End Class
