' Stand-in for the commercial DevComponents DotNetBar UI library (not available here): TabControl as a
' panel switcher with a clickable tab strip, written from how RenbeRel calls it.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar
    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldTab As TabItem
        Public ReadOnly Property NewTab As TabItem
        Public Sub New(oldTab As TabItem, newTab As TabItem)
            Me.OldTab = oldTab : Me.NewTab = newTab
        End Sub
    End Class

    Public Class TabStripTabChangingEventArgs
        Inherits TabStripTabChangedEventArgs
        Public Property Cancel As Boolean
        Public Sub New(oldTab As TabItem, newTab As TabItem)
            MyBase.New(oldTab, newTab)
        End Sub
    End Class

    ' One tab: its caption and the panel it shows.
    Public Class TabItem
        Inherits Component
        Friend Owner As TabControl
        Private _ctl As Control, _text As String, _vis As Boolean = True
        Public Property Name As String
        Public Property BackColor As Color
        Public Property BackColor2 As Color

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value : Owner?.Sync()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _vis
            End Get
            Set(value As Boolean)
                _vis = value : Owner?.Sync()
            End Set
        End Property

        Public Property AttachedControl As Control
            Get
                Return _ctl
            End Get
            Set(value As Control)
                _ctl = value : Owner?.Sync()
            End Set
        End Property
    End Class

    Public Class TabControlPanel
        Inherits PanelEx
        Public Property TabItem As TabItem
    End Class

    Public Class TabItemCollection
        Inherits Collection(Of TabItem)
        Private ReadOnly _owner As TabControl

        Friend Sub New(owner As TabControl)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TabItem)
            MyBase.InsertItem(index, item)
            item.Owner = _owner : _owner.Sync()
        End Sub
    End Class

    ' Shows only the selected tab's AttachedControl; the strip on top (unless TabsVisible is False)
    ' selects a tab on click. A change of tab raises SelectedTabChanging (cancellable) and SelectedTabChanged.
    Public Class TabControl
        Inherits Panel
        Implements ISupportInitialize
        Private _sel As TabItem, _idx As Integer, _tabsVisible As Boolean = True, _fixed As Size
        Public ReadOnly Property Tabs As TabItemCollection
        Public ReadOnly Property ColorScheme As New TabColorScheme
        ''' <summary>
        ''' CanReorderTabs and CloseButtonOnTabsAlwaysDisplayed are only stored here. Tabs cannot be
        ''' dragged to a new place and no close buttons are drawn, while DotNetBar's TabControl
        ''' supports both.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property CloseButtonOnTabsAlwaysDisplayed As Boolean
        Public Property SelectedTabFont As Font
        ''' <summary>
        ''' Style is only stored, so the strip always draws as flat rectangles whatever
        ''' eTabStripStyle is set. DotNetBar draws each strip style differently.
        ''' </summary>
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType
        Public Event SelectedTabChanging As EventHandler(Of TabStripTabChangingEventArgs)
        Public Event SelectedTabChanged As EventHandler(Of TabStripTabChangedEventArgs)

        Public Sub New()
            Tabs = New TabItemCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Property TabsVisible As Boolean
            Get
                Return _tabsVisible
            End Get
            Set(value As Boolean)
                _tabsVisible = value : Sync()
            End Set
        End Property

        Public Property FixedTabSize As Size
            Get
                Return _fixed
            End Get
            Set(value As Size)
                _fixed = value : Sync()
            End Set
        End Property

        Public Property SelectedTab As TabItem
            Get
                Return _sel
            End Get
            Set(value As TabItem)
                If value Is _sel Then Return
                Dim old = _sel, notify = old IsNot Nothing AndAlso value IsNot Nothing
                If notify Then
                    Dim e As New TabStripTabChangingEventArgs(old, value)
                    RaiseEvent SelectedTabChanging(Me, e)
                    If e.Cancel Then Return
                End If
                _sel = value : Sync()
                If notify Then RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(old, value))
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return If(_sel Is Nothing, _idx, Tabs.IndexOf(_sel))
            End Get
            Set(value As Integer)
                _idx = value
                If value >= 0 AndAlso value < Tabs.Count Then SelectedTab = Tabs(value)
            End Set
        End Property

        ' Shows the selected tab's panel, hides the others; the first tab is taken when none is selected.
        Friend Sub Sync()
            If _sel Is Nothing AndAlso Tabs.Count > Math.Max(0, _idx) Then _sel = Tabs(Math.Max(0, _idx))
            For Each t In Tabs
                If t.AttachedControl IsNot Nothing Then t.AttachedControl.Visible = t Is _sel
            Next
            PerformLayout() : Invalidate()
        End Sub

        Private ReadOnly Property StripHeight As Integer
            Get
                Return If(Not _tabsVisible, 0, If(_fixed.Height > 0, _fixed.Height, Font.Height + 10))
            End Get
        End Property

        Private Iterator Function Strip() As IEnumerable(Of Tuple(Of TabItem, Rectangle))
            Dim x = 0
            For Each t In Tabs
                If Not t.Visible Then Continue For
                Dim w = If(_fixed.Width > 0, _fixed.Width, TextRenderer.MeasureText(If(t.Text, ""), If(SelectedTabFont, Font)).Width + 16)
                Yield Tuple.Create(t, New Rectangle(x, 0, w, StripHeight))
                x += w
            Next
        End Function

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Return New Rectangle(r.X, r.Y + StripHeight, r.Width, Math.Max(0, r.Height - StripHeight))
            End Get
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            If StripHeight = 0 Then Return
            Dim g = e.Graphics
            Using b As New SolidBrush(If(ColorScheme.TabBackground.IsEmpty, BackColor, ColorScheme.TabBackground)),
                  p As New Pen(If(ColorScheme.TabBorder.IsEmpty, SystemColors.ControlDark, ColorScheme.TabBorder))
                g.FillRectangle(b, 0, 0, Width, StripHeight)
                For Each s In Strip()
                    Dim sel = s.Item1 Is _sel, r = s.Item2
                    g.FillRectangle(If(sel, SystemBrushes.Window, SystemBrushes.Control), r)
                    g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                    TextRenderer.DrawText(g, s.Item1.Text, If(sel AndAlso SelectedTabFont IsNot Nothing, SelectedTabFont, Font), r, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                Next
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each s In Strip()
                If s.Item2.Contains(e.Location) Then SelectedTab = s.Item1 : Exit For
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Sync()
        End Sub
    End Class
End Namespace
