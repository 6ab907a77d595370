Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Extensoes

' The installment dialog the cheque and card installments build on: a panel dialog editing one installment
' (pclCurrentRow) of a table of installments (ARQTEMP). Its ed* controls show the row's same-named columns (edNOMCHQ:
' CFINOMCHQ) and follow their changes; mxFormDefinicoes sets the controls up and mxInicializarVariaveis loads the
' installment, both given by the dialog built on this one, whose ButtonClick answers its buttons.
Public Class csComParcela

    Public Delegate Sub delParcela()

    ' A search of the installment before the current one: paid in one of the forms FPG_PCL, with the field NotEmpty
    ' filled and meeting Condicao; its fields of Modulo (CFI???<Modulo>) but Excecao are copied.
    Public Structure sFpg_Pcl_Cond
        Public Modulo As String
        Public FPG_PCL As String()
        Public NotEmpty As String
        Public Excecao As String()
        Public Condicao As Func(Of DataRow, Boolean)
    End Structure

    ' The dialog's messages.
    Public Class Mensagens
        Public Sub ShowMessage(cMensagem As String)
            csMainFuncoesDlg.MsgDlg(cMensagem)
        End Sub
    End Class

    Public mxFormDefinicoes As delParcela
    Public mxInicializarVariaveis As delParcela
    ' Shown modal through ShowDlg; else not modal, and the opener learns the result when it closes.
    Public mxUsaShowDlg As Boolean
    ' Enter goes to the next control and Escape cancels.
    Public mxProcessaKey As Boolean = True
    Public mxEvent As maxKeys.dbEvent
    Public mxConn As New maxConexao()
    Public ARQTEMP As DataTable
    Public pclCurrentRow As DataRow
    ' The installment's origin (PED order, DUP bill, ...), store, issue date, customer (name, trade name, code, CPF) and document.
    Public cTip As String = ""
    Public NLJPCL As Short
    Public DTEPCL As Date
    Public NCLPCL As String = ""
    Public FCLPCL As String = ""
    Public CCLPCL As Integer
    Public CPFPCL As String = ""
    Public DOCPCL As Integer
    ' The total of the installments, and the value this one had when opened.
    Public VALGER As Double
    Public VALANT As Double
    ' The form of payment (2 cheque, 3 credit card, 4 debit card, V voucher) and the card's number of installments.
    Public OPCFPG As String = ""
    Public PAROCD As Short = 1
    ' Whether the value may be typed.
    Public lDigVal As Boolean = True
    ' Set while the installment is checked.
    Protected lConsistindo As Boolean
    Protected ReadOnly oMsg As New Mensagens
    Private lGravando As Boolean

    Public Sub New()
        InitializeComponent()
        For Each oBotao In {btnConfirma, btnCancela, btnCancelDlg}
            AddHandler oBotao.Click, AddressOf ButtonClick
        Next
    End Sub

    Private Sub csComParcela_Load(sender As Object, e As EventArgs) Handles Me.Load
        If csMainFuncoes.isDesignMode(DesignMode) OrElse pclCurrentRow Is Nothing Then Return
        mxFormDefinicoes?.Invoke()
        lbNLJPCL.Text = "Loja " & NLJPCL
        For Each oCampo In Campos()
            oCampo.Key.mxValue = pclCurrentRow.mxFieldValue(oCampo.Value)
        Next
        edDIATMP.mxValue = If(IsDate(pclCurrentRow("CFIDTVPCL")), CDate(pclCurrentRow("CFIDTVPCL")).Subtract(DTEPCL).Days, 0)
        AddHandler ARQTEMP.ColumnChanged, AddressOf Campo_Alterado
        mxInicializarVariaveis?.Invoke()
    End Sub

    Private Sub csComParcela_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If ARQTEMP IsNot Nothing Then RemoveHandler ARQTEMP.ColumnChanged, AddressOf Campo_Alterado
        mxConn.Dispose()
    End Sub

    ' A field of the installment changed: its control shows it.
    Private Sub Campo_Alterado(sender As Object, e As DataColumnChangeEventArgs)
        If lGravando OrElse e.Row IsNot pclCurrentRow Then Return
        For Each oCampo In Campos().Where(Function(c) c.Value = e.Column.ColumnName)
            oCampo.Key.mxValue = If(IsDBNull(e.ProposedValue), Nothing, e.ProposedValue)
        Next
    End Sub

    ' The dialog's ed* controls, each with the installment's column it edits.
    Private Function Campos() As List(Of KeyValuePair(Of mxEditBase, String))
        Return csMainControls.mxEditsDaTabela(Me, ARQTEMP)
    End Function

    ' Checks the installment: an editable control showing an error or a required one left empty makes it invalid, with
    ' the message; valid, what the controls hold goes into the installment.
    Protected Function validaParcela() As maxInput.Retorno
        Dim oRet As New maxInput.Retorno With {.mxValido = True}
        Dim aEditaveis = Campos().Where(Function(c) Not c.Key.mxReadOnly AndAlso c.Key.Enabled).ToList
        lConsistindo = True
        Try
            Dim oErro = aEditaveis.FirstOrDefault(Function(c) c.Key.mxError OrElse (c.Key.mxCampoObrigatorio AndAlso maxValid.Empty(c.Key.mxValue)))
            If oErro.Key IsNot Nothing Then
                oRet.mxValido = False
                oRet.mxMensagem = $"{Rotulo(oErro.Key)}: {If(oErro.Key.mxError, oErro.Key.mxMsgError, "campo obrigatório não informado.")}"
                Return oRet
            End If
            lGravando = True
            For Each oCampo In Campos()
                pclCurrentRow(oCampo.Value) = If(oCampo.Key.mxValue, DBNull.Value)
            Next
        Finally
            lGravando = False
            lConsistindo = False
        End Try
        Return oRet
    End Function

    ' The title of a control: its label (lb...) or its panel's text (pn...), without the required mark.
    Private Function Rotulo(oCampo As Control) As String
        Dim aRotulo = Controls.Find("lb" & oCampo.Name.Substring(2), True).Concat(Controls.Find("pn" & oCampo.Name.Substring(2), True))
        Return If(aRotulo.FirstOrDefault()?.Text, oCampo.Name).TrimEnd(" "c, "*"c)
    End Function

    ' The latest installment before the current one that meets the search; its fields of the module go into the
    ' current one. Nothing where there is none.
    Protected Function pclRetRegistroAnterior(oCond As sFpg_Pcl_Cond) As DataRow
        Dim oAnterior = ARQTEMP.Rows.Cast(Of DataRow).TakeWhile(Function(r) r IsNot pclCurrentRow).LastOrDefault(
            Function(r) r.RowState <> DataRowState.Deleted AndAlso oCond.FPG_PCL.Contains(r("CFIFPGPCL").ToString.Trim) AndAlso
                        Not maxValid.Empty(r.mxFieldValue(oCond.NotEmpty)) AndAlso (oCond.Condicao Is Nothing OrElse oCond.Condicao(r)))
        If oAnterior IsNot Nothing Then
            For Each oCol As DataColumn In ARQTEMP.Columns
                If oCol.ColumnName.EndsWith(oCond.Modulo, StringComparison.OrdinalIgnoreCase) AndAlso
                   Not If(oCond.Excecao, {}).Contains(oCol.ColumnName, StringComparer.OrdinalIgnoreCase) Then pclCurrentRow(oCol) = oAnterior(oCol)
            Next
        End If
        Return oAnterior
    End Function

    ' Runs a button's action with the button disabled meanwhile (lBloqueia) and the wait cursor (lAguarde).
    Protected Sub mxExecButton(sender As Object, oAcao As Action, Optional lBloqueia As Boolean = True, Optional lAguarde As Boolean = False)
        Dim oBotao = TryCast(sender, Control)
        If lBloqueia AndAlso oBotao IsNot Nothing Then oBotao.Enabled = False
        If lAguarde Then Cursor.Current = Cursors.WaitCursor
        Try
            oAcao()
        Finally
            If lBloqueia AndAlso oBotao IsNot Nothing Then oBotao.Enabled = True
            If lAguarde Then Cursor.Current = Cursors.Default
        End Try
    End Sub

    ' Confirm closes the dialog as confirmed, the other buttons as cancelled.
    Protected Overridable Sub ButtonClick(sender As Object, e As EventArgs)
        mxDialogResult = If(sender Is btnConfirma, DialogResult.OK, DialogResult.Cancel)
        Hide()
    End Sub

    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        If mxProcessaKey AndAlso m.Msg = &H100 Then
            Select Case CType(m.WParam.ToInt32, Keys)
                Case Keys.Enter
                    SelectNextControl(ActiveControl, True, True, True, True)
                    Return True
                Case Keys.Escape
                    btnCancelDlg.PerformClick()
                    Return True
            End Select
        End If
        Return MyBase.ProcessKeyPreview(m)
    End Function

    ' Opens a new installment of the value the user gives, paid in cFpg for a customer the user picks, in the store of the
    ' settings and dated today, as the last of the installments of dtArqTemp (the ones opened before stay there); a
    ' cancelled one is taken out again.
    Public Shared Sub AbreParcela(oParcela As csComParcela, dtArqTemp As DataTable, cFpg As String, oOwner As Control)
        Dim oCliente = EscolheCliente(oOwner)
        If oCliente Is Nothing Then Return
        Dim nValor As Decimal
        Using oValor As New mxInputBox(oOwner, "Valor a receber", "", Nothing)
            oValor.Execute()
            If oValor.mxDialogResult <> DialogResult.OK OrElse Not Decimal.TryParse(oValor.mxResult, nValor) OrElse nValor <= 0 Then Return
        End Using
        Dim oRow = dtArqTemp.NewRow()
        oRow("CFIVALPCL") = nValor
        oRow("CFICODPCL") = dtArqTemp.Rows.Count + 1
        oRow("CFIDOCPCL") = oRow("CFICODPCL")
        oRow("CFINLJPCL") = RenbeRel.My.Settings.Loja
        oRow("CFITIPPCL") = "REC"
        oRow("CFIFPGPCL") = cFpg
        oRow("CFIDTEPCL") = Date.Today
        oRow("CFIDTVPCL") = Date.Today
        dtArqTemp.Rows.Add(oRow)
        With oParcela
            .ARQTEMP = dtArqTemp
            .pclCurrentRow = oRow
            .mxEvent = maxKeys.dbEvent.Incluir
            .cTip = oRow("CFITIPPCL")
            .NLJPCL = oRow("CFINLJPCL")
            .DTEPCL = Date.Today
            .DOCPCL = oRow("CFIDOCPCL")
            .CCLPCL = oCliente("CFICODCLI")
            .NCLPCL = oCliente("CFINOMCLI")
            .FCLPCL = oCliente("CFIFANCLI")
            .CPFPCL = oCliente("CFICPFCLF")
            .OPCFPG = cFpg
            .VALGER = dtArqTemp.Compute("SUM(CFIVALPCL)", "")
        End With
        Dim oFim As Action = Sub()
                                 If oParcela.mxDialogResult <> DialogResult.OK Then dtArqTemp.Rows.Remove(oRow)
                             End Sub
        If oParcela.mxUsaShowDlg Then
            ShowDlg(oOwner, oParcela)
            oFim()
        Else
            ShowDlg(oOwner, oParcela, oFim)
        End If
    End Sub

    ' The customer the user picks from the customers' records; Nothing where cancelled.
    Private Shared Function EscolheCliente(oOwner As Control) As DataRow
        Dim dtClientes As DataTable = Nothing
        Using oConn As New maxConexao()
            oConn.ExecuteSQL("SELECT CFICODCLI, CFINOMCLI, CFIFANCLI, CFICPFCLF FROM MXCLICFI ORDER BY CFINOMCLI", dtClientes)
        End Using
        Dim oDlg As New mxPnlDlg With {.mxTitle = "Cliente", .mxClickBtnCancela = True}
        Dim edCliente As New mxEditComboBox With {.Name = "edCliente", .Location = New Point(20, 20), .Size = New Size(410, 22)}
        oDlg.pnlContainerControlsDlg.Controls.Add(edCliente)
        edCliente.mxItems = dtClientes.Rows.Cast(Of DataRow).Select(Function(r) CObj($"{r("CFICODCLI")}|{r("CFINOMCLI")}")).ToArray
        AddHandler oDlg.btnConfirma.Click, Sub()
                                               oDlg.mxDialogResult = If(maxValid.Empty(edCliente.mxValue), DialogResult.None, DialogResult.OK)
                                               If oDlg.mxDialogResult = DialogResult.OK Then oDlg.Hide()
                                           End Sub
        If ShowDlg(oOwner, oDlg) <> DialogResult.OK Then Return Nothing
        Return dtClientes.Rows.Cast(Of DataRow).First(Function(r) r("CFICODCLI").ToString = edCliente.mxText)
    End Function
End Class
