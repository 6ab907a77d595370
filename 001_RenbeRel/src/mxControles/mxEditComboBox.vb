' Combo boxes: a base holding a ComboBox whose value is the selected item's value; the general combo, Sim/Não, the states (UF) and the banks.
Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' Wraps a drop-down list so that the edit control's value is the value behind the selected entry,
''' not the text shown, and builds four combos on it. Entries are Item objects that pair a kept
''' value with display text. AddItem builds them from "value|text" strings, Key/Value pairs or plain
''' objects, while a data-bound combo reads through DataSource and ValueMember instead. Reads of
''' mxValue/mxText go through Valor and writes go through Seleciona, which matches by trimmed text.
''' Every selection change passes through the overridable AoSelecionar before Notifica. Aplica
''' copies the mx* settings onto the inner ComboBox, and the bank combo fills its list only when it
''' is dropped down or given a value.
''' </summary>
Public Class mxEditComboBase
    Inherits mxEditBase

    ' An item: the value kept and the text shown.
    Public Class Item
        ''' <summary>
        ''' The value mxValue reports for this entry; for a string item it is the part before the
        ''' "|", kept as a string.
        ''' </summary>
        Public Property Valor As Object
        Public Property Texto As String
        ''' <summary>
        ''' With no DisplayMember set, the ComboBox shows and sorts each item by this text.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Texto
        End Function
    End Class

    ''' <summary>
    ''' Starts as a fixed list and Aplica later copies mxDropDownStyle onto it, so a subclass that
    ''' must be editable before Aplica runs sets cb.DropDownStyle itself as well, as mxEditBancos
    ''' does.
    ''' </summary>
    Protected ReadOnly cb As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Public Property mxDropDownStyle As ComboBoxStyle = ComboBoxStyle.DropDownList
    Public Property mxDropDownWidth As Integer
    Public Property mxItemHeight As Integer
    Public Property mxSorted As Boolean
    Public Property mxMaxLen As Integer
    Public Property mxDisabledBackColor As Color = Color.Empty

    Public Sub New()
        SetEdit(cb)
        ' Every index change, whether from the user or from Seleciona, goes through AoSelecionar,
        ' so subclasses can act before Notifica.
        AddHandler cb.SelectedIndexChanged, Sub() AoSelecionar()
    End Sub

    Protected Overridable Sub AoSelecionar()
        Notifica()
    End Sub

    ' Adds "value|text" strings (a string without "|" is both), key/value pairs or plain objects.
    Protected Sub AddItem(o As Object)
        ' k is a public property named Key, as on KeyValuePair or DictionaryEntry; a Nothing item
        ' leaves both s and k Nothing and ends in the last branch with Valor Nothing.
        Dim s = TryCast(o, String), k = o?.GetType.GetProperty("Key")
        If s IsNot Nothing Then
            ' Example: "01|Janeiro" gives p=2, Valor "01" and Texto "Janeiro"; "AC" gives p=-1, so
            ' both are "AC"; only the first "|" splits, so "a|b|c" keeps "b|c" as its text.
            Dim p = s.IndexOf("|"c)
            cb.Items.Add(New Item With {.Valor = If(p < 0, s, s.Substring(0, p)), .Texto = If(p < 0, s, s.Substring(p + 1))})
        ElseIf k IsNot Nothing Then
            ' The pair's Key becomes the value, and its Value property, also read by name through
            ' reflection and turned into text, becomes what is shown.
            cb.Items.Add(New Item With {.Valor = k.GetValue(o), .Texto = Texto(o.GetType.GetProperty("Value").GetValue(o))})
        Else
            cb.Items.Add(New Item With {.Valor = o, .Texto = Texto(o)})
        End If
    End Sub

    ''' <summary>
    ''' A bound list returns SelectedValue, which follows ValueMember; otherwise it returns the
    ''' selected Item's value, and with nothing selected a fixed list gives "" while an editable one
    ''' gives its typed text, trimmed.
    ''' </summary>
    Protected Function Valor() As Object
        If cb.DataSource IsNot Nothing Then Return cb.SelectedValue
        Dim it = TryCast(cb.SelectedItem, Item)
        If it IsNot Nothing Then Return it.Valor
        Return If(mxDropDownStyle = ComboBoxStyle.DropDownList, "", cb.Text.Trim)
    End Function

    ' Selects the item whose value is v (compared as text); an editable combo shows v when none has it.
    Protected Overridable Sub Seleciona(v As Object)
        ' Both sides are compared as trimmed text, so an Integer 1 selects an item whose value is
        ' the string "1".
        Dim s = Texto(v).Trim
        ' Bound items are rows or objects rather than Item, so their value is read through
        ' ValorDe; when nothing matches, the selection is cleared and the method returns before
        ' the explicit Notifica below.
        If cb.DataSource IsNot Nothing Then
            For i = 0 To cb.Items.Count - 1
                If Texto(ValorDe(cb.Items(i))).Trim = s Then cb.SelectedIndex = i : Return
            Next
            cb.SelectedIndex = -1 : Return
        End If
        Dim n = -1
        For i = 0 To cb.Items.Count - 1
            ' The loop stops at the first match, so with duplicate values the earlier item is
            ' selected.
            If Texto(TryCast(cb.Items(i), Item)?.Valor).Trim = s Then n = i : Exit For
        Next
        ' Example: an editable combo given "999" with no such item skips this line and shows "999"
        ' as typed text on the next line; given "" it clears the selection instead.
        If n >= 0 OrElse mxDropDownStyle = ComboBoxStyle.DropDownList OrElse s = "" Then cb.SelectedIndex = n
        If n < 0 AndAlso mxDropDownStyle <> ComboBoxStyle.DropDownList Then cb.Text = s
        ' Notifies on every call, even when the selection did not move and no index-change event
        ' fired.
        Notifica()
    End Sub

    ''' <summary>
    ''' An empty ValueMember makes the item itself the value; otherwise a DataRowView is read by
    ''' column name and any other object by property through reflection, and a member it doesn't
    ''' have yields Nothing.
    ''' </summary>
    Private Function ValorDe(o As Object) As Object
        If String.IsNullOrEmpty(cb.ValueMember) Then Return o
        Dim drv = TryCast(o, DataRowView)
        If drv IsNot Nothing Then Return drv(cb.ValueMember)
        Return o.GetType.GetProperty(cb.ValueMember)?.GetValue(o)
    End Function

    Public Overrides Property mxValue As Object
        Get
            Return Valor()
        End Get
        Set(value As Object)
            Seleciona(value)
        End Set
    End Property

    ' The selected item's value as text.
    Public Overrides Property mxText As String
        Get
            Return Texto(Valor())
        End Get
        Set(value As String)
            Seleciona(value)
        End Set
    End Property

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        ' A negative mxMaxLen becomes 0, the ComboBox default.
        cb.DropDownStyle = mxDropDownStyle : cb.MaxLength = Math.Max(0, mxMaxLen)
        ' A zero or negative width or height leaves the ComboBox's own value in place.
        If mxDropDownWidth > 0 Then cb.DropDownWidth = mxDropDownWidth
        If mxItemHeight > 0 Then cb.ItemHeight = mxItemHeight
        ' Sorted is applied only to unbound lists, because a ComboBox with a DataSource cannot be
        ' sorted.
        If cb.DataSource Is Nothing Then cb.Sorted = mxSorted
        ' Only a read-only combo gets this background, from Opaca over mxDisabledBackColor and
        ' SystemColors.Control; an editable one keeps the background it had.
        If mxReadOnly Then cb.BackColor = Opaca(mxDisabledBackColor, SystemColors.Control)
    End Sub
End Class

' General combo: items from "value|text" strings (mxAddItens / mxItems), an enum or a data source (mxDataSource).
Public Class mxEditComboBox
    Inherits mxEditComboBase

    Public Enum eGetDescriptionEnum
        porDescricao
        porNome
    End Enum

    Public Enum eSetOrderCombo
        porValor
        porDescricao
    End Enum

    Public Event mxSelectedIndexChanged(sender As Object, e As EventArgs)
    Public Property mxLines As String()
    Public Property mxNumeraItens As Boolean
    Public Property mxSendTab As Boolean
    Public Property mxDroppedDown As Boolean
    ''' <summary>
    ''' Given in pixels; Aplica raises any value below 1 to 1.
    ''' </summary>
    Public Property mxDropDownHeight As Integer = 106

    Public Sub New()
        ' The handler reads mxSendTab on each key-down, so changing it later takes effect without
        ' subscribing again.
        AddHandler cb.KeyDown, Sub(s, e) EnviaTab(e, mxSendTab)
    End Sub

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        cb.DropDownHeight = Math.Max(1, mxDropDownHeight)
    End Sub

    Protected Overrides Sub AoSelecionar()
        ' The public event fires before the base Notifica, so its handlers see the new selection
        ' first.
        RaiseEvent mxSelectedIndexChanged(Me, EventArgs.Empty)
        MyBase.AoSelecionar()
    End Sub

    Public Sub mxAddItens(aItens As IEnumerable)
        ' Items can't be added while a DataSource is set, so the binding is dropped first;
        ' existing unbound items are kept, so repeated calls append.
        If cb.DataSource IsNot Nothing Then cb.DataSource = Nothing
        ' A Nothing list adds nothing.
        For Each o In If(aItens, {})
            AddItem(o)
        Next
    End Sub

    ' The enum's values, shown by their Description (or name), ordered by value or text; aIgnorar leaves values out.
    Public Sub mxAddItens(oEnum As Type, eDescricao As eGetDescriptionEnum, eOrdem As eSetOrderCombo, Optional aIgnorar As IEnumerable = Nothing)
        ' Left-out values are compared as Int64, so they may be given as enum members or as
        ' integers of any width.
        Dim fora = If(aIgnorar, {}).Cast(Of Object).Select(Function(o) Convert.ToInt64(o)).ToList
        ' An enum's public static fields are its members; each value is widened to Int64 for the
        ' filter and stored as Integer, and the Description text is used only when porDescricao is
        ' asked for and the attribute is present, otherwise the member name.
        Dim itens = From f In oEnum.GetFields(BindingFlags.Public Or BindingFlags.Static)
                    Let v = Convert.ToInt64(f.GetValue(Nothing)), d = f.GetCustomAttribute(Of DescriptionAttribute)()
                    Where Not fora.Contains(v)
                    Select New Item With {.Valor = CInt(v), .Texto = If(eDescricao = eGetDescriptionEnum.porDescricao AndAlso d IsNot Nothing, d.Description, f.Name)}
        ' Example: for A=1 described "Zeta" and B=2 described "Alfa", porValor lists Zeta then
        ' Alfa and porDescricao lists Alfa then Zeta; items are appended to the ones already
        ' there.
        For Each it In If(eOrdem = eSetOrderCombo.porValor, itens.OrderBy(Function(i) CInt(i.Valor)), itens.OrderBy(Function(i) i.Texto))
            cb.Items.Add(it)
        Next
    End Sub

    ' The items' texts; set with the same forms mxAddItens takes.
    <Browsable(False)> Public Property mxItems As Object()
        Get
            ' GetItemText gives display texts, so bound rows come back as their DisplayMember
            ' text, not as the objects.
            Return cb.Items.Cast(Of Object).Select(Function(o) CObj(cb.GetItemText(o))).ToArray
        End Get
        Set(value As Object())
            ' Unlike mxAddItens, setting clears the list first, so it ends up holding exactly the
            ' given items.
            If cb.DataSource IsNot Nothing Then cb.DataSource = Nothing
            cb.Items.Clear()
            mxAddItens(value)
            Notifica()
        End Set
    End Property

    Public Property mxDataSource As Object
        Get
            Return cb.DataSource
        End Get
        Set(value As Object)
            ' Order matters: unbinding first lets Items.Clear run on a list that was bound, and
            ' Sorted must be off because a sorted ComboBox refuses a DataSource.
            cb.DataSource = Nothing : cb.Items.Clear() : cb.Sorted = False : cb.DataSource = value
        End Set
    End Property

    Public Property mxDisplayMember As String
        Get
            Return cb.DisplayMember
        End Get
        Set(value As String)
            cb.DisplayMember = value
        End Set
    End Property

    Public Property mxValueMember As String
        Get
            Return cb.ValueMember
        End Get
        Set(value As String)
            cb.ValueMember = value
        End Set
    End Property

    <Browsable(False)> Public Property mxSelectedIndex As Integer
        Get
            Return cb.SelectedIndex
        End Get
        Set(value As Integer)
            ' An out-of-range index clears the selection instead of throwing: 5 on a 3-item list
            ' gives -1, and so does -7.
            cb.SelectedIndex = If(value < cb.Items.Count, Math.Max(-1, value), -1)
        End Set
    End Property

    <Browsable(False)> Public Property mxSelectedValue As Object
        Get
            ' Same as mxValue, so this is the item's value, not its shown text.
            Return mxValue
        End Get
        Set(value As Object)
            mxValue = value
        End Set
    End Property

    ' The text shown for the selected item.
    Public ReadOnly Property mxSelectedText As String
        Get
            ' On an editable combo this is whatever has been typed, even when no item is selected.
            Return cb.Text
        End Get
    End Property

