' The program's messages and operation results.
Namespace Global.maxUtilitarios.Componentes

    Public Class maxInput

        ' The result of an operation: valid or not, with its message.
        Public Class Retorno
            Public Property mxValido As Boolean
            Public Property mxMensagem As String = ""
            ' The record found, where the operation looks one up.
            Public Property mxRow As DataRow
        End Class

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
