Partial Public Class csComSugestoesOld
    Inherits csPadraoBasico

    Private WithEvents liDefLojas As mxListaItens
    Private WithEvents liItensSugestao As mxListaItens
    Private WithEvents lbGrupos As mxLabelX
    Private WithEvents lbProdutos As mxLabelX
    Private WithEvents lbESTCOD As mxLabelX
    Private WithEvents lbFabricantes As mxLabelX
    Private WithEvents lbDATBAS As mxLabelX
    Private WithEvents lbCONCOM As mxLabelX
    Private WithEvents lbLOJCOM As mxLabelX
    Private WithEvents lbDIACLC As mxLabelX
    Private WithEvents lbDIACLB As mxLabelX
    Private WithEvents lbDIACLA As mxLabelX
    Private WithEvents lbDIAPRE As mxLabelX
    Private WithEvents lbCLGPRO As mxLabelX
    Private WithEvents lbDIAENT As mxLabelX
    Private WithEvents lbFORVPF As mxLabelX
    Private WithEvents lbDIAVEN As mxLabelX
    Private WithEvents lbSITEST As mxLabelX
    Private WithEvents lbTIPCAL As mxLabelX

    'Lista com codigo das lojas

    ''' <summary>
    ''' Created on first use. It reads mxConn and oDS, which are only set in Load, so touching this
    ''' before Load gives a NullReferenceException on oDS.
    ''' </summary>
    Private ReadOnly Property mxEstoque As maxLib.maxProdutos.maxEstoque
        Get
            If _oEst Is Nothing Then
                _oEst = New maxLib.maxProdutos.maxEstoque()
                _oEst.mxConn = mxConn
                _oEst.MXLISCFI = oDS.MXLISCFI
            End If
            Return _oEst
        End Get
    End Property

    ''' <summary>
    ''' Created on first use and disposed on close only if it was ever created.
    ''' </summary>
    Private ReadOnly Property mxPed As maxLib.maxComercial.maxPedidosCompras
        Get
            If _oPedCom Is Nothing Then
                _oPedCom = New maxLib.maxComercial.maxPedidosCompras
            End If
            Return _oPedCom
        End Get
    End Property

    ''' <summary>
    ''' The mode is fixed here. Load reads it to choose titles and fields.
    ''' </summary>
    Public Sub New(_TipoSugestao As TipoSugestao)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        oTipoSugestao = _TipoSugestao

        'Inicializar as lojas de compras para geração das sugestões
        aDefLojas = New List(Of Short)

        'Configurar objeto de Lista de itens
        With liDefLojas
            ' mxGrid is an inner control, so its KeyDown event is wired here by hand instead of
            ' with Handles.
            AddHandler .mxGrid.KeyDown, AddressOf liDefLojas_KeyDown
            .IncluirColunaSelecao()
            .incCampo({New csMainControls.sParamCampo With {.mxCampo = "CFICODLOJ", .mxTitulo = "Código", .mxWidth = 60, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight},
                                New csMainControls.sParamCampo With {.mxCampo = "CFIFANLOJ", .mxTitulo = "Fantasia", .mxWidth = 120},
                                New csMainControls.sParamCampo With {.mxCampo = "CFINOMLOJ", .mxTitulo = "Razão social", .mxSizeMode = DataGridViewAutoSizeColumnMode.Fill}})
        End With
        liItensSugestao.incCampo({New csMainControls.sParamCampo With {.mxCampo = "CFINLJISG", .mxTitulo = "Unidade negócios", .mxWidth = 60, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight},
                   New csMainControls.sParamCampo With {.mxCampo = "CFIPROISG", .mxTitulo = "Produto", .mxWidth = 75, .mxAlinhamento = DataGridViewContentAlignment.MiddleCenter},
                   New csMainControls.sParamCampo With {.mxCampo = "CFIDESISG", .mxTitulo = "Descrição", .mxSizeMode = DataGridViewAutoSizeColumnMode.Fill},
                   New csMainControls.sParamCampo With {.mxCampo = "CFIEMBISG", .mxTitulo = "Embal", .mxWidth = 55},
                   New csMainControls.sParamCampo With {.mxCampo = "CFIQTDISG", .mxTitulo = "Quantidade", .mxWidth = 80, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight}})

        'Itens apenas usados no escritorio
        lbTit1Etapa2.Visible = maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER

        'Tratar fechamento supressivo
        AddHandler pnEtapas.mxBtCancelar.Click, AddressOf pnEtapas_mxBtAuxiliar1Click

    End Sub

    ''' <summary>
    ''' The connection and dataset exist only from here on, and everything that uses them must run
    ''' after Load.
    ''' </summary>
    Private Sub csComSugestoes_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Conexao com banco de dados
        mxConn = New maxUtilitarios.Componentes.BancoDados.maxConexao

        'Instancia do dataset de dados agregador
        oDS = New maxLib.maxPrincipal.maxDataSetRepository(mxConn)

        'Valores padroes
        edLOJCOM.mxValue = 0
        ' The first entry is selected so neither combo starts empty.
        edSITEST.mxSelectedIndex = 0
        edTIPCAL.mxSelectedIndex = 0

        'Limitar selecao de edicao
        For Each oEd As mxEditCodigo_V2 In {edProdutos, edGrupos, edFabricantes}
            ' Product, group and manufacturer filters all accept both ranges and selections.
            oEd.mxVisivelIntervalo = True
            oEd.mxVisivelSelecao = True
        Next

        'Configuracao especifica para cada tipo de sugestão
        Select Case oTipoSugestao
            ' A TipoSugestao value outside these two cases skips both branches and keeps the
            ' designer title and layout.
            Case TipoSugestao.tsEstoqueMinimo
                'Configurar titulos
                Me.Text = "Sugestão de compras baseado em estoque mínimo"
                ' The side panel repeats the mode title.
                lbInfo1Lateral.Text = Me.Text

                'Configurar o radio group
                pnEstoque.Visible = True

                'Esconder campos
                lbDATBAS.Visible = False
                edDATBAS.Visible = False

            Case TipoSugestao.tsReposicaoVendas
                'Configurar titulos
                Me.Text = "Sugestão de compras baseado em reposição de vendas"
                lbInfo1Lateral.Text = Me.Text

                'Configurar o radio group
                pnEstoque.Visible = False

                'Preencher o campo da data base da sugestão
                edDATBAS.mxValue = maxUtilitarios.Componentes.BancoDados.maxNet.sqlDbDate(mxConn)

                'Ajustar tela: Deixar visível apenas a data base da sugestão
                lbDIAENT.Visible = False
                edDIAENT.Visible = False
                ' The base date takes the place of the hidden delivery-days field so the layout
                ' keeps no gap.
                lbDATBAS.Left = lbDIAENT.Left
                edDATBAS.Left = edDIAENT.Left
                lbDATBAS.Top = lbDIAENT.Top
                edDATBAS.Top = edDIAENT.Top
        End Select

        'Itens visiveis apenas no escritorio
        edCONCOM.Visible = maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER
        ' The label follows the same head-office rule as its field.
        lbCONCOM.Visible = maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER

        'edição do estoque da sugestão
        edESTCOD.mxValue = 1

        'Definir parametros em padronização, sempre tenho de marcar 'N', tanto do JIS quanto da maxSTD
        edCLGPRO.mxText = "N"

        'Impedir alteração caso o parâmetro esteja desativado
        If (maxUtilitarios.Componentes.Configuracoes.maxSTD.MULTIPLOS_ESTOQUE) Then
            If Not (maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER) Then
                ' Non-head-office users may edit the stock only when estMultEstoques accepts the
                ' current value, 1. Otherwise the jump leaves the field read-only at 1.
                If Not maxLib.maxProdutos.maxEstoque.estMultEstoques(edESTCOD.mxValue) Then GoTo sair
            End If
            ' Editable case: the default 1 set above is replaced by 0 before the field is
            ' unlocked. Exit Sub skips the read-only step below.
            edESTCOD.mxValue = 0
            edESTCOD.mxReadOnly = False
            Exit Sub
        End If
sair:
        ' Reached when multiple stocks are off, or when the non-head-office check fails. The stock
        ' stays fixed at 1.
        edESTCOD.mxReadOnly = True

    End Sub

    ''' <summary>
    ''' Dependent objects are disposed before oDS and mxConn, and the connection goes last because
    ''' the stock object was given it. Each Nothing check covers objects that were never created.
    ''' </summary>
    Private Sub csComSugestoes_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        If Not _oEst Is Nothing Then _oEst.Dispose()
        If Not _oPedCom Is Nothing Then _oPedCom.Dispose()
        If Not oDS Is Nothing Then oDS.Dispose()
        If Not mxConn Is Nothing Then mxConn.Dispose()

    End Sub

End Class
