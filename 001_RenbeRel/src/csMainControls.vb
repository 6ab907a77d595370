' The program's shared controls and control helpers.
Imports System.Reflection
Imports System.Runtime.CompilerServices

Public Module csMainControls

    ' The main window, parent of the screens the program opens.
    Public Property mxMdiParent As Form

    ' A column of a record screen's grid.
    Public Structure sParamCampo
        Public mxCampo As String
        Public mxTitulo As String
        Public mxWidth As Integer
        Public mxMinimumWidth As Integer
        Public mxSizeMode As DataGridViewAutoSizeColumnMode
        Public mxAlinhamento As DataGridViewContentAlignment
        Public mxMascara As String
        Public mxBackColorCell As Color
        Public mxVisible As Boolean?
    End Structure

    ' Marks the fields as required (or not).
    Public Sub setCampoObrigatorio(aControles As IEnumerable, lObrigatorio As Boolean)
        For Each oControle As Object In aControles
            oControle.mxCampoObrigatorio = lObrigatorio
        Next
    End Sub

    ' The fields of a form (or control) that hold its mx edit controls, those whose names start with cPrefixo (a WithEvents
    ' edXXX is kept in the field _edXXX).
    <Extension> Public Function ReturnAllmxEdits(oForm As Control, cPrefixo As String) As List(Of FieldInfo)
        Return oForm.GetType.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).
            Where(Function(f) f.Name.StartsWith(cPrefixo) AndAlso GetType(mxEditBase).IsAssignableFrom(f.FieldType)).ToList
    End Function

    ' Whether the shown, editable fields hold no error and the required ones are filled; the first that fails is marked and focused.
    <Extension> Public Function ValidateControls(oForm As Control, aCampos As IEnumerable(Of FieldInfo)) As Boolean
        For Each oCampo In aCampos
            Dim ed = TryCast(oCampo.GetValue(oForm), mxEditBase)
            If ed Is Nothing OrElse Not ed.Visible OrElse ed.mxReadOnly Then Continue For
            If Not ed.mxError AndAlso ed.mxCampoObrigatorio AndAlso maxUtilitarios.Extensoes.Empty(ed.mxValue) Then ed.SetErro("Campo obrigatório.")
            If ed.mxError Then
                ed.Focus()
                Return False
            End If
        Next
        Return True
    End Function

    ' Locks (or unlocks) the fields of a form given as its fields (ReturnAllmxEdits).
    Public Sub setReadOnly(oForm As Control, aCampos As IEnumerable(Of FieldInfo), lSomenteLeitura As Boolean)
        For Each oCampo In aCampos
            CType(oCampo.GetValue(oForm), mxEditBase).mxReadOnly = lSomenteLeitura
        Next
    End Sub

    ' Shows the error on each field of a form given as its fields ("" clears them).
    Public Sub setErroEdits(oForm As Control, aCampos As IEnumerable(Of FieldInfo), cErro As String)
        For Each oCampo In aCampos
            CType(oCampo.GetValue(oForm), mxEditBase).SetErro(cErro)
        Next
    End Sub

    ' The colours a screen gives a row of its grid (empty: the grid's own).
    Public Structure sRowCellFormating
        Public mxBackColor As Color
        Public mxForeColor As Color
    End Structure

    Public Delegate Function FormatRowGrid(sender As Object, e As DataGridViewCellFormattingEventArgs) As sRowCellFormating

    ' Shows or hides, enables or disables, locks or unlocks the controls (those not created are skipped).
    <Extension> Public Sub setVisible(aControles As IEnumerable, lVisivel As Boolean)
        For Each oControle As Control In aControles
            If oControle IsNot Nothing Then oControle.Visible = lVisivel
        Next
    End Sub

    <Extension> Public Sub setEnabled(aControles As IEnumerable, lHabilitado As Boolean)
        For Each oControle As Control In aControles
            If oControle IsNot Nothing Then oControle.Enabled = lHabilitado
        Next
    End Sub

    <Extension> Public Sub setReadOnly(aControles As IEnumerable, lSomenteLeitura As Boolean)
        For Each oControle As Object In aControles
            If oControle IsNot Nothing Then oControle.mxReadOnly = lSomenteLeitura
        Next
    End Sub

    ' Shows the value in the field, which stays visible only where lVisivel.
    Public Sub SayHidden(oControle As Object, oValor As Object, lVisivel As Boolean)
        oControle.mxValue = oValor
        oControle.Visible = lVisivel
    End Sub

    ' A field of an input box: its caption and its control.
    Public Class mxSource
        Public Property displayValue As String
        Public Property boundValue As Control
    End Class

    ' A small dialog asking for values: one value under a prompt (mxResult), or a field per source; Execute shows it.
    Public Class mxInputBox
        Implements IDisposable
        Public ReadOnly Property mxDlgMsg As New Form With {.FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent,
                                                            .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
        Public Property mxDialogResult As DialogResult = DialogResult.Cancel
        Private ReadOnly oOwner As Control, aFontes As mxSource(), pnCampos As New TableLayoutPanel With {.AutoSize = True, .ColumnCount = 2, .Dock = DockStyle.Top, .Padding = New Padding(8)}
        Private ReadOnly edValor As TextBox

        Public Sub New(oOwner As Control, aFontes As mxSource(), Optional lParam As Boolean = False)
            Me.oOwner = oOwner : Me.aFontes = aFontes
            For Each oFonte In aFontes
                pnCampos.Controls.Add(New Label With {.Text = oFonte.displayValue, .AutoSize = True, .Anchor = AnchorStyles.Left})
                pnCampos.Controls.Add(oFonte.boundValue)
            Next
            Monta()
        End Sub

        Public Sub New(oOwner As Control, cPergunta As String, oValor As Object, oParam As Object)
            Me.New(oOwner, {New mxSource With {.displayValue = cPergunta, .boundValue = New TextBox With {.Text = Convert.ToString(oValor), .Width = 120}}})
            edValor = aFontes(0).boundValue
        End Sub

        Private Sub Monta()
            Dim pnBotoes As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
            Dim btOk As New Button With {.Text = "OK"}, btCancela As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
            ' OK only with the fields' checks passed: no code refused, the required ones filled.
            AddHandler btOk.Click, Sub()
                                       Dim oCampo = aFontes.Select(Function(f) TryCast(f.boundValue, mxEditBase)).FirstOrDefault(Function(ed) ed IsNot Nothing AndAlso (ed.mxError OrElse (ed.mxCampoObrigatorio AndAlso maxUtilitarios.Extensoes.Empty(ed.mxValue))))
                                       If oCampo Is Nothing Then mxDlgMsg.DialogResult = DialogResult.OK : Return
                                       If Not oCampo.mxError Then oCampo.SetErro("Campo obrigatório.")
                                       oCampo.Focus()
                                   End Sub
            pnBotoes.Controls.AddRange({btCancela, btOk})
            mxDlgMsg.Controls.AddRange({pnCampos, pnBotoes})
            mxDlgMsg.AcceptButton = btOk : mxDlgMsg.CancelButton = btCancela
            ' Sized to its fields and buttons by hand: Mono's Form doesn't grow to them by AutoSize.
            mxDlgMsg.ClientSize = New Size(Math.Max(pnCampos.PreferredSize.Width, pnBotoes.PreferredSize.Width), pnCampos.PreferredSize.Height + pnBotoes.PreferredSize.Height)
        End Sub

        Public Property mxTitle As String
            Get
                Return mxDlgMsg.Text
            End Get
            Set(value As String)
                mxDlgMsg.Text = value
            End Set
        End Property

        ' The value typed under the prompt.
        Public ReadOnly Property mxResult As Object
            Get
                Return edValor?.Text
            End Get
        End Property

        Public Sub Execute()
            mxDialogResult = mxDlgMsg.ShowDialog(oOwner?.FindForm)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            pnCampos.Controls.Clear()
            mxDlgMsg.Dispose()
        End Sub
    End Class

    ' Frames the fields of an input box whose captions are given.
    Public Sub DrawInBox(oDlg As Control, ParamArray aTitulos() As String)
        Dim oPainel = oDlg.Controls.OfType(Of TableLayoutPanel).FirstOrDefault
        If oPainel Is Nothing Then Return
        Using g = oDlg.CreateGraphics
            For Each oRotulo In oPainel.Controls.OfType(Of Label).Where(Function(l) aTitulos.Contains(l.Text))
                Dim oCampo = oPainel.GetControlFromPosition(1, oPainel.GetRow(oRotulo))
                If oCampo Is Nothing Then Continue For
                Dim r = oPainel.RectangleToScreen(oCampo.Bounds) : r = oDlg.RectangleToClient(r) : r.Inflate(2, 2)
                g.DrawRectangle(SystemPens.ControlDark, r)
            Next
        End Using
    End Sub

    ' Picks a record of the module's table (filtered by cFiltro) and gives its code (Nothing where cancelled).
    Public Function AbreLista(oOwner As Control, cModulo As String, oParam3 As Object, cParam4 As String, cFiltro As String) As Object
        Using oLista As New mxPicker(cModulo, "CFICOD" & cModulo, "", cFiltro, "", False)
            Return If(oLista.ShowDialog(oOwner?.FindForm) = DialogResult.OK, oLista.Valor, Nothing)
        End Using
    End Function
    ' The ed* mx controls under oRaiz that edit a column of dt (edFIELDALIAS edits CFIFIELDALIAS), each with its column's name.
    Public Function mxEditsDaTabela(oRaiz As Control, dt As DataTable) As List(Of KeyValuePair(Of mxEditBase, String))
        Dim aCampos As New List(Of KeyValuePair(Of mxEditBase, String))
        Dim aPendentes As New Stack(Of Control)({oRaiz})
        While aPendentes.Count > 0
            For Each oCtl As Control In aPendentes.Pop().Controls
                If TypeOf oCtl Is mxEditBase AndAlso oCtl.Name.StartsWith("ed") AndAlso dt.Columns.Contains("CFI" & oCtl.Name.Substring(2)) Then
                    aCampos.Add(New KeyValuePair(Of mxEditBase, String)(oCtl, dt.Columns("CFI" & oCtl.Name.Substring(2)).ColumnName))
                ElseIf Not TypeOf oCtl Is mxEditBase Then
                    aPendentes.Push(oCtl)
                End If
            Next
        End While
        Return aCampos
    End Function
End Module
