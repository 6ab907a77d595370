' Stand-in for the commercial DevComponents DotNetBar UI library (not available here): the look-only style
' objects (Style, TitleStyle, BackgroundStyle, ColorScheme), written from how RenbeRel sets them.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar
    ' A colour given either directly or as a part of the colour scheme; a change repaints the owner.
    Public Class StyleColor
        Friend Owner As ElementStyle
        Private _c As System.Drawing.Color = System.Drawing.Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
        Public Property Color As System.Drawing.Color
            Get
                Return _c
            End Get
            Set(value As System.Drawing.Color)
                _c = value
                If Owner IsNot Nothing Then Owner.Changed(Me)
            End Set
        End Property
    End Class

    Public Class ElementStyle
        Friend Owner As Control
        Friend SyncBack As Boolean
        Public ReadOnly Property BackColor1 As New StyleColor
        Public ReadOnly Property BackColor2 As New StyleColor
        Public ReadOnly Property BorderColor As New StyleColor
        Public ReadOnly Property ForeColor As New StyleColor
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property LineAlignment As StringAlignment = StringAlignment.Center
        Public Property BackgroundImagePosition As eBackgroundImagePosition
        Public Property Border As eBorderType
        Public Property BorderDashStyle As DashStyle
        Public Property BorderSide As eBorderSide = eBorderSide.All
        Public Property BorderWidth As Integer = 1
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        ''' <summary>
        ''' CornerDiameter and CornerType are only stored, and PaintBack always fills and borders a
        ''' square rectangle. DotNetBar rounds the corners when CornerType is Rounded.
        ''' </summary>
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property Font As Font
        Public Property GradientAngle As Integer
        Public Property MarginBottom As Integer
        Public Property MarginLeft As Integer
        Public Property MarginTop As Integer

        Public Sub New()
            For Each c In {BackColor1, BackColor2, BorderColor, ForeColor}
                c.Owner = Me
            Next
        End Sub

        Friend Sub Changed(c As StyleColor)
            If Owner Is Nothing Then Return
            If SyncBack AndAlso c Is BackColor1 AndAlso Not c.Color.IsEmpty Then Owner.BackColor = c.Color
            Owner.Invalidate()
        End Sub

        ' Fills r with the gradient BackColor1 -> BackColor2 and draws the chosen border sides.
        Friend Sub PaintBack(g As Graphics, r As Rectangle, back As System.Drawing.Color)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim c1 = If(BackColor1.Color.IsEmpty, back, BackColor1.Color)
            Dim c2 = If(BackColor2.Color.IsEmpty, c1, BackColor2.Color)
            If c1.A > 0 OrElse c2.A > 0 Then
                Using b = If(c1 = c2, CType(New SolidBrush(c1), Brush), New LinearGradientBrush(r, c1, c2, GradientAngle))
                    g.FillRectangle(b, r)
                End Using
            End If
            If Border = eBorderType.None OrElse BorderSide = eBorderSide.None Then Return
            Dim w = Math.Max(1, BorderWidth)
            Using p As New Pen(If(BorderColor.Color.IsEmpty, SystemColors.ControlDark, BorderColor.Color), w) With {.DashStyle = BorderDashStyle}
                Dim x1 = r.Left + w \ 2, y1 = r.Top + w \ 2, x2 = r.Right - 1 - (w - 1) \ 2, y2 = r.Bottom - 1 - (w - 1) \ 2
                If (BorderSide And eBorderSide.Left) <> 0 Then g.DrawLine(p, x1, y1, x1, y2)
                If (BorderSide And eBorderSide.Right) <> 0 Then g.DrawLine(p, x2, y1, x2, y2)
                If (BorderSide And eBorderSide.Top) <> 0 Then g.DrawLine(p, x1, y1, x2, y1)
                If (BorderSide And eBorderSide.Bottom) <> 0 Then g.DrawLine(p, x1, y2, x2, y2)
            End Using
        End Sub

        Friend Sub PaintText(g As Graphics, r As Rectangle, text As String, font As Font, fore As System.Drawing.Color)
            If String.IsNullOrEmpty(text) Then Return
            r = New Rectangle(r.X + MarginLeft, r.Y + MarginTop, r.Width - MarginLeft, r.Height - MarginTop - MarginBottom)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using sf As New StringFormat With {.Alignment = Alignment, .LineAlignment = LineAlignment, .Trimming = StringTrimming.EllipsisCharacter},
                  b As New SolidBrush(If(ForeColor.Color.IsEmpty, fore, ForeColor.Color))
                g.DrawString(text, If(Me.Font, font), b, r, sf)
            End Using
        End Sub
    End Class

    Public Class ItemStyle
        Inherits ElementStyle
    End Class

    Public Class TabColorScheme
        Public Property TabBackground As Color
        Public Property TabBackground2 As Color
        Public Property TabBorder As Color
        Public Property TabItemSelectedBorder As Color
        Public Property TabPanelBackground As Color
        Public Property TabPanelBackground2 As Color
        Public Property TabPanelBorder As Color
    End Class
End Namespace
