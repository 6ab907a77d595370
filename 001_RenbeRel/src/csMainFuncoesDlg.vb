' The program's message dialogs. A message's ";" starts a new line.
Public Module csMainFuncoesDlg

    ' Shows a message (lPergunta: as a yes/no question) and gives the answer; replaceable, so that a caller
    ' that runs without a user (the tests) can answer it.
    Public Property mxExibirMensagem As Func(Of String, Boolean, Boolean) =
        Function(cMensagem, lPergunta) MessageBox.Show(cMensagem, "RenbeRel", If(lPergunta, MessageBoxButtons.YesNo, MessageBoxButtons.OK),
                                                       If(lPergunta, MessageBoxIcon.Question, MessageBoxIcon.Information)) = DialogResult.Yes

    ' Asks a password (typed hidden) and gives it, "" where the user gives up; replaceable like mxExibirMensagem.
    Public Property mxLerSenha As Func(Of String, String) =
        Function(cPergunta)
            Using f As New Form With {.Text = "RenbeRel", .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Size(300, 80), .MinimizeBox = False, .MaximizeBox = False},
                  ed As New TextBox With {.UseSystemPasswordChar = True, .Bounds = New Rectangle(10, 30, 200, 22)},
                  bt As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Bounds = New Rectangle(220, 29, 70, 24)}
                f.Controls.AddRange({New Label With {.Text = cPergunta, .AutoSize = True, .Location = New Point(10, 8)}, ed, bt})
                f.AcceptButton = bt
                Return If(f.ShowDialog() = DialogResult.OK, ed.Text, "")
            End Using
        End Function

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
