' The program's configuration values.
Namespace Global.maxUtilitarios.Componentes.Configuracoes

    Public Module maxSTD
        ' On-line connection to the stores: include, alter and delete are off on record screens while it is on.
        Public ReadOnly Property CNX_ONLINE As Boolean
            Get
                Return Global.RenbeRel.My.MySettings.Default.ConexaoOnLine
            End Get
        End Property
        ' The company keeps more than one stock (the stock code is then asked for).
        Public ReadOnly Property MULTIPLOS_ESTOQUE As Boolean
            Get
                Return Global.RenbeRel.My.MySettings.Default.MultiplosEstoques
            End Get
        End Property
        ' The company is under the Simples Nacional (no ICMS credit, no ICMS question on purchases).
        Public ReadOnly Property lSimplesNacional_Geral As Boolean
            Get
                Return Global.RenbeRel.My.MySettings.Default.SimplesNacional
            End Get
        End Property
        ' The purchase module is in use.
        Public ReadOnly Property USA_COMPRA As Boolean
            Get
                Return Global.RenbeRel.My.MySettings.Default.UsaCompra
            End Get
        End Property
    End Module

    Public Module maxCFG
        ' The store this installation runs in.
        Public ReadOnly Property CFINLJCTR As Short
            Get
                Return Global.RenbeRel.My.MySettings.Default.Loja
            End Get
        End Property
    End Module
End Namespace

Namespace Global.maxUtilitarios.Componentes

    ' The customers with rules of their own: whether this installation is theirs.
    Public Class maxCliCS
        Public Shared ReadOnly Property INOVACAO As Boolean
            Get
                Return String.Equals(Global.RenbeRel.My.MySettings.Default.Cliente, "INOVACAO", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property
    End Class
End Namespace
