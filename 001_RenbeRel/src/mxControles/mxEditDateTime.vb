' Date boxes: a date typed as dd/mm/yyyy or picked on a calendar (mxEditDateTime, mxValue a Date or Nothing) and a period picked from a list (mxEditDate_V2, "start|end").
Imports System.Globalization

Public Class mxEditDateTime
    Inherits mxEditBase

    Private ReadOnly ed As New MaskedTextBox With {.Mask = "00/00/0000", .TextMaskFormat = MaskFormat.ExcludePromptAndLiterals, .HidePromptOnLeave = True}
    Private ReadOnly bt As New Button With {.Dock = DockStyle.Right, .Width = 20, .Text = "v", .TabStop = False, .FlatStyle = FlatStyle.Flat}
    Public Property mxMinDate As Date = New Date(1753, 1, 1)
    Public Property mxMaxDate As Date = New Date(9998, 12, 31)
    Public Property mxCustomFormat As String = ""

    Public Sub New()
        Controls.Add(bt)
        SetEdit(ed)
        AddHandler bt.Click, Sub() Calendario()
        AddHandler ed.KeyDown, Sub(s, e)
                                   If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then Calendario()
                               End Sub
    End Sub

    ' A date from a Date, a text (dd/MM/yyyy or the culture's) or nothing (Nothing, DBNull, "", Date.MinValue).
    Friend Shared Function Data(v As Object) As Date?
        If TypeOf v Is Date Then Return If(CDate(v) = Date.MinValue, Nothing, CType(CDate(v).Date, Date?))
        Dim s = Texto(v).Trim, d As Date
        If Date.TryParseExact(s, {"dd/MM/yyyy", "ddMMyyyy", "dd/MM/yyyy HH:mm:ss"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) OrElse Date.TryParse(s, d) Then Return d.Date
        Return Nothing
    End Function

    Public Overrides Property mxValue As Object
        Get
            Dim d As Date
            Return If(Date.TryParseExact(ed.Text, "ddMMyyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, d), CObj(d), Nothing)
        End Get
        Set(value As Object)
            ed.Text = If(Data(value)?.ToString("ddMMyyyy", CultureInfo.InvariantCulture), "")
            Notifica()
        End Set
    End Property

    Public Overrides Property mxText As String
        Get
            Return If(mxValue Is Nothing, "", CDate(mxValue).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture))
        End Get
        Set(value As String)
            mxValue = value
        End Set
    End Property

    ' The date for a data row (DBNull when empty), or its text when lTexto.
    Default Public Property mxData(lTexto As Boolean) As Object
        Get
            Return If(lTexto, mxText, If(mxValue, DBNull.Value))
        End Get
        Set(value As Object)
            mxValue = value
        End Set
    End Property

    Public Property mxEdit As Object
        Get
            Return mxData(False)
        End Get
        Set(value As Object)
            mxValue = value
        End Set
    End Property

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        bt.Enabled = Not mxReadOnly
    End Sub

    ' An incomplete or impossible date, or one outside mxMinDate..mxMaxDate, is shown as an error.
    Protected Overrides Sub Confirma()
        Dim v = mxValue
        If v Is Nothing AndAlso ed.Text.Trim <> "" Then
            SetErro("Data inválida.")
        ElseIf v IsNot Nothing AndAlso (CDate(v) < mxMinDate OrElse CDate(v) > mxMaxDate) Then
            SetErro($"Data fora do período de {mxMinDate:dd/MM/yyyy} a {mxMaxDate:dd/MM/yyyy}.")
        ElseIf mxError AndAlso mxMsgError.StartsWith("Data ") Then
            SetErro("")
        End If
    End Sub

    Private Sub Calendario()
        If mxReadOnly Then Return
        Dim mc As New MonthCalendar With {.MaxSelectionCount = 1}
        Try
            mc.MinDate = mxMinDate : mc.MaxDate = mxMaxDate
            If mxValue IsNot Nothing Then mc.SetDate(CDate(mxValue))
        Catch
        End Try
        Dim dd As New ToolStripDropDown With {.Padding = Padding.Empty}
        dd.Items.Add(New ToolStripControlHost(mc) With {.Padding = Padding.Empty})
        AddHandler mc.DateSelected, Sub(s, e)
                                        dd.Close()
                                        mxValue = e.Start
                                        ed.Focus() : ConfirmaUsuario()
                                    End Sub
        AddHandler dd.Closed, Sub() BeginInvoke(New Action(AddressOf dd.Dispose))
        dd.Show(Me, New Point(0, Height))
    End Sub
End Class

' A period picked from a list (today, this or last month, last 3/6/12 months, this year) or typed in (the button);
' mxValue/mxText "dd/MM/yyyy|dd/MM/yyyy".
Public Class mxEditDate_V2
    Inherits mxEditBase

    Private Const Personalizado As Integer = 7
    Private ReadOnly cb As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly bt As New Button With {.Dock = DockStyle.Right, .Width = 22, .Text = "...", .TabStop = False, .FlatStyle = FlatStyle.Flat}
    Private _ini, _fim As Date, _incluiMes As Boolean = True
    Public Property mxItemDefault As Short

    Public Sub New()
        cb.Items.AddRange({"Hoje", "Mês atual", "Mês anterior", "Últimos 3 meses", "Últimos 6 meses", "Últimos 12 meses", "Ano atual", "Personalizado"})
        Controls.Add(bt)
        SetEdit(cb)
        AddHandler cb.SelectedIndexChanged, Sub() Calcula()
        AddHandler bt.Click, Sub() Personaliza()
        cb.SelectedIndex = 0
    End Sub

    Private Sub Calcula()
        Dim h = Date.Today, m = New Date(h.Year, h.Month, 1), i = cb.SelectedIndex
        Select Case i
            Case 0 : _ini = h : _fim = h
            Case 1 : _ini = m : _fim = m.AddMonths(1).AddDays(-1)
            Case 2 : _ini = m.AddMonths(-1) : _fim = m.AddDays(-1)
            Case 3, 4, 5
                Dim n = {3, 6, 12}(i - 3)
                If _incluiMes Then _ini = m.AddMonths(1 - n) : _fim = h Else _ini = m.AddMonths(-n) : _fim = m.AddDays(-1)
            Case 6 : _ini = New Date(h.Year, 1, 1) : _fim = New Date(h.Year, 12, 31)
        End Select
        Notifica()
    End Sub

    ' Setting a range makes it the typed-in period; a text saved by the designer for a listed period is recomputed instead.
    Public Overrides Property mxText As String
        Get
            Return $"{_ini.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)}|{_fim.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)}"
        End Get
        Set(value As String)
            Dim p = If(value, "").Split("|"c)
            Dim d1 = mxEditDateTime.Data(p(0)), d2 = mxEditDateTime.Data(If(p.Length > 1, p(1), ""))
            If d1 Is Nothing OrElse d2 Is Nothing OrElse (Not Created AndAlso cb.SelectedIndex <> Personalizado) Then Return
            _ini = d1.Value : _fim = d2.Value
            If cb.SelectedIndex <> Personalizado Then cb.SelectedIndex = Personalizado
            Notifica()
        End Set
    End Property

    Public Property mxSelectedIndex As Integer
        Get
            Return cb.SelectedIndex
        End Get
        Set(value As Integer)
            If value >= 0 AndAlso value < cb.Items.Count Then cb.SelectedIndex = value
        End Set
    End Property

    Public Property mxIncluiMesAtual As Boolean
        Get
            Return _incluiMes
        End Get
        Set(value As Boolean)
            _incluiMes = value : Calcula()
        End Set
    End Property

    Public Property mxExibeButton As Boolean
        Get
            Return bt.Visible
        End Get
        Set(value As Boolean)
            bt.Visible = value
        End Set
    End Property

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        bt.Enabled = Not mxReadOnly
    End Sub

    Private Sub Personaliza()
        If mxReadOnly Then Return
        Using f As New Form With {.Text = "Período", .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent,
                                  .ClientSize = New Size(262, 70), .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
            Dim d1 As New mxEditDateTime With {.Location = New Point(8, 8), .Size = New Size(118, 22), .mxValue = _ini},
                d2 As New mxEditDateTime With {.Location = New Point(136, 8), .Size = New Size(118, 22), .mxValue = _fim},
                ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(94, 40)}
            f.Controls.AddRange({d1, d2, ok}) : f.AcceptButton = ok
            If f.ShowDialog(FindForm) <> DialogResult.OK OrElse d1.mxValue Is Nothing OrElse d2.mxValue Is Nothing Then Return
            _ini = CDate(d1.mxValue) : _fim = CDate(d2.mxValue)
        End Using
        If cb.SelectedIndex <> Personalizado Then cb.SelectedIndex = Personalizado
        Notifica() : ConfirmaUsuario()
    End Sub
End Class
