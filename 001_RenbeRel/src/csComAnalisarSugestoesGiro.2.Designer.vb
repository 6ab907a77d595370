Partial Class csComAnalisarSugestoesGiro
    Inherits RenbeRel.csPadrao

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.edGRISGC.mxCampoObrigatorio = False
        Me.edGRISGC.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edGRISGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edGRISGC.mxIsSenha = False
        Me.edGRISGC.mxLineWidth = 0
        Me.edGRISGC.mxMask = ""
        Me.edGRISGC.mxMaxLen = 32767
        Me.edGRISGC.mxMaxLines = 0
        Me.edGRISGC.mxReadOnly = False
        Me.edGRISGC.mxText = ""
        Me.edGRISGC.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edGRISGC.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edGRISGC.mxUsaAspasSimples = False
        Me.edGRISGC.mxWatermarkText = ""
        Me.edGRISGC.Name = "edGRISGC"
        Me.edGRISGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edGRISGC.Size = New System.Drawing.Size(90, 22)
        Me.edGRISGC.TabIndex = 4
        '
        'lbGRFSGC
        '
        Me.lbGRFSGC.AutoSize = True
        Me.lbGRFSGC.BackColor = System.Drawing.Color.Transparent
        Me.lbGRFSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbGRFSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbGRFSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbGRFSGC.Location = New System.Drawing.Point(262, 93)
        Me.lbGRFSGC.mxDestaque = False
        Me.lbGRFSGC.mxObrigatorio = False
        Me.lbGRFSGC.mxText = "ao"
        Me.lbGRFSGC.Name = "lbGRFSGC"
        Me.lbGRFSGC.Size = New System.Drawing.Size(18, 21)
        Me.lbGRFSGC.TabIndex = 1555
        Me.lbGRFSGC.Text = "ao"
        '
        'lbPRFSGC
        '
        Me.lbPRFSGC.AutoSize = True
        Me.lbPRFSGC.BackColor = System.Drawing.Color.Transparent
        Me.lbPRFSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPRFSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbPRFSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbPRFSGC.Location = New System.Drawing.Point(262, 67)
        Me.lbPRFSGC.mxDestaque = False
        Me.lbPRFSGC.mxObrigatorio = False
        Me.lbPRFSGC.mxText = "ao"
        Me.lbPRFSGC.Name = "lbPRFSGC"
        Me.lbPRFSGC.Size = New System.Drawing.Size(18, 21)
        Me.lbPRFSGC.TabIndex = 1552
        Me.lbPRFSGC.Text = "ao"
        '
        'edPRFSGC
        '
        Me.edPRFSGC.BackColor = System.Drawing.Color.White
        Me.edPRFSGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edPRFSGC.Location = New System.Drawing.Point(287, 67)
        Me.edPRFSGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edPRFSGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edPRFSGC.MultiLine = False
        Me.edPRFSGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edPRFSGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edPRFSGC.mxBorderVisible = True
        Me.edPRFSGC.mxButtonListaVisible = False
        Me.edPRFSGC.mxCampoObrigatorio = False
        Me.edPRFSGC.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edPRFSGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edPRFSGC.mxIsSenha = False
        Me.edPRFSGC.mxLineWidth = 0
        Me.edPRFSGC.mxMask = ""
        Me.edPRFSGC.mxMaxLen = 32767
        Me.edPRFSGC.mxMaxLines = 0
        Me.edPRFSGC.mxReadOnly = False
        Me.edPRFSGC.mxText = ""
        Me.edPRFSGC.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edPRFSGC.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edPRFSGC.mxUsaAspasSimples = False
        Me.edPRFSGC.mxWatermarkText = ""
        Me.edPRFSGC.Name = "edPRFSGC"
        Me.edPRFSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edPRFSGC.Size = New System.Drawing.Size(90, 22)
        Me.edPRFSGC.TabIndex = 3
        '
        'edPRISGC
        '
        Me.edPRISGC.BackColor = System.Drawing.Color.White
        Me.edPRISGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edPRISGC.Location = New System.Drawing.Point(165, 67)
        Me.edPRISGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edPRISGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edPRISGC.MultiLine = False
        Me.edPRISGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edPRISGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edPRISGC.mxBorderVisible = True
        Me.edPRISGC.mxButtonListaVisible = False
        Me.edPRISGC.mxCampoObrigatorio = False
        Me.edPRISGC.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edPRISGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edPRISGC.mxIsSenha = False
        Me.edPRISGC.mxLineWidth = 0
        Me.edPRISGC.mxMask = ""
        Me.edPRISGC.mxMaxLen = 32767
        Me.edPRISGC.mxMaxLines = 0
        Me.edPRISGC.mxReadOnly = False
        Me.edPRISGC.mxText = ""
        Me.edPRISGC.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edPRISGC.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edPRISGC.mxUsaAspasSimples = False
        Me.edPRISGC.mxWatermarkText = ""
        Me.edPRISGC.Name = "edPRISGC"
        Me.edPRISGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edPRISGC.Size = New System.Drawing.Size(90, 22)
        Me.edPRISGC.TabIndex = 2
        '
        'lbGRISGC
        '
        Me.lbGRISGC.AutoSize = True
        Me.lbGRISGC.BackColor = System.Drawing.Color.Transparent
        Me.lbGRISGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbGRISGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbGRISGC.ForeColor = System.Drawing.Color.Black
        Me.lbGRISGC.Location = New System.Drawing.Point(16, 92)
        Me.lbGRISGC.mxDestaque = False
        Me.lbGRISGC.mxObrigatorio = False
        Me.lbGRISGC.mxText = "Grupos"
        Me.lbGRISGC.Name = "lbGRISGC"
        Me.lbGRISGC.Size = New System.Drawing.Size(47, 21)
        Me.lbGRISGC.TabIndex = 1549
        Me.lbGRISGC.Text = "Grupos"
        Me.lbGRISGC.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbPRISGC
        '
        Me.lbPRISGC.AutoSize = True
        Me.lbPRISGC.BackColor = System.Drawing.Color.Transparent
        Me.lbPRISGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPRISGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbPRISGC.ForeColor = System.Drawing.Color.Black
        Me.lbPRISGC.Location = New System.Drawing.Point(16, 67)
        Me.lbPRISGC.mxDestaque = False
        Me.lbPRISGC.mxObrigatorio = False
        Me.lbPRISGC.mxText = "Produtos"
        Me.lbPRISGC.Name = "lbPRISGC"
        Me.lbPRISGC.Size = New System.Drawing.Size(58, 21)
        Me.lbPRISGC.TabIndex = 1547
        Me.lbPRISGC.Text = "Produtos"
        Me.lbPRISGC.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbLJISGC
        '
        Me.lbLJISGC.AutoSize = True
        Me.lbLJISGC.BackColor = System.Drawing.Color.Transparent
        Me.lbLJISGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbLJISGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbLJISGC.ForeColor = System.Drawing.Color.Black
        Me.lbLJISGC.Location = New System.Drawing.Point(16, 41)
        Me.lbLJISGC.mxDestaque = False
        Me.lbLJISGC.mxObrigatorio = False
        Me.lbLJISGC.mxText = "Unidades de negócios"
        Me.lbLJISGC.Name = "lbLJISGC"
        Me.lbLJISGC.Size = New System.Drawing.Size(139, 21)
        Me.lbLJISGC.TabIndex = 1545
        Me.lbLJISGC.Text = "Unidades de negócios"
        '
        'epDetalhes
        '
        Me.epDetalhes.CanvasColor = System.Drawing.SystemColors.Control
        Me.epDetalhes.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epDetalhes.Controls.Add(Me.lnTotaisTop)
        Me.epDetalhes.Controls.Add(Me.liItens)
        Me.epDetalhes.Controls.Add(Me.tlpTotais1)
        Me.epDetalhes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.epDetalhes.ExpandButtonVisible = False
        Me.epDetalhes.Location = New System.Drawing.Point(1, 1)
        Me.epDetalhes.Name = "epDetalhes"
        Me.epDetalhes.Size = New System.Drawing.Size(1142, 245)
        Me.epDetalhes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epDetalhes.Style.BackColor1.Color = System.Drawing.Color.White
        Me.epDetalhes.Style.BackColor2.Color = System.Drawing.Color.White
        Me.epDetalhes.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.epDetalhes.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.epDetalhes.Style.GradientAngle = 90
        Me.epDetalhes.TabIndex = 0
        Me.epDetalhes.TitleHeight = 34
        Me.epDetalhes.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.epDetalhes.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.epDetalhes.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.epDetalhes.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.epDetalhes.TitleStyle.GradientAngle = 90
        Me.epDetalhes.TitleStyle.MarginLeft = 12
        Me.epDetalhes.TitleText = "PRODUTOS COM NECESSIDADE DE REPOSIÇÃO"
        '
        'lnTotaisTop
        '
        Me.lnTotaisTop.BackColor = System.Drawing.Color.White
        Me.lnTotaisTop.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.lnTotaisTop.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lnTotaisTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnTotaisTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lnTotaisTop.Location = New System.Drawing.Point(0, 218)
        Me.lnTotaisTop.Name = "lnTotaisTop"
        Me.lnTotaisTop.Size = New System.Drawing.Size(1142, 1)
        Me.lnTotaisTop.TabIndex = 1582
        Me.lnTotaisTop.TabStop = False
        Me.lnTotaisTop.Text = "Line2"
        '
        'tlpTotais1
        '
        Me.tlpTotais1.BackColor = System.Drawing.Color.White
        Me.tlpTotais1.ColumnCount = 4
        Me.tlpTotais1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTotais1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 230.0!))
        Me.tlpTotais1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 235.0!))
        Me.tlpTotais1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 260.0!))
        Me.tlpTotais1.Controls.Add(Me.pnEstoqueRede, 0, 0)
        Me.tlpTotais1.Controls.Add(Me.pnProduto, 0, 0)
        Me.tlpTotais1.Controls.Add(Me.pnSaldoRede, 2, 0)
        Me.tlpTotais1.Controls.Add(Me.pnReposicaoRede, 1, 0)
        Me.tlpTotais1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpTotais1.Location = New System.Drawing.Point(0, 219)
        Me.tlpTotais1.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpTotais1.Name = "tlpTotais1"
        Me.tlpTotais1.RowCount = 1
        Me.tlpTotais1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTotais1.Size = New System.Drawing.Size(1142, 26)
        Me.tlpTotais1.TabIndex = 1586
        '
        'pnEstoqueRede
        '
        Me.pnEstoqueRede.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnEstoqueRede.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnEstoqueRede.Controls.Add(Me.lbEstoqueRede)
        Me.pnEstoqueRede.Controls.Add(Me.lbTitEstoqueRede)
        Me.pnEstoqueRede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnEstoqueRede.Location = New System.Drawing.Point(422, 5)
        Me.pnEstoqueRede.Margin = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.pnEstoqueRede.Name = "pnEstoqueRede"
        Me.pnEstoqueRede.Size = New System.Drawing.Size(225, 21)
        Me.pnEstoqueRede.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnEstoqueRede.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnEstoqueRede.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnEstoqueRede.Style.CornerDiameter = 3
        Me.pnEstoqueRede.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnEstoqueRede.Style.GradientAngle = 90
        Me.pnEstoqueRede.TabIndex = 1088
        '
        'lbEstoqueRede
        '
        Me.lbEstoqueRede.AutoSize = True
        Me.lbEstoqueRede.BackColor = System.Drawing.Color.Transparent
        Me.lbEstoqueRede.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbEstoqueRede.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbEstoqueRede.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbEstoqueRede.ForeColor = System.Drawing.Color.Black
        Me.lbEstoqueRede.Location = New System.Drawing.Point(132, 0)
        Me.lbEstoqueRede.mxDestaque = False
        Me.lbEstoqueRede.mxObrigatorio = False
        Me.lbEstoqueRede.mxText = "0"
        Me.lbEstoqueRede.Name = "lbEstoqueRede"
        Me.lbEstoqueRede.Size = New System.Drawing.Size(9, 17)
        Me.lbEstoqueRede.TabIndex = 99
        Me.lbEstoqueRede.Text = "0"
        Me.lbEstoqueRede.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lbEstoqueRede.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'lbTitEstoqueRede
        '
        Me.lbTitEstoqueRede.AutoSize = True
        Me.lbTitEstoqueRede.BackColor = System.Drawing.Color.Transparent
        Me.lbTitEstoqueRede.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTitEstoqueRede.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbTitEstoqueRede.Font = New System.Drawing.Font("Segoe UI Semibold", 7.25!)
        Me.lbTitEstoqueRede.ForeColor = System.Drawing.Color.Black
        Me.lbTitEstoqueRede.Location = New System.Drawing.Point(0, 0)
        Me.lbTitEstoqueRede.mxDestaque = False
        Me.lbTitEstoqueRede.mxObrigatorio = False
        Me.lbTitEstoqueRede.mxText = "ESTOQUE TOTAL DA REDE = "
        Me.lbTitEstoqueRede.Name = "lbTitEstoqueRede"
        Me.lbTitEstoqueRede.Size = New System.Drawing.Size(132, 15)
        Me.lbTitEstoqueRede.TabIndex = 90
        Me.lbTitEstoqueRede.Text = "ESTOQUE TOTAL DA REDE = "
        '
        'pnProduto
        '
        Me.pnProduto.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnProduto.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnProduto.Controls.Add(Me.lbProduto)
        Me.pnProduto.Controls.Add(Me.lbTitProduto)
        Me.pnProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnProduto.Location = New System.Drawing.Point(5, 0)
        Me.pnProduto.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.pnProduto.Name = "pnProduto"
        Me.pnProduto.Size = New System.Drawing.Size(412, 26)
        Me.pnProduto.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnProduto.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnProduto.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnProduto.Style.CornerDiameter = 3
        Me.pnProduto.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnProduto.Style.GradientAngle = 90
        Me.pnProduto.TabIndex = 1087
        '
        'lbProduto
        '
        Me.lbProduto.AutoSize = True
        Me.lbProduto.BackColor = System.Drawing.Color.Transparent
        Me.lbProduto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbProduto.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbProduto.Font = New System.Drawing.Font("Segoe UI Semibold", 7.25!)
        Me.lbProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbProduto.Location = New System.Drawing.Point(57, 0)
        Me.lbProduto.mxDestaque = False
        Me.lbProduto.mxObrigatorio = False
        Me.lbProduto.mxText = "00.00.000 - PRODUTO TESTE"
        Me.lbProduto.Name = "lbProduto"
        Me.lbProduto.Size = New System.Drawing.Size(128, 15)
        Me.lbProduto.TabIndex = 99
        Me.lbProduto.Tag = "54; 102; 219"
        Me.lbProduto.Text = "00.00.000 - PRODUTO TESTE"
        Me.lbProduto.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lbProduto.TextLineAlignment = System.Drawing.StringAlignment.Far
        Me.lbProduto.Visible = False
        '
        'lbTitProduto
        '
        Me.lbTitProduto.AutoSize = True
        Me.lbTitProduto.BackColor = System.Drawing.Color.Transparent
        Me.lbTitProduto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTitProduto.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbTitProduto.Font = New System.Drawing.Font("Segoe UI Semibold", 7.85!)
        Me.lbTitProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbTitProduto.Location = New System.Drawing.Point(0, 0)
        Me.lbTitProduto.mxDestaque = False
        Me.lbTitProduto.mxObrigatorio = False
        Me.lbTitProduto.mxText = "PRODUTO :"
        Me.lbTitProduto.Name = "lbTitProduto"
        Me.lbTitProduto.PaddingTop = 1
        Me.lbTitProduto.Size = New System.Drawing.Size(57, 17)
        Me.lbTitProduto.TabIndex = 90
        Me.lbTitProduto.Tag = "54; 102; 219"
        Me.lbTitProduto.Text = "PRODUTO :"
        Me.lbTitProduto.Visible = False
        '
        'pnSaldoRede
        '
        Me.pnSaldoRede.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnSaldoRede.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnSaldoRede.Controls.Add(Me.lbSaldoRede)
        Me.pnSaldoRede.Controls.Add(Me.lbTitSaldoRede)
        Me.pnSaldoRede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSaldoRede.Location = New System.Drawing.Point(887, 5)
        Me.pnSaldoRede.Margin = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.pnSaldoRede.Name = "pnSaldoRede"
        Me.pnSaldoRede.Size = New System.Drawing.Size(255, 21)
        Me.pnSaldoRede.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnSaldoRede.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnSaldoRede.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnSaldoRede.Style.CornerDiameter = 3
        Me.pnSaldoRede.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnSaldoRede.Style.GradientAngle = 90
        Me.pnSaldoRede.TabIndex = 1083
        '
        'lbSaldoRede
        '
        Me.lbSaldoRede.AutoSize = True
        Me.lbSaldoRede.BackColor = System.Drawing.Color.White
        Me.lbSaldoRede.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSaldoRede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbSaldoRede.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbSaldoRede.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbSaldoRede.Location = New System.Drawing.Point(151, 0)
        Me.lbSaldoRede.mxDestaque = False
        Me.lbSaldoRede.mxObrigatorio = False
        Me.lbSaldoRede.mxText = "0"
        Me.lbSaldoRede.Name = "lbSaldoRede"
        Me.lbSaldoRede.PaddingLeft = 2
        Me.lbSaldoRede.PaddingRight = 2
        Me.lbSaldoRede.Size = New System.Drawing.Size(13, 17)
        Me.lbSaldoRede.TabIndex = 99
        Me.lbSaldoRede.Text = "0"
        '
        'lbTitSaldoRede
        '
        Me.lbTitSaldoRede.AutoSize = True
        Me.lbTitSaldoRede.BackColor = System.Drawing.Color.White
        Me.lbTitSaldoRede.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTitSaldoRede.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbTitSaldoRede.Font = New System.Drawing.Font("Segoe UI Semibold", 7.25!)
        Me.lbTitSaldoRede.ForeColor = System.Drawing.Color.Black
        Me.lbTitSaldoRede.Location = New System.Drawing.Point(0, 0)
        Me.lbTitSaldoRede.mxDestaque = False
        Me.lbTitSaldoRede.mxObrigatorio = False
        Me.lbTitSaldoRede.mxText = "SALDO DE ESTOQUE  DA REDE = "
        Me.lbTitSaldoRede.Name = "lbTitSaldoRede"
        Me.lbTitSaldoRede.Size = New System.Drawing.Size(151, 15)
        Me.lbTitSaldoRede.TabIndex = 90
        Me.lbTitSaldoRede.Text = "SALDO DE ESTOQUE  DA REDE = "
        '
        'pnReposicaoRede
        '
        Me.pnReposicaoRede.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnReposicaoRede.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnReposicaoRede.Controls.Add(Me.lbReposicaoRede)
        Me.pnReposicaoRede.Controls.Add(Me.lbTitReposicaoRede)
        Me.pnReposicaoRede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnReposicaoRede.Location = New System.Drawing.Point(652, 5)
        Me.pnReposicaoRede.Margin = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.pnReposicaoRede.Name = "pnReposicaoRede"
        Me.pnReposicaoRede.Size = New System.Drawing.Size(230, 21)
        Me.pnReposicaoRede.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnReposicaoRede.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnReposicaoRede.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnReposicaoRede.Style.CornerDiameter = 3
        Me.pnReposicaoRede.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnReposicaoRede.Style.GradientAngle = 90
        Me.pnReposicaoRede.TabIndex = 1077
        '
        'lbReposicaoRede
        '
        Me.lbReposicaoRede.AutoSize = True
        Me.lbReposicaoRede.BackColor = System.Drawing.Color.Transparent
        Me.lbReposicaoRede.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbReposicaoRede.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbReposicaoRede.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbReposicaoRede.ForeColor = System.Drawing.Color.Black
        Me.lbReposicaoRede.Location = New System.Drawing.Point(190, 0)
        Me.lbReposicaoRede.mxDestaque = False
        Me.lbReposicaoRede.mxObrigatorio = False
        Me.lbReposicaoRede.mxText = "0"
        Me.lbReposicaoRede.Name = "lbReposicaoRede"
        Me.lbReposicaoRede.Size = New System.Drawing.Size(9, 17)
        Me.lbReposicaoRede.TabIndex = 97
        Me.lbReposicaoRede.Text = "0"
        Me.lbReposicaoRede.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lbReposicaoRede.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'lbTitReposicaoRede
        '
        Me.lbTitReposicaoRede.AutoSize = True
        Me.lbTitReposicaoRede.BackColor = System.Drawing.Color.Transparent
        Me.lbTitReposicaoRede.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTitReposicaoRede.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbTitReposicaoRede.Font = New System.Drawing.Font("Segoe UI Semibold", 7.25!)
        Me.lbTitReposicaoRede.ForeColor = System.Drawing.Color.Black
        Me.lbTitReposicaoRede.Location = New System.Drawing.Point(0, 0)
        Me.lbTitReposicaoRede.mxDestaque = False
        Me.lbTitReposicaoRede.mxObrigatorio = False
        Me.lbTitReposicaoRede.mxText = "NECESSIDADE DE REPOSIÇÃO DA REDE = "
        Me.lbTitReposicaoRede.Name = "lbTitReposicaoRede"
        Me.lbTitReposicaoRede.Size = New System.Drawing.Size(190, 15)
        Me.lbTitReposicaoRede.TabIndex = 90
        Me.lbTitReposicaoRede.Text = "NECESSIDADE DE REPOSIÇÃO DA REDE = "
        '
        'spDivisorHor
        '
        Me.spDivisorHor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spDivisorHor.BackColor2 = System.Drawing.Color.Empty
        Me.spDivisorHor.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor2
        Me.spDivisorHor.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor2
        Me.spDivisorHor.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.spDivisorHor.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.spDivisorHor.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor2
        Me.spDivisorHor.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spDivisorHor.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.spDivisorHor.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spDivisorHor.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.spDivisorHor.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.spDivisorHor.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground
        Me.spDivisorHor.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.spDivisorHor.HotBackColor2 = System.Drawing.Color.Empty
        Me.spDivisorHor.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor2
        Me.spDivisorHor.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBackground
        Me.spDivisorHor.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.spDivisorHor.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.spDivisorHor.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spDivisorHor.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.spDivisorHor.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spDivisorHor.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.spDivisorHor.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.spDivisorHor.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground
        Me.spDivisorHor.Location = New System.Drawing.Point(8, 411)
        Me.spDivisorHor.Name = "spDivisorHor"
        Me.spDivisorHor.Size = New System.Drawing.Size(1144, 10)
        Me.spDivisorHor.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.spDivisorHor.TabIndex = 1584
        Me.spDivisorHor.TabStop = False
        '
        'pnTransferencias
        '
        Me.pnTransferencias.Controls.Add(Me.lbTransferencias)
        Me.pnTransferencias.Controls.Add(Me.lbPedidosCompra)
        Me.pnTransferencias.Controls.Add(Me.grESG)
        Me.pnTransferencias.Controls.Add(Me.spDivisorVer)
        Me.pnTransferencias.Controls.Add(Me.grEstoqueRede)
        Me.pnTransferencias.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnTransferencias.Location = New System.Drawing.Point(8, 421)
        Me.pnTransferencias.Name = "pnTransferencias"
        Me.pnTransferencias.Size = New System.Drawing.Size(1144, 221)
        Me.pnTransferencias.TabIndex = 1585
        '
        'lbTransferencias
        '
        Me.lbTransferencias.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTransferencias.AutoSize = True
        Me.lbTransferencias.BackColor = System.Drawing.Color.Transparent
        Me.lbTransferencias.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTransferencias.Location = New System.Drawing.Point(985, 2)
        Me.lbTransferencias.mxDestaque = False
        Me.lbTransferencias.mxObrigatorio = False
        Me.lbTransferencias.mxText = "Transferências : 0"
        Me.lbTransferencias.Name = "lbTransferencias"
        Me.lbTransferencias.Size = New System.Drawing.Size(90, 15)
        Me.lbTransferencias.TabIndex = 3
        Me.lbTransferencias.Text = "Transferências : 0"
        '
        'lbPedidosCompra
        '
        Me.lbPedidosCompra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbPedidosCompra.AutoSize = True
        Me.lbPedidosCompra.BackColor = System.Drawing.Color.Transparent
        Me.lbPedidosCompra.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPedidosCompra.Location = New System.Drawing.Point(985, 18)
        Me.lbPedidosCompra.mxDestaque = False
        Me.lbPedidosCompra.mxObrigatorio = False
        Me.lbPedidosCompra.mxText = "Pedidos de compra : 0"
        Me.lbPedidosCompra.Name = "lbPedidosCompra"
        Me.lbPedidosCompra.Size = New System.Drawing.Size(112, 15)
        Me.lbPedidosCompra.TabIndex = 4
        Me.lbPedidosCompra.Text = "Pedidos de compra : 0"
        '
        'grESG
        '
        Me.grESG.BackColor = System.Drawing.Color.White
        Me.grESG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grESG.Location = New System.Drawing.Point(476, 0)
        Me.grESG.mxColorButtons = System.Drawing.Color.Empty
        Me.grESG.mxFilterAll = False
        Me.grESG.mxLastColFill = True
        Me.grESG.mxModoConsulta = False
        Me.grESG.mxMultSelecao = False
        Me.grESG.mxPermiteEdicao = False
        Me.grESG.mxShowBorder = True
        Me.grESG.mxShowButtons = New RenbeRel.mxListaItens.ShowButtons() {RenbeRel.mxListaItens.ShowButtons.btIncluir, RenbeRel.mxListaItens.ShowButtons.btAlterar, RenbeRel.mxListaItens.ShowButtons.btExcluir, RenbeRel.mxListaItens.ShowButtons.btConsultar, RenbeRel.mxListaItens.ShowButtons.btConfirmar, RenbeRel.mxListaItens.ShowButtons.btCancelar}
        Me.grESG.mxShowPesquisa = False
        Me.grESG.mxShowSrRecno = False
        Me.grESG.mxShowToolBar = False
        Me.grESG.mxTabela = ""
        Me.grESG.mxTitle = "Definições de transferências entre unidades"
        Me.grESG.mxTitleAlignment = System.Drawing.StringAlignment.Center
        Me.grESG.Name = "grESG"
        Me.grESG.Size = New System.Drawing.Size(668, 221)
        Me.grESG.TabIndex = 2
        '
        'spDivisorVer
        '
        Me.spDivisorVer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spDivisorVer.BackColor2 = System.Drawing.Color.Empty
        Me.spDivisorVer.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor2
        Me.spDivisorVer.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor2
        Me.spDivisorVer.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.spDivisorVer.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.spDivisorVer.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spDivisorVer.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.spDivisorVer.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spDivisorVer.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.spDivisorVer.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.spDivisorVer.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground
        Me.spDivisorVer.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.spDivisorVer.HotBackColor2 = System.Drawing.Color.Empty
        Me.spDivisorVer.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor2
        Me.spDivisorVer.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBackground
        Me.spDivisorVer.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.spDivisorVer.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.spDivisorVer.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spDivisorVer.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.spDivisorVer.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spDivisorVer.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.spDivisorVer.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.spDivisorVer.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground
        Me.spDivisorVer.Location = New System.Drawing.Point(466, 0)
        Me.spDivisorVer.Name = "spDivisorVer"
        Me.spDivisorVer.Size = New System.Drawing.Size(10, 221)
        Me.spDivisorVer.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.spDivisorVer.TabIndex = 1
        Me.spDivisorVer.TabStop = False
        '
        'grEstoqueRede
        '
        Me.grEstoqueRede.BackColor = System.Drawing.Color.White
        Me.grEstoqueRede.Dock = System.Windows.Forms.DockStyle.Left
        Me.grEstoqueRede.Location = New System.Drawing.Point(0, 0)
        Me.grEstoqueRede.mxColorButtons = System.Drawing.Color.Empty
        Me.grEstoqueRede.mxFilterAll = False
        Me.grEstoqueRede.mxLastColFill = True
        Me.grEstoqueRede.mxModoConsulta = False
        Me.grEstoqueRede.mxMultSelecao = False
        Me.grEstoqueRede.mxPermiteEdicao = False
        Me.grEstoqueRede.mxShowBorder = True
        Me.grEstoqueRede.mxShowButtons = New RenbeRel.mxListaItens.ShowButtons() {RenbeRel.mxListaItens.ShowButtons.btIncluir, RenbeRel.mxListaItens.ShowButtons.btAlterar, RenbeRel.mxListaItens.ShowButtons.btExcluir, RenbeRel.mxListaItens.ShowButtons.btConsultar, RenbeRel.mxListaItens.ShowButtons.btConfirmar, RenbeRel.mxListaItens.ShowButtons.btCancelar}
        Me.grEstoqueRede.mxShowPesquisa = False
        Me.grEstoqueRede.mxShowSrRecno = False
        Me.grEstoqueRede.mxShowToolBar = False
        Me.grEstoqueRede.mxTabela = ""
        Me.grEstoqueRede.mxTitle = "Unidades de negócio com estoque disponível"
        Me.grEstoqueRede.mxTitleAlignment = System.Drawing.StringAlignment.Center
        Me.grEstoqueRede.Name = "grEstoqueRede"
        Me.grEstoqueRede.Size = New System.Drawing.Size(466, 221)
        Me.grEstoqueRede.TabIndex = 0
        '
        'epTotalizadores
        '
        Me.epTotalizadores.CanvasColor = System.Drawing.SystemColors.Control
        Me.epTotalizadores.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epTotalizadores.Controls.Add(Me.TableLayoutPanel1)
        Me.epTotalizadores.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.epTotalizadores.Location = New System.Drawing.Point(1, 246)
        Me.epTotalizadores.MaximumSize = New System.Drawing.Size(0, 74)
        Me.epTotalizadores.Name = "epTotalizadores"
        Me.epTotalizadores.Size = New System.Drawing.Size(1142, 74)
        Me.epTotalizadores.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epTotalizadores.Style.BackColor1.Color = System.Drawing.Color.White
        Me.epTotalizadores.Style.BackColor2.Color = System.Drawing.Color.White
        Me.epTotalizadores.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.epTotalizadores.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.epTotalizadores.Style.GradientAngle = 90
        Me.epTotalizadores.TabIndex = 6
        Me.epTotalizadores.TitleHeight = 0
        Me.epTotalizadores.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.epTotalizadores.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.epTotalizadores.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.epTotalizadores.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.epTotalizadores.TitleStyle.GradientAngle = 90
        Me.epTotalizadores.TitleStyle.MarginLeft = 12
        Me.epTotalizadores.TitleText = "TOTALIZADORES"
        Me.epTotalizadores.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.pnLitragem, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnPesoLiq, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnPesoBru, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnTotItens, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1142, 74)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'pnLitragem
        '
        Me.pnLitragem.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnLitragem.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnLitragem.Controls.Add(Me.edLitragem)
        Me.pnLitragem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnLitragem.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnLitragem.Location = New System.Drawing.Point(855, 4)
        Me.pnLitragem.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.pnLitragem.Name = "pnLitragem"
        Me.pnLitragem.Padding = New System.Windows.Forms.Padding(4, 2, 10, 0)
        Me.pnLitragem.Size = New System.Drawing.Size(287, 70)
        Me.pnLitragem.Style.Alignment = System.Drawing.StringAlignment.Far
        Me.pnLitragem.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnLitragem.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnLitragem.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnLitragem.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 7.8!)
        Me.pnLitragem.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnLitragem.Style.GradientAngle = 90
        Me.pnLitragem.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnLitragem.TabIndex = 1444
        Me.pnLitragem.Text = "LITRAGEM"
        Me.pnLitragem.TextDockConstrained = False
        '
        'edLitragem
        '
        Me.edLitragem.AutoSize = True
        Me.edLitragem.BackColor = System.Drawing.Color.Transparent
        Me.edLitragem.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.edLitragem.Dock = System.Windows.Forms.DockStyle.Right
        Me.edLitragem.Font = New System.Drawing.Font("Segoe UI Semibold", 20.0!)
        Me.edLitragem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.edLitragem.Location = New System.Drawing.Point(209, 2)
        Me.edLitragem.mxDestaque = False
        Me.edLitragem.mxObrigatorio = False
        Me.edLitragem.mxText = "0,000"
        Me.edLitragem.Name = "edLitragem"
        Me.edLitragem.PaddingTop = 24
        Me.edLitragem.Size = New System.Drawing.Size(68, 64)
        Me.edLitragem.TabIndex = 5
        Me.edLitragem.Text = "0,000"
        Me.edLitragem.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'pnPesoLiq
        '
        Me.pnPesoLiq.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnPesoLiq.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnPesoLiq.Controls.Add(Me.edPesoLiq)
        Me.pnPesoLiq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPesoLiq.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnPesoLiq.Location = New System.Drawing.Point(285, 4)
        Me.pnPesoLiq.Margin = New System.Windows.Forms.Padding(0, 4, 4, 0)
        Me.pnPesoLiq.Name = "pnPesoLiq"
        Me.pnPesoLiq.Padding = New System.Windows.Forms.Padding(4, 2, 10, 0)
        Me.pnPesoLiq.Size = New System.Drawing.Size(281, 70)
        Me.pnPesoLiq.Style.Alignment = System.Drawing.StringAlignment.Far
        Me.pnPesoLiq.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnPesoLiq.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnPesoLiq.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnPesoLiq.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 7.8!)
        Me.pnPesoLiq.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnPesoLiq.Style.GradientAngle = 90
        Me.pnPesoLiq.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnPesoLiq.TabIndex = 1436
        Me.pnPesoLiq.Text = "PESO LÍQUIDO"
        Me.pnPesoLiq.TextDockConstrained = False
        '
        'edPesoLiq
        '
        Me.edPesoLiq.AutoSize = True
        Me.edPesoLiq.BackColor = System.Drawing.Color.Transparent
        Me.edPesoLiq.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.edPesoLiq.Dock = System.Windows.Forms.DockStyle.Right
        Me.edPesoLiq.Font = New System.Drawing.Font("Segoe UI Semibold", 20.0!)
        Me.edPesoLiq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.edPesoLiq.Location = New System.Drawing.Point(203, 2)
        Me.edPesoLiq.mxDestaque = False
        Me.edPesoLiq.mxObrigatorio = False
        Me.edPesoLiq.mxText = "0,000"
        Me.edPesoLiq.Name = "edPesoLiq"
        Me.edPesoLiq.PaddingTop = 24
        Me.edPesoLiq.Size = New System.Drawing.Size(68, 64)
        Me.edPesoLiq.TabIndex = 5
        Me.edPesoLiq.Text = "0,000"
        Me.edPesoLiq.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'pnPesoBru
        '
        Me.pnPesoBru.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnPesoBru.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnPesoBru.Controls.Add(Me.edPesoBru)
        Me.pnPesoBru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPesoBru.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnPesoBru.Location = New System.Drawing.Point(570, 4)
        Me.pnPesoBru.Margin = New System.Windows.Forms.Padding(0, 4, 4, 0)
        Me.pnPesoBru.Name = "pnPesoBru"
        Me.pnPesoBru.Padding = New System.Windows.Forms.Padding(4, 2, 10, 0)
        Me.pnPesoBru.Size = New System.Drawing.Size(281, 70)
        Me.pnPesoBru.Style.Alignment = System.Drawing.StringAlignment.Far
        Me.pnPesoBru.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnPesoBru.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnPesoBru.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnPesoBru.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 7.8!)
        Me.pnPesoBru.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnPesoBru.Style.GradientAngle = 90
        Me.pnPesoBru.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnPesoBru.TabIndex = 1438
        Me.pnPesoBru.Text = "PESO BRUTO"
        Me.pnPesoBru.TextDockConstrained = False
        '
        'edPesoBru
        '
        Me.edPesoBru.AutoSize = True
        Me.edPesoBru.BackColor = System.Drawing.Color.Transparent
        Me.edPesoBru.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.edPesoBru.Dock = System.Windows.Forms.DockStyle.Right
        Me.edPesoBru.Font = New System.Drawing.Font("Segoe UI Semibold", 20.0!)
        Me.edPesoBru.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.edPesoBru.Location = New System.Drawing.Point(203, 2)
        Me.edPesoBru.mxDestaque = False
        Me.edPesoBru.mxObrigatorio = False
        Me.edPesoBru.mxText = "0,000"
        Me.edPesoBru.Name = "edPesoBru"
        Me.edPesoBru.PaddingTop = 24
        Me.edPesoBru.Size = New System.Drawing.Size(68, 64)
        Me.edPesoBru.TabIndex = 5
        Me.edPesoBru.Text = "0,000"
        Me.edPesoBru.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'pnTotItens
        '
        Me.pnTotItens.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnTotItens.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnTotItens.Controls.Add(Me.edTotItens)
        Me.pnTotItens.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTotItens.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnTotItens.Location = New System.Drawing.Point(0, 4)
        Me.pnTotItens.Margin = New System.Windows.Forms.Padding(0, 4, 4, 0)
        Me.pnTotItens.Name = "pnTotItens"
        Me.pnTotItens.Padding = New System.Windows.Forms.Padding(4, 2, 10, 0)
        Me.pnTotItens.Size = New System.Drawing.Size(281, 70)
        Me.pnTotItens.Style.Alignment = System.Drawing.StringAlignment.Far
        Me.pnTotItens.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnTotItens.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnTotItens.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnTotItens.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 7.8!)
        Me.pnTotItens.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnTotItens.Style.GradientAngle = 90
        Me.pnTotItens.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnTotItens.TabIndex = 1443
        Me.pnTotItens.Text = "ITENS"
        Me.pnTotItens.TextDockConstrained = False
        '
        'edTotItens
        '
        Me.edTotItens.AutoSize = True
        Me.edTotItens.BackColor = System.Drawing.Color.Transparent
        Me.edTotItens.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.edTotItens.Dock = System.Windows.Forms.DockStyle.Right
        Me.edTotItens.Font = New System.Drawing.Font("Segoe UI Semibold", 20.0!)
        Me.edTotItens.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.edTotItens.Location = New System.Drawing.Point(254, 2)
        Me.edTotItens.mxDestaque = False
        Me.edTotItens.mxObrigatorio = False
        Me.edTotItens.mxText = "0"
        Me.edTotItens.Name = "edTotItens"
        Me.edTotItens.PaddingTop = 24
        Me.edTotItens.Size = New System.Drawing.Size(17, 64)
        Me.edTotItens.TabIndex = 5
        Me.edTotItens.Text = "0"
        Me.edTotItens.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'epDadosPedido
        '
        Me.epDadosPedido.CanvasColor = System.Drawing.SystemColors.Control
        Me.epDadosPedido.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epDadosPedido.Controls.Add(Me.lbDIESGC)
        Me.epDadosPedido.Controls.Add(Me.edDICSGC)
        Me.epDadosPedido.Controls.Add(Me.edDIBSGC)
        Me.epDadosPedido.Controls.Add(Me.edDIASGC)
        Me.epDadosPedido.Controls.Add(Me.edDTBSGC)
        Me.epDadosPedido.Controls.Add(Me.lbDIPSGC)
        Me.epDadosPedido.Controls.Add(Me.edDIPSGC)
        Me.epDadosPedido.Controls.Add(Me.lbDTBSGC)
        Me.epDadosPedido.Controls.Add(Me.edDIESGC)
    End Sub

End Class
