Partial Class csComAnalisarSugestoesGiro
    Inherits RenbeRel.csPadrao

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim mxEditNumericBox_Exibicao1 As renbeRel.mxEditNumericBox_Exibicao = New renbeRel.mxEditNumericBox_Exibicao()
        Dim mxEditNumericBox_Exibicao2 As renbeRel.mxEditNumericBox_Exibicao = New renbeRel.mxEditNumericBox_Exibicao()
        Me.epDadosPedido.Controls.Add(Me.edCCGSGC)
        Me.epDadosPedido.Controls.Add(Me.lbCLASGC)
        Me.epDadosPedido.Controls.Add(Me.lbCCGSGC)
        Me.epDadosPedido.Controls.Add(Me.edCLASGC)
        Me.epDadosPedido.Controls.Add(Me.edVFRSGC)
        Me.epDadosPedido.Controls.Add(Me.edNLJSGC)
        Me.epDadosPedido.Controls.Add(Me.lbNLJSGC)
        Me.epDadosPedido.Controls.Add(Me.lbFCASGC)
        Me.epDadosPedido.Controls.Add(Me.edFCASGC)
        Me.epDadosPedido.Controls.Add(Me.lbSITEST)
        Me.epDadosPedido.Controls.Add(Me.edSITEST)
        Me.epDadosPedido.Controls.Add(Me.lbDICSGC)
        Me.epDadosPedido.Controls.Add(Me.lbDIBSGC)
        Me.epDadosPedido.Controls.Add(Me.lbIDIASGC)
        Me.epDadosPedido.Controls.Add(Me.lbVFRSGC)
        Me.epDadosPedido.Dock = System.Windows.Forms.DockStyle.Top
        Me.epDadosPedido.Location = New System.Drawing.Point(8, 194)
        Me.epDadosPedido.Name = "epDadosPedido"
        Me.epDadosPedido.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.epDadosPedido.Size = New System.Drawing.Size(1128, 332)
        '
        '
        '
        Me.epDadosPedido.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epDadosPedido.Style.BackColor1.Color = System.Drawing.Color.White
        Me.epDadosPedido.Style.BackColor2.Color = System.Drawing.Color.White
        Me.epDadosPedido.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.epDadosPedido.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.epDadosPedido.Style.GradientAngle = 90
        Me.epDadosPedido.TabIndex = 1
        Me.epDadosPedido.TitleHeight = 30
        '
        '
        '
        Me.epDadosPedido.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.epDadosPedido.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.epDadosPedido.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.epDadosPedido.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.epDadosPedido.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epDadosPedido.TitleStyle.GradientAngle = 90
        Me.epDadosPedido.TitleStyle.MarginLeft = 12
        Me.epDadosPedido.TitleText = "DADOS DOS PEDIDOS"
        '
        'lbDIESGC
        '
        Me.lbDIESGC.AutoSize = True
        Me.lbDIESGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbDIESGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIESGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbDIESGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDIESGC.Location = New System.Drawing.Point(16, 242)
        Me.lbDIESGC.mxDestaque = False
        Me.lbDIESGC.mxObrigatorio = False
        Me.lbDIESGC.mxText = "Prazo de entrega dos produtos (em dias)"
        Me.lbDIESGC.Name = "lbDIESGC"
        Me.lbDIESGC.Size = New System.Drawing.Size(254, 21)
        Me.lbDIESGC.TabIndex = 1582
        Me.lbDIESGC.Tag = "Informar necessidade de abastecimento baseado na classificação ABC de produtos"
        Me.lbDIESGC.Text = "Prazo de entrega dos produtos (em dias)"
        '
        'edDICSGC
        '
        Me.edDICSGC.BackColor = System.Drawing.Color.White
        Me.edDICSGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edDICSGC.Location = New System.Drawing.Point(388, 216)
        Me.edDICSGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edDICSGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edDICSGC.MultiLine = False
        Me.edDICSGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDICSGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edDICSGC.mxBorderVisible = True
        Me.edDICSGC.mxButtonListaVisible = False
        Me.edDICSGC.mxCampoObrigatorio = False
        Me.edDICSGC.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edDICSGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDICSGC.mxIsSenha = False
        Me.edDICSGC.mxLineWidth = 0
        Me.edDICSGC.mxMask = ""
        Me.edDICSGC.mxMaxLen = 32767
        Me.edDICSGC.mxMaxLines = 0
        Me.edDICSGC.mxReadOnly = False
        Me.edDICSGC.mxText = ""
        Me.edDICSGC.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edDICSGC.mxTipoTexto = renbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edDICSGC.mxUsaAspasSimples = False
        Me.edDICSGC.mxWatermarkText = ""
        Me.edDICSGC.Name = "edDICSGC"
        Me.edDICSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edDICSGC.Size = New System.Drawing.Size(60, 22)
        Me.edDICSGC.TabIndex = 6
        '
        'edDIBSGC
        '
        Me.edDIBSGC.BackColor = System.Drawing.Color.White
        Me.edDIBSGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edDIBSGC.Location = New System.Drawing.Point(388, 191)
        Me.edDIBSGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edDIBSGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edDIBSGC.MultiLine = False
        Me.edDIBSGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIBSGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIBSGC.mxBorderVisible = True
        Me.edDIBSGC.mxButtonListaVisible = False
        Me.edDIBSGC.mxCampoObrigatorio = False
        Me.edDIBSGC.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edDIBSGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIBSGC.mxIsSenha = False
        Me.edDIBSGC.mxLineWidth = 0
        Me.edDIBSGC.mxMask = ""
        Me.edDIBSGC.mxMaxLen = 32767
        Me.edDIBSGC.mxMaxLines = 0
        Me.edDIBSGC.mxReadOnly = False
        Me.edDIBSGC.mxText = ""
        Me.edDIBSGC.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edDIBSGC.mxTipoTexto = renbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edDIBSGC.mxUsaAspasSimples = False
        Me.edDIBSGC.mxWatermarkText = ""
        Me.edDIBSGC.Name = "edDIBSGC"
        Me.edDIBSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIBSGC.Size = New System.Drawing.Size(60, 22)
        Me.edDIBSGC.TabIndex = 5
        '
        'edDIASGC
        '
        Me.edDIASGC.BackColor = System.Drawing.Color.White
        Me.edDIASGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edDIASGC.Location = New System.Drawing.Point(388, 166)
        Me.edDIASGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edDIASGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edDIASGC.MultiLine = False
        Me.edDIASGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIASGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIASGC.mxBorderVisible = True
        Me.edDIASGC.mxButtonListaVisible = False
        Me.edDIASGC.mxCampoObrigatorio = False
        Me.edDIASGC.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edDIASGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIASGC.mxIsSenha = False
        Me.edDIASGC.mxLineWidth = 0
        Me.edDIASGC.mxMask = ""
        Me.edDIASGC.mxMaxLen = 32767
        Me.edDIASGC.mxMaxLines = 0
        Me.edDIASGC.mxReadOnly = False
        Me.edDIASGC.mxText = ""
        Me.edDIASGC.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edDIASGC.mxTipoTexto = renbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edDIASGC.mxUsaAspasSimples = False
        Me.edDIASGC.mxWatermarkText = ""
        Me.edDIASGC.Name = "edDIASGC"
        Me.edDIASGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIASGC.Size = New System.Drawing.Size(60, 22)
        Me.edDIASGC.TabIndex = 4
        '
        'edDTBSGC
        '
        Me.edDTBSGC.BackColor = System.Drawing.Color.White
        Me.edDTBSGC.Location = New System.Drawing.Point(388, 41)
        Me.edDTBSGC.mxBackColor = System.Drawing.Color.White
        Me.edDTBSGC.mxCampoObrigatorio = False
        Me.edDTBSGC.mxCustomFormat = ""
        Me.edDTBSGC.mxForeColor = System.Drawing.Color.Black
        Me.edDTBSGC.mxMaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.edDTBSGC.mxMinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.edDTBSGC.mxReadOnly = False
        Me.edDTBSGC.mxValidaDiaUtil = maxUtilitarios.Extensoes.maxData.eTipoDia.Uteis
        Me.edDTBSGC.Name = "edDTBSGC"
        Me.edDTBSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edDTBSGC.Size = New System.Drawing.Size(88, 22)
        Me.edDTBSGC.TabIndex = 1
        '
        'lbDIPSGC
        '
        Me.lbDIPSGC.AutoSize = True
        Me.lbDIPSGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbDIPSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIPSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbDIPSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDIPSGC.Location = New System.Drawing.Point(16, 141)
        Me.lbDIPSGC.mxDestaque = False
        Me.lbDIPSGC.mxObrigatorio = False
        Me.lbDIPSGC.mxText = "Dias para abastecimento dos produtos"
        Me.lbDIPSGC.Name = "lbDIPSGC"
        Me.lbDIPSGC.Size = New System.Drawing.Size(241, 21)
        Me.lbDIPSGC.TabIndex = 1564
        Me.lbDIPSGC.Text = "Dias para abastecimento dos produtos"
        '
        'edDIPSGC
        '
        Me.edDIPSGC.BackColor = System.Drawing.Color.White
        Me.edDIPSGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDIPSGC.Location = New System.Drawing.Point(388, 141)
        Me.edDIPSGC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDIPSGC.mxAceitaNegativo = False
        Me.edDIPSGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIPSGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIPSGC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDIPSGC.mxCampoObrigatorio = False
        Me.edDIPSGC.mxCasasDecimais = 0
        mxEditNumericBox_Exibicao1.mxAlinhamento = renbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        mxEditNumericBox_Exibicao1.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        mxEditNumericBox_Exibicao1.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        mxEditNumericBox_Exibicao1.mxSimbolo = ""
        mxEditNumericBox_Exibicao1.mxTipo = renbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edDIPSGC.mxExibicao = mxEditNumericBox_Exibicao1
        Me.edDIPSGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIPSGC.mxMaxValue = 999.0R
        Me.edDIPSGC.mxReadOnly = False
        Me.edDIPSGC.mxShowSeparador = True
        Me.edDIPSGC.mxValue = 0.0R
        Me.edDIPSGC.Name = "edDIPSGC"
        Me.edDIPSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIPSGC.Size = New System.Drawing.Size(60, 22)
        Me.edDIPSGC.TabIndex = 3
        '
        'lbDTBSGC
        '
        Me.lbDTBSGC.AutoSize = True
        Me.lbDTBSGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbDTBSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDTBSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbDTBSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDTBSGC.Location = New System.Drawing.Point(16, 41)
        Me.lbDTBSGC.mxDestaque = False
        Me.lbDTBSGC.mxObrigatorio = False
        Me.lbDTBSGC.mxText = "Período para avaliação de vendas"
        Me.lbDTBSGC.Name = "lbDTBSGC"
        Me.lbDTBSGC.Size = New System.Drawing.Size(209, 21)
        Me.lbDTBSGC.TabIndex = 1546
        Me.lbDTBSGC.Text = "Período para avaliação de vendas"
        '
        'edDIESGC
        '
        Me.edDIESGC.BackColor = System.Drawing.Color.White
        Me.edDIESGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDIESGC.Location = New System.Drawing.Point(388, 241)
        Me.edDIESGC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDIESGC.mxAceitaNegativo = False
        Me.edDIESGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIESGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIESGC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDIESGC.mxCampoObrigatorio = False
        Me.edDIESGC.mxCasasDecimais = 0
        mxEditNumericBox_Exibicao2.mxAlinhamento = renbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        mxEditNumericBox_Exibicao2.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        mxEditNumericBox_Exibicao2.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        mxEditNumericBox_Exibicao2.mxSimbolo = ""
        mxEditNumericBox_Exibicao2.mxTipo = renbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edDIESGC.mxExibicao = mxEditNumericBox_Exibicao2
        Me.edDIESGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIESGC.mxMaxValue = 999.0R
        Me.edDIESGC.mxReadOnly = False
        Me.edDIESGC.mxShowSeparador = True
        Me.edDIESGC.mxValue = 0.0R
        Me.edDIESGC.Name = "edDIESGC"
        Me.edDIESGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIESGC.Size = New System.Drawing.Size(60, 22)
        Me.edDIESGC.TabIndex = 1
        '
        'edCCGSGC
        '
        Me.edCCGSGC.BackColor = System.Drawing.Color.Transparent
        Me.edCCGSGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edCCGSGC.Location = New System.Drawing.Point(388, 266)
        Me.edCCGSGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edCCGSGC.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edCCGSGC.mxCampoObrigatorio = True
        Me.edCCGSGC.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edCCGSGC.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edCCGSGC.mxDropDownWidth = 58
        Me.edCCGSGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edCCGSGC.mxItemHeight = 19
        Me.edCCGSGC.mxOrder = renbeRel.mxEditSimNao.eOrder.Nao_Sim
        Me.edCCGSGC.mxReadOnly = False
        Me.edCCGSGC.mxText = "S"
        Me.edCCGSGC.Name = "edCCGSGC"
        Me.edCCGSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edCCGSGC.Size = New System.Drawing.Size(60, 27)
        Me.edCCGSGC.TabIndex = 9
        '
        'lbCLASGC
        '
        Me.lbCLASGC.AutoSize = True
        Me.lbCLASGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbCLASGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCLASGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbCLASGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbCLASGC.Location = New System.Drawing.Point(16, 116)
        Me.lbCLASGC.mxDestaque = False
        Me.lbCLASGC.mxObrigatorio = False
        Me.lbCLASGC.mxText = "Informar necessidades baseadas na classificação ABC"
        Me.lbCLASGC.Name = "lbCLASGC"
        Me.lbCLASGC.Size = New System.Drawing.Size(329, 21)
        Me.lbCLASGC.TabIndex = 1547
        Me.lbCLASGC.Tag = "Informar necessidade de abastecimento baseado na classificação ABC de produtos"
        Me.lbCLASGC.Text = "Informar necessidades baseadas na classificação ABC"
        '
        'lbCCGSGC
        '
        Me.lbCCGSGC.AutoSize = True
        Me.lbCCGSGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbCCGSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCCGSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbCCGSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbCCGSGC.Location = New System.Drawing.Point(16, 266)
        Me.lbCCGSGC.mxDestaque = False
        Me.lbCCGSGC.mxObrigatorio = False
        Me.lbCCGSGC.mxText = "Consolidar pedidos de compras do grupo em uma unidade"
        Me.lbCCGSGC.Name = "lbCCGSGC"
        Me.lbCCGSGC.Size = New System.Drawing.Size(368, 21)
        Me.lbCCGSGC.TabIndex = 1581
        Me.lbCCGSGC.Text = "Consolidar pedidos de compras do grupo em uma unidade"
        '
        'edCLASGC
        '
        Me.edCLASGC.BackColor = System.Drawing.Color.Transparent
        Me.edCLASGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edCLASGC.Location = New System.Drawing.Point(388, 116)
        Me.edCLASGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edCLASGC.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edCLASGC.mxCampoObrigatorio = True
        Me.edCLASGC.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edCLASGC.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edCLASGC.mxDropDownWidth = 58
        Me.edCLASGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edCLASGC.mxItemHeight = 19
        Me.edCLASGC.mxOrder = renbeRel.mxEditSimNao.eOrder.Nao_Sim
        Me.edCLASGC.mxReadOnly = False
        Me.edCLASGC.mxText = "S"
        Me.edCLASGC.Name = "edCLASGC"
        Me.edCLASGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edCLASGC.Size = New System.Drawing.Size(60, 27)
        Me.edCLASGC.TabIndex = 2
        '
        'edVFRSGC
        '
        Me.edVFRSGC.BackColor = System.Drawing.Color.Transparent
        Me.edVFRSGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edVFRSGC.Location = New System.Drawing.Point(388, 66)
        Me.edVFRSGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edVFRSGC.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edVFRSGC.mxCampoObrigatorio = True
        Me.edVFRSGC.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edVFRSGC.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edVFRSGC.mxDropDownWidth = 58
        Me.edVFRSGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edVFRSGC.mxItemHeight = 19
        Me.edVFRSGC.mxOrder = renbeRel.mxEditSimNao.eOrder.Nao_Sim
        Me.edVFRSGC.mxReadOnly = False
        Me.edVFRSGC.mxText = "S"
        Me.edVFRSGC.Name = "edVFRSGC"
        Me.edVFRSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edVFRSGC.Size = New System.Drawing.Size(60, 27)
        Me.edVFRSGC.TabIndex = 0
        '
        'edNLJSGC
        '
        Me.edNLJSGC.BackColor = System.Drawing.Color.Transparent
        Me.edNLJSGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edNLJSGC.ForeColor = System.Drawing.Color.Black
        Me.edNLJSGC.Location = New System.Drawing.Point(388, 291)
        Me.edNLJSGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edNLJSGC.mxBackColor = System.Drawing.Color.WhiteSmoke
        Me.edNLJSGC.mxCampoObrigatorio = False
        Me.edNLJSGC.mxCampoRetornoLista = Nothing
        Me.edNLJSGC.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edNLJSGC.mxCodigoRelacionado = False
        Me.edNLJSGC.mxDescricao = ""
        Me.edNLJSGC.mxDescricaoAux = Nothing
        Me.edNLJSGC.mxDescricaoBackColor = System.Drawing.Color.Transparent
        Me.edNLJSGC.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edNLJSGC.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edNLJSGC.mxDescricaoCampo = "FAN"
        Me.edNLJSGC.mxDescricaoColorScheme = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.edNLJSGC.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edNLJSGC.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edNLJSGC.mxDescricaoVisible = True
        Me.edNLJSGC.mxEditType = renbeRel.mxEditCodigo.editType.etNumeric
        Me.edNLJSGC.mxForeColor = System.Drawing.Color.Black
        Me.edNLJSGC.mxGridRelacionado = Nothing
        Me.edNLJSGC.mxIncluiMascara = False
        Me.edNLJSGC.mxLenEdit = 75
        Me.edNLJSGC.mxModuloRelacionado = "LOJ"
        Me.edNLJSGC.mxOrderLista = Nothing
        Me.edNLJSGC.mxOwner = Nothing
        Me.edNLJSGC.mxReadOnly = True
        Me.edNLJSGC.mxSendTab = True
        Me.edNLJSGC.mxShowBotaoLista = True
        Me.edNLJSGC.mxShowBotaoMapa = True
        Me.edNLJSGC.mxTipoMascara = renbeRel.mxEditCodigo.tipoMascara.tmNenhum
        Me.edNLJSGC.mxValue = CType(0.0R, Object)
        Me.edNLJSGC.Name = "edNLJSGC"
        Me.edNLJSGC.Size = New System.Drawing.Size(335, 23)
        Me.edNLJSGC.TabIndex = 10
        Me.edNLJSGC.TabStop = False
        '
        'lbNLJSGC
        '
        Me.lbNLJSGC.AutoSize = True
        Me.lbNLJSGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbNLJSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbNLJSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbNLJSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbNLJSGC.Location = New System.Drawing.Point(16, 291)
        Me.lbNLJSGC.mxDestaque = False
        Me.lbNLJSGC.mxObrigatorio = False
        Me.lbNLJSGC.mxText = "Unidade de negócios que receberá o pedido de compra"
        Me.lbNLJSGC.Name = "lbNLJSGC"
        Me.lbNLJSGC.Size = New System.Drawing.Size(348, 21)
        Me.lbNLJSGC.TabIndex = 1551
        Me.lbNLJSGC.Text = "Unidade de negócios que receberá o pedido de compra"
        '
        'lbFCASGC
        '
        Me.lbFCASGC.AutoSize = True
        Me.lbFCASGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbFCASGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbFCASGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbFCASGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbFCASGC.Location = New System.Drawing.Point(16, 91)
        Me.lbFCASGC.mxDestaque = False
        Me.lbFCASGC.mxObrigatorio = False
        Me.lbFCASGC.mxText = "Forma de cálculo"
        Me.lbFCASGC.Name = "lbFCASGC"
        Me.lbFCASGC.Size = New System.Drawing.Size(108, 21)
        Me.lbFCASGC.TabIndex = 1575
        Me.lbFCASGC.Text = "Forma de cálculo"
        '
        'edFCASGC
        '
        Me.edFCASGC.AutoSize = True
        Me.edFCASGC.BackColor = System.Drawing.Color.White
        Me.edFCASGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edFCASGC.Location = New System.Drawing.Point(387, 91)
        Me.edFCASGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edFCASGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edFCASGC.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edFCASGC.mxCampoObrigatorio = False
        Me.edFCASGC.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edFCASGC.mxDropDownHeight = 106
        Me.edFCASGC.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edFCASGC.mxDropDownWidth = 180
        Me.edFCASGC.mxDroppedDown = False
        Me.edFCASGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edFCASGC.mxItemHeight = 19
        Me.edFCASGC.mxItems = Nothing
        Me.edFCASGC.mxLines = New String() {""}
        Me.edFCASGC.mxMaxLen = 0
        Me.edFCASGC.mxNumeraItens = False
        Me.edFCASGC.mxReadOnly = False
        Me.edFCASGC.mxSendTab = False
        Me.edFCASGC.mxSorted = False
        Me.edFCASGC.mxText = ""
        Me.edFCASGC.Name = "edFCASGC"
        Me.edFCASGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edFCASGC.Size = New System.Drawing.Size(209, 27)
        Me.edFCASGC.TabIndex = 8
        '
        'lbSITEST
        '
        Me.lbSITEST.AutoSize = True
        Me.lbSITEST.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbSITEST.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSITEST.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbSITEST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbSITEST.Location = New System.Drawing.Point(697, 59)
        Me.lbSITEST.mxDestaque = False
        Me.lbSITEST.mxObrigatorio = False
        Me.lbSITEST.mxText = "Considerar estoque"
        Me.lbSITEST.Name = "lbSITEST"
        Me.lbSITEST.Size = New System.Drawing.Size(123, 21)
        Me.lbSITEST.TabIndex = 1573
        Me.lbSITEST.Text = "Considerar estoque"
        '
        'edSITEST
        '
        Me.edSITEST.AutoSize = True
        Me.edSITEST.BackColor = System.Drawing.Color.White
        Me.edSITEST.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edSITEST.Location = New System.Drawing.Point(826, 58)
        Me.edSITEST.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edSITEST.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edSITEST.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edSITEST.mxCampoObrigatorio = False
        Me.edSITEST.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edSITEST.mxDropDownHeight = 106
        Me.edSITEST.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edSITEST.mxDropDownWidth = 180
        Me.edSITEST.mxDroppedDown = False
        Me.edSITEST.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edSITEST.mxItemHeight = 19
        Me.edSITEST.mxItems = Nothing
        Me.edSITEST.mxLines = New String() {""}
        Me.edSITEST.mxMaxLen = 0
        Me.edSITEST.mxNumeraItens = False
        Me.edSITEST.mxReadOnly = False
        Me.edSITEST.mxSendTab = False
        Me.edSITEST.mxSorted = False
        Me.edSITEST.mxText = ""
        Me.edSITEST.Name = "edSITEST"
        Me.edSITEST.Padding = New System.Windows.Forms.Padding(1)
        Me.edSITEST.Size = New System.Drawing.Size(159, 27)
        Me.edSITEST.TabIndex = 7
        '
        'lbDICSGC
        '
        Me.lbDICSGC.AutoSize = True
        Me.lbDICSGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbDICSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDICSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbDICSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDICSGC.Location = New System.Drawing.Point(16, 216)
        Me.lbDICSGC.mxDestaque = False
        Me.lbDICSGC.mxObrigatorio = False
        Me.lbDICSGC.mxText = "Dias para abastecimento de produtos C"
        Me.lbDICSGC.Name = "lbDICSGC"
        Me.lbDICSGC.Size = New System.Drawing.Size(246, 21)
        Me.lbDICSGC.TabIndex = 1570
        Me.lbDICSGC.Text = "Dias para abastecimento de produtos C"
        '
        'lbDIBSGC
        '
        Me.lbDIBSGC.AutoSize = True
        Me.lbDIBSGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbDIBSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIBSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbDIBSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDIBSGC.Location = New System.Drawing.Point(16, 191)
        Me.lbDIBSGC.mxDestaque = False
        Me.lbDIBSGC.mxObrigatorio = False
        Me.lbDIBSGC.mxText = "Dias para abastecimento de produtos B"
        Me.lbDIBSGC.Name = "lbDIBSGC"
        Me.lbDIBSGC.Size = New System.Drawing.Size(246, 21)
        Me.lbDIBSGC.TabIndex = 1568
        Me.lbDIBSGC.Text = "Dias para abastecimento de produtos B"
        '
        'lbIDIASGC
        '
        Me.lbIDIASGC.AutoSize = True
        Me.lbIDIASGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbIDIASGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbIDIASGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbIDIASGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbIDIASGC.Location = New System.Drawing.Point(16, 166)
        Me.lbIDIASGC.mxDestaque = False
        Me.lbIDIASGC.mxObrigatorio = False
        Me.lbIDIASGC.mxText = "Dias para abastecimento de produtos A"
        Me.lbIDIASGC.Name = "lbIDIASGC"
        Me.lbIDIASGC.Size = New System.Drawing.Size(247, 21)
        Me.lbIDIASGC.TabIndex = 1566
        Me.lbIDIASGC.Text = "Dias para abastecimento de produtos A"
        '
        'lbVFRSGC
        '
        Me.lbVFRSGC.AutoSize = True
        Me.lbVFRSGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbVFRSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbVFRSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbVFRSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbVFRSGC.Location = New System.Drawing.Point(16, 67)
        Me.lbVFRSGC.mxDestaque = False
        Me.lbVFRSGC.mxObrigatorio = False
        Me.lbVFRSGC.mxText = "Fornecedor vende pacote fracionado"
        Me.lbVFRSGC.Name = "lbVFRSGC"
        Me.lbVFRSGC.Size = New System.Drawing.Size(230, 21)
        Me.lbVFRSGC.TabIndex = 1545
        Me.lbVFRSGC.Text = "Fornecedor vende pacote fracionado"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(6)
        Me.Panel1.Size = New System.Drawing.Size(966, 340)
        Me.Panel1.TabIndex = 2
        '
        'pnFundoTitulo
        '
        Me.pnFundoTitulo.AutoSize = True
        Me.pnFundoTitulo.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnFundoTitulo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnFundoTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnFundoTitulo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnFundoTitulo.Location = New System.Drawing.Point(1, 1)
        Me.pnFundoTitulo.Name = "pnFundoTitulo"
        Me.pnFundoTitulo.Size = New System.Drawing.Size(966, 1)
        '
        '
        '
        Me.pnFundoTitulo.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnFundoTitulo.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnFundoTitulo.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnFundoTitulo.Style.BorderColor.Color = System.Drawing.Color.White
        Me.pnFundoTitulo.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnFundoTitulo.Style.GradientAngle = 90
        Me.pnFundoTitulo.Style.MarginLeft = 15
        Me.pnFundoTitulo.TabIndex = 1
        Me.pnFundoTitulo.Text = "Acompanhamento (Follow-up)"
        '
        'ExpandablePanel4
        '
        Me.ExpandablePanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel4.Location = New System.Drawing.Point(10, 86)
        Me.ExpandablePanel4.Name = "ExpandablePanel4"
        Me.ExpandablePanel4.Size = New System.Drawing.Size(948, 124)
        '
        '
        '
        Me.ExpandablePanel4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.ExpandablePanel4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.ExpandablePanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ExpandablePanel4.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ExpandablePanel4.Style.GradientAngle = 90
        Me.ExpandablePanel4.TabIndex = 1679
        Me.ExpandablePanel4.TitleHeight = 28
        '
        '
        '
        Me.ExpandablePanel4.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.ExpandablePanel4.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel4.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel4.TitleStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!)
        Me.ExpandablePanel4.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.ExpandablePanel4.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel4.TitleStyle.MarginLeft = 12
        Me.ExpandablePanel4.TitleText = "ENDEREÇO DE ENTREGA"
        '
        'pnDadosDivisor2
        '
        Me.pnDadosDivisor2.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnDadosDivisor2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnDadosDivisor2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnDadosDivisor2.Location = New System.Drawing.Point(10, 76)
        Me.pnDadosDivisor2.Name = "pnDadosDivisor2"
        Me.pnDadosDivisor2.Size = New System.Drawing.Size(948, 10)
        '
        '
        '
        Me.pnDadosDivisor2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnDadosDivisor2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnDadosDivisor2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnDadosDivisor2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnDadosDivisor2.Style.GradientAngle = 90
        Me.pnDadosDivisor2.TabIndex = 1681
        '
        'ExpandablePanel3
        '
        Me.ExpandablePanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel3.Expanded = False
        Me.ExpandablePanel3.ExpandedBounds = New System.Drawing.Rectangle(10, 48, 931, 124)
        Me.ExpandablePanel3.Location = New System.Drawing.Point(10, 48)
        Me.ExpandablePanel3.Name = "ExpandablePanel3"
        Me.ExpandablePanel3.Size = New System.Drawing.Size(948, 28)
        '
        '
        '
        Me.ExpandablePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.ExpandablePanel3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.ExpandablePanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ExpandablePanel3.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ExpandablePanel3.Style.GradientAngle = 90
        Me.ExpandablePanel3.TabIndex = 1678
        Me.ExpandablePanel3.TitleHeight = 28
        '
        '
        '
        Me.ExpandablePanel3.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.ExpandablePanel3.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel3.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel3.TitleStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!)
        Me.ExpandablePanel3.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.ExpandablePanel3.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel3.TitleStyle.MarginLeft = 12
        Me.ExpandablePanel3.TitleText = "ENDEREÇO DE FATURAMENTO"
        '
        'pnDadosDivisor1
        '
        Me.pnDadosDivisor1.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnDadosDivisor1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnDadosDivisor1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnDadosDivisor1.Location = New System.Drawing.Point(10, 38)
        Me.pnDadosDivisor1.Name = "pnDadosDivisor1"
        Me.pnDadosDivisor1.Size = New System.Drawing.Size(948, 10)
        '
        '
        '
        Me.pnDadosDivisor1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnDadosDivisor1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnDadosDivisor1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnDadosDivisor1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnDadosDivisor1.Style.GradientAngle = 90
        Me.pnDadosDivisor1.TabIndex = 1682
        '
        'ExpandablePanel5
        '
        Me.ExpandablePanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel5.Expanded = False
        Me.ExpandablePanel5.ExpandedBounds = New System.Drawing.Rectangle(10, 10, 931, 146)
        Me.ExpandablePanel5.Location = New System.Drawing.Point(10, 10)
        Me.ExpandablePanel5.Name = "ExpandablePanel5"
        Me.ExpandablePanel5.Size = New System.Drawing.Size(948, 28)
        '
        '
        '
        Me.ExpandablePanel5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.ExpandablePanel5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.ExpandablePanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ExpandablePanel5.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ExpandablePanel5.Style.GradientAngle = 90
        Me.ExpandablePanel5.TabIndex = 1680
        Me.ExpandablePanel5.TitleHeight = 28
        '
        '
        '
        Me.ExpandablePanel5.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.ExpandablePanel5.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel5.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel5.TitleStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!)
        Me.ExpandablePanel5.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.ExpandablePanel5.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel5.TitleStyle.MarginLeft = 12
        Me.ExpandablePanel5.TitleText = "DADOS PRINCIPAIS"
        '
        'btProcessar
        '
        Me.btProcessar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btProcessar.BackColor = System.Drawing.Color.White
        Me.btProcessar.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btProcessar.Dock = System.Windows.Forms.DockStyle.Top
        Me.btProcessar.Location = New System.Drawing.Point(6, 48)
        Me.btProcessar.Name = "btProcessar"
        Me.btProcessar.Size = New System.Drawing.Size(203, 26)
        Me.btProcessar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btProcessar.Symbol = ChrW(&HF058)
        Me.btProcessar.SymbolSize = 13.0!
        Me.btProcessar.TabIndex = 13
        Me.btProcessar.Text = "Processar sugestão ( / )"
        Me.btProcessar.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'btImp
        '
        Me.btImp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btImp.BackColor = System.Drawing.Color.White
        Me.btImp.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btImp.Dock = System.Windows.Forms.DockStyle.Top
        Me.btImp.Location = New System.Drawing.Point(0, 0)
        Me.btImp.Name = "btImp"
        Me.btImp.Size = New System.Drawing.Size(215, 26)
        Me.btImp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btImp.Symbol = ChrW(&HF02F)
        Me.btImp.SymbolSize = 13.0!
        Me.btImp.TabIndex = 0
        Me.btImp.Text = "Imprimir sugestão de compra"
        Me.btImp.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'Div1
        '
        Me.Div1.BackColor = System.Drawing.Color.White
        Me.Div1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Div1.Location = New System.Drawing.Point(8, 184)
        Me.Div1.Name = "Div1"
        Me.Div1.Size = New System.Drawing.Size(1128, 10)
        Me.Div1.TabIndex = 1726
        '
        'Div2
        '
        Me.Div2.BackColor = System.Drawing.Color.White
        Me.Div2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Div2.Location = New System.Drawing.Point(8, 763)
        Me.Div2.Name = "Div2"
        Me.Div2.Size = New System.Drawing.Size(1128, 10)
        Me.Div2.TabIndex = 1727
        '
        'epProcTransf
        '
        Me.epProcTransf.CanvasColor = System.Drawing.SystemColors.Control
        Me.epProcTransf.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epProcTransf.Controls.Add(Me.edOB3TRF)
        Me.epProcTransf.Controls.Add(Me.edOB2TRF)
        Me.epProcTransf.Controls.Add(Me.edOB1TRF)
        Me.epProcTransf.Controls.Add(Me.gbOrigem)
        Me.epProcTransf.Controls.Add(Me.gbDestino)
        Me.epProcTransf.Controls.Add(Me.edSeta1)
        Me.epProcTransf.Controls.Add(Me.edSeta2)
        Me.epProcTransf.Dock = System.Windows.Forms.DockStyle.Top
        Me.epProcTransf.ExpandButtonVisible = False
        Me.epProcTransf.Location = New System.Drawing.Point(8, 526)
        Me.epProcTransf.Name = "epProcTransf"
        Me.epProcTransf.Size = New System.Drawing.Size(1128, 237)
        '
        '
        '
        Me.epProcTransf.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epProcTransf.Style.BackColor1.Color = System.Drawing.Color.White
        Me.epProcTransf.Style.BackColor2.Color = System.Drawing.Color.White
        Me.epProcTransf.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.epProcTransf.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.epProcTransf.Style.GradientAngle = 90
        Me.epProcTransf.TabIndex = 1728
        Me.epProcTransf.TitleHeight = 30
        '
        '
        '
        Me.epProcTransf.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.epProcTransf.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.epProcTransf.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.epProcTransf.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.epProcTransf.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epProcTransf.TitleStyle.GradientAngle = 90
        Me.epProcTransf.TitleStyle.MarginLeft = 12
        Me.epProcTransf.TitleText = "TRANSFERÊNCIA"
        '
        'edOB3TRF
        '
        Me.edOB3TRF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edOB3TRF.BackColor = System.Drawing.Color.White
        Me.edOB3TRF.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edOB3TRF.Location = New System.Drawing.Point(10, 205)
        Me.edOB3TRF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edOB3TRF.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edOB3TRF.MultiLine = False
        Me.edOB3TRF.mxBackColor = System.Drawing.SystemColors.Window
        Me.edOB3TRF.mxBorderColor = System.Drawing.Color.Empty
        Me.edOB3TRF.mxBorderVisible = True
        Me.edOB3TRF.mxButtonListaVisible = False
        Me.edOB3TRF.mxCampoObrigatorio = False
        Me.edOB3TRF.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edOB3TRF.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edOB3TRF.mxIsSenha = False
        Me.edOB3TRF.mxLineWidth = 0
        Me.edOB3TRF.mxMask = ""
        Me.edOB3TRF.mxMaxLen = 40
        Me.edOB3TRF.mxMaxLines = 0
        Me.edOB3TRF.mxReadOnly = False
        Me.edOB3TRF.mxText = ""
        Me.edOB3TRF.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edOB3TRF.mxTipoTexto = renbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edOB3TRF.mxUsaAspasSimples = False
        Me.edOB3TRF.mxWatermarkText = ""
        Me.edOB3TRF.Name = "edOB3TRF"
        Me.edOB3TRF.Padding = New System.Windows.Forms.Padding(1)
        Me.edOB3TRF.Size = New System.Drawing.Size(1103, 22)
        Me.edOB3TRF.TabIndex = 4
        '
        'edOB2TRF
        '
        Me.edOB2TRF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edOB2TRF.BackColor = System.Drawing.Color.White
        Me.edOB2TRF.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edOB2TRF.Location = New System.Drawing.Point(10, 180)
        Me.edOB2TRF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edOB2TRF.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edOB2TRF.MultiLine = False
        Me.edOB2TRF.mxBackColor = System.Drawing.SystemColors.Window
        Me.edOB2TRF.mxBorderColor = System.Drawing.Color.Empty
        Me.edOB2TRF.mxBorderVisible = True
        Me.edOB2TRF.mxButtonListaVisible = False
        Me.edOB2TRF.mxCampoObrigatorio = False
        Me.edOB2TRF.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edOB2TRF.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edOB2TRF.mxIsSenha = False
        Me.edOB2TRF.mxLineWidth = 0
        Me.edOB2TRF.mxMask = ""
        Me.edOB2TRF.mxMaxLen = 40
        Me.edOB2TRF.mxMaxLines = 0
        Me.edOB2TRF.mxReadOnly = False
        Me.edOB2TRF.mxText = ""
        Me.edOB2TRF.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edOB2TRF.mxTipoTexto = renbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edOB2TRF.mxUsaAspasSimples = False
        Me.edOB2TRF.mxWatermarkText = ""
        Me.edOB2TRF.Name = "edOB2TRF"
        Me.edOB2TRF.Padding = New System.Windows.Forms.Padding(1)
        Me.edOB2TRF.Size = New System.Drawing.Size(1103, 22)
        Me.edOB2TRF.TabIndex = 3
        '
        'edOB1TRF
        '
        Me.edOB1TRF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edOB1TRF.BackColor = System.Drawing.Color.White
        Me.edOB1TRF.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edOB1TRF.Location = New System.Drawing.Point(10, 155)
        Me.edOB1TRF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edOB1TRF.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edOB1TRF.MultiLine = False
        Me.edOB1TRF.mxBackColor = System.Drawing.Color.White
        Me.edOB1TRF.mxBorderColor = System.Drawing.Color.Empty
        Me.edOB1TRF.mxBorderVisible = True
        Me.edOB1TRF.mxButtonListaVisible = False
        Me.edOB1TRF.mxCampoObrigatorio = False
        Me.edOB1TRF.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edOB1TRF.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edOB1TRF.mxIsSenha = False
        Me.edOB1TRF.mxLineWidth = 0
        Me.edOB1TRF.mxMask = ""
        Me.edOB1TRF.mxMaxLen = 40
        Me.edOB1TRF.mxMaxLines = 0
        Me.edOB1TRF.mxReadOnly = False
        Me.edOB1TRF.mxText = ""
        Me.edOB1TRF.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edOB1TRF.mxTipoTexto = renbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edOB1TRF.mxUsaAspasSimples = False
        Me.edOB1TRF.mxWatermarkText = ""
        Me.edOB1TRF.Name = "edOB1TRF"
        Me.edOB1TRF.Padding = New System.Windows.Forms.Padding(1)
        Me.edOB1TRF.Size = New System.Drawing.Size(1103, 22)
        Me.edOB1TRF.TabIndex = 2
        '
        'gbOrigem
        '
        Me.gbOrigem.BackColor = System.Drawing.Color.White
        Me.gbOrigem.Controls.Add(Me.edLISTRF)
        Me.gbOrigem.Controls.Add(Me.lbLISTRF)
        Me.gbOrigem.Controls.Add(Me.lbREPTRF)
        Me.gbOrigem.Controls.Add(Me.edREPTRF)
        Me.gbOrigem.Controls.Add(Me.lbLOJTRF)
        Me.gbOrigem.Controls.Add(Me.edLOJTRF)
        Me.gbOrigem.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOrigem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.gbOrigem.Location = New System.Drawing.Point(10, 42)
        Me.gbOrigem.Name = "gbOrigem"
        Me.gbOrigem.Size = New System.Drawing.Size(460, 105)
        Me.gbOrigem.TabIndex = 0
        Me.gbOrigem.TabStop = False
        Me.gbOrigem.Text = "ORIGEM DAS MERCADORIAS"
        '
        'edLISTRF
        '
        Me.edLISTRF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edLISTRF.BackColor = System.Drawing.Color.Transparent
        Me.edLISTRF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edLISTRF.ForeColor = System.Drawing.Color.Black
        Me.edLISTRF.Location = New System.Drawing.Point(137, 71)
        Me.edLISTRF.mxBackColor = System.Drawing.Color.Empty
        Me.edLISTRF.mxCampoObrigatorio = True
        Me.edLISTRF.mxCampoRetornoLista = Nothing
        Me.edLISTRF.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edLISTRF.mxCodigoRelacionado = True
        Me.edLISTRF.mxDescricao = ""
        Me.edLISTRF.mxDescricaoAux = Nothing
        Me.edLISTRF.mxDescricaoBackColor = System.Drawing.Color.Transparent
        Me.edLISTRF.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edLISTRF.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edLISTRF.mxDescricaoCampo = "DESTPR"
        Me.edLISTRF.mxDescricaoColorScheme = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.edLISTRF.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edLISTRF.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edLISTRF.mxDescricaoVisible = True
        Me.edLISTRF.mxEditType = renbeRel.mxEditCodigo.editType.etNumeric
        Me.edLISTRF.mxForeColor = System.Drawing.Color.Black
        Me.edLISTRF.mxGridRelacionado = Nothing
        Me.edLISTRF.mxIncluiMascara = False
        Me.edLISTRF.mxLenEdit = 75
        Me.edLISTRF.mxModuloRelacionado = "TPR"
        Me.edLISTRF.mxOrderLista = Nothing
        Me.edLISTRF.mxOwner = Nothing
        Me.edLISTRF.mxReadOnly = False
        Me.edLISTRF.mxSendTab = True
        Me.edLISTRF.mxShowBotaoLista = True

    End Sub

End Class
