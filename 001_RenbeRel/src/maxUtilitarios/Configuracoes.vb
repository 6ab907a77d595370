' The program's configuration values.
Namespace Global.maxUtilitarios.Componentes.Configuracoes

    Public Module maxSTD
        Public ReadOnly Property SISTEMA As String = "RenbeRel"
        ' Restaurant mode: a cheque's customer may be left out.
        Public Property lRestaurante As Boolean = Global.RenbeRel.My.MySettings.Default.Restaurante
        ' The card operator of a card installment comes from the card reader (Harbour), not typed.
        Public Property lUsarCartoesHarbour As Boolean = Global.RenbeRel.My.MySettings.Default.UsarCartoesHarbour
        ' On-line connection to the stores: include, alter and delete are off on record screens while it is on.
        Public ReadOnly Property CNX_ONLINE As Boolean
            Get
                Return Global.RenbeRel.My.MySettings.Default.ConexaoOnLine
            End Get
        End Property

        ' The installation's options (from the settings; a screen or test may change them while the program runs).
        Public Property CNX_MASTER As Boolean = Global.RenbeRel.My.MySettings.Default.ConexaoMaster
        ' The company keeps more than one stock (the stock code is then asked for).
        Public Property MULTIPLOS_ESTOQUE As Boolean = Global.RenbeRel.My.MySettings.Default.MultiplosEstoques
        Public Property USA_COMPRA As Boolean = Global.RenbeRel.My.MySettings.Default.UsaCompra
        ' The company is under the Simples Nacional (no question on a purchase's ICMS).
        Public Property lSimplesNacional_Geral As Boolean = Global.RenbeRel.My.MySettings.Default.SimplesNacional
        ' Grid masks of cost and sale prices.
        Public Const MASK_PCU As String = "N4"
        Public Const MASK_PRC As String = "N2"
    End Module

    ' The store's control record (CTR): the store code and its options.
    Public Module maxCFG
        Public ReadOnly Property CFINLJCTR As Short = Global.RenbeRel.My.MySettings.Default.Loja
        ' "S": pending purchases are not deducted from suggestions (nor old suggestion items checked).
        Public Property CFIICOCTR As String = Global.RenbeRel.My.MySettings.Default.IgnoraCompras
        Public ReadOnly Property CFITTSCTR As String = Global.RenbeRel.My.MySettings.Default.TabelaTransferencia
        Public ReadOnly Property CFIDCPCTR As Short = Global.RenbeRel.My.MySettings.Default.DecimaisPreco
        ' "N": a card installment's card number is not typed.
        Public Property CFIDNCCTR As String = Global.RenbeRel.My.MySettings.Default.DigitaNumeroCartao
    End Module

    Public Class maxSet
        Public Shared ReadOnly Property CSSET_ARQMORTO As Boolean = Global.RenbeRel.My.MySettings.Default.ArquivoMorto
    End Class
End Namespace

Namespace Global.maxUtilitarios.Componentes

    ' The customers with rules of their own: whether this installation is theirs.
    Public Class maxCliCS
        Public Shared ReadOnly Property INOVACAO As Boolean
            Get
                Return String.Equals(Global.RenbeRel.My.MySettings.Default.Cliente, "INOVACAO", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        Public Shared ReadOnly Property LILY As Boolean
            Get
                Return String.Equals(Global.RenbeRel.My.MySettings.Default.Cliente, "LILY", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property
    End Class
End Namespace
