' Base of the mx edit controls: the common contract (mxValue, mxText, mxReadOnly, mxCampoObrigatorio, mxValidate, mxValueChanged), error and required highlight.

Public Interface ImxEdit
    Property mxValue As Object
    Property mxText As String
    Property mxReadOnly As Boolean
    Property mxCampoObrigatorio As Boolean
    Sub SetErro(Optional cMensagem As String = "")
End Interface

' A UserControl holding the editing control (Edit). mxValueChanged: whenever mxValue changes (typed text: on leaving).
' mxValidate: when the user leaves after a change.
Public Class mxEditBase
    Inherits UserControl
    Implements ImxEdit

    Public Event mxValidate(sender As Object, e As EventArgs)
    Public Event mxValueChanged(sender As Object, e As EventArgs)
    Public Shared ReadOnly CorObrigatorio As Color = Color.FromArgb(230, 145, 20), CorErro As Color = Color.FromArgb(186, 20, 25)
    Protected Edit As Control
    Private _ro, _obr As Boolean, _msg As String = "", _erro As ErrorProvider, _inicio, _ultimo As Object, _marca As Label
    Public Property mxDicionario As DataSet
    Public Property mxValorAnterior As Object

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        Padding = New Padding(1)
    End Sub

    Protected Sub SetEdit(c As Control, Optional lFill As Boolean = True)
        Edit = c
        If lFill Then c.Dock = DockStyle.Fill
        If c IsNot Me Then Controls.Add(c)
        Aplica()
        _ultimo = mxValue
    End Sub

    Public Overridable Property mxText As String Implements ImxEdit.mxText
        Get
            Return Edit.Text
        End Get
        Set(value As String)
            Edit.Text = If(value, "")
            Notifica()
        End Set
    End Property

    Public Overridable Property mxValue As Object Implements ImxEdit.mxValue
        Get
            Return mxText
        End Get
        Set(value As Object)
            mxText = Texto(value)
        End Set
    End Property

    Public Overridable Property mxReadOnly As Boolean Implements ImxEdit.mxReadOnly
        Get
            Return _ro
        End Get
        Set(value As Boolean)
            _ro = value : Aplica()
        End Set
    End Property

    Public Property mxCampoObrigatorio As Boolean Implements ImxEdit.mxCampoObrigatorio
        Get
            Return _obr
        End Get
        Set(value As Boolean)
            _obr = value : Invalidate()
        End Set
    End Property

    ' Look: applied when the control is created, on mxFormataCampo and on a change of mxReadOnly.
    Public Property mxBackColor As Color = SystemColors.Window
    Public Property mxForeColor As Color = SystemColors.WindowText
    Public Property mxBorderColor As Color = Color.Empty

    ' The error shown on the control ("" clears it); mxError tells whether one is shown.
    Public Sub SetErro(Optional cMensagem As String = "") Implements ImxEdit.SetErro
        _msg = If(cMensagem, "")
        If _erro Is Nothing AndAlso _msg <> "" Then _erro = New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        _erro?.SetError(Me, _msg)
        Invalidate()
    End Sub

    Public ReadOnly Property mxError As Boolean
        Get
            Return _msg <> ""
        End Get
    End Property

    Public ReadOnly Property mxMsgError As String
        Get
            Return _msg
        End Get
    End Property

    ' Applies the look and the text format again; the dictionary (mxDicionario) is only kept.
    Public Sub mxFormataCampo()
        Aplica() : Formata()
    End Sub

    Protected Overridable Sub Formata()
    End Sub

    Protected Overridable Sub Aplica()
        If Edit Is Nothing OrElse Edit Is Me Then Invalidate() : Return
        Dim tb = TryCast(Edit, TextBoxBase)
        If tb IsNot Nothing Then tb.ReadOnly = _ro Else Edit.Enabled = Not _ro
        Edit.BackColor = If(_ro, SystemColors.Control, Opaca(mxBackColor, SystemColors.Window))
        Edit.ForeColor = Opaca(mxForeColor, SystemColors.WindowText)
        Invalidate()
    End Sub

    Protected Shared Function Opaca(c As Color, padrao As Color) As Color
        Return If(c.IsEmpty OrElse c.A < 255, padrao, c)
    End Function

    ' Raises mxValueChanged when mxValue differs from the last value told.
    Protected Sub Notifica()
        Dim v = mxValue
        If Object.Equals(v, _ultimo) Then Return
        _ultimo = v
        If ContainsFocus Then _inicio = v
        RaiseEvent mxValueChanged(Me, EventArgs.Empty)
    End Sub

    ' Commits what the user typed (parse, format); called on leaving.
    Protected Overridable Sub Confirma()
    End Sub

    ' Runs before mxValidate (look-ups).
    Protected Overridable Sub AoValidar()
    End Sub

    ' The user finished a change (left the control or picked a value): value changed, then validate.
    Protected Sub ConfirmaUsuario()
        Confirma()
        Dim v = mxValue
        If Not Object.Equals(v, _ultimo) Then _ultimo = v : RaiseEvent mxValueChanged(Me, EventArgs.Empty)
        If Object.Equals(v, _inicio) Then Return
        _inicio = v
        If mxError Then SetErro("")    ' the checks below show it again where the new value is still wrong
        AoValidar()
        RaiseEvent mxValidate(Me, EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        Aplica()
    End Sub

    Protected Overrides Sub OnEnter(e As EventArgs)
        _inicio = mxValue : mxValorAnterior = _inicio
        MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnLeave(e As EventArgs)
        MyBase.OnLeave(e)
        ConfirmaUsuario()
        Marca()
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        MyBase.OnGotFocus(e)
        If Edit IsNot Nothing AndAlso Edit IsNot Me AndAlso Edit.CanFocus Then Edit.Focus()
    End Sub

    Public Shadows Function Focus() As Boolean
        Return If(Edit Is Nothing OrElse Edit Is Me, MyBase.Focus(), Edit.Focus())
    End Function

    Public Shadows Property TabStop As Boolean
        Get
            Return MyBase.TabStop
        End Get
        Set(value As Boolean)
            MyBase.TabStop = value
            If Edit IsNot Nothing AndAlso Edit IsNot Me Then Edit.TabStop = value
        End Set
    End Property

    ' Enter goes to the next control (mxSendTab of the code and combo boxes).
    Protected Sub EnviaTab(e As KeyEventArgs, lEnvia As Boolean)
        If lEnvia AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Control Then
            e.SuppressKeyPress = True
            ParentForm?.SelectNextControl(Me, True, True, True, True)
        End If
    End Sub

    ' The watermark: a grey label inside the edit box, shown while it is empty and unfocused.
    Protected Sub Marca(Optional cTexto As String = Nothing)
        If cTexto IsNot Nothing AndAlso (_marca IsNot Nothing OrElse cTexto <> "") Then
            If _marca Is Nothing Then
                _marca = New Label With {.AutoSize = True, .ForeColor = Color.Gray, .BackColor = Color.Transparent, .Location = New Point(1, 1), .Cursor = Cursors.IBeam}
                AddHandler _marca.Click, Sub() Edit.Focus()
                AddHandler Edit.TextChanged, Sub() Marca()
                AddHandler Edit.Enter, Sub() _marca.Visible = False
                Edit.Controls.Add(_marca)
            End If
            _marca.Text = cTexto
        End If
        If _marca Is Nothing Then Return
        Dim mtb = TryCast(Edit, MaskedTextBox)
        _marca.Visible = _marca.Text <> "" AndAlso Not Edit.Focused AndAlso If(mtb IsNot Nothing, mtb.Text.Trim("_"c, " "c, "-"c, "/"c, "."c) = "", Edit.Text = "")
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim c = If(_msg <> "", CorErro, If(_obr, CorObrigatorio, mxBorderColor))
        If c.IsEmpty OrElse c.A = 0 Then Return
        Using p As New Pen(c)
            e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then _erro?.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

' Database helpers of the code boxes: full column names and queries that never throw.
Friend Module mxBusca
    Function Texto(v As Object) As String
        Return If(v Is Nothing OrElse IsDBNull(v), "", Convert.ToString(v))
    End Function

    ' "CFIDESALB" stays, "DESALB" becomes CFIDESALB, "DES" becomes CFIDES plus the module.
    Function Coluna(cCampo As String, cModulo As String) As String
        If String.IsNullOrWhiteSpace(cCampo) Then Return ""
        cCampo = cCampo.Trim.ToUpper
        If cCampo.StartsWith("CFI") Then Return cCampo
        Return "CFI" & cCampo & If(cCampo.Length <= 3, If(cModulo, "").ToUpper, "")
    End Function

    Function E(cFiltro As String) As String
        Return If(String.IsNullOrWhiteSpace(cFiltro), "", " AND (" & cFiltro & ")")
    End Function

    ' The rows of a query with values @p0, @p1...; Nothing with cErro set when it fails.
    Function Consulta(ByRef cErro As String, cSql As String, ParamArray aValores() As Object) As DataTable
        Try
            Using oConn As New maxUtilitarios.Componentes.BancoDados.maxConexao()
                Dim dt As DataTable = Nothing
                oConn.ExecuteSQL(cSql, dt, aValores)
                cErro = Nothing
                Return dt
            End Using
        Catch ex As Exception
            cErro = ex.Message
            Return Nothing
        End Try
    End Function

    ' The first column of dt among the names given, or "".
    Function Existe(dt As DataTable, ParamArray aNomes() As String) As String
        For Each c In aNomes
            If c <> "" AndAlso dt IsNot Nothing AndAlso dt.Columns.Contains(c) Then Return dt.Columns(c).ColumnName
        Next
        Return ""
    End Function

    Function Literal(v As Object) As String
        Return "'" & Convert.ToString(v).Replace("'", "''") & "'"
    End Function
End Module