End Class

' Sim/Não combo: mxValue/mxText "S" or "N" ("" while none is chosen).
Public Class mxEditSimNao
    Inherits mxEditComboBase

    Public Enum eOrder
        Sim_Nao
        Nao_Sim
    End Enum

    ''' <summary>
    ''' Starts at -1, which matches no member, so the constructor's assignment of Sim_Nao passes the
    ''' equality check and builds the items.
    ''' </summary>
    Private _ordem As eOrder = CType(-1, eOrder)

    Public Sub New()
        mxOrder = eOrder.Sim_Nao
    End Sub

    Public Property mxOrder As eOrder
        Get
            Return _ordem
        End Get
        Set(value As eOrder)
            If value = _ordem Then Return
            ' The value is read before the list is cleared and selected again afterwards, so
            ' changing the order keeps "S" or "N" chosen.
            Dim v = mxValue
            _ordem = value : cb.Items.Clear()
            For Each s In If(value = eOrder.Sim_Nao, {"S|Sim", "N|Não"}, {"N|Não", "S|Sim"})
                AddItem(s)
            Next
            Seleciona(v)
        End Set
    End Property
End Class

' The 27 Brazilian states; mxValue/mxText is the abbreviation.
Public Class mxEditUF
    Inherits mxEditComboBase

    Public Sub New()
        ' Each code has no "|", so it is both the value and the shown text.
        For Each s In "AC AL AM AP BA CE DF ES GO MA MG MS MT PA PB PE PI PR RJ RN RO RR RS SC SE SP TO".Split(" "c)
            AddItem(s)
        Next
    End Sub
