' Declares STASGC, which holds three five-character status string constants, and the private enum
' eOpcGPC, whose members are numbered 1 to 3.
Partial Public Class csComAnalisarSugestoesGiro
    Inherits csPadrao

    Public Structure STASGC
        Public Const Processado As String = "Proce"
        Public Const Cancelado As String = "Cance"
        Public Const Digitado As String = "Digit"
    End Structure
    Private Enum eOpcGPC
        Compra = 1
        Cotacao = 2
        Transferencia = 3
    End Enum
End Class
