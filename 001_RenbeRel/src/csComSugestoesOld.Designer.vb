Partial Class csComSugestoesOld
    Inherits csPadraoBasico

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer.
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim MxEditNumericBox_Exibicao1 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao2 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao3 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao4 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao5 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao6 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(csComSugestoesOld))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabEtapas = New DevComponents.DotNetBar.TabControl()
        Me.TabControlEtapa1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.pnEtapa1 = New System.Windows.Forms.Panel()
        Me.lbTit1Etapa1 = New RenbeRel.mxLabelX()
        Me.edDATBAS = New RenbeRel.mxEditDateTime()
        Me.edESTCOD = New RenbeRel.mxEditCodigo()
        Me.lbDATBAS = New RenbeRel.mxLabelX()
        Me.lbESTCOD = New RenbeRel.mxLabelX()
        Me.edCONCOM = New RenbeRel.mxEditSimNao()
        Me.lbProdutos = New RenbeRel.mxLabelX()
        Me.lbCONCOM = New RenbeRel.mxLabelX()
        Me.edProdutos = New RenbeRel.mxEditCodigo_V2()
        Me.edLOJCOM = New RenbeRel.mxEditCodigo()
        Me.lbGrupos = New RenbeRel.mxLabelX()
        Me.lbLOJCOM = New RenbeRel.mxLabelX()
        Me.edGrupos = New RenbeRel.mxEditCodigo_V2()
        Me.edDIACLC = New RenbeRel.mxEditNumericBox2()
        Me.lbFabricantes = New RenbeRel.mxLabelX()
        Me.lbDIACLC = New RenbeRel.mxLabelX()
        Me.edFabricantes = New RenbeRel.mxEditCodigo_V2()
        Me.edDIACLB = New RenbeRel.mxEditNumericBox2()
        Me.pnEstoque = New System.Windows.Forms.Panel()
        Me.edDIAVEN = New RenbeRel.mxEditNumericBox2()
        Me.lbDIAVEN = New RenbeRel.mxLabelX()
        Me.edSITEST = New RenbeRel.mxEditComboBox()
        Me.lbSITEST = New RenbeRel.mxLabelX()
        Me.edTIPCAL = New RenbeRel.mxEditComboBox()
        Me.lbTIPCAL = New RenbeRel.mxLabelX()
        Me.lbDIACLB = New RenbeRel.mxLabelX()
        Me.lbFORVPF = New RenbeRel.mxLabelX()
        Me.edDIACLA = New RenbeRel.mxEditNumericBox2()
        Me.lbDIAENT = New RenbeRel.mxLabelX()
        Me.lbDIACLA = New RenbeRel.mxLabelX()
        Me.lbCLGPRO = New RenbeRel.mxLabelX()
        Me.edDIAPRE = New RenbeRel.mxEditNumericBox2()
        Me.edFORVPF = New RenbeRel.mxEditSimNao()
        Me.lbDIAPRE = New RenbeRel.mxLabelX()
        Me.edDIAENT = New RenbeRel.mxEditNumericBox2()
        Me.edCLGPRO = New RenbeRel.mxEditSimNao()
        Me.pnLateral = New DevComponents.DotNetBar.PanelEx()
        Me.lbInfo2Lateral = New RenbeRel.mxLabelX()
        Me.lbInfo1Lateral = New RenbeRel.mxLabelX()
        Me.imgLateral = New System.Windows.Forms.PictureBox()
        Me.TabEtapa1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlEtapa3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.liItensSugestao = New RenbeRel.mxListaItens()
        Me.TabEtapa3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlEtapa2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.liDefLojas = New RenbeRel.mxListaItens()
        Me.lbTit1Etapa2 = New RenbeRel.mxLabelX()
        Me.tabEtapa2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.mxDsArquivo = New RenbeRel.mxDataGridViewX()
        Me.ContextStripArquivo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.pnEtapas = New RenbeRel.mxPnlEtapas()
        Me.pnlDados1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.csPadraoPanelTop.SuspendLayout()
        Me.csPadraoPanelBtn.SuspendLayout()
        CType(Me.TabEtapas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEtapas.SuspendLayout()
        Me.TabControlEtapa1.SuspendLayout()
        Me.pnEtapa1.SuspendLayout()
        Me.pnEstoque.SuspendLayout()
        Me.pnLateral.SuspendLayout()
        CType(Me.imgLateral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlEtapa3.SuspendLayout()
        Me.TabControlEtapa2.SuspendLayout()
        CType(Me.mxDsArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlDados1
        '
        Me.pnlDados1.Controls.Add(Me.TabEtapas)
        Me.pnlDados1.Controls.Add(Me.pnEtapas)
        Me.pnlDados1.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlDados1.Size = New System.Drawing.Size(992, 639)
        Me.pnlDados1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlDados1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlDados1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlDados1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlDados1.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Right
        Me.pnlDados1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlDados1.Style.GradientAngle = 90
        '
        'PanelEx1
        '
        Me.PanelEx1.Size = New System.Drawing.Size(992, 717)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        '
        'csPadraoPanelTop
        '
        Me.csPadraoPanelTop.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!)
        Me.csPadraoPanelTop.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.csPadraoPanelTop.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.csPadraoPanelTop.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.csPadraoPanelTop.Style.BorderSide = CType(0, DevComponents.DotNetBar.eBorderSide)
        Me.csPadraoPanelTop.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.csPadraoPanelTop.Style.GradientAngle = 90
        Me.csPadraoPanelTop.Style.MarginLeft = 10
        Me.csPadraoPanelTop.Style.MarginTop = 1
        Me.csPadraoPanelTop.Text = "SUGESTÕES DE COMPRAS"
        '
        'csPadraoPanelEx14
        '
        Me.csPadraoPanelEx14.Location = New System.Drawing.Point(0, 679)
        Me.csPadraoPanelEx14.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.csPadraoPanelEx14.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.csPadraoPanelEx14.Style.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.csPadraoPanelEx14.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.csPadraoPanelEx14.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.csPadraoPanelEx14.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.csPadraoPanelEx14.Style.GradientAngle = 90
        '
        'TabEtapas
        '
        Me.TabEtapas.BackColor = System.Drawing.Color.Transparent
        Me.TabEtapas.CanReorderTabs = True
        Me.TabEtapas.CausesValidation = False
        Me.TabEtapas.CloseButtonOnTabsAlwaysDisplayed = False
        Me.TabEtapas.ColorScheme.TabBackground = System.Drawing.Color.White
        Me.TabEtapas.ColorScheme.TabBackground2 = System.Drawing.Color.White
        Me.TabEtapas.ColorScheme.TabBorder = System.Drawing.Color.White
        Me.TabEtapas.ColorScheme.TabItemSelectedBorder = System.Drawing.Color.Empty
        Me.TabEtapas.ColorScheme.TabPanelBorder = System.Drawing.Color.Empty
        Me.TabEtapas.Controls.Add(Me.TabControlEtapa1)
        Me.TabEtapas.Controls.Add(Me.TabControlEtapa3)
        Me.TabEtapas.Controls.Add(Me.TabControlEtapa2)
        Me.TabEtapas.ForeColor = System.Drawing.Color.Black
        Me.TabEtapas.Location = New System.Drawing.Point(10, 50)
        Me.TabEtapas.Name = "TabEtapas"
        Me.TabEtapas.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabEtapas.SelectedTabIndex = 0
        Me.TabEtapas.Size = New System.Drawing.Size(972, 547)
        Me.TabEtapas.Style = DevComponents.DotNetBar.eTabStripStyle.SimulatedTheme
        Me.TabEtapas.TabIndex = 5
        Me.TabEtapas.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabEtapas.Tabs.Add(Me.TabEtapa1)
        Me.TabEtapas.Tabs.Add(Me.tabEtapa2)
        Me.TabEtapas.Tabs.Add(Me.TabEtapa3)
        Me.TabEtapas.TabsVisible = False
        Me.TabEtapas.Text = "TabControl2"
        '
        'TabControlEtapa1
        '
        Me.TabControlEtapa1.Controls.Add(Me.pnEtapa1)
        Me.TabControlEtapa1.Controls.Add(Me.pnLateral)
        Me.TabControlEtapa1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlEtapa1.Location = New System.Drawing.Point(0, 27)
        Me.TabControlEtapa1.Name = "TabControlEtapa1"
        Me.TabControlEtapa1.Padding = New System.Windows.Forms.Padding(0, 8, 0, 8)
        Me.TabControlEtapa1.Size = New System.Drawing.Size(972, 520)
        Me.TabControlEtapa1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlEtapa1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlEtapa1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlEtapa1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlEtapa1.Style.GradientAngle = -90
        Me.TabControlEtapa1.TabIndex = 0
        Me.TabControlEtapa1.TabItem = Me.TabEtapa1
        '
        'pnEtapa1
        '
        Me.pnEtapa1.BackColor = System.Drawing.Color.White
        Me.pnEtapa1.Controls.Add(Me.lbTit1Etapa1)
        Me.pnEtapa1.Controls.Add(Me.edDATBAS)
        Me.pnEtapa1.Controls.Add(Me.edESTCOD)
        Me.pnEtapa1.Controls.Add(Me.lbDATBAS)
        Me.pnEtapa1.Controls.Add(Me.lbESTCOD)
        Me.pnEtapa1.Controls.Add(Me.edCONCOM)
        Me.pnEtapa1.Controls.Add(Me.lbProdutos)
        Me.pnEtapa1.Controls.Add(Me.lbCONCOM)
        Me.pnEtapa1.Controls.Add(Me.edProdutos)
        Me.pnEtapa1.Controls.Add(Me.edLOJCOM)
        Me.pnEtapa1.Controls.Add(Me.lbGrupos)
        Me.pnEtapa1.Controls.Add(Me.lbLOJCOM)
        Me.pnEtapa1.Controls.Add(Me.edGrupos)
        Me.pnEtapa1.Controls.Add(Me.edDIACLC)
        Me.pnEtapa1.Controls.Add(Me.lbFabricantes)
        Me.pnEtapa1.Controls.Add(Me.lbDIACLC)
        Me.pnEtapa1.Controls.Add(Me.edFabricantes)
        Me.pnEtapa1.Controls.Add(Me.edDIACLB)
        Me.pnEtapa1.Controls.Add(Me.pnEstoque)
        Me.pnEtapa1.Controls.Add(Me.lbDIACLB)
        Me.pnEtapa1.Controls.Add(Me.lbFORVPF)
        Me.pnEtapa1.Controls.Add(Me.edDIACLA)
        Me.pnEtapa1.Controls.Add(Me.lbDIAENT)
        Me.pnEtapa1.Controls.Add(Me.lbDIACLA)
        Me.pnEtapa1.Controls.Add(Me.lbCLGPRO)
        Me.pnEtapa1.Controls.Add(Me.edDIAPRE)
        Me.pnEtapa1.Controls.Add(Me.edFORVPF)
        Me.pnEtapa1.Controls.Add(Me.lbDIAPRE)
        Me.pnEtapa1.Controls.Add(Me.edDIAENT)
        Me.pnEtapa1.Controls.Add(Me.edCLGPRO)
        Me.pnEtapa1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnEtapa1.Location = New System.Drawing.Point(230, 8)
        Me.pnEtapa1.Name = "pnEtapa1"
        Me.pnEtapa1.Size = New System.Drawing.Size(742, 504)
        Me.pnEtapa1.TabIndex = 1627
        '
        'lbTit1Etapa1
        '
        Me.lbTit1Etapa1.AutoSize = True
        Me.lbTit1Etapa1.BackColor = System.Drawing.Color.Transparent
        Me.lbTit1Etapa1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTit1Etapa1.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbTit1Etapa1.ForeColor = System.Drawing.Color.Black
        Me.lbTit1Etapa1.Location = New System.Drawing.Point(16, 11)
        Me.lbTit1Etapa1.mxDestaque = False
        Me.lbTit1Etapa1.mxObrigatorio = False
        Me.lbTit1Etapa1.mxText = "Parâmetros para a realização dos filtros"
        Me.lbTit1Etapa1.Name = "lbTit1Etapa1"
        Me.lbTit1Etapa1.Size = New System.Drawing.Size(266, 24)
        Me.lbTit1Etapa1.TabIndex = 1
        Me.lbTit1Etapa1.Text = "Parâmetros para a realização dos filtros"
        '
        'edDATBAS
        '
        Me.edDATBAS.BackColor = System.Drawing.Color.White
        Me.edDATBAS.Location = New System.Drawing.Point(555, 199)
        Me.edDATBAS.mxBackColor = System.Drawing.Color.White
        Me.edDATBAS.mxCampoObrigatorio = False
        Me.edDATBAS.mxCustomFormat = ""
        Me.edDATBAS.mxForeColor = System.Drawing.Color.Black
        Me.edDATBAS.mxMaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.edDATBAS.mxMinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.edDATBAS.mxReadOnly = False
        Me.edDATBAS.mxValidaDiaUtil = maxUtilitarios.Extensoes.maxData.eTipoDia.diaNone
        Me.edDATBAS.Name = "edDATBAS"
        Me.edDATBAS.Padding = New System.Windows.Forms.Padding(1)
        Me.edDATBAS.Size = New System.Drawing.Size(88, 22)
        Me.edDATBAS.TabIndex = 1626
        '
        'edESTCOD
        '
        Me.edESTCOD.BackColor = System.Drawing.Color.Transparent
        Me.edESTCOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edESTCOD.ForeColor = System.Drawing.Color.Black
        Me.edESTCOD.Location = New System.Drawing.Point(270, 48)
        Me.edESTCOD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edESTCOD.mxBackColor = System.Drawing.Color.Empty
        Me.edESTCOD.mxCampoObrigatorio = False
        Me.edESTCOD.mxCampoRetornoLista = Nothing
        Me.edESTCOD.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edESTCOD.mxCodigoRelacionado = False
        Me.edESTCOD.mxDescricao = ""
        Me.edESTCOD.mxDescricaoAux = Nothing
        Me.edESTCOD.mxDescricaoBackColor = System.Drawing.Color.Transparent
        Me.edESTCOD.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edESTCOD.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edESTCOD.mxDescricaoCampo = "DES"
        Me.edESTCOD.mxDescricaoColorScheme = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.edESTCOD.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edESTCOD.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edESTCOD.mxDescricaoVisible = True
        Me.edESTCOD.mxEditType = RenbeRel.mxEditCodigo.editType.etNumeric
        Me.edESTCOD.mxForeColor = System.Drawing.Color.Black
        Me.edESTCOD.mxGridRelacionado = Nothing
        Me.edESTCOD.mxIncluiMascara = False
        Me.edESTCOD.mxLenEdit = 75
        Me.edESTCOD.mxModuloRelacionado = "TES"
        Me.edESTCOD.mxOrderLista = Nothing
        Me.edESTCOD.mxOwner = Nothing
        Me.edESTCOD.mxReadOnly = False
        Me.edESTCOD.mxSendTab = True
        Me.edESTCOD.mxShowBotaoLista = True
        Me.edESTCOD.mxShowBotaoMapa = True
        Me.edESTCOD.mxTipoMascara = RenbeRel.mxEditCodigo.tipoMascara.tmNenhum
        Me.edESTCOD.mxValue = 0.0R
        Me.edESTCOD.Name = "edESTCOD"
        Me.edESTCOD.Size = New System.Drawing.Size(373, 22)
        Me.edESTCOD.TabIndex = 0
        '
        'lbDATBAS
        '
        Me.lbDATBAS.AutoSize = True
        Me.lbDATBAS.BackColor = System.Drawing.Color.Transparent
        Me.lbDATBAS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDATBAS.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDATBAS.ForeColor = System.Drawing.Color.Black
        Me.lbDATBAS.Location = New System.Drawing.Point(350, 199)
        Me.lbDATBAS.mxDestaque = False
        Me.lbDATBAS.mxObrigatorio = False
        Me.lbDATBAS.mxText = "Data base para análise das vendas"
        Me.lbDATBAS.Name = "lbDATBAS"
        Me.lbDATBAS.Size = New System.Drawing.Size(199, 20)
        Me.lbDATBAS.TabIndex = 1625
        Me.lbDATBAS.Text = "Data base para análise das vendas"
        Me.lbDATBAS.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbESTCOD
        '
        Me.lbESTCOD.AutoSize = True
        Me.lbESTCOD.BackColor = System.Drawing.Color.Transparent
        Me.lbESTCOD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbESTCOD.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbESTCOD.ForeColor = System.Drawing.Color.Black
        Me.lbESTCOD.Location = New System.Drawing.Point(16, 48)
        Me.lbESTCOD.mxDestaque = False
        Me.lbESTCOD.mxObrigatorio = False
        Me.lbESTCOD.mxText = "Estoque"
        Me.lbESTCOD.Name = "lbESTCOD"
        Me.lbESTCOD.Size = New System.Drawing.Size(49, 20)
        Me.lbESTCOD.TabIndex = 1553
        Me.lbESTCOD.Text = "Estoque"
        Me.lbESTCOD.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'edCONCOM
        '
        Me.edCONCOM.BackColor = System.Drawing.Color.Transparent
        Me.edCONCOM.Location = New System.Drawing.Point(270, 447)
        Me.edCONCOM.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edCONCOM.mxCampoObrigatorio = True
        Me.edCONCOM.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edCONCOM.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edCONCOM.mxDropDownWidth = 58
        Me.edCONCOM.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edCONCOM.mxItemHeight = 14
        Me.edCONCOM.mxOrder = RenbeRel.mxEditSimNao.eOrder.Nao_Sim
        Me.edCONCOM.mxReadOnly = False
        Me.edCONCOM.mxText = "N"
        Me.edCONCOM.Name = "edCONCOM"
        Me.edCONCOM.Padding = New System.Windows.Forms.Padding(1)
        Me.edCONCOM.Size = New System.Drawing.Size(60, 22)
        Me.edCONCOM.TabIndex = 1623
        '
        'lbProdutos
        '
        Me.lbProdutos.AutoSize = True
        Me.lbProdutos.BackColor = System.Drawing.Color.Transparent
        Me.lbProdutos.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbProdutos.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProdutos.ForeColor = System.Drawing.Color.Black
        Me.lbProdutos.Location = New System.Drawing.Point(16, 73)
        Me.lbProdutos.mxDestaque = False
        Me.lbProdutos.mxObrigatorio = False
        Me.lbProdutos.mxText = "Produtos"
        Me.lbProdutos.Name = "lbProdutos"
        Me.lbProdutos.Size = New System.Drawing.Size(55, 20)
        Me.lbProdutos.TabIndex = 1554
        Me.lbProdutos.Text = "Produtos"
        Me.lbProdutos.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbCONCOM
        '
        Me.lbCONCOM.AutoSize = True
        Me.lbCONCOM.BackColor = System.Drawing.Color.Transparent
        Me.lbCONCOM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCONCOM.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCONCOM.ForeColor = System.Drawing.Color.Black
        Me.lbCONCOM.Location = New System.Drawing.Point(16, 449)
        Me.lbCONCOM.mxDestaque = False
        Me.lbCONCOM.mxObrigatorio = False
        Me.lbCONCOM.mxText = "Consolidar compras no grupo"
        Me.lbCONCOM.Name = "lbCONCOM"
        Me.lbCONCOM.Size = New System.Drawing.Size(174, 20)
        Me.lbCONCOM.TabIndex = 1624
        Me.lbCONCOM.Text = "Consolidar compras no grupo"
        Me.lbCONCOM.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'edProdutos
        '
        Me.edProdutos.BackColor = System.Drawing.Color.Transparent
        Me.edProdutos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edProdutos.Location = New System.Drawing.Point(270, 73)
        Me.edProdutos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edProdutos.mxBackColor = System.Drawing.SystemColors.Window
        Me.edProdutos.mxButtonCustomVisible = False
        Me.edProdutos.mxCampoObrigatorio = False
        Me.edProdutos.mxCampoRetornoLista = Nothing
        Me.edProdutos.mxEnabledIntervalo = True
        Me.edProdutos.mxEnabledSelecao = True
        Me.edProdutos.mxFiltro = Nothing
        Me.edProdutos.mxForeColor = System.Drawing.Color.Black
        Me.edProdutos.mxMascara = ""
        Me.edProdutos.mxModulo = "LIS"
        Me.edProdutos.mxOrderLista = Nothing
        Me.edProdutos.mxOwner = Nothing
        Me.edProdutos.mxPermiteEdicao = False
        Me.edProdutos.mxPromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.edProdutos.mxReadOnly = False
        Me.edProdutos.mxShowCheckBoxColumnListaApoio = True
        Me.edProdutos.mxText = "Todos"
        Me.edProdutos.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edProdutos.mxValue = "Todos"
        Me.edProdutos.mxVisivelIntervalo = False
        Me.edProdutos.mxVisivelSelecao = False
        Me.edProdutos.Name = "edProdutos"
        Me.edProdutos.Padding = New System.Windows.Forms.Padding(1)
        Me.edProdutos.Size = New System.Drawing.Size(168, 22)
        Me.edProdutos.TabIndex = 1
        Me.edProdutos.Tag = ""
        '
        'edLOJCOM
        '
        Me.edLOJCOM.BackColor = System.Drawing.Color.Transparent
        Me.edLOJCOM.ForeColor = System.Drawing.Color.Black
        Me.edLOJCOM.Location = New System.Drawing.Point(480, 447)
        Me.edLOJCOM.mxBackColor = System.Drawing.Color.Empty
        Me.edLOJCOM.mxCampoObrigatorio = False
        Me.edLOJCOM.mxCampoRetornoLista = "CFICODLOJ"
        Me.edLOJCOM.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edLOJCOM.mxCodigoRelacionado = True
        Me.edLOJCOM.mxDescricao = ""
        Me.edLOJCOM.mxDescricaoAux = Nothing
        Me.edLOJCOM.mxDescricaoBackColor = System.Drawing.Color.Transparent
        Me.edLOJCOM.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edLOJCOM.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edLOJCOM.mxDescricaoCampo = "FAN"
        Me.edLOJCOM.mxDescricaoColorScheme = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.edLOJCOM.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edLOJCOM.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edLOJCOM.mxDescricaoVisible = True
        Me.edLOJCOM.mxEditType = RenbeRel.mxEditCodigo.editType.etNumeric
        Me.edLOJCOM.mxForeColor = System.Drawing.Color.Black
        Me.edLOJCOM.mxGridRelacionado = Nothing
        Me.edLOJCOM.mxIncluiMascara = False
        Me.edLOJCOM.mxLenEdit = 75
        Me.edLOJCOM.mxModuloRelacionado = "LOJ"
        Me.edLOJCOM.mxOrderLista = "CFICODLOJ"
        Me.edLOJCOM.mxOwner = Nothing
        Me.edLOJCOM.mxReadOnly = False
        Me.edLOJCOM.mxSendTab = True
        Me.edLOJCOM.mxShowBotaoLista = True
        Me.edLOJCOM.mxShowBotaoMapa = True
        Me.edLOJCOM.mxTipoMascara = RenbeRel.mxEditCodigo.tipoMascara.tmNenhum
        Me.edLOJCOM.mxValue = 0.0R
        Me.edLOJCOM.Name = "edLOJCOM"
        Me.edLOJCOM.Size = New System.Drawing.Size(256, 22)
        Me.edLOJCOM.TabIndex = 1613
        Me.edLOJCOM.Visible = False
        '
        'lbGrupos
        '
        Me.lbGrupos.AutoSize = True
        Me.lbGrupos.BackColor = System.Drawing.Color.Transparent
        Me.lbGrupos.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbGrupos.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGrupos.ForeColor = System.Drawing.Color.Black
        Me.lbGrupos.Location = New System.Drawing.Point(16, 98)
        Me.lbGrupos.mxDestaque = False
        Me.lbGrupos.mxObrigatorio = False
        Me.lbGrupos.mxText = "Grupos dos produtos"
        Me.lbGrupos.Name = "lbGrupos"
        Me.lbGrupos.Size = New System.Drawing.Size(125, 20)
        Me.lbGrupos.TabIndex = 1555
        Me.lbGrupos.Text = "Grupos dos produtos"
        Me.lbGrupos.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbLOJCOM
        '
        Me.lbLOJCOM.AutoSize = True
        Me.lbLOJCOM.BackColor = System.Drawing.Color.Transparent
        Me.lbLOJCOM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbLOJCOM.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLOJCOM.ForeColor = System.Drawing.Color.Black
        Me.lbLOJCOM.Location = New System.Drawing.Point(350, 449)
        Me.lbLOJCOM.mxDestaque = False
        Me.lbLOJCOM.mxObrigatorio = False
        Me.lbLOJCOM.mxText = "Unidade de negócios"
        Me.lbLOJCOM.Name = "lbLOJCOM"
        Me.lbLOJCOM.Size = New System.Drawing.Size(125, 20)
        Me.lbLOJCOM.TabIndex = 1617
        Me.lbLOJCOM.Text = "Unidade de negócios"
        Me.lbLOJCOM.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbLOJCOM.Visible = False
        '
        'edGrupos
        '
        Me.edGrupos.BackColor = System.Drawing.Color.Transparent
        Me.edGrupos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edGrupos.Location = New System.Drawing.Point(270, 98)
        Me.edGrupos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edGrupos.mxBackColor = System.Drawing.SystemColors.Window
        Me.edGrupos.mxButtonCustomVisible = False
        Me.edGrupos.mxCampoObrigatorio = False
        Me.edGrupos.mxCampoRetornoLista = Nothing
        Me.edGrupos.mxEnabledIntervalo = True
        Me.edGrupos.mxEnabledSelecao = True
        Me.edGrupos.mxFiltro = Nothing
        Me.edGrupos.mxForeColor = System.Drawing.Color.Black
        Me.edGrupos.mxMascara = ""
        Me.edGrupos.mxModulo = "GRP"
        Me.edGrupos.mxOrderLista = Nothing
        Me.edGrupos.mxOwner = Nothing
        Me.edGrupos.mxPermiteEdicao = False
        Me.edGrupos.mxPromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.edGrupos.mxReadOnly = False
        Me.edGrupos.mxShowCheckBoxColumnListaApoio = True
        Me.edGrupos.mxText = "Todos"
        Me.edGrupos.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edGrupos.mxValue = "Todos"
        Me.edGrupos.mxVisivelIntervalo = False
        Me.edGrupos.mxVisivelSelecao = False
        Me.edGrupos.Name = "edGrupos"
        Me.edGrupos.Padding = New System.Windows.Forms.Padding(1)
        Me.edGrupos.Size = New System.Drawing.Size(168, 22)
        Me.edGrupos.TabIndex = 2
        Me.edGrupos.Tag = ""
        '
        'edDIACLC
        '
        Me.edDIACLC.BackColor = System.Drawing.Color.White
        Me.edDIACLC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDIACLC.Location = New System.Drawing.Point(270, 322)
        Me.edDIACLC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDIACLC.mxAceitaNegativo = False
        Me.edDIACLC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIACLC.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIACLC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDIACLC.mxCampoObrigatorio = False
        Me.edDIACLC.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao1.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao1.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao1.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao1.mxSimbolo = ""
        MxEditNumericBox_Exibicao1.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edDIACLC.mxExibicao = MxEditNumericBox_Exibicao1
        Me.edDIACLC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIACLC.mxMaxValue = 999.0R
        Me.edDIACLC.mxReadOnly = False
        Me.edDIACLC.mxShowSeparador = True
        Me.edDIACLC.mxValue = 0.0R
        Me.edDIACLC.Name = "edDIACLC"
        Me.edDIACLC.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIACLC.Size = New System.Drawing.Size(60, 22)
        Me.edDIACLC.TabIndex = 1612
        '
        'lbFabricantes
        '
        Me.lbFabricantes.AutoSize = True
        Me.lbFabricantes.BackColor = System.Drawing.Color.Transparent
        Me.lbFabricantes.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbFabricantes.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFabricantes.ForeColor = System.Drawing.Color.Black
        Me.lbFabricantes.Location = New System.Drawing.Point(16, 125)
        Me.lbFabricantes.mxDestaque = False
        Me.lbFabricantes.mxObrigatorio = False
        Me.lbFabricantes.mxText = "Fabricantes"
        Me.lbFabricantes.Name = "lbFabricantes"
        Me.lbFabricantes.Size = New System.Drawing.Size(68, 20)
        Me.lbFabricantes.TabIndex = 1556
        Me.lbFabricantes.Text = "Fabricantes"
        Me.lbFabricantes.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbDIACLC
        '
        Me.lbDIACLC.AutoSize = True
        Me.lbDIACLC.BackColor = System.Drawing.Color.Transparent
        Me.lbDIACLC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIACLC.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIACLC.ForeColor = System.Drawing.Color.Black
        Me.lbDIACLC.Location = New System.Drawing.Point(16, 322)
        Me.lbDIACLC.mxDestaque = False
        Me.lbDIACLC.mxObrigatorio = False
        Me.lbDIACLC.mxText = "Dias para abastecimento classificação C"
        Me.lbDIACLC.Name = "lbDIACLC"
        Me.lbDIACLC.Size = New System.Drawing.Size(230, 20)
        Me.lbDIACLC.TabIndex = 1621
        Me.lbDIACLC.Text = "Dias para abastecimento classificação C"
        Me.lbDIACLC.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'edFabricantes
        '
        Me.edFabricantes.BackColor = System.Drawing.Color.Transparent
        Me.edFabricantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edFabricantes.Location = New System.Drawing.Point(270, 124)
        Me.edFabricantes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edFabricantes.mxBackColor = System.Drawing.SystemColors.Window
        Me.edFabricantes.mxButtonCustomVisible = False
        Me.edFabricantes.mxCampoObrigatorio = False
        Me.edFabricantes.mxCampoRetornoLista = Nothing
        Me.edFabricantes.mxEnabledIntervalo = True
        Me.edFabricantes.mxEnabledSelecao = True
        Me.edFabricantes.mxFiltro = Nothing
        Me.edFabricantes.mxForeColor = System.Drawing.Color.Black
        Me.edFabricantes.mxMascara = ""
        Me.edFabricantes.mxModulo = "FAB"
        Me.edFabricantes.mxOrderLista = Nothing
        Me.edFabricantes.mxOwner = Nothing
        Me.edFabricantes.mxPermiteEdicao = False
        Me.edFabricantes.mxPromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.edFabricantes.mxReadOnly = False
        Me.edFabricantes.mxShowCheckBoxColumnListaApoio = True
        Me.edFabricantes.mxText = "Todos"
        Me.edFabricantes.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edFabricantes.mxValue = "Todos"
        Me.edFabricantes.mxVisivelIntervalo = False
        Me.edFabricantes.mxVisivelSelecao = False
        Me.edFabricantes.Name = "edFabricantes"
        Me.edFabricantes.Padding = New System.Windows.Forms.Padding(1)
        Me.edFabricantes.Size = New System.Drawing.Size(168, 22)
        Me.edFabricantes.TabIndex = 1557
        Me.edFabricantes.Tag = ""
        '
        'edDIACLB
        '
        Me.edDIACLB.BackColor = System.Drawing.Color.White
        Me.edDIACLB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDIACLB.Location = New System.Drawing.Point(270, 297)
        Me.edDIACLB.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDIACLB.mxAceitaNegativo = False
        Me.edDIACLB.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIACLB.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIACLB.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDIACLB.mxCampoObrigatorio = False
        Me.edDIACLB.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao2.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao2.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao2.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao2.mxSimbolo = ""
        MxEditNumericBox_Exibicao2.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edDIACLB.mxExibicao = MxEditNumericBox_Exibicao2
        Me.edDIACLB.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIACLB.mxMaxValue = 999.0R
        Me.edDIACLB.mxReadOnly = False
        Me.edDIACLB.mxShowSeparador = True
        Me.edDIACLB.mxValue = 0.0R
        Me.edDIACLB.Name = "edDIACLB"
        Me.edDIACLB.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIACLB.Size = New System.Drawing.Size(60, 22)
        Me.edDIACLB.TabIndex = 1611
        '
        'pnEstoque
        '
        Me.pnEstoque.BackColor = System.Drawing.Color.White
        Me.pnEstoque.Controls.Add(Me.edDIAVEN)
        Me.pnEstoque.Controls.Add(Me.lbDIAVEN)
        Me.pnEstoque.Controls.Add(Me.edSITEST)
        Me.pnEstoque.Controls.Add(Me.lbSITEST)
        Me.pnEstoque.Controls.Add(Me.edTIPCAL)
        Me.pnEstoque.Controls.Add(Me.lbTIPCAL)
        Me.pnEstoque.Location = New System.Drawing.Point(16, 369)
        Me.pnEstoque.Name = "pnEstoque"
        Me.pnEstoque.Size = New System.Drawing.Size(563, 74)
        Me.pnEstoque.TabIndex = 1622
        '
        'edDIAVEN
        '
        Me.edDIAVEN.BackColor = System.Drawing.Color.White
        Me.edDIAVEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDIAVEN.Location = New System.Drawing.Point(255, 1)
        Me.edDIAVEN.mxAceitaNegativo = False
        Me.edDIAVEN.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIAVEN.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIAVEN.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDIAVEN.mxCampoObrigatorio = False
        Me.edDIAVEN.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao3.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao3.mxAlinhamentoTexto = System.Drawing.StringAlignment.Far
        MxEditNumericBox_Exibicao3.mxFonteTexto = New System.Drawing.Font("Segoe UI", 9.8!)
        MxEditNumericBox_Exibicao3.mxSimbolo = " dias (incluindo hoje)"
        MxEditNumericBox_Exibicao3.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Personalizado
        Me.edDIAVEN.mxExibicao = MxEditNumericBox_Exibicao3
        Me.edDIAVEN.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIAVEN.mxMaxValue = 999.0R
        Me.edDIAVEN.mxReadOnly = False
        Me.edDIAVEN.mxShowSeparador = True
        Me.edDIAVEN.mxValue = 0.0R
        Me.edDIAVEN.Name = "edDIAVEN"
        Me.edDIAVEN.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIAVEN.Size = New System.Drawing.Size(182, 23)
        Me.edDIAVEN.TabIndex = 1601
        '
        'lbDIAVEN
        '
        Me.lbDIAVEN.AutoSize = True
        Me.lbDIAVEN.BackColor = System.Drawing.Color.Transparent
        Me.lbDIAVEN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIAVEN.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIAVEN.ForeColor = System.Drawing.Color.Black
        Me.lbDIAVEN.Location = New System.Drawing.Point(1, 1)
        Me.lbDIAVEN.mxDestaque = False
        Me.lbDIAVEN.mxObrigatorio = False
        Me.lbDIAVEN.mxText = "Considerar produtos vendidos nos últimos"
        Me.lbDIAVEN.Name = "lbDIAVEN"
        Me.lbDIAVEN.Size = New System.Drawing.Size(247, 20)
        Me.lbDIAVEN.TabIndex = 1600
        Me.lbDIAVEN.Text = "Considerar produtos vendidos nos últimos"
        Me.lbDIAVEN.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'edSITEST
        '
        Me.edSITEST.AutoSize = True
        Me.edSITEST.BackColor = System.Drawing.Color.White
        Me.edSITEST.Location = New System.Drawing.Point(255, 26)
        Me.edSITEST.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edSITEST.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edSITEST.mxCampoObrigatorio = False
        Me.edSITEST.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edSITEST.mxDropDownHeight = 106
        Me.edSITEST.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edSITEST.mxDropDownWidth = 93
        Me.edSITEST.mxDroppedDown = False
        Me.edSITEST.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edSITEST.mxItemHeight = 14
        Me.edSITEST.mxItems = New String() {"Qualquer situação", "Abaixo do minimo"}
        Me.edSITEST.mxLines = New String() {""}
        Me.edSITEST.mxMaxLen = 0
        Me.edSITEST.mxNumeraItens = False
        Me.edSITEST.mxReadOnly = False
        Me.edSITEST.mxSendTab = False
        Me.edSITEST.mxSorted = False
        Me.edSITEST.mxText = ""
        Me.edSITEST.Name = "edSITEST"
        Me.edSITEST.Padding = New System.Windows.Forms.Padding(1)
        Me.edSITEST.Size = New System.Drawing.Size(230, 22)
        Me.edSITEST.TabIndex = 7
        '
        'lbSITEST
        '
        Me.lbSITEST.AutoSize = True
        Me.lbSITEST.BackColor = System.Drawing.Color.Transparent
        Me.lbSITEST.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSITEST.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSITEST.ForeColor = System.Drawing.Color.Black
        Me.lbSITEST.Location = New System.Drawing.Point(1, 26)
        Me.lbSITEST.mxDestaque = False
        Me.lbSITEST.mxObrigatorio = False
        Me.lbSITEST.mxText = "Considerar o estoque"
        Me.lbSITEST.Name = "lbSITEST"
        Me.lbSITEST.Size = New System.Drawing.Size(126, 20)
        Me.lbSITEST.TabIndex = 1597
        Me.lbSITEST.Text = "Considerar o estoque"
        Me.lbSITEST.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'edTIPCAL
        '
        Me.edTIPCAL.AutoSize = True
        Me.edTIPCAL.BackColor = System.Drawing.Color.White
        Me.edTIPCAL.Location = New System.Drawing.Point(255, 51)
        Me.edTIPCAL.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edTIPCAL.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edTIPCAL.mxCampoObrigatorio = False
        Me.edTIPCAL.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edTIPCAL.mxDropDownHeight = 106
        Me.edTIPCAL.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edTIPCAL.mxDropDownWidth = 188
        Me.edTIPCAL.mxDroppedDown = False
        Me.edTIPCAL.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTIPCAL.mxItemHeight = 14
        Me.edTIPCAL.mxItems = New String() {"1. Diferença do mínimo", "2. Diferença do máximo", "3. Diferença da média min/max", "3. Diferença da média mínimo/máximo"}
        Me.edTIPCAL.mxLines = New String() {""}
        Me.edTIPCAL.mxMaxLen = 0
        Me.edTIPCAL.mxNumeraItens = False
        Me.edTIPCAL.mxReadOnly = False
        Me.edTIPCAL.mxSendTab = False
        Me.edTIPCAL.mxSorted = False
        Me.edTIPCAL.mxText = ""
        Me.edTIPCAL.Name = "edTIPCAL"
        Me.edTIPCAL.Padding = New System.Windows.Forms.Padding(1)
        Me.edTIPCAL.Size = New System.Drawing.Size(230, 22)
        Me.edTIPCAL.TabIndex = 8
        '
        'lbTIPCAL
        '
        Me.lbTIPCAL.AutoSize = True
        Me.lbTIPCAL.BackColor = System.Drawing.Color.Transparent
        Me.lbTIPCAL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTIPCAL.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTIPCAL.ForeColor = System.Drawing.Color.Black
        Me.lbTIPCAL.Location = New System.Drawing.Point(1, 51)
        Me.lbTIPCAL.mxDestaque = False
        Me.lbTIPCAL.mxObrigatorio = False
        Me.lbTIPCAL.mxText = "Forma de cálculo"
        Me.lbTIPCAL.Name = "lbTIPCAL"
        Me.lbTIPCAL.Size = New System.Drawing.Size(101, 20)
        Me.lbTIPCAL.TabIndex = 1598
        Me.lbTIPCAL.Text = "Forma de cálculo"
        Me.lbTIPCAL.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbDIACLB
        '
        Me.lbDIACLB.AutoSize = True
        Me.lbDIACLB.BackColor = System.Drawing.Color.Transparent
        Me.lbDIACLB.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIACLB.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIACLB.ForeColor = System.Drawing.Color.Black
        Me.lbDIACLB.Location = New System.Drawing.Point(16, 297)
        Me.lbDIACLB.mxDestaque = False
        Me.lbDIACLB.mxObrigatorio = False
        Me.lbDIACLB.mxText = "Dias para abastecimento classificação B"
        Me.lbDIACLB.Name = "lbDIACLB"
        Me.lbDIACLB.Size = New System.Drawing.Size(229, 20)
        Me.lbDIACLB.TabIndex = 1620
        Me.lbDIACLB.Text = "Dias para abastecimento classificação B"
        Me.lbDIACLB.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbFORVPF
        '
        Me.lbFORVPF.AutoSize = True
        Me.lbFORVPF.BackColor = System.Drawing.Color.Transparent
        Me.lbFORVPF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbFORVPF.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFORVPF.ForeColor = System.Drawing.Color.Black
        Me.lbFORVPF.Location = New System.Drawing.Point(16, 172)
        Me.lbFORVPF.mxDestaque = False
        Me.lbFORVPF.mxObrigatorio = False
        Me.lbFORVPF.mxText = "Fornecedor vende pacote fracionado"
        Me.lbFORVPF.Name = "lbFORVPF"
        Me.lbFORVPF.Size = New System.Drawing.Size(215, 20)
        Me.lbFORVPF.TabIndex = 1614
        Me.lbFORVPF.Text = "Fornecedor vende pacote fracionado"
        Me.lbFORVPF.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'edDIACLA
        '
        Me.edDIACLA.BackColor = System.Drawing.Color.White
        Me.edDIACLA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDIACLA.Location = New System.Drawing.Point(270, 272)
        Me.edDIACLA.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDIACLA.mxAceitaNegativo = False
        Me.edDIACLA.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIACLA.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIACLA.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDIACLA.mxCampoObrigatorio = False
        Me.edDIACLA.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao4.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao4.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao4.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao4.mxSimbolo = ""
        MxEditNumericBox_Exibicao4.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edDIACLA.mxExibicao = MxEditNumericBox_Exibicao4
        Me.edDIACLA.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIACLA.mxMaxValue = 999.0R
        Me.edDIACLA.mxReadOnly = False
        Me.edDIACLA.mxShowSeparador = True
        Me.edDIACLA.mxValue = 0.0R
        Me.edDIACLA.Name = "edDIACLA"
        Me.edDIACLA.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIACLA.Size = New System.Drawing.Size(60, 22)
        Me.edDIACLA.TabIndex = 1610
        '
        'lbDIAENT
        '
        Me.lbDIAENT.AutoSize = True
        Me.lbDIAENT.BackColor = System.Drawing.Color.Transparent
        Me.lbDIAENT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIAENT.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIAENT.ForeColor = System.Drawing.Color.Black
        Me.lbDIAENT.Location = New System.Drawing.Point(16, 197)
        Me.lbDIAENT.mxDestaque = False
        Me.lbDIAENT.mxObrigatorio = True
        Me.lbDIAENT.mxText = "Dias para entrega<font color='#BA1419'> *</font>"
        Me.lbDIAENT.Name = "lbDIAENT"
        Me.lbDIAENT.Size = New System.Drawing.Size(112, 20)
        Me.lbDIAENT.TabIndex = 1615
        Me.lbDIAENT.Text = "Dias para entrega<font color='#BA1419'> *</font>"
        Me.lbDIAENT.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbDIACLA
        '
        Me.lbDIACLA.AutoSize = True
        Me.lbDIACLA.BackColor = System.Drawing.Color.Transparent
        Me.lbDIACLA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIACLA.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIACLA.ForeColor = System.Drawing.Color.Black
        Me.lbDIACLA.Location = New System.Drawing.Point(16, 272)
        Me.lbDIACLA.mxDestaque = False
        Me.lbDIACLA.mxObrigatorio = False
        Me.lbDIACLA.mxText = "Dias para abastecimento classificação A"
        Me.lbDIACLA.Name = "lbDIACLA"
        Me.lbDIACLA.Size = New System.Drawing.Size(230, 20)
        Me.lbDIACLA.TabIndex = 1619
        Me.lbDIACLA.Text = "Dias para abastecimento classificação A"
        Me.lbDIACLA.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbCLGPRO
        '
        Me.lbCLGPRO.AutoSize = True
        Me.lbCLGPRO.BackColor = System.Drawing.Color.Transparent
        Me.lbCLGPRO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCLGPRO.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCLGPRO.ForeColor = System.Drawing.Color.Black
        Me.lbCLGPRO.Location = New System.Drawing.Point(16, 222)
        Me.lbCLGPRO.mxDestaque = False
        Me.lbCLGPRO.mxObrigatorio = False
        Me.lbCLGPRO.mxText = "Utilizar classificação ABC"
        Me.lbCLGPRO.Name = "lbCLGPRO"
        Me.lbCLGPRO.Size = New System.Drawing.Size(144, 20)
        Me.lbCLGPRO.TabIndex = 1616
        Me.lbCLGPRO.Text = "Utilizar classificação ABC"
        Me.lbCLGPRO.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'edDIAPRE
        '
        Me.edDIAPRE.BackColor = System.Drawing.Color.White
        Me.edDIAPRE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDIAPRE.Location = New System.Drawing.Point(270, 247)
        Me.edDIAPRE.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDIAPRE.mxAceitaNegativo = False
        Me.edDIAPRE.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIAPRE.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIAPRE.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDIAPRE.mxCampoObrigatorio = False
        Me.edDIAPRE.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao5.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao5.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao5.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao5.mxSimbolo = ""
        MxEditNumericBox_Exibicao5.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edDIAPRE.mxExibicao = MxEditNumericBox_Exibicao5
        Me.edDIAPRE.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIAPRE.mxMaxValue = 999.0R
        Me.edDIAPRE.mxReadOnly = False
        Me.edDIAPRE.mxShowSeparador = True
        Me.edDIAPRE.mxValue = 0.0R
        Me.edDIAPRE.Name = "edDIAPRE"
        Me.edDIAPRE.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIAPRE.Size = New System.Drawing.Size(60, 22)
        Me.edDIAPRE.TabIndex = 1609
        '
        'edFORVPF
        '
        Me.edFORVPF.BackColor = System.Drawing.Color.Transparent
        Me.edFORVPF.Location = New System.Drawing.Point(270, 172)
        Me.edFORVPF.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edFORVPF.mxCampoObrigatorio = True
        Me.edFORVPF.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edFORVPF.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edFORVPF.mxDropDownWidth = 58
        Me.edFORVPF.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edFORVPF.mxItemHeight = 14
        Me.edFORVPF.mxOrder = RenbeRel.mxEditSimNao.eOrder.Nao_Sim
        Me.edFORVPF.mxReadOnly = False
        Me.edFORVPF.mxText = "S"
        Me.edFORVPF.Name = "edFORVPF"
        Me.edFORVPF.Padding = New System.Windows.Forms.Padding(1)
        Me.edFORVPF.Size = New System.Drawing.Size(60, 22)
        Me.edFORVPF.TabIndex = 1606
        '
        'lbDIAPRE
        '
        Me.lbDIAPRE.AutoSize = True
        Me.lbDIAPRE.BackColor = System.Drawing.Color.Transparent
        Me.lbDIAPRE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIAPRE.Font = New System.Drawing.Font("Segoe UI", 9.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDIAPRE.ForeColor = System.Drawing.Color.Black
        Me.lbDIAPRE.Location = New System.Drawing.Point(16, 247)
        Me.lbDIAPRE.mxDestaque = False
        Me.lbDIAPRE.mxObrigatorio = False
        Me.lbDIAPRE.mxText = "Dias para abastecimento"
        Me.lbDIAPRE.Name = "lbDIAPRE"
        Me.lbDIAPRE.Size = New System.Drawing.Size(144, 20)
        Me.lbDIAPRE.TabIndex = 1618
        Me.lbDIAPRE.Text = "Dias para abastecimento"
        Me.lbDIAPRE.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'edDIAENT
        '
        Me.edDIAENT.BackColor = System.Drawing.Color.White
        Me.edDIAENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDIAENT.Location = New System.Drawing.Point(270, 197)
        Me.edDIAENT.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDIAENT.mxAceitaNegativo = False
        Me.edDIAENT.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIAENT.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIAENT.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDIAENT.mxCampoObrigatorio = False
        Me.edDIAENT.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao6.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao6.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao6.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao6.mxSimbolo = ""
        MxEditNumericBox_Exibicao6.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edDIAENT.mxExibicao = MxEditNumericBox_Exibicao6
        Me.edDIAENT.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIAENT.mxMaxValue = 999.0R
        Me.edDIAENT.mxReadOnly = False
        Me.edDIAENT.mxShowSeparador = True
        Me.edDIAENT.mxValue = 0.0R
        Me.edDIAENT.Name = "edDIAENT"
        Me.edDIAENT.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIAENT.Size = New System.Drawing.Size(60, 22)
        Me.edDIAENT.TabIndex = 1607
        '
        'edCLGPRO
        '
        Me.edCLGPRO.BackColor = System.Drawing.Color.Transparent
        Me.edCLGPRO.Location = New System.Drawing.Point(270, 222)
        Me.edCLGPRO.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edCLGPRO.mxCampoObrigatorio = True
        Me.edCLGPRO.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edCLGPRO.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edCLGPRO.mxDropDownWidth = 58
        Me.edCLGPRO.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edCLGPRO.mxItemHeight = 14
        Me.edCLGPRO.mxOrder = RenbeRel.mxEditSimNao.eOrder.Nao_Sim
        Me.edCLGPRO.mxReadOnly = False
        Me.edCLGPRO.mxText = "S"
        Me.edCLGPRO.Name = "edCLGPRO"
        Me.edCLGPRO.Padding = New System.Windows.Forms.Padding(1)
        Me.edCLGPRO.Size = New System.Drawing.Size(60, 22)
        Me.edCLGPRO.TabIndex = 1608
        '
        'pnLateral
        '
        Me.pnLateral.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnLateral.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnLateral.Controls.Add(Me.lbInfo2Lateral)
        Me.pnLateral.Controls.Add(Me.lbInfo1Lateral)
        Me.pnLateral.Controls.Add(Me.imgLateral)
        Me.pnLateral.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnLateral.Location = New System.Drawing.Point(0, 8)
        Me.pnLateral.Name = "pnLateral"
        Me.pnLateral.Size = New System.Drawing.Size(230, 504)
        Me.pnLateral.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnLateral.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.pnLateral.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnLateral.Style.BorderColor.Color = System.Drawing.Color.White
        Me.pnLateral.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.pnLateral.Style.BorderWidth = 0
        Me.pnLateral.Style.CornerDiameter = 0
        Me.pnLateral.Style.ForeColor.Color = System.Drawing.Color.Black
        Me.pnLateral.Style.GradientAngle = 90
        Me.pnLateral.TabIndex = 1628
        '
        'lbInfo2Lateral
        '
        Me.lbInfo2Lateral.AutoSize = True
        Me.lbInfo2Lateral.BackColor = System.Drawing.Color.Transparent
        Me.lbInfo2Lateral.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbInfo2Lateral.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lbInfo2Lateral.ForeColor = System.Drawing.Color.Black
        Me.lbInfo2Lateral.Location = New System.Drawing.Point(51, 230)
        Me.lbInfo2Lateral.mxDestaque = False
        Me.lbInfo2Lateral.mxObrigatorio = False
        Me.lbInfo2Lateral.mxText = "Este assistente irá " & Global.Microsoft.VisualBasic.vbCrLf & "ajudá-lo a gerar uma " & Global.Microsoft.VisualBasic.vbCrLf & "sugestão de compras."
        Me.lbInfo2Lateral.Name = "lbInfo2Lateral"
        Me.lbInfo2Lateral.Size = New System.Drawing.Size(127, 54)
        Me.lbInfo2Lateral.TabIndex = 1577
        Me.lbInfo2Lateral.Tag = "6; 119; 143"
        Me.lbInfo2Lateral.Text = "Este assistente irá " & Global.Microsoft.VisualBasic.vbCrLf & "ajudá-lo a gerar uma " & Global.Microsoft.VisualBasic.vbCrLf & "sugestão de compras."
        Me.lbInfo2Lateral.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbInfo1Lateral
        '
        Me.lbInfo1Lateral.BackColor = System.Drawing.Color.Transparent
        Me.lbInfo1Lateral.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbInfo1Lateral.Font = New System.Drawing.Font("Segoe UI Light", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lbInfo1Lateral.ForeColor = System.Drawing.Color.Black
        Me.lbInfo1Lateral.Location = New System.Drawing.Point(19, 132)
        Me.lbInfo1Lateral.mxDestaque = False
        Me.lbInfo1Lateral.mxObrigatorio = False
        Me.lbInfo1Lateral.mxText = "Sugestão de compras"
        Me.lbInfo1Lateral.Name = "lbInfo1Lateral"
        Me.lbInfo1Lateral.Size = New System.Drawing.Size(192, 72)
        Me.lbInfo1Lateral.TabIndex = 1576
        Me.lbInfo1Lateral.Text = "Sugestão de compras"
        Me.lbInfo1Lateral.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbInfo1Lateral.WordWrap = True
        '
        'imgLateral
        '
        Me.imgLateral.Image = CType(resources.GetObject("imgLateral.Image"), System.Drawing.Image)
        Me.imgLateral.Location = New System.Drawing.Point(70, 21)
        Me.imgLateral.Name = "imgLateral"
        Me.imgLateral.Size = New System.Drawing.Size(96, 96)
        Me.imgLateral.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgLateral.TabIndex = 1575
        Me.imgLateral.TabStop = False
        '
        'TabEtapa1
        '
        Me.TabEtapa1.AttachedControl = Me.TabControlEtapa1
        Me.TabEtapa1.BackColor = System.Drawing.Color.White
        Me.TabEtapa1.BackColor2 = System.Drawing.Color.White
        Me.TabEtapa1.Name = "TabEtapa1"
        Me.TabEtapa1.Text = "Etapa1"
        '
        'TabControlEtapa3
        '
        Me.TabControlEtapa3.Controls.Add(Me.liItensSugestao)
        Me.TabControlEtapa3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlEtapa3.Location = New System.Drawing.Point(0, 27)
        Me.TabControlEtapa3.Name = "TabControlEtapa3"
        Me.TabControlEtapa3.Padding = New System.Windows.Forms.Padding(6)
        Me.TabControlEtapa3.Size = New System.Drawing.Size(972, 520)
        Me.TabControlEtapa3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlEtapa3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlEtapa3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlEtapa3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlEtapa3.Style.GradientAngle = -90
        Me.TabControlEtapa3.TabIndex = 1
        Me.TabControlEtapa3.TabItem = Me.TabEtapa3
        '
        'liItensSugestao
        '
        Me.liItensSugestao.BackColor = System.Drawing.Color.Maroon
        Me.liItensSugestao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.liItensSugestao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.liItensSugestao.Location = New System.Drawing.Point(6, 6)
        Me.liItensSugestao.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.liItensSugestao.mxColorButtons = System.Drawing.Color.Empty
        Me.liItensSugestao.mxLastColFill = True
        Me.liItensSugestao.mxModoConsulta = False
        Me.liItensSugestao.mxMultSelecao = False
        Me.liItensSugestao.mxPermiteEdicao = False
        Me.liItensSugestao.mxShowBorder = False
        Me.liItensSugestao.mxShowButtons = New RenbeRel.mxListaItens.ShowButtons() {RenbeRel.mxListaItens.ShowButtons.btIncluir, RenbeRel.mxListaItens.ShowButtons.btAlterar, RenbeRel.mxListaItens.ShowButtons.btExcluir, RenbeRel.mxListaItens.ShowButtons.None}
        Me.liItensSugestao.mxShowSrRecno = False
        Me.liItensSugestao.mxShowToolBar = False
        Me.liItensSugestao.mxTabela = ""
        Me.liItensSugestao.mxTitle = ""
        Me.liItensSugestao.Name = "liItensSugestao"
        Me.liItensSugestao.Size = New System.Drawing.Size(960, 508)
        Me.liItensSugestao.TabIndex = 26
        '
        'TabEtapa3
        '
        Me.TabEtapa3.AttachedControl = Me.TabControlEtapa3
        Me.TabEtapa3.BackColor = System.Drawing.Color.White
        Me.TabEtapa3.BackColor2 = System.Drawing.Color.White
        Me.TabEtapa3.Name = "TabEtapa3"
        Me.TabEtapa3.Text = "Etapa3"
        '
        'TabControlEtapa2
        '
        Me.TabControlEtapa2.Controls.Add(Me.liDefLojas)
        Me.TabControlEtapa2.Controls.Add(Me.lbTit1Etapa2)
        Me.TabControlEtapa2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlEtapa2.Location = New System.Drawing.Point(0, 27)
        Me.TabControlEtapa2.Name = "TabControlEtapa2"
        Me.TabControlEtapa2.Padding = New System.Windows.Forms.Padding(6)
        Me.TabControlEtapa2.Size = New System.Drawing.Size(972, 520)
        Me.TabControlEtapa2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlEtapa2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlEtapa2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlEtapa2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlEtapa2.Style.GradientAngle = -90
        Me.TabControlEtapa2.TabIndex = 3
        Me.TabControlEtapa2.TabItem = Me.tabEtapa2
        '
        'liDefLojas
        '
        Me.liDefLojas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.liDefLojas.BackColor = System.Drawing.Color.Maroon
        Me.liDefLojas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.liDefLojas.Location = New System.Drawing.Point(6, 57)
        Me.liDefLojas.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.liDefLojas.mxColorButtons = System.Drawing.Color.Empty
        Me.liDefLojas.mxLastColFill = True
        Me.liDefLojas.mxModoConsulta = False
        Me.liDefLojas.mxMultSelecao = False
        Me.liDefLojas.mxPermiteEdicao = False
        Me.liDefLojas.mxShowBorder = False
        Me.liDefLojas.mxShowButtons = New RenbeRel.mxListaItens.ShowButtons() {RenbeRel.mxListaItens.ShowButtons.btIncluir, RenbeRel.mxListaItens.ShowButtons.btAlterar, RenbeRel.mxListaItens.ShowButtons.btExcluir, RenbeRel.mxListaItens.ShowButtons.None}
        Me.liDefLojas.mxShowSrRecno = False
        Me.liDefLojas.mxShowToolBar = False
        Me.liDefLojas.mxTabela = ""
        Me.liDefLojas.mxTitle = ""
        Me.liDefLojas.Name = "liDefLojas"
        Me.liDefLojas.Size = New System.Drawing.Size(960, 457)
        Me.liDefLojas.TabIndex = 25
        '
        'lbTit1Etapa2
        '
        Me.lbTit1Etapa2.AutoSize = True
        Me.lbTit1Etapa2.BackColor = System.Drawing.Color.Transparent
        Me.lbTit1Etapa2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTit1Etapa2.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!)
        Me.lbTit1Etapa2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbTit1Etapa2.Location = New System.Drawing.Point(16, 16)
        Me.lbTit1Etapa2.mxDestaque = False
        Me.lbTit1Etapa2.mxObrigatorio = False
        Me.lbTit1Etapa2.mxText = "Selecione as unidades de negócio para processamento"
        Me.lbTit1Etapa2.Name = "lbTit1Etapa2"
        Me.lbTit1Etapa2.Size = New System.Drawing.Size(398, 24)
        Me.lbTit1Etapa2.TabIndex = 24
        Me.lbTit1Etapa2.Text = "Selecione as unidades de negócio para processamento"
        '
        'tabEtapa2
        '
        Me.tabEtapa2.AttachedControl = Me.TabControlEtapa2
        Me.tabEtapa2.BackColor = System.Drawing.Color.White
        Me.tabEtapa2.BackColor2 = System.Drawing.Color.White
        Me.tabEtapa2.Name = "tabEtapa2"
        Me.tabEtapa2.Text = "Etapa2"
        '
        'mxDsArquivo
        '
        Me.mxDsArquivo.AllowUserToAddRows = False
        Me.mxDsArquivo.AllowUserToDeleteRows = False
        Me.mxDsArquivo.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mxDsArquivo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.mxDsArquivo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.mxDsArquivo.BackgroundColor = System.Drawing.Color.White
        Me.mxDsArquivo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mxDsArquivo.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.mxDsArquivo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.mxDsArquivo.ColumnHeadersHeight = 40
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.mxDsArquivo.DefaultCellStyle = DataGridViewCellStyle3
        Me.mxDsArquivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mxDsArquivo.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.mxDsArquivo.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.mxDsArquivo.Location = New System.Drawing.Point(0, 0)
        Me.mxDsArquivo.MultiSelect = False
        Me.mxDsArquivo.mxLastColFill = False
        Me.mxDsArquivo.mxProcessKey = True
        Me.mxDsArquivo.mxShowSrRecno = False
        Me.mxDsArquivo.Name = "mxDsArquivo"
        Me.mxDsArquivo.RowHeadersVisible = False
        Me.mxDsArquivo.RowTemplate.Height = 26
        Me.mxDsArquivo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.mxDsArquivo.Size = New System.Drawing.Size(970, 350)
        Me.mxDsArquivo.StandardTab = True
        Me.mxDsArquivo.TabIndex = 1
        '
        'ContextStripArquivo
        '
        Me.ContextStripArquivo.Name = "ContextStripArquivo"
        Me.ContextStripArquivo.Size = New System.Drawing.Size(61, 4)
        '
        'pnEtapas
        '
        Me.pnEtapas.BackColor = System.Drawing.Color.White
        Me.pnEtapas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnEtapas.Location = New System.Drawing.Point(10, 10)
        Me.pnEtapas.mxAddTabCtrl = Me.TabEtapas
        Me.pnEtapas.mxBtAuxiliar2CtrlEnabled = True
        Me.pnEtapas.mxBtAuxiliar2CtrlVisible = True
        Me.pnEtapas.mxBtAuxiliar2Etapa = 0
        Me.pnEtapas.mxBtAuxiliar2Icon = Global.Microsoft.VisualBasic.ChrW(61459)
        Me.pnEtapas.mxBtAuxiliar2Text = " &Auxiliar2"
        Me.pnEtapas.mxBtAuxiliar3CtrlEnabled = True
        Me.pnEtapas.mxBtAuxiliar3CtrlVisible = True
        Me.pnEtapas.mxBtAuxiliar3Etapa = 0
        Me.pnEtapas.mxBtAuxiliar3Icon = Global.Microsoft.VisualBasic.ChrW(61459)
        Me.pnEtapas.mxBtAuxiliar3Text = " &Auxiliar3"
        Me.pnEtapas.mxBtAuxiliarCtrlEnabled = True
        Me.pnEtapas.mxBtAuxiliarCtrlVisible = True
        Me.pnEtapas.mxBtAuxiliarEtapa = 3
        Me.pnEtapas.mxBtAuxiliarIcon = Global.Microsoft.VisualBasic.ChrW(61452)
        Me.pnEtapas.mxBtAuxiliarText = " &Fechar"
        Me.pnEtapas.mxBtCancelarIcon = Global.Microsoft.VisualBasic.ChrW(61453)
        Me.pnEtapas.mxBtCancelarText = " &Cancelar"
        Me.pnEtapas.mxCoresEtapas = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(219, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(219, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(219, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(219, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(54, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(219, Byte), Integer))}
        Me.pnEtapas.mxCorPainel = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnEtapas.mxEtapa = 1
        Me.pnEtapas.mxShowPaineis = True
        Me.pnEtapas.mxTitulos = New String() {"PARAMETRIZAÇÃO", "DADOS DO P" & _
                "EDIDO", "RESULTADO DO PROCESSAMENTO", Nothing, Nothing}
        Me.pnEtapas.mxTotalEtapas = 3
        Me.pnEtapas.mxUsaCorPadrao = True
        Me.pnEtapas.Name = "pnEtapas"
        Me.pnEtapas.Size = New System.Drawing.Size(972, 619)
        Me.pnEtapas.TabIndex = 6
        '
        'csComSugestoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1008, 733)
        Me.mxCloseVisible = True
        Me.Name = "csComSugestoes"
        Me.Text = "Sugestões de compras"
        Me.Controls.SetChildIndex(Me.PanelEx1, 0)
        Me.pnlDados1.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.csPadraoPanelTop.ResumeLayout(False)
        Me.csPadraoPanelBtn.ResumeLayout(False)
        CType(Me.TabEtapas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEtapas.ResumeLayout(False)
        Me.TabControlEtapa1.ResumeLayout(False)
        Me.pnEtapa1.ResumeLayout(False)
        Me.pnEtapa1.PerformLayout()
        Me.pnEstoque.ResumeLayout(False)
        Me.pnEstoque.PerformLayout()
        Me.pnLateral.ResumeLayout(False)
        Me.pnLateral.PerformLayout()
        CType(Me.imgLateral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlEtapa3.ResumeLayout(False)
        Me.TabControlEtapa2.ResumeLayout(False)
        Me.TabControlEtapa2.PerformLayout()
        CType(Me.mxDsArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
