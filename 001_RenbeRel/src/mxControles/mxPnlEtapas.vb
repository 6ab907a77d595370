' Steps panel of a wizard: the numbered steps with their titles on top, the buttons (return, advance, auxiliaries, cancel) below; the steps are the tabs of mxAddTabCtrl.
Imports DevComponents.DotNetBar

Public Class mxPnlEtapas
    Inherits Panel

    Public Event mxBtAuxiliar1Click(sender As Object, e As EventArgs)
    Public ReadOnly Property mxBtRetornar As New ButtonX With {.Text = "< &Retornar", .Width = 100}
    Public ReadOnly Property mxBtAvancar As New ButtonX With {.Text = "&Avançar >", .Width = 100}
    Public ReadOnly Property mxBtCancelar As New ButtonX With {.Name = "btCancelar", .Text = "&Cancelar", .Width = 100}
    Private ReadOnly btAux1 As New ButtonX With {.Name = "btAuxiliar", .Width = 100}, btAux2 As New ButtonX With {.Width = 100}, btAux3 As New ButtonX With {.Width = 100}
    Private ReadOnly pnBotoes As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32, .FlowDirection = FlowDirection.RightToLeft, .WrapContents = False, .Padding = New Padding(0, 3, 0, 0)}
    Private _tab As TabControl, _etapa As Integer = 1, _total As Integer = 1
    Public Property mxTitulos As String() = {}
    Public Property mxCoresEtapas As Color() = {}
    Public Property mxCorPainel As Color = Color.FromArgb(230, 238, 246)
    ' Steps drawn with the standard blue (True) or mxCoresEtapas; mxShowPaineis shows the steps header.
    Public Property mxUsaCorPadrao As Boolean = True
    Public Property mxShowPaineis As Boolean = True
    ' The buttons' texts and font icons, applied when the panel is created.
    Public Property mxBtCancelarText As String = "&Cancelar"
    Public Property mxBtAuxiliarText As String = ""
    Public Property mxBtAuxiliar2Text As String = ""
    Public Property mxBtAuxiliar3Text As String = ""
    Public Property mxBtCancelarIcon As Char
    Public Property mxBtAuxiliarIcon As Char
    Public Property mxBtAuxiliar2Icon As Char
    Public Property mxBtAuxiliar3Icon As Char
    ' Per auxiliary button: its step (0: never shown) and whether the step rules its visibility / enabled state.
    Public Property mxBtAuxiliarEtapa As Integer
    Public Property mxBtAuxiliar2Etapa As Integer
    Public Property mxBtAuxiliar3Etapa As Integer
    Public Property mxBtAuxiliarCtrlVisible As Boolean = True
    Public Property mxBtAuxiliar2CtrlVisible As Boolean = True
    Public Property mxBtAuxiliar3CtrlVisible As Boolean = True
    Public Property mxBtAuxiliarCtrlEnabled As Boolean = True
    Public Property mxBtAuxiliar2CtrlEnabled As Boolean = True
    Public Property mxBtAuxiliar3CtrlEnabled As Boolean = True

    Public Sub New()
        SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        pnBotoes.Controls.AddRange({mxBtCancelar, btAux3, btAux2, btAux1, mxBtAvancar, mxBtRetornar})
        Controls.Add(pnBotoes)
        AddHandler mxBtAvancar.Click, Sub() mxEtapa = _etapa + 1
        AddHandler mxBtRetornar.Click, Sub() mxEtapa = _etapa - 1
        AddHandler btAux1.Click, Sub(s, e) RaiseEvent mxBtAuxiliar1Click(s, e)
        Estado(1)
    End Sub

    ' The current step (1 to mxTotalEtapas): selects its tab; a change the tab control cancels leaves the step as it was.
    Public Property mxEtapa As Integer
        Get
            Return _etapa
        End Get
        Set(value As Integer)
            value = Math.Max(1, Math.Min(value, _total))
            Dim antes = _etapa
            Estado(value)
            If _tab IsNot Nothing AndAlso _tab.Tabs.Count >= value Then
                _tab.SelectedTabIndex = value - 1
                _etapa = _tab.SelectedTabIndex + 1
                If _etapa = antes AndAlso value <> antes Then Estado(antes)
            Else
                _etapa = value
            End If
            Invalidate()
        End Set
    End Property

    Public Property mxTotalEtapas As Integer
        Get
            Return _total
        End Get
        Set(value As Integer)
            _total = Math.Max(1, value) : Estado(_etapa) : Invalidate()
        End Set
    End Property

    Public Property mxAddTabCtrl As TabControl
        Get
            Return _tab
        End Get
        Set(value As TabControl)
            If _tab IsNot Nothing Then RemoveHandler _tab.SelectedTabChanged, AddressOf Trocou
            _tab = value
            If _tab IsNot Nothing Then AddHandler _tab.SelectedTabChanged, AddressOf Trocou
        End Set
    End Property

    Private Sub Trocou(sender As Object, e As TabStripTabChangedEventArgs)
        _etapa = _tab.SelectedTabIndex + 1 : Invalidate()
    End Sub

    ' Steps drawn with the standard blue (True) or mxCoresEtapas.
    ' The steps header shown.
    ' The buttons' font icons (kept as their symbol).
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        pnBotoes.BackColor = mxCorPainel
        For Each b In {Tuple.Create(mxBtCancelar, mxBtCancelarText, mxBtCancelarIcon), Tuple.Create(btAux1, mxBtAuxiliarText, mxBtAuxiliarIcon),
                       Tuple.Create(btAux2, mxBtAuxiliar2Text, mxBtAuxiliar2Icon), Tuple.Create(btAux3, mxBtAuxiliar3Text, mxBtAuxiliar3Icon)}
            b.Item1.Text = b.Item2 : b.Item1.Symbol = If(b.Item3 = Nothing, Nothing, CStr(b.Item3))
        Next
        Estado(_etapa)
    End Sub

    ' The buttons for step n: return from the 2nd on, advance up to the last but one, each auxiliary on its step.
    Private Sub Estado(n As Integer)
        mxBtRetornar.Enabled = n > 1
        mxBtAvancar.Enabled = n < _total
        For Each a In {Tuple.Create(btAux1, mxBtAuxiliarEtapa, mxBtAuxiliarCtrlVisible, mxBtAuxiliarCtrlEnabled),
                       Tuple.Create(btAux2, mxBtAuxiliar2Etapa, mxBtAuxiliar2CtrlVisible, mxBtAuxiliar2CtrlEnabled),
                       Tuple.Create(btAux3, mxBtAuxiliar3Etapa, mxBtAuxiliar3CtrlVisible, mxBtAuxiliar3CtrlEnabled)}
            a.Item1.Visible = a.Item2 > 0 AndAlso (Not a.Item3 OrElse a.Item2 = n)
            a.Item1.Enabled = Not a.Item4 OrElse a.Item2 = n
        Next
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        If Not mxShowPaineis OrElse _total < 1 Then Return
        Dim g = e.Graphics, h = 40, w = (Width - 8) \ _total
        Using fundo As New SolidBrush(mxCorPainel)
            g.FillRectangle(fundo, 0, 0, Width, h - 6)
        End Using
        For i = 1 To _total
            Dim cor = If(i > _etapa, Color.Silver, If(Not mxUsaCorPadrao AndAlso mxCoresEtapas.Length >= i, mxCoresEtapas(i - 1), Color.FromArgb(54, 102, 219)))
            Dim r As New Rectangle(4 + (i - 1) * w, 4, 26, 26)
            Using b As New SolidBrush(cor), f As New Font(Font, FontStyle.Bold)
                g.FillEllipse(b, r)
                TextRenderer.DrawText(g, i.ToString, f, r, Color.White, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                Dim titulo = If(mxTitulos.Length >= i, mxTitulos(i - 1), "")
                TextRenderer.DrawText(g, titulo, If(i = _etapa, f, Font), New Rectangle(r.Right + 4, 4, w - 34, 26), If(i > _etapa, Color.Gray, cor),
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End Using
        Next
    End Sub
End Class
