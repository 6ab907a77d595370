Option Strict On
Option Explicit On

Namespace My

    'The program's settings (app.config): the database connection, which all of the program's
    'connections (store, principal and master) share.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("localhost")>
        Public ReadOnly Property DbHost() As String
            Get
                Return CType(Me("DbHost"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("renberel")>
        Public ReadOnly Property DbName() As String
            Get
                Return CType(Me("DbName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("renberel")>
        Public ReadOnly Property DbUser() As String
            Get
                Return CType(Me("DbUser"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("renberel")>
        Public ReadOnly Property DbPassword() As String
            Get
                Return CType(Me("DbPassword"), String)
            End Get
        End Property

        'Restaurant mode.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public ReadOnly Property Restaurante() As Boolean
            Get
                Return CType(Me("Restaurante"), Boolean)
            End Get
        End Property

        'The card operator comes from the card reader (Harbour).
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public ReadOnly Property UsarCartoesHarbour() As Boolean
            Get
                Return CType(Me("UsarCartoesHarbour"), Boolean)
            End Get
        End Property

        'Whether a card installment's card number is typed ("S") or not ("N").
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("S")>
        Public ReadOnly Property DigitaNumeroCartao() As String
            Get
                Return CType(Me("DigitaNumeroCartao"), String)
            End Get
        End Property

        'The store this installation runs in.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public ReadOnly Property Loja() As Short
            Get
                Return CType(Me("Loja"), Short)
            End Get
        End Property

        'On-line connection to the stores (off here: include, alter and delete stay available).
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public ReadOnly Property ConexaoOnLine() As Boolean
            Get
                Return CType(Me("ConexaoOnLine"), Boolean)
            End Get
        End Property
        'Head-office (master) installation: it reaches every store (network stock, store choice, transfers).
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public ReadOnly Property ConexaoMaster() As Boolean
            Get
                Return CType(Me("ConexaoMaster"), Boolean)
            End Get
        End Property

        'Several stocks per store (the stock code of a suggestion can be chosen).
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public ReadOnly Property MultiplosEstoques() As Boolean
            Get
                Return CType(Me("MultiplosEstoques"), Boolean)
            End Get
        End Property

        'The company is under the Simples Nacional tax regime.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public ReadOnly Property SimplesNacional() As Boolean
            Get
                Return CType(Me("SimplesNacional"), Boolean)
            End Get
        End Property

        'Purchases in use: pending purchase orders are deducted from suggestions (with IgnoraCompras "N").
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public ReadOnly Property UsaCompra() As Boolean
            Get
                Return CType(Me("UsaCompra"), Boolean)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("N")>
        Public ReadOnly Property IgnoraCompras() As String
            Get
                Return CType(Me("IgnoraCompras"), String)
            End Get
        End Property

        'Price table of transfers and the decimals of their prices.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public ReadOnly Property TabelaTransferencia() As String
            Get
                Return CType(Me("TabelaTransferencia"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")>
        Public ReadOnly Property DecimaisPreco() As Short
            Get
                Return CType(Me("DecimaisPreco"), Short)
            End Get
        End Property

        'Archive ("arquivo morto") database: records can be consulted only.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public ReadOnly Property ArquivoMorto() As Boolean
            Get
                Return CType(Me("ArquivoMorto"), Boolean)
            End Get
        End Property

        'The customer whose own rules the program follows (e.g. INOVACAO), empty for none.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property Cliente() As String
            Get
                Return CType(Me("Cliente"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.RenbeRel.My.MySettings
            Get
                Return Global.RenbeRel.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
