Partial Class csComAnalisarSugestoesGiro
    Inherits RenbeRel.csPadrao

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(csComAnalisarSugestoesGiro))
        Dim MxCheckBoxItem7 As mxEditCheckBox.mxCheckBoxItem = New mxEditCheckBox.mxCheckBoxItem()
        Me.edLISTRF.mxShowBotaoMapa = False
        Me.edLISTRF.mxTipoMascara = mxEditCodigo.tipoMascara.tmNenhum
        Me.edLISTRF.mxValue = 0.0R
        Me.edLISTRF.Name = "edLISTRF"
        Me.edLISTRF.Size = New System.Drawing.Size(315, 22)
        Me.edLISTRF.TabIndex = 2
        '
        'lbLISTRF
        '
        Me.lbLISTRF.AutoSize = True
        Me.lbLISTRF.BackColor = System.Drawing.Color.Transparent
        Me.lbLISTRF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbLISTRF.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbLISTRF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbLISTRF.Location = New System.Drawing.Point(11, 71)
        Me.lbLISTRF.mxDestaque = False
        Me.lbLISTRF.mxObrigatorio = False
        Me.lbLISTRF.mxText = "Lista de preços"
        Me.lbLISTRF.Name = "lbLISTRF"
        Me.lbLISTRF.Size = New System.Drawing.Size(95, 21)
        Me.lbLISTRF.TabIndex = 1567
        Me.lbLISTRF.Text = "Lista de preços"
        '
        'lbREPTRF
        '
        Me.lbREPTRF.AutoSize = True
        Me.lbREPTRF.BackColor = System.Drawing.Color.Transparent
        Me.lbREPTRF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbREPTRF.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbREPTRF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbREPTRF.Location = New System.Drawing.Point(11, 46)
        Me.lbREPTRF.mxDestaque = False
        Me.lbREPTRF.mxObrigatorio = False
        Me.lbREPTRF.mxText = "Gerado por"
        Me.lbREPTRF.Name = "lbREPTRF"
        Me.lbREPTRF.Size = New System.Drawing.Size(73, 21)
        Me.lbREPTRF.TabIndex = 1566
        Me.lbREPTRF.Text = "Gerado por"
        '
        'edREPTRF
        '
        Me.edREPTRF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edREPTRF.BackColor = System.Drawing.Color.Transparent
        Me.edREPTRF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edREPTRF.ForeColor = System.Drawing.Color.Black
        Me.edREPTRF.Location = New System.Drawing.Point(137, 46)
        Me.edREPTRF.mxBackColor = System.Drawing.Color.Empty
        Me.edREPTRF.mxCampoObrigatorio = True
        Me.edREPTRF.mxCampoRetornoLista = Nothing
        Me.edREPTRF.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edREPTRF.mxCodigoRelacionado = True
        Me.edREPTRF.mxDescricao = ""
        Me.edREPTRF.mxDescricaoAux = Nothing
        Me.edREPTRF.mxDescricaoBackColor = System.Drawing.Color.Transparent
        Me.edREPTRF.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edREPTRF.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edREPTRF.mxDescricaoCampo = "NOMREP"
        Me.edREPTRF.mxDescricaoColorScheme = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.edREPTRF.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edREPTRF.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edREPTRF.mxDescricaoVisible = True
        Me.edREPTRF.mxEditType = mxEditCodigo.editType.etNumeric
        Me.edREPTRF.mxForeColor = System.Drawing.Color.Black
        Me.edREPTRF.mxGridRelacionado = Nothing
        Me.edREPTRF.mxIncluiMascara = False
        Me.edREPTRF.mxLenEdit = 75
        Me.edREPTRF.mxModuloRelacionado = "REP"
        Me.edREPTRF.mxOrderLista = Nothing
        Me.edREPTRF.mxOwner = Nothing
        Me.edREPTRF.mxReadOnly = False
        Me.edREPTRF.mxSendTab = True
        Me.edREPTRF.mxShowBotaoLista = True
        Me.edREPTRF.mxShowBotaoMapa = True
        Me.edREPTRF.mxTipoMascara = mxEditCodigo.tipoMascara.tmNenhum
        Me.edREPTRF.mxValue = 0.0R
        Me.edREPTRF.Name = "edREPTRF"
        Me.edREPTRF.Size = New System.Drawing.Size(315, 22)
        Me.edREPTRF.TabIndex = 1
        '
        'lbLOJTRF
        '
        Me.lbLOJTRF.AutoSize = True
        Me.lbLOJTRF.BackColor = System.Drawing.Color.Transparent
        Me.lbLOJTRF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbLOJTRF.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbLOJTRF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbLOJTRF.Location = New System.Drawing.Point(11, 21)
        Me.lbLOJTRF.mxDestaque = False
        Me.lbLOJTRF.mxObrigatorio = False
        Me.lbLOJTRF.mxText = "Unidade de origem"
        Me.lbLOJTRF.Name = "lbLOJTRF"
        Me.lbLOJTRF.Size = New System.Drawing.Size(122, 21)
        Me.lbLOJTRF.TabIndex = 1545
        Me.lbLOJTRF.Text = "Unidade de origem"
        '
        'edLOJTRF
        '
        Me.edLOJTRF.BackColor = System.Drawing.Color.Transparent
        Me.edLOJTRF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edLOJTRF.ForeColor = System.Drawing.Color.Black
        Me.edLOJTRF.Location = New System.Drawing.Point(137, 21)
        Me.edLOJTRF.mxBackColor = System.Drawing.Color.Empty
        Me.edLOJTRF.mxCampoObrigatorio = True
        Me.edLOJTRF.mxCampoRetornoLista = Nothing
        Me.edLOJTRF.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edLOJTRF.mxCodigoRelacionado = True
        Me.edLOJTRF.mxDescricao = ""
        Me.edLOJTRF.mxDescricaoAux = Nothing
        Me.edLOJTRF.mxDescricaoBackColor = System.Drawing.Color.Transparent
        Me.edLOJTRF.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edLOJTRF.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edLOJTRF.mxDescricaoCampo = "FANLOJ"
        Me.edLOJTRF.mxDescricaoColorScheme = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.edLOJTRF.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edLOJTRF.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edLOJTRF.mxDescricaoVisible = True
        Me.edLOJTRF.mxEditType = mxEditCodigo.editType.etNumeric
        Me.edLOJTRF.mxForeColor = System.Drawing.Color.Black
        Me.edLOJTRF.mxGridRelacionado = Nothing
        Me.edLOJTRF.mxIncluiMascara = False
        Me.edLOJTRF.mxLenEdit = 75
        Me.edLOJTRF.mxModuloRelacionado = "LOJ"
        Me.edLOJTRF.mxOrderLista = Nothing
        Me.edLOJTRF.mxOwner = Nothing
        Me.edLOJTRF.mxReadOnly = False
        Me.edLOJTRF.mxSendTab = True
        Me.edLOJTRF.mxShowBotaoLista = True
        Me.edLOJTRF.mxShowBotaoMapa = True
        Me.edLOJTRF.mxTipoMascara = mxEditCodigo.tipoMascara.tmNenhum
        Me.edLOJTRF.mxValue = 0.0R
        Me.edLOJTRF.Name = "edLOJTRF"
        Me.edLOJTRF.Size = New System.Drawing.Size(315, 22)
        Me.edLOJTRF.TabIndex = 0
        '
        'gbDestino
        '
        Me.gbDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDestino.BackColor = System.Drawing.Color.White
        Me.gbDestino.Controls.Add(Me.lbNLJTRF)
        Me.gbDestino.Controls.Add(Me.edNLJTRF)
        Me.gbDestino.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDestino.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gbDestino.Location = New System.Drawing.Point(508, 42)
        Me.gbDestino.Name = "gbDestino"
        Me.gbDestino.Size = New System.Drawing.Size(605, 105)
        Me.gbDestino.TabIndex = 1
        Me.gbDestino.TabStop = False
        Me.gbDestino.Text = "DESTINO DAS MERCADORIAS"
        '
        'lbNLJTRF
        '
        Me.lbNLJTRF.AutoSize = True
        Me.lbNLJTRF.BackColor = System.Drawing.Color.Transparent
        Me.lbNLJTRF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbNLJTRF.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbNLJTRF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbNLJTRF.Location = New System.Drawing.Point(11, 21)
        Me.lbNLJTRF.mxDestaque = False
        Me.lbNLJTRF.mxObrigatorio = False
        Me.lbNLJTRF.mxText = "Unidade de destino"
        Me.lbNLJTRF.Name = "lbNLJTRF"
        Me.lbNLJTRF.Size = New System.Drawing.Size(123, 21)
        Me.lbNLJTRF.TabIndex = 1545
        Me.lbNLJTRF.Text = "Unidade de destino"
        '
        'edNLJTRF
        '
        Me.edNLJTRF.BackColor = System.Drawing.Color.Transparent
        Me.edNLJTRF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edNLJTRF.ForeColor = System.Drawing.Color.Black
        Me.edNLJTRF.Location = New System.Drawing.Point(137, 21)
        Me.edNLJTRF.mxBackColor = System.Drawing.Color.Empty
        Me.edNLJTRF.mxCampoObrigatorio = True
        Me.edNLJTRF.mxCampoRetornoLista = Nothing
        Me.edNLJTRF.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edNLJTRF.mxCodigoRelacionado = True
        Me.edNLJTRF.mxDescricao = ""
        Me.edNLJTRF.mxDescricaoAux = Nothing
        Me.edNLJTRF.mxDescricaoBackColor = System.Drawing.Color.Transparent
        Me.edNLJTRF.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edNLJTRF.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edNLJTRF.mxDescricaoCampo = "FANLOJ"
        Me.edNLJTRF.mxDescricaoColorScheme = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.edNLJTRF.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edNLJTRF.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edNLJTRF.mxDescricaoVisible = True
        Me.edNLJTRF.mxEditType = mxEditCodigo.editType.etNumeric
        Me.edNLJTRF.mxForeColor = System.Drawing.Color.Black
        Me.edNLJTRF.mxGridRelacionado = Nothing
        Me.edNLJTRF.mxIncluiMascara = False
        Me.edNLJTRF.mxLenEdit = 75
        Me.edNLJTRF.mxModuloRelacionado = "LOJ"
        Me.edNLJTRF.mxOrderLista = Nothing
        Me.edNLJTRF.mxOwner = Nothing
        Me.edNLJTRF.mxReadOnly = False
        Me.edNLJTRF.mxSendTab = True
        Me.edNLJTRF.mxShowBotaoLista = True
        Me.edNLJTRF.mxShowBotaoMapa = True
        Me.edNLJTRF.mxTipoMascara = mxEditCodigo.tipoMascara.tmNenhum
        Me.edNLJTRF.mxValue = 0.0R
        Me.edNLJTRF.Name = "edNLJTRF"
        Me.edNLJTRF.Size = New System.Drawing.Size(300, 22)
        Me.edNLJTRF.TabIndex = 0
        '
        'edSeta1
        '
        Me.edSeta1.BackColor = System.Drawing.Color.White
        Me.edSeta1.Image = CType(resources.GetObject("edSeta1.Image"), System.Drawing.Image)
        Me.edSeta1.Location = New System.Drawing.Point(474, 74)
        Me.edSeta1.Name = "edSeta1"
        Me.edSeta1.Size = New System.Drawing.Size(30, 25)
        Me.edSeta1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.edSeta1.TabIndex = 1580
        Me.edSeta1.TabStop = False
        '
        'edSeta2
        '
        Me.edSeta2.BackColor = System.Drawing.Color.White
        Me.edSeta2.Image = CType(resources.GetObject("edSeta2.Image"), System.Drawing.Image)
        Me.edSeta2.Location = New System.Drawing.Point(474, 96)
        Me.edSeta2.Name = "edSeta2"
        Me.edSeta2.Size = New System.Drawing.Size(30, 25)
        Me.edSeta2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.edSeta2.TabIndex = 1581
        Me.edSeta2.TabStop = False
        '
        'TabSugestao
        '
        Me.TabSugestao.BackColor = System.Drawing.Color.Transparent
        Me.TabSugestao.CanReorderTabs = True
        Me.TabSugestao.Controls.Add(Me.TabItens)
        Me.TabSugestao.Controls.Add(Me.TabDetalhes)
        Me.TabSugestao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabSugestao.FixedTabSize = New System.Drawing.Size(150, 0)
        Me.TabSugestao.Location = New System.Drawing.Point(8, 64)
        Me.TabSugestao.Name = "TabSugestao"
        Me.TabSugestao.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabSugestao.SelectedTabIndex = 0
        Me.TabSugestao.Size = New System.Drawing.Size(1144, 347)
        Me.TabSugestao.TabIndex = 1583
        Me.TabSugestao.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabSugestao.Tabs.Add(Me.TabItem4)
        Me.TabSugestao.Tabs.Add(Me.TabItem3)
        Me.TabSugestao.TabStop = False
        Me.TabSugestao.TabsVisible = False
        Me.TabSugestao.Text = "Detalhes da operação"
        '
        'TabItens
        '
        Me.TabItens.Controls.Add(Me.epDetalhes)
        Me.TabItens.Controls.Add(Me.epTotalizadores)
        Me.TabItens.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabItens.Location = New System.Drawing.Point(0, 26)
        Me.TabItens.Name = "TabItens"
        Me.TabItens.Padding = New System.Windows.Forms.Padding(1)
        Me.TabItens.Size = New System.Drawing.Size(1144, 321)
        Me.TabItens.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabItens.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabItens.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabItens.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabItens.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabItens.Style.GradientAngle = 90
        Me.TabItens.TabIndex = 2
        Me.TabItens.TabItem = Me.TabItem4
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabItens
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Itens da sugestão"
        '
        'TabDetalhes
        '
        Me.TabDetalhes.Controls.Add(Me.Div2)
        Me.TabDetalhes.Controls.Add(Me.epProcTransf)
        Me.TabDetalhes.Controls.Add(Me.epDadosPedido)
        Me.TabDetalhes.Controls.Add(Me.Div1)
        Me.TabDetalhes.Controls.Add(Me.epParametrizacao)
        Me.TabDetalhes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabDetalhes.Location = New System.Drawing.Point(0, 26)
        Me.TabDetalhes.Name = "TabDetalhes"
        Me.TabDetalhes.Padding = New System.Windows.Forms.Padding(8)
        Me.TabDetalhes.Size = New System.Drawing.Size(1144, 321)
        Me.TabDetalhes.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabDetalhes.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabDetalhes.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabDetalhes.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabDetalhes.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabDetalhes.Style.GradientAngle = 90
        Me.TabDetalhes.TabIndex = 1
        Me.TabDetalhes.TabItem = Me.TabItem3
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabDetalhes
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Parametros da sugestão"
        '
        'pnIdentificacao
        '
        Me.pnIdentificacao.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnIdentificacao.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnIdentificacao.Controls.Add(Me.pnTipoSugestao)
        Me.pnIdentificacao.Controls.Add(Me.pnDIESGC)
        Me.pnIdentificacao.Controls.Add(Me.pnDATSGC)
        Me.pnIdentificacao.Controls.Add(Me.PanelEx3)
        Me.pnIdentificacao.Controls.Add(Me.PanelEx4)
        Me.pnIdentificacao.Controls.Add(Me.pnAgrupaItens)
        Me.pnIdentificacao.Controls.Add(Me.pnEstMinimo)
        Me.pnIdentificacao.Controls.Add(Me.pnIncluirItem)
        Me.pnIdentificacao.Controls.Add(Me.pnZeraEstoque)
        Me.pnIdentificacao.Controls.Add(Me.pnAlteraFor)
        Me.pnIdentificacao.Controls.Add(Me.pnParametros)
        Me.pnIdentificacao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnIdentificacao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnIdentificacao.Location = New System.Drawing.Point(8, 8)
        Me.pnIdentificacao.Name = "pnIdentificacao"
        Me.pnIdentificacao.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.pnIdentificacao.Size = New System.Drawing.Size(1144, 56)
        Me.pnIdentificacao.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnIdentificacao.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnIdentificacao.Style.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.pnIdentificacao.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnIdentificacao.Style.GradientAngle = 90
        Me.pnIdentificacao.TabIndex = 1730
        '
        'pnTipoSugestao
        '
        Me.pnTipoSugestao.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnTipoSugestao.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnTipoSugestao.Controls.Add(Me.lbTitCliente)
        Me.pnTipoSugestao.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTipoSugestao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTipoSugestao.Location = New System.Drawing.Point(0, 0)
        Me.pnTipoSugestao.Name = "pnTipoSugestao"
        Me.pnTipoSugestao.Padding = New System.Windows.Forms.Padding(1)
        Me.pnTipoSugestao.Size = New System.Drawing.Size(444, 52)
        Me.pnTipoSugestao.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnTipoSugestao.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnTipoSugestao.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnTipoSugestao.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnTipoSugestao.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnTipoSugestao.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.pnTipoSugestao.Style.Font = New System.Drawing.Font("Segoe UI", 11.75!, System.Drawing.FontStyle.Bold)
        Me.pnTipoSugestao.Style.ForeColor.Color = System.Drawing.Color.Black
        Me.pnTipoSugestao.Style.GradientAngle = 90
        Me.pnTipoSugestao.Style.MarginLeft = 5
        Me.pnTipoSugestao.Style.MarginTop = 10
        Me.pnTipoSugestao.TabIndex = 72
        Me.pnTipoSugestao.Tag = ""
        Me.pnTipoSugestao.Text = "TipoSugestao"
        '
        'lbTitCliente
        '
        Me.lbTitCliente.AutoSize = True
        Me.lbTitCliente.BackColor = System.Drawing.Color.Transparent
        Me.lbTitCliente.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTitCliente.Font = New System.Drawing.Font("Segoe UI", 7.8!)
        Me.lbTitCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbTitCliente.Location = New System.Drawing.Point(7, 0)
        Me.lbTitCliente.mxDestaque = False
        Me.lbTitCliente.mxObrigatorio = False
        Me.lbTitCliente.mxText = "TIPO DE SUGESTÃO"
        Me.lbTitCliente.Name = "lbTitCliente"
        Me.lbTitCliente.Size = New System.Drawing.Size(93, 16)
        Me.lbTitCliente.TabIndex = 88
        Me.lbTitCliente.Text = "TIPO DE SUGESTÃO"
        '
        'pnDIESGC
        '
        Me.pnDIESGC.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnDIESGC.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnDIESGC.Controls.Add(Me.MxEditCheckBox1)
        Me.pnDIESGC.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDIESGC.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnDIESGC.Location = New System.Drawing.Point(444, 0)
        Me.pnDIESGC.Name = "pnDIESGC"
        Me.pnDIESGC.Padding = New System.Windows.Forms.Padding(4, 10, 1, 10)
        Me.pnDIESGC.Size = New System.Drawing.Size(180, 52)
        Me.pnDIESGC.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnDIESGC.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnDIESGC.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnDIESGC.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnDIESGC.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnDIESGC.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnDIESGC.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.pnDIESGC.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.pnDIESGC.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnDIESGC.Style.GradientAngle = 90
        Me.pnDIESGC.Style.MarginTop = 10
        Me.pnDIESGC.TabIndex = 99
        Me.pnDIESGC.Visible = False
        '
        'MxEditCheckBox1
        '
        Me.MxEditCheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.MxEditCheckBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MxEditCheckBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MxEditCheckBox1.Location = New System.Drawing.Point(4, 10)
        Me.MxEditCheckBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MxEditCheckBox1.mxBackColor = System.Drawing.Color.Transparent
        Me.MxEditCheckBox1.mxCheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.CheckBox
        MxCheckBoxItem7.Ativo = False
        MxCheckBoxItem7.Descricao = "Desconsiderar compras"
        MxCheckBoxItem7.Marcado = False
        Me.MxEditCheckBox1.mxItens = New mxEditCheckBox.mxCheckBoxItem() {MxCheckBoxItem7}
        Me.MxEditCheckBox1.mxLayout = DevComponents.DotNetBar.eOrientation.Vertical
        Me.MxEditCheckBox1.mxReadOnly = False
        Me.MxEditCheckBox1.mxTamanhoReduzido = False
        Me.MxEditCheckBox1.mxText = "N"
        Me.MxEditCheckBox1.Name = "MxEditCheckBox1"
        Me.MxEditCheckBox1.Size = New System.Drawing.Size(175, 32)
        Me.MxEditCheckBox1.TabIndex = 0
        Me.MxEditCheckBox1.Visible = False
        '
        'pnDATSGC
        '
        Me.pnDATSGC.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnDATSGC.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnDATSGC.Controls.Add(Me.lbTitDATSGC)
        Me.pnDATSGC.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnDATSGC.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnDATSGC.Location = New System.Drawing.Point(624, 0)
        Me.pnDATSGC.Name = "pnDATSGC"
        Me.pnDATSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.pnDATSGC.Size = New System.Drawing.Size(104, 52)
        Me.pnDATSGC.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnDATSGC.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnDATSGC.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnDATSGC.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnDATSGC.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnDATSGC.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnDATSGC.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.pnDATSGC.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.pnDATSGC.Style.ForeColor.Color = System.Drawing.Color.Black
        Me.pnDATSGC.Style.GradientAngle = 90
        Me.pnDATSGC.Style.MarginTop = 10
        Me.pnDATSGC.TabIndex = 96
        Me.pnDATSGC.Text = "00/00/00"
        '
        'lbTitDATSGC
        '
        Me.lbTitDATSGC.AutoSize = True
        Me.lbTitDATSGC.BackColor = System.Drawing.Color.Transparent
        Me.lbTitDATSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTitDATSGC.Font = New System.Drawing.Font("Segoe UI", 7.8!)
        Me.lbTitDATSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbTitDATSGC.Location = New System.Drawing.Point(7, 0)
        Me.lbTitDATSGC.mxDestaque = False
        Me.lbTitDATSGC.mxObrigatorio = False
        Me.lbTitDATSGC.mxText = "DATA DA SUGESTÃO"
        Me.lbTitDATSGC.Name = "lbTitDATSGC"
        Me.lbTitDATSGC.Size = New System.Drawing.Size(99, 16)
        Me.lbTitDATSGC.TabIndex = 91
        Me.lbTitDATSGC.Text = "DATA DA SUGESTÃO"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelEx3.Controls.Add(Me.btExibeMenos)
        Me.PanelEx3.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx3.Location = New System.Drawing.Point(728, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelEx3.Size = New System.Drawing.Size(52, 52)
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PanelEx3.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.PanelEx3.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.PanelEx3.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.PanelEx3.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.MarginLeft = 5
        Me.PanelEx3.Style.MarginTop = 10
        Me.PanelEx3.TabIndex = 106
        '
        'btExibeMenos
        '
        Me.btExibeMenos.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btExibeMenos.BackColor = System.Drawing.Color.White
        Me.btExibeMenos.Checked = True
        Me.btExibeMenos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btExibeMenos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btExibeMenos.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btExibeMenos.ImageTextSpacing = 2
        Me.btExibeMenos.Location = New System.Drawing.Point(1, 1)
        Me.btExibeMenos.Name = "btExibeMenos"
        Me.btExibeMenos.Size = New System.Drawing.Size(50, 50)
        Me.btExibeMenos.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btExibeMenos.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61449)
        Me.btExibeMenos.SymbolSize = 16.0!
        Me.btExibeMenos.TabIndex = 93
        Me.btExibeMenos.TabStop = False
        Me.btExibeMenos.Tag = ""
        Me.btExibeMenos.TextColor = System.Drawing.Color.Black
        Me.btExibeMenos.Tooltip = "Exibir quantidades em estoque"
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelEx4.Controls.Add(Me.btExibeTudo)
        Me.PanelEx4.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx4.Location = New System.Drawing.Point(780, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelEx4.Size = New System.Drawing.Size(52, 52)
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PanelEx4.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.PanelEx4.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.PanelEx4.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.PanelEx4.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.Style.MarginLeft = 5
        Me.PanelEx4.Style.MarginTop = 10
        Me.PanelEx4.TabIndex = 107
        '
        'btExibeTudo
        '
        Me.btExibeTudo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btExibeTudo.BackColor = System.Drawing.Color.White
        Me.btExibeTudo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btExibeTudo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btExibeTudo.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btExibeTudo.ImageTextSpacing = 2
        Me.btExibeTudo.Location = New System.Drawing.Point(1, 1)
        Me.btExibeTudo.Name = "btExibeTudo"
        Me.btExibeTudo.Size = New System.Drawing.Size(50, 50)
        Me.btExibeTudo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btExibeTudo.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61450)
        Me.btExibeTudo.SymbolSize = 16.0!
        Me.btExibeTudo.TabIndex = 93
        Me.btExibeTudo.TabStop = False
        Me.btExibeTudo.Tag = ""
        Me.btExibeTudo.TextColor = System.Drawing.Color.Black
        Me.btExibeTudo.Tooltip = "Exibir quantidades em estoque"
        '
        'pnAgrupaItens
        '
        Me.pnAgrupaItens.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnAgrupaItens.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnAgrupaItens.Controls.Add(Me.btAgrupaItens)
        Me.pnAgrupaItens.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnAgrupaItens.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnAgrupaItens.Location = New System.Drawing.Point(832, 0)
        Me.pnAgrupaItens.Name = "pnAgrupaItens"
        Me.pnAgrupaItens.Padding = New System.Windows.Forms.Padding(1)
        Me.pnAgrupaItens.Size = New System.Drawing.Size(52, 52)
        Me.pnAgrupaItens.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnAgrupaItens.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnAgrupaItens.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnAgrupaItens.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnAgrupaItens.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.pnAgrupaItens.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.pnAgrupaItens.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnAgrupaItens.Style.GradientAngle = 90
        Me.pnAgrupaItens.Style.MarginLeft = 5
        Me.pnAgrupaItens.Style.MarginTop = 10
        Me.pnAgrupaItens.TabIndex = 102
        '
        'btAgrupaItens
        '
        Me.btAgrupaItens.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btAgrupaItens.AutoCheckOnClick = True
        Me.btAgrupaItens.BackColor = System.Drawing.Color.White
        Me.btAgrupaItens.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btAgrupaItens.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btAgrupaItens.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btAgrupaItens.ImageTextSpacing = 2
        Me.btAgrupaItens.Location = New System.Drawing.Point(1, 1)
        Me.btAgrupaItens.Name = "btAgrupaItens"
        Me.btAgrupaItens.Size = New System.Drawing.Size(50, 50)
        Me.btAgrupaItens.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btAgrupaItens.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61648) & "T"
        Me.btAgrupaItens.SymbolSize = 14.0!
        Me.btAgrupaItens.TabIndex = 93
        Me.btAgrupaItens.TabStop = False
        Me.btAgrupaItens.Tag = ""
        Me.btAgrupaItens.TextColor = System.Drawing.Color.Black
        '
        'pnEstMinimo
        '
        Me.pnEstMinimo.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnEstMinimo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnEstMinimo.Controls.Add(Me.btEstMinimo)
        Me.pnEstMinimo.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnEstMinimo.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnEstMinimo.Location = New System.Drawing.Point(884, 0)
        Me.pnEstMinimo.Name = "pnEstMinimo"
        Me.pnEstMinimo.Padding = New System.Windows.Forms.Padding(1)
        Me.pnEstMinimo.Size = New System.Drawing.Size(52, 52)
        Me.pnEstMinimo.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnEstMinimo.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnEstMinimo.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnEstMinimo.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnEstMinimo.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.pnEstMinimo.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.pnEstMinimo.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnEstMinimo.Style.GradientAngle = 90
        Me.pnEstMinimo.Style.MarginLeft = 5
        Me.pnEstMinimo.Style.MarginTop = 10
        Me.pnEstMinimo.TabIndex = 100
        Me.pnEstMinimo.Visible = False
        '
        'btEstMinimo
        '
        Me.btEstMinimo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btEstMinimo.AutoCheckOnClick = True
        Me.btEstMinimo.BackColor = System.Drawing.Color.White
        Me.btEstMinimo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btEstMinimo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btEstMinimo.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btEstMinimo.ImageTextSpacing = 2
        Me.btEstMinimo.Location = New System.Drawing.Point(1, 1)
        Me.btEstMinimo.Name = "btEstMinimo"
        Me.btEstMinimo.Size = New System.Drawing.Size(50, 50)
        Me.btEstMinimo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btEstMinimo.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61456)
        Me.btEstMinimo.SymbolSize = 16.0!
        Me.btEstMinimo.TabIndex = 93
        Me.btEstMinimo.TabStop = False
        Me.btEstMinimo.Tag = ""
        Me.btEstMinimo.TextColor = System.Drawing.Color.Black
        Me.btEstMinimo.Tooltip = "Exibir quantidades em estoque"
        '
        'pnIncluirItem
        '
        Me.pnIncluirItem.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnIncluirItem.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnIncluirItem.Controls.Add(Me.btIncluirItem)
        Me.pnIncluirItem.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnIncluirItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnIncluirItem.Location = New System.Drawing.Point(936, 0)
        Me.pnIncluirItem.Name = "pnIncluirItem"
        Me.pnIncluirItem.Padding = New System.Windows.Forms.Padding(1)
        Me.pnIncluirItem.Size = New System.Drawing.Size(52, 52)
        Me.pnIncluirItem.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnIncluirItem.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnIncluirItem.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnIncluirItem.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnIncluirItem.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.pnIncluirItem.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.pnIncluirItem.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnIncluirItem.Style.GradientAngle = 90
        Me.pnIncluirItem.Style.MarginLeft = 5
        Me.pnIncluirItem.Style.MarginTop = 10
        Me.pnIncluirItem.TabIndex = 101
        '
        'btIncluirItem
        '
        Me.btIncluirItem.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btIncluirItem.BackColor = System.Drawing.Color.White
        Me.btIncluirItem.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btIncluirItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btIncluirItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btIncluirItem.ImageTextSpacing = 2
        Me.btIncluirItem.Location = New System.Drawing.Point(1, 1)
        Me.btIncluirItem.Name = "btIncluirItem"
        Me.btIncluirItem.Size = New System.Drawing.Size(50, 50)
        Me.btIncluirItem.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btIncluirItem.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61543)
        Me.btIncluirItem.SymbolSize = 15.0!
        Me.btIncluirItem.TabIndex = 92
        Me.btIncluirItem.TabStop = False
        Me.btIncluirItem.Tag = ""
        Me.btIncluirItem.TextColor = System.Drawing.Color.Black
        Me.btIncluirItem.Tooltip = "Incluir novo item na sugestão"
        '
        'pnZeraEstoque
        '
        Me.pnZeraEstoque.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnZeraEstoque.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnZeraEstoque.Controls.Add(Me.btZeraEstoque)
        Me.pnZeraEstoque.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnZeraEstoque.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnZeraEstoque.Location = New System.Drawing.Point(988, 0)
        Me.pnZeraEstoque.Name = "pnZeraEstoque"
        Me.pnZeraEstoque.Padding = New System.Windows.Forms.Padding(1)
        Me.pnZeraEstoque.Size = New System.Drawing.Size(52, 52)
        Me.pnZeraEstoque.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnZeraEstoque.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnZeraEstoque.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnZeraEstoque.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnZeraEstoque.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.pnZeraEstoque.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.pnZeraEstoque.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnZeraEstoque.Style.GradientAngle = 90
        Me.pnZeraEstoque.Style.MarginLeft = 5
        Me.pnZeraEstoque.Style.MarginTop = 10
        Me.pnZeraEstoque.TabIndex = 104
        Me.pnZeraEstoque.Visible = False
        '
        'btZeraEstoque
        '
        Me.btZeraEstoque.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btZeraEstoque.AutoCheckOnClick = True
        Me.btZeraEstoque.BackColor = System.Drawing.Color.White
        Me.btZeraEstoque.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btZeraEstoque.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btZeraEstoque.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btZeraEstoque.ImageTextSpacing = 2
        Me.btZeraEstoque.Location = New System.Drawing.Point(1, 1)
        Me.btZeraEstoque.Name = "btZeraEstoque"
        Me.btZeraEstoque.Size = New System.Drawing.Size(50, 50)
        Me.btZeraEstoque.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btZeraEstoque.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61671) & "0"
        Me.btZeraEstoque.SymbolSize = 14.0!
        Me.btZeraEstoque.TabIndex = 93
        Me.btZeraEstoque.TabStop = False
        Me.btZeraEstoque.Tag = ""
        Me.btZeraEstoque.TextColor = System.Drawing.Color.Black
        '
        'pnAlteraFor
        '
        Me.pnAlteraFor.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnAlteraFor.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnAlteraFor.Controls.Add(Me.btAlteraFor)
        Me.pnAlteraFor.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnAlteraFor.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnAlteraFor.Location = New System.Drawing.Point(1040, 0)
        Me.pnAlteraFor.Name = "pnAlteraFor"
        Me.pnAlteraFor.Padding = New System.Windows.Forms.Padding(1)
        Me.pnAlteraFor.Size = New System.Drawing.Size(52, 52)
        Me.pnAlteraFor.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnAlteraFor.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnAlteraFor.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnAlteraFor.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnAlteraFor.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.pnAlteraFor.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.pnAlteraFor.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnAlteraFor.Style.GradientAngle = 90
        Me.pnAlteraFor.Style.MarginLeft = 5
        Me.pnAlteraFor.Style.MarginTop = 10
        Me.pnAlteraFor.TabIndex = 105
    End Sub

End Class
