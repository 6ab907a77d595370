' Check boxes: a list of check boxes, mxText one "S"/"N" per item (mxEditCheckBox); and an on/off switch whose mxValue is ValueTrue or "N" (mxEditSwitchButton).
Imports DevComponents.DotNetBar

Public Class mxEditCheckBox
    Inherits mxEditBase

    Public Class mxCheckBoxItem
        Public Property Ativo As Boolean = True
        Public Property Descricao As String = ""
        Public Property Marcado As Boolean
    End Class

    ''' <summary>
    ''' The handler added in Monta keeps each item's Marcado in step with its check box, so mxText
    ''' reads the items rather than the controls.
    ''' </summary>
    Private ReadOnly pn As New FlowLayoutPanel With {.WrapContents = False, .FlowDirection = FlowDirection.TopDown, .BackColor = Color.Transparent}
    ''' <summary>
    ''' Starts as an empty array, and the mxItens setter never stores Nothing, so Monta and mxText
    ''' always loop over an array.
    ''' </summary>
    Private _itens As mxCheckBoxItem() = {}
    Public Property mxLines As String()
    Public Property mxCheckBoxStyle As eCheckBoxStyle ' kept: the items are check boxes
    Public Property mxLayout As eOrientation = eOrientation.Vertical
    ' Smaller font for the items.
    Public Property mxTamanhoReduzido As Boolean

    Public Sub New()
        SetEdit(pn)
    End Sub

    Public Property mxItens As mxCheckBoxItem()
        Get
            Return _itens
        End Get
        Set(value As mxCheckBoxItem())
            ' Nothing becomes an empty list. Every assignment rebuilds all boxes, so later changes
            ' to an item's Descricao or Ativo reach the screen only when mxItens is assigned
            ' again.
            _itens = If(value, {}) : Monta()
        End Set
    End Property

    Private Sub Monta()
        pn.Controls.Clear()
        For Each it In _itens
            Dim item = it
            Dim c As New CheckBox With {.Checked = it.Marcado, .Text = it.Descricao, .Enabled = it.Ativo, .AutoSize = True}
            ' Runs on every change of Checked, including those made by the mxText setter, so that
            ' setter can notify once per changed box plus once at its end.
            AddHandler c.CheckedChanged, Sub(s, e)
                                             item.Marcado = c.Checked
                                             Notifica()
                                         End Sub
            pn.Controls.Add(c)
        Next
        ' Runs after the rebuild so the new boxes get the read-only and font settings.
        Aplica()
    End Sub

    Public Overrides Property mxText As String
        Get
            ' One character per item in order, e.g. three items with only the second checked give
            ' "NSN", and no items give "".
            Return String.Concat(_itens.Select(Function(i) If(i.Marcado, "S", "N")))
        End Get
        Set(value As String)
            For i = 0 To _itens.Length - 1
                ' Positions past the end of value, and any character other than "S", uncheck. For
                ' example, "S" on three items gives S, N, N, and characters beyond the item count
                ' are ignored.
                _itens(i).Marcado = If(value, "").Length > i AndAlso value(i) = "S"c
                If i < pn.Controls.Count Then CType(pn.Controls(i), CheckBox).Checked = _itens(i).Marcado
            Next
            Notifica()
        End Set
    End Property

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        ' The panel is forced enabled after the base call. Read-only is enforced per box through
        ' AutoCheck, so boxes keep their normal look but ignore clicks.
        pn.Enabled = True : pn.BackColor = Color.Transparent
        pn.FlowDirection = If(mxLayout = eOrientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
        For Each c As Control In pn.Controls
            CType(c, CheckBox).AutoCheck = Not mxReadOnly
            ' The reduced font is 1.5 points below the control's font, e.g. 9 gives 7.5.
            c.Font = If(mxTamanhoReduzido, New Font(Font.FontFamily, Font.Size - 1.5F), Font)
        Next
    End Sub
End Class

' On/off switch (a push-button check box with OnText/OffText); mxValue is ValueTrue when on, else "N" (False for a non-text ValueTrue).
Public Class mxEditSwitchButton
    Inherits mxEditBase

    ''' <summary>
    ''' With Appearance.Button the check box draws as a toggle button, and Aplica sets its text and
    ''' colours from the state.
    ''' </summary>
    Private ReadOnly ck As New CheckBox With {.Appearance = Appearance.Button, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleCenter}
    Public ReadOnly Property BackgroundStyle As New ElementStyle
    Public Property BorderColor As Color = Color.LightGray
    Public Property OffBackColor As Color = Color.DarkRed
    Public Property OffText As String = "Não"
    Public Property OffTextColor As Color = Color.White
    Public Property OnBackColor As Color = Color.DarkOliveGreen
    Public Property OnText As String = "Sim"
    Public Property OnTextColor As Color = Color.White
    Public Property SwitchBackColor As Color = Color.WhiteSmoke
    Public Property SwitchBorderColor As Color = Color.Silver
    Public Property Style As eDotNetBarStyle
    ''' <summary>
    ''' Sets both what mxValue returns when on and which incoming value counts as on.
    ''' </summary>
    Public Property ValueTrue As Object = "S"

    Public Sub New()
        SetEdit(ck)
        ' Every change of Checked, from code or from a click, repaints and notifies.
        ' ConfirmaUsuario runs only while the box has focus.
        AddHandler ck.CheckedChanged, Sub()
                                          Aplica() : Notifica()
                                          If ck.Focused Then ConfirmaUsuario()
                                      End Sub
    End Sub

    Public Property Value As Boolean
        Get
            Return ck.Checked
        End Get
        Set(value As Boolean)
            ck.Checked = value
        End Set
    End Property

    Public Overrides Property mxValue As Object
        Get
            ' The off value follows ValueTrue's type: "N" when it is a string, otherwise Boolean
            ' False. For example, with ValueTrue = 1, off returns False.
            Return If(ck.Checked, ValueTrue, If(TypeOf ValueTrue Is String, CObj("N"), False))
        End Get
        Set(value As Object)
            ' On for Boolean True, or when the trimmed text equals ValueTrue's trimmed text and is
            ' not empty. With the default "S", " S " turns it on, while "N" or "" turns it off.
            ck.Checked = (TypeOf value Is Boolean AndAlso CBool(value)) OrElse (Texto(value).Trim <> "" AndAlso Texto(value).Trim = Texto(ValueTrue).Trim)
        End Set
    End Property

    Public Overrides Property mxText As String
        Get
            Return Texto(mxValue)
        End Get
        Set(value As String)
            ' The string goes to mxValue as text, so "True" turns the switch on only when
            ' ValueTrue's text is "True".
            mxValue = value
        End Set
    End Property

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        ck.Enabled = True : ck.AutoCheck = Not mxReadOnly
        ck.Text = If(ck.Checked, OnText, OffText)
        ' Read-only replaces both state colours with ControlDark, while the text colour still
        ' follows the state.
        ck.BackColor = If(mxReadOnly, SystemColors.ControlDark, If(ck.Checked, OnBackColor, OffBackColor))
        ck.ForeColor = If(ck.Checked, OnTextColor, OffTextColor)
        ck.FlatAppearance.BorderColor = BorderColor
    End Sub
End Class
