' Date boxes: a date typed as dd/mm/yyyy (mxEditDateTime, mxValue a Date or Nothing) and a period picked from a list (mxEditDate_V2, "start|end").
Imports System.Globalization

Public Class mxEditDateTime
    Inherits mxEditBase

    Private ReadOnly ed As New MaskedTextBox With {.Mask = "00/00/0000", .TextMaskFormat = MaskFormat.ExcludePromptAndLiterals, .HidePromptOnLeave = True}
    Public Property mxMinDate As Date = New Date(1753, 1, 1)
    Public Property mxMaxDate As Date = New Date(9998, 12, 31)
    Public Property mxCustomFormat As String = ""
    ' The days the date may fall on (Uteis: Monday to Friday).
    Public Property mxValidaDiaUtil As maxUtilitarios.Extensoes.maxData.eTipoDia

    Public Sub New()
        SetEdit(ed)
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

    ' An incomplete or impossible date, or one outside mxMinDate..mxMaxDate, is shown as an error.
    Protected Overrides Sub Confirma()
        Dim v = mxValue
        If v Is Nothing AndAlso ed.Text.Trim <> "" Then
            SetErro("Data inválida.")
        ElseIf v IsNot Nothing AndAlso (CDate(v) < mxMinDate OrElse CDate(v) > mxMaxDate) Then
            SetErro($"Data fora do período de {mxMinDate:dd/MM/yyyy} a {mxMaxDate:dd/MM/yyyy}.")
        ElseIf v IsNot Nothing AndAlso mxValidaDiaUtil = maxUtilitarios.Extensoes.maxData.eTipoDia.Uteis AndAlso {DayOfWeek.Saturday, DayOfWeek.Sunday}.Contains(CDate(v).DayOfWeek) Then
            SetErro("Data deve ser um dia útil.")
        ElseIf mxError AndAlso mxMsgError.StartsWith("Data ") Then
            SetErro("")
        End If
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
    Public Property mxExibeButton As Boolean = True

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

    ' A range set is the typed-in period; a designer-saved text of a listed period is recomputed instead.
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

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        bt.Enabled = Not mxReadOnly : bt.Visible = mxExibeButton
    End Sub

    ' The button asks for the period as text ("01/01/2024|31/01/2024").
    Private Sub Personaliza()
        If Not mxReadOnly Then mxText = InputBox("Período (dd/mm/aaaa|dd/mm/aaaa):", "Período", mxText) : ConfirmaUsuario()
    End Sub
End Class
