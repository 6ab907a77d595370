' Label of the screens: shows its text's <font color='...'> markup in colour, a red " *" when required and bold when highlighted.
Imports System.Text.RegularExpressions

''' <summary>
''' Extends the DotNetBar label so its text may carry &lt;font color='...'&gt; markup. The Text
''' setter keeps the markup in _markup and gives the base label only the stripped text. When markup
''' is present, OnPaint draws the pieces itself in their colours, following nested tags with a stack
''' so that each closing tag returns to the enclosing colour. mxObrigatorio adds or removes a red
''' asterisk through the same setter, and mxDestaque switches bold by replacing the Font.
''' </summary>
Public Class mxLabelX
    Inherits DevComponents.DotNetBar.LabelX

    Private Const Asterisco As String = "<font color='#BA1419'> *</font>"
    ''' <summary>
    ''' Group 1 captures the colour name or #hex code of an opening tag, with the quotes optional; a
    ''' closing tag matches with group 1 empty.
    ''' </summary>
    Private Shared ReadOnly Tags As New Regex("<font\s+color\s*=\s*['""]?(#?\w+)['""]?\s*>|</font>", RegexOptions.IgnoreCase)
    Private _markup As String = "", _obr, _dest As Boolean

    ' Set with its markup (kept in mxText); reads back plain, so AutoSize measures what is seen.
    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(value As String)
            _markup = If(value, "")
            MyBase.Text = Tags.Replace(_markup, "")
            Invalidate()
        End Set
    End Property

    Public Property mxText As String
        Get
            Return _markup
        End Get
        Set(value As String)
            Text = value
        End Set
    End Property

    Public Property mxObrigatorio As Boolean
        Get
            Return _obr
        End Get
        Set(value As Boolean)
            _obr = value
            ' The asterisk is added only when the text has no "*" anywhere, and removed only when
            ' it sits exactly at the end.
            If value AndAlso Not _markup.Contains("*") Then Text = _markup & Asterisco
            If Not value AndAlso _markup.EndsWith(Asterisco) Then Text = _markup.Substring(0, _markup.Length - Asterisco.Length)
        End Set
    End Property

    Public Property mxDestaque As Boolean
        Get
            Return _dest
        End Get
        Set(value As Boolean)
            _dest = value
            ' A new Font is built each time because a Font's style can't be changed in place.
            Font = New Font(Font, If(value, Font.Style Or FontStyle.Bold, Font.Style And Not FontStyle.Bold))
        End Set
    End Property

    ' Draws the text in coloured pieces when it has markup; otherwise as a plain label.
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If Not Tags.IsMatch(_markup) Then MyBase.OnPaint(e) : Return
        Dim partes As New List(Of Tuple(Of String, Color)), cores As New Stack(Of Color), pos = 0
        ' The bottom colour is the ForeColor, or GrayText when the label is disabled.
        cores.Push(If(Enabled, ForeColor, SystemColors.GrayText))
        For Each m As Match In Tags.Matches(_markup)
            If m.Index > pos Then partes.Add(Tuple.Create(_markup.Substring(pos, m.Index - pos), cores.Peek))
            If m.Groups(1).Success Then
                Dim c = cores.Peek
                Try
                    ' An unrecognised colour keeps the enclosing colour.
                    c = ColorTranslator.FromHtml(m.Groups(1).Value)
                Catch
                End Try
                cores.Push(c)
            ElseIf cores.Count > 1 Then
                cores.Pop()
            End If
            pos = m.Index + m.Length
        Next
        If pos < _markup.Length Then partes.Add(Tuple.Create(_markup.Substring(pos), cores.Peek))
        Const f = TextFormatFlags.NoPadding Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix
        Dim largura = partes.Sum(Function(p) TextRenderer.MeasureText(e.Graphics, p.Item1, Font, Size.Empty, f).Width)
        Dim r = New Rectangle(Padding.Left, Padding.Top, Width - Padding.Horizontal, Height - Padding.Vertical)
        ' Center splits the spare width and Far right-aligns: in an inner area 200 px wide, 120 px
        ' of text starts at 40 when centred and at 80 when Far.
        Dim x = r.X + If(TextAlignment = StringAlignment.Center, (r.Width - largura) \ 2, If(TextAlignment = StringAlignment.Far, r.Width - largura, 0))
        ' Vertical placement uses one line's height, since the pieces are drawn on a single line.
        Dim y = r.Y + If(TextLineAlignment = StringAlignment.Center, (r.Height - Font.Height) \ 2, If(TextLineAlignment = StringAlignment.Far, r.Height - Font.Height, 0))
        For Each p In partes
            TextRenderer.DrawText(e.Graphics, p.Item1, Font, New Point(x, y), p.Item2, f)
            ' Each piece is measured again to move x on, so the pieces sit edge to edge.
            x += TextRenderer.MeasureText(e.Graphics, p.Item1, Font, Size.Empty, f).Width
        Next
    End Sub
End Class
