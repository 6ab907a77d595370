' Stand-in for the commercial DevComponents DotNetBar UI library (not available here): plain WinForms
' subclasses with the members RenbeRel uses, written from how the program calls them.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar
    ' Panel painted from Style: gradient back colour, border sides and its Text.
    Public Class PanelEx
        Inherits Panel
        Public ReadOnly Property Style As New ItemStyle
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property TextDockConstrained As Boolean = True

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            Style.Owner = Me : Style.SyncBack = True
        End Sub

        Protected Overridable ReadOnly Property BodyBounds As Rectangle
            Get
                Return ClientRectangle
            End Get
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Style.PaintBack(e.Graphics, BodyBounds, BackColor)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Style.PaintText(e.Graphics, BodyBounds, Text, Font, ForeColor)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e) : Invalidate()
        End Sub
    End Class

    ' PanelEx with a title bar; clicking the title (when ExpandButtonVisible) collapses it to TitleHeight.
    ' A side pane of panels under a title panel.
    Public Class NavigationPane
        Inherits Panel
        Public ReadOnly Property TitlePanel As New PanelEx With {.Dock = DockStyle.Top, .Height = 24}

        Public Sub New()
            Controls.Add(TitlePanel)
        End Sub
    End Class

    ' A panel of a NavigationPane.
    Public Class NavigationPanePanel
        Inherits PanelEx
        Public ReadOnly Property StyleMouseDown As New ItemStyle
        Public ReadOnly Property StyleMouseOver As New ItemStyle
    End Class

    Public Class ExpandablePanel
        Inherits PanelEx
        Private _exp As Boolean = True, _th As Integer = 26, _title As String
        Public ReadOnly Property TitleStyle As New ItemStyle
        Public Property ExpandButtonVisible As Boolean = True
        Public Property ExpandedBounds As Rectangle

        Public Sub New()
            TitleStyle.Owner = Me
        End Sub

        Public Property TitleText As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = value : Invalidate()
            End Set
        End Property

        Public Property TitleHeight As Integer
            Get
                Return _th
            End Get
            Set(value As Integer)
                _th = Math.Max(0, value)
                If Not _exp Then Height = _th
                PerformLayout() : Invalidate()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _exp
            End Get
            Set(value As Boolean)
                If value = _exp Then Return
                _exp = value
                If value Then
                    If ExpandedBounds.Height > _th Then Height = ExpandedBounds.Height
                Else
                    ExpandedBounds = Bounds : Height = _th
                End If
                Invalidate()
            End Set
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Return New Rectangle(r.X, r.Y + _th, r.Width, Math.Max(0, r.Height - _th))
            End Get
        End Property

        Protected Overrides ReadOnly Property BodyBounds As Rectangle
            Get
                Return New Rectangle(0, _th, Width, Math.Max(0, Height - _th))
            End Get
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            TitleStyle.PaintBack(e.Graphics, New Rectangle(0, 0, Width, _th), BackColor)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _th <= 0 Then Return
            Dim bw = If(ExpandButtonVisible, 20, 0)
            TitleStyle.PaintText(e.Graphics, New Rectangle(0, 0, Width - bw, _th), _title, Font, ForeColor)
            If bw = 0 Then Return
            Dim x = Width - 14, y = _th \ 2, d = If(_exp, -1, 1) * 3
            Using b As New SolidBrush(If(TitleStyle.ForeColor.Color.IsEmpty, ForeColor, TitleStyle.ForeColor.Color))
                e.Graphics.FillPolygon(b, {New Point(x - 4, y - d), New Point(x + 4, y - d), New Point(x, y + d)})
            End Using
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            If ExpandButtonVisible AndAlso e.Y < _th Then Expanded = Not _exp
            MyBase.OnMouseClick(e)
        End Sub
    End Class

    ' An entry of ButtonX.SubItems; shown as a menu item that raises Click.
    Public Class BaseItem
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Event Click As EventHandler

        Friend Function MenuItem() As ToolStripItem
            Dim m As New ToolStripMenuItem(Text) With {.Name = Name}
            AddHandler m.Click, Sub() RaiseEvent Click(Me, EventArgs.Empty)
            Return m
        End Function
    End Class

    Public Class ButtonItem
        Inherits BaseItem
    End Class

    ' Button with DotNetBar's look properties; SubItems drop down as a menu (whole button when
    ' AutoExpandOnClick, else the arrow at the right), AutoCheckOnClick toggles Checked.
    Public Class ButtonX
        Inherits Button
        Private _img As Image, _fix As Size, _pos As eImagePosition, _al As eButtonTextAlignment = eButtonTextAlignment.Center
        Private _chk As Boolean, _tipText As String, _tip As ToolTip, _menu As ContextMenuStrip, _arrowHit As Boolean
        Public ReadOnly Property SubItems As New List(Of BaseItem)
        Public Property AutoCheckOnClick As Boolean
        Public Property AutoExpandOnClick As Boolean
        Public Property ShowSubItems As Boolean = True
        ''' <summary>
        ''' ColorTable is only stored, so every button draws with the plain WinForms Button look. In
        ''' DotNetBar, ButtonX paints itself with the colours of the chosen colour table.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' Symbol and SymbolSize are only stored, and no glyph is ever drawn. DotNetBar's ButtonX
        ''' draws the symbol as an icon on the button.
        ''' </summary>
        Public Property Symbol As String
        Public Property SymbolSize As Single
        Public Property ImageTextSpacing As Integer

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return _chk
            End Get
            Set(value As Boolean)
                If _chk = value Then Return
                _chk = value : Invalidate()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return _tipText
            End Get
            Set(value As String)
                _tipText = value
                If _tip Is Nothing Then _tip = New ToolTip()
                _tip.SetToolTip(Me, value)
            End Set
        End Property

        Public Shadows Property Image As Image
            Get
                Return _img
            End Get
            Set(value As Image)
                _img = value : ApplyImage()
            End Set
        End Property

        Public Property ImageFixedSize As Size
            Get
                Return _fix
            End Get
            Set(value As Size)
                _fix = value : ApplyImage()
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return _pos
            End Get
            Set(value As eImagePosition)
                _pos = value
                TextImageRelation = {TextImageRelation.ImageBeforeText, TextImageRelation.TextBeforeImage, TextImageRelation.ImageAboveText, TextImageRelation.TextAboveImage}(value)
            End Set
        End Property

        Public Property TextAlignment As eButtonTextAlignment
            Get
                Return _al
            End Get
            Set(value As eButtonTextAlignment)
                _al = value
                TextAlign = {ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight}(value)
            End Set
        End Property

        Private Sub ApplyImage()
            MyBase.Image = If(_img Is Nothing OrElse _fix.Width <= 0 OrElse _fix.Height <= 0, _img, New Bitmap(_img, _fix))
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _arrowHit = ShowSubItems AndAlso e.X >= Width - 16
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If SubItems.Count > 0 AndAlso (AutoExpandOnClick OrElse _arrowHit OrElse Not ShowSubItems) Then
                _arrowHit = False
                If _menu Is Nothing Then _menu = New ContextMenuStrip()
                _menu.Items.Clear()
                For Each it In SubItems
                    _menu.Items.Add(it.MenuItem())
                Next
                _menu.Show(Me, New Point(0, Height))
                Return
            End If
            If AutoCheckOnClick Then Checked = Not _chk
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _chk Then
                Using p As New Pen(SystemColors.Highlight, 2)
                    e.Graphics.DrawRectangle(p, 1, 1, Width - 2, Height - 2)
                End Using
            End If
            If ShowSubItems AndAlso SubItems.Count > 0 Then
                Dim x = Width - 9, y = Height \ 2
                Using b As New SolidBrush(ForeColor)
                    e.Graphics.FillPolygon(b, {New Point(x - 4, y - 2), New Point(x + 4, y - 2), New Point(x, y + 2)})
                End Using
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                _menu?.Dispose() : _tip?.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' Label whose text placement is given by TextAlignment / TextLineAlignment (StringAlignment).
    Public Class LabelX
        Inherits Label
        Private _ta As StringAlignment, _tla As StringAlignment = StringAlignment.Center
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' TextOrientation is only stored, so the text always draws horizontally. In DotNetBar's
        ''' LabelX, Vertical draws the text turned on its side.
        ''' </summary>
        Public Property TextOrientation As eOrientation
        Public Property WordWrap As Boolean

        Public Sub New()
            BackgroundStyle.Owner = Me : Align()
        End Sub

        Public Property TextAlignment As StringAlignment
            Get
                Return _ta
            End Get
            Set(value As StringAlignment)
                _ta = value : Align()
            End Set
        End Property

        Public Property TextLineAlignment As StringAlignment
            Get
                Return _tla
            End Get
            Set(value As StringAlignment)
                _tla = value : Align()
            End Set
        End Property

        Private Sub Align()
            TextAlign = CType((1 << CInt(_ta)) << (4 * CInt(_tla)), ContentAlignment)
        End Sub

        Public Property PaddingLeft As Integer
            Get
                Return Padding.Left
            End Get
            Set(value As Integer)
                Padding = New Padding(value, Padding.Top, Padding.Right, Padding.Bottom)
            End Set
        End Property

        Public Property PaddingTop As Integer
            Get
                Return Padding.Top
            End Get
            Set(value As Integer)
                Padding = New Padding(Padding.Left, value, Padding.Right, Padding.Bottom)
            End Set
        End Property

        Public Property PaddingRight As Integer
            Get
                Return Padding.Right
            End Get
            Set(value As Integer)
                Padding = New Padding(Padding.Left, Padding.Top, value, Padding.Bottom)
            End Set
        End Property

        Public Property PaddingBottom As Integer
            Get
                Return Padding.Bottom
            End Get
            Set(value As Integer)
                Padding = New Padding(Padding.Left, Padding.Top, Padding.Right, value)
            End Set
        End Property
    End Class

    Public Class Office2007Form
        Inherits Form
        Public Property EnableGlass As Boolean = True

        ' Hiding a modal form ends its ShowDialog as cancelled, as under .NET (Mono's would leave its owners disabled).
        Protected Overrides Sub SetVisibleCore(value As Boolean)
            If Not value AndAlso Modal AndAlso DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel
            MyBase.SetVisibleCore(value)
        End Sub
    End Class

    ' Splitter with DotNetBar's colour properties (stored only).
    Public Class ExpandableSplitter
        Inherits Splitter
        ''' <summary>
        ''' This is only a plain Splitter, with no expand button. Clicking it does not collapse the
        ''' neighbouring control as DotNetBar's ExpandableSplitter does.
        ''' </summary>
        Public Property Style As eSplitterStyle
        Public Property BackColor2 As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property ExpandFillColor As Color
        Public Property ExpandFillColorSchemePart As eColorSchemePart
        Public Property ExpandLineColor As Color
        Public Property ExpandLineColorSchemePart As eColorSchemePart
        Public Property GripDarkColor As Color
        Public Property GripDarkColorSchemePart As eColorSchemePart
        Public Property GripLightColor As Color
        Public Property GripLightColorSchemePart As eColorSchemePart
        Public Property HotBackColor As Color
        Public Property HotBackColorSchemePart As eColorSchemePart
        Public Property HotBackColor2 As Color
        Public Property HotBackColor2SchemePart As eColorSchemePart
        Public Property HotExpandFillColor As Color
        Public Property HotExpandFillColorSchemePart As eColorSchemePart
        Public Property HotExpandLineColor As Color
        Public Property HotExpandLineColorSchemePart As eColorSchemePart
        Public Property HotGripDarkColor As Color
        Public Property HotGripDarkColorSchemePart As eColorSchemePart
        Public Property HotGripLightColor As Color
        Public Property HotGripLightColorSchemePart As eColorSchemePart
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls
    ' Draws a line through its middle: horizontal when wider than tall, else vertical.
    Public Class Line
        Inherits Control
        Private _ds As DashStyle

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            TabStop = False
        End Sub

        Public Property DashStyle As DashStyle
            Get
                Return _ds
            End Get
            Set(value As DashStyle)
                _ds = value : Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(ForeColor) With {.DashStyle = _ds}
                If Width >= Height Then
                    e.Graphics.DrawLine(p, 0, Height \ 2, Width, Height \ 2)
                Else
                    e.Graphics.DrawLine(p, Width \ 2, 0, Width \ 2, Height)
                End If
            End Using
        End Sub
    End Class

    ' ComboBox that draws its own items when owner-drawn and can swallow the Enter beep.
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property PreventEnterBeep As Boolean
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If PreventEnterBeep AndAlso e.KeyChar = ChrW(13) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>
    ''' The body is empty, so the grid looks and acts as a plain WinForms DataGridView. DotNetBar's
    ''' DataGridViewX adds its own styled drawing.
    ''' </summary>
    Public Class DataGridViewX
        Inherits DataGridView
    End Class
End Namespace
