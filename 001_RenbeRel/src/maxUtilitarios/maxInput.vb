' The program's messages and operation results.
Namespace Global.maxUtilitarios.Componentes

    Public Class maxInput

        ' The result of an operation: valid or not, with its message.
        Public Class Retorno
            Public Property mxValido As Boolean
            Public Property mxMensagem As String = ""
        End Class

    End Class
End Namespace