End Class

' Banks: "001 - name" from table MXBCOCFI (CFICODBCO, CFINOMBCO), read when first needed; mxValue/mxText is the 3-digit number.
Public Class mxEditBancos
    Inherits mxEditComboBase

    ''' <summary>
    ''' Set before the query runs, so the table is read at most once, even when the query returns
    ''' nothing or Seleciona calls Carrega again.
    ''' </summary>
    Private _lido As Boolean

    Public Sub New()
        ' Both are set: Aplica copies mxDropDownStyle onto the combo, and Valor and Seleciona
        ' check it to treat a typed number as the value.
        mxDropDownStyle = ComboBoxStyle.DropDown : cb.DropDownStyle = ComboBoxStyle.DropDown
        AddHandler cb.DropDown, Sub() Carrega()
        ' Only digits and control keys get through, so the typed text is a bank number.
        AddHandler cb.KeyPress, Sub(s, e) e.Handled = Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar)
    End Sub

    Private Sub Carrega()
        If _lido Then Return
        _lido = True
        ' The current value is captured before the items exist so that Seleciona can pick it again
        ' once they are loaded.
        Dim cErro As String = Nothing, v = mxValue
        Dim dt = Consulta(cErro, "SELECT CFICODBCO, CFINOMBCO FROM MXBCOCFI ORDER BY CFICODBCO")
        ' When the query yields no table, the list stays empty, and because _lido is already true
        ' it is not read again.
        If dt Is Nothing Then Return
        cb.BeginUpdate()
        For Each r As DataRow In dt.Rows
            ' Example: code "001" with name "ABC" gives value "001" and text "001 - ABC".
            cb.Items.Add(New Item With {.Valor = Texto(r(0)).Trim, .Texto = Texto(r(0)).Trim & " - " & Texto(r(1)).Trim})
        Next
        cb.EndUpdate()
        Seleciona(v)
    End Sub

    Protected Overrides Sub Seleciona(v As Object)
        Dim s = Texto(v).Trim
        ' Short all-digit input is padded to three digits: "1" becomes "001" and "41" becomes
        ' "041"; longer or non-numeric text is left as it is.
        If s <> "" AndAlso s.All(AddressOf Char.IsDigit) AndAlso s.Length < 3 Then s = s.PadLeft(3, "0"c)
        ' A non-blank value forces the load so that there is an item to match; a blank one doesn't
        ' touch the database.
        If s <> "" Then Carrega()
        MyBase.Seleciona(s)
    End Sub

    Protected Overrides Sub Confirma()
        Dim s = mxText
        ' When no item is chosen, the first three characters of the text are looked up, so typed
        ' "0015" tries "001" and "12" is padded to "012" by Seleciona.
        If cb.SelectedIndex < 0 Then Seleciona(If(s.Length > 3, s.Substring(0, 3), s))
    End Sub
End Class
