' The program's message dialogs. A message's ";" starts a new line.
Public Module csMainFuncoesDlg

    ' Shows a message (lPergunta: as a yes/no question) and gives the answer; replaceable, so that a caller
    ' that runs without a user (the tests) can answer it.
    Public Property mxExibirMensagem As Func(Of String, Boolean, Boolean) =
        Function(cMensagem, lPergunta) MessageBox.Show(cMensagem, "RenbeRel", If(lPergunta, MessageBoxButtons.YesNo, MessageBoxButtons.OK),
                                                       If(lPergunta, MessageBoxIcon.Question, MessageBoxIcon.Information)) = DialogResult.Yes

    Public Sub MsgDlg(cMensagem As String, Optional oOwner As Object = Nothing, Optional nTipo As Integer = 0, Optional eAlinhamento As StringAlignment = StringAlignment.Center,
                      Optional cTitulo As String = "", Optional oParam6 As Object = Nothing, Optional oParam7 As Object = Nothing, Optional lIgnoraVazia As Boolean = False)
        If lIgnoraVazia AndAlso String.IsNullOrEmpty(cMensagem) Then Return
        mxExibirMensagem.Invoke(Convert.ToString(cMensagem).Replace(";", vbCrLf), False)
    End Sub

    Public Function ConfMsg(cMensagem As String, Optional cPadrao As String = "1", Optional oOwner As Object = Nothing) As Boolean
        Return mxExibirMensagem.Invoke(Convert.ToString(cMensagem).Replace(";", vbCrLf), True)
    End Function

    ' Shows a panel dialog over oOwner's form and gives its result: modal, or, given oAoFechar, not modal, with
    ' oAoFechar run when it closes.
    Public Function ShowDlg(oOwner As Control, oDlg As mxPnlDlg, Optional oAoFechar As Action = Nothing) As DialogResult
        Return oDlg.Mostra(oOwner, oAoFechar)
    End Function
End Module
