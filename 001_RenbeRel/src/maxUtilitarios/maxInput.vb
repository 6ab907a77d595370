' The program's messages and operation results.
Namespace Global.maxUtilitarios.Componentes

    Public Class maxInput

        ' The result of an operation: valid or not, with its message.
        Public Class Retorno
            Public Property mxValido As Boolean
            Public Property mxMensagem As String = ""
            ' The record found, where the operation looks one up.
            Public Property mxRow As DataRow
            ' A value the check hands back (e.g. whether the user may still confirm an invalid one).
            Public Property mxValueObject As Object
        End Class

        ' Asks the store's password (MXLOJCFI.CFISENLOJ of this store) for option nOpcao of module cModulo: True only where the
        ' one typed is the store's. A store without a password lets nothing through.
        Public Shared Function SenLoj(cModulo As String, nOpcao As Integer) As Boolean
            Dim cSenha As String
            Using oConn As New BancoDados.maxConexao(), oCmd = oConn.mxComando("SELECT CFISENLOJ FROM MXLOJCFI WHERE CFICODLOJ = @p0", Configuracoes.maxCFG.CFINLJCTR)
                cSenha = Convert.ToString(oCmd.ExecuteScalar()).Trim
            End Using
            If cSenha = "" Then
                Global.RenbeRel.csMainFuncoesDlg.MsgDlg("Senha da loja não cadastrada.")
                Return False
            End If
            If Global.RenbeRel.csMainFuncoesDlg.mxLerSenha($"Senha da loja ({cModulo} {nOpcao}):") = cSenha Then Return True
            Global.RenbeRel.csMainFuncoesDlg.MsgDlg("Senha inválida.")
            Return False
        End Function

        Public Class MSG
            ' The message of a record that can't be saved, with its reason where given.
            Public Shared Function ErroCadastro(Optional cMotivo As String = "") As String
                Return "Não foi possível confirmar: verifique os dados informados." & If(String.IsNullOrEmpty(cMotivo), "", ";" & cMotivo)
            End Function

            ' The progress of a long task: "Gravando (3/10)...".
            Public Shared Function WaitProgress(cAcao As String, nAtual As Integer, nTotal As Integer) As String
                Return $"{cAcao} ({nAtual}/{nTotal})..."
            End Function

            Public Shared Function OpcaoInvalida(cMotivo As String) As String
                Return "Opção inválida: " & cMotivo
            End Function
        End Class

    End Class
End Namespace
