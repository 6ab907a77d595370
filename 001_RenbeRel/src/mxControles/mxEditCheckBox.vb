' Check boxes: a list of check (or radio) boxes, mxText one "S"/"N" per item (mxEditCheckBox); and an on/off switch whose mxValue is ValueTrue or "N" (mxEditSwitchButton).
Imports System.ComponentModel

Public Class mxEditCheckBox
    Inherits mxEditBase

    Public Class mxCheckBoxItem
        Public Property Ativo As Boolean = True
        Public Property Descricao As String = ""
        Public Property Marcado As Boolean
    End Class

    Private ReadOnly pn As New FlowLayoutPanel With {.WrapContents = False, .FlowDirection = FlowDirection.TopDown, .BackColor = Color.Transparent}
    Private _itens As mxCheckBoxItem() = {}, _estilo As DevComponents.DotNetBar.eCheckBoxStyle, _reduzido As Boolean
    Public Property mxLines As String()

    Public Sub New()
        SetEdit(pn)
    End Sub

    Public Property mxItens As mxCheckBoxItem()
        Get
            Return _itens
        End Get
        Set(value As mxCheckBoxItem())
            _itens = If(value, {}) : Monta()
        End Set
    End Property

    Public Property mxCheckBoxStyle As DevComponents.DotNetBar.eCheckBoxStyle
        Get
            Return _estilo
        End Get
        Set(value As DevComponents.DotNetBar.eCheckBoxStyle)
            _estilo = value : Monta()
        End Set
    End Property

    Public Property mxLayout As DevComponents.DotNetBar.eOrientation
        Get
            Return If(pn.FlowDirection = FlowDirection.TopDown, DevComponents.DotNetBar.eOrientation.Vertical, DevComponents.DotNetBar.eOrientation.Horizontal)
        End Get
        Set(value As DevComponents.DotNetBar.eOrientation)
            pn.FlowDirection = If(value = DevComponents.DotNetBar.eOrientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
        End Set
    End Property

    ' Smaller font for the items.
    Public Property mxTamanhoReduzido As Boolean
        Get
            Return _reduzido
        End Get
        Set(value As Boolean)
            _reduzido = value : Monta()
        End Set
    End Property

    Private Sub Monta()
        pn.Controls.Clear()
        For Each it In _itens
            Dim item = it
            Dim c As ButtonBase = If(_estilo = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton, CType(New RadioButton With {.Checked = it.Marcado}, ButtonBase), New CheckBox With {.Checked = it.Marcado})
            c.Text = it.Descricao : c.Enabled = it.Ativo : c.AutoSize = True
            If _reduzido Then c.Font = New Font(Font.FontFamily, Font.Size - 1.5F)
            Dim h As EventHandler = Sub(s, e)
                                        item.Marcado = CBool(CType(s, Object).Checked)
                                        Notifica()
                                    End Sub
            If TypeOf c Is CheckBox Then AddHandler CType(c, CheckBox).CheckedChanged, h Else AddHandler CType(c, RadioButton).CheckedChanged, h
            pn.Controls.Add(c)
        Next
        Aplica()
    End Sub

    Public Overrides Property mxText As String
        Get
            Return String.Concat(_itens.Select(Function(i) If(i.Marcado, "S", "N")))
        End Get
        Set(value As String)
            For i = 0 To _itens.Length - 1
                _itens(i).Marcado = If(value, "").Length > i AndAlso value(i) = "S"c
                If i < pn.Controls.Count Then CType(pn.Controls(i), Object).Checked = _itens(i).Marcado
            Next
            Notifica()
        End Set
    End Property

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        pn.Enabled = True
        pn.BackColor = Color.Transparent
        For Each c As Control In pn.Controls
            CType(c, Object).AutoCheck = Not mxReadOnly
        Next
    End Sub
End Class

' On/off switch (click or Space): the coloured On/Off side with its text and the switch; mxValue is ValueTrue when on, else "N" (False when ValueTrue is not text).
Public Class mxEditSwitchButton
    Inherits mxEditBase

    Private _on As Boolean
    Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
    Public Property BorderColor As Color = Color.LightGray
    Public Property OffBackColor As Color = Color.DarkRed
    Public Property OffText As String = "Não"
    Public Property OffTextColor As Color = Color.White
    Public Property OnBackColor As Color = Color.DarkOliveGreen
    Public Property OnText As String = "Sim"
    Public Property OnTextColor As Color = Color.White
    Public Property SwitchBackColor As Color = Color.WhiteSmoke
    Public Property SwitchBorderColor As Color = Color.Silver
    Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle
    Public Property ValueTrue As Object = "S"

    Public Sub New()
        SetStyle(ControlStyles.Selectable Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        SetEdit(Me, False)
    End Sub

    Public Property Value As Boolean
        Get
            Return _on
        End Get
        Set(value As Boolean)
            _on = value : Invalidate() : Notifica()
        End Set
    End Property

    Public Overrides Property mxValue As Object
        Get
            Return If(_on, ValueTrue, If(TypeOf ValueTrue Is String, CObj("N"), False))
        End Get
        Set(value As Object)
            Me.Value = (TypeOf value Is Boolean AndAlso CBool(value)) OrElse (Texto(value).Trim <> "" AndAlso Texto(value).Trim = Texto(ValueTrue).Trim)
        End Set
    End Property

    Public Overrides Property mxText As String
        Get
            Return Texto(mxValue)
        End Get
        Set(value As String)
            mxValue = value
        End Set
    End Property

    Private Sub Alterna()
        If mxReadOnly Then Return
        Focus()
        Value = Not _on
        ConfirmaUsuario()
    End Sub

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If e.Button = MouseButtons.Left Then Alterna()
    End Sub

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.Space Then Alterna()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim r = New Rectangle(Padding.Left, Padding.Top, Width - Padding.Horizontal - 1, Height - Padding.Vertical - 1)
        If r.Width < 4 OrElse r.Height < 4 Then Return
        Dim g = e.Graphics, w = Math.Max(10, r.Width * 2 \ 5)
        Dim lado = If(_on, New Rectangle(r.X, r.Y, r.Width - w, r.Height), New Rectangle(r.X + w, r.Y, r.Width - w, r.Height))
        Dim chave = If(_on, New Rectangle(r.Right - w, r.Y, w, r.Height), New Rectangle(r.X, r.Y, w, r.Height))
        Using b As New SolidBrush(If(mxReadOnly OrElse Not Enabled, SystemColors.ControlDark, If(_on, OnBackColor, OffBackColor))), bs As New SolidBrush(SwitchBackColor),
              p As New Pen(BorderColor), ps As New Pen(SwitchBorderColor)
            g.FillRectangle(b, lado)
            TextRenderer.DrawText(g, If(_on, OnText, OffText), Font, lado, If(_on, OnTextColor, OffTextColor), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            g.FillRectangle(bs, chave) : g.DrawRectangle(ps, chave)
            g.DrawRectangle(p, r)
        End Using
        If Focused Then ControlPaint.DrawFocusRectangle(g, Rectangle.Inflate(chave, -2, -2))
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        MyBase.OnGotFocus(e) : Invalidate()
    End Sub

    Protected Overrides Sub OnLostFocus(e As EventArgs)
        MyBase.OnLostFocus(e) : Invalidate()
    End Sub
End Class
