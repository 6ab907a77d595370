' The program's configuration values.
Namespace Global.maxUtilitarios.Componentes.Configuracoes

    Public Class maxSTD
        ' On-line connection to the stores: include, alter and delete are off on record screens while it is on.
        Public Shared ReadOnly Property CNX_ONLINE As Boolean
            Get
                Return Global.RenbeRel.My.MySettings.Default.ConexaoOnLine
            End Get
        End Property

        ' The installation's options (from the settings; a screen or test may change them while the program runs).
        Public Shared Property CNX_MASTER As Boolean = Global.RenbeRel.My.MySettings.Default.ConexaoMaster
        ' The company keeps more than one stock (the stock code is then asked for).
        Public Shared Property MULTIPLOS_ESTOQUE As Boolean = Global.RenbeRel.My.MySettings.Default.MultiplosEstoques
        Public Shared Property USA_COMPRA As Boolean = Global.RenbeRel.My.MySettings.Default.UsaCompra
        ' Grid masks of cost and sale prices.
        Public Const MASK_PCU As String = "N4"
        Public Const MASK_PRC As String = "N2"
    End Class

    ' The store's control record (CTR): the store code and its options.
    Public Class maxCFG
        Public Shared ReadOnly Property CFINLJCTR As Short = Global.RenbeRel.My.MySettings.Default.Loja
        ' "S": pending purchases are not deducted from suggestions (nor old suggestion items checked).
        Public Shared Property CFIICOCTR As String = Global.RenbeRel.My.MySettings.Default.IgnoraCompras
        Public Shared ReadOnly Property CFITTSCTR As String = Global.RenbeRel.My.MySettings.Default.TabelaTransferencia
        Public Shared ReadOnly Property CFIDCPCTR As Short = Global.RenbeRel.My.MySettings.Default.DecimaisPreco
    End Class

    ' Options made for particular customers' installations: none is this one's.
    Public Class maxCliCS
        Public Shared ReadOnly Property LILY As Boolean = False
    End Class

    Public Class maxSet
        Public Shared ReadOnly Property CSSET_ARQMORTO As Boolean = Global.RenbeRel.My.MySettings.Default.ArquivoMorto
    End Class
End Namespace
