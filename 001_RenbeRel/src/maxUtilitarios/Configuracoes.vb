' The program's configuration values.
Namespace Global.maxUtilitarios.Componentes.Configuracoes

    Public Class maxSTD
        ' On-line connection to the stores: include, alter and delete are off on record screens while it is on.
        Public Shared ReadOnly Property CNX_ONLINE As Boolean
            Get
                Return Global.RenbeRel.My.MySettings.Default.ConexaoOnLine
            End Get
        End Property
        ' The company keeps more than one stock (the stock code is then asked for).
        Public Shared ReadOnly Property MULTIPLOS_ESTOQUE As Boolean
            Get
                Return Global.RenbeRel.My.MySettings.Default.MultiplosEstoques
            End Get
        End Property
    End Class
End Namespace
