Partial Class csComComprasItem2
    Inherits DevComponents.DotNetBar.Office2007Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim MxEditNumericBox_Exibicao1 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao2 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao3 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao4 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao5 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao6 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao7 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao8 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao9 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao10 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao11 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao12 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao13 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao14 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao15 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao16 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao17 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao18 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Me.pnlBotoes = New DevComponents.DotNetBar.PanelEx()
        Me.btnConfirma = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancela = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.btnQtdeMinus = New DevComponents.DotNetBar.ButtonX()
        Me.btnQtdePlus = New DevComponents.DotNetBar.ButtonX()
        Me.edDiferencaMaxEst = New RenbeRel.mxEditNumericBox2()
        Me.lbQTDITC = New RenbeRel.mxLabelX()
        Me.lbESTEST = New RenbeRel.mxLabelX()
        Me.edDiferencaMinEst = New RenbeRel.mxEditNumericBox2()
        Me.edESTEST = New RenbeRel.mxEditNumericBox2()
        Me.edQTDITC = New RenbeRel.mxEditNumericBox2()
        Me.lbDiferencaMinEst = New RenbeRel.mxLabelX()
        Me.lbMAXEST = New RenbeRel.mxLabelX()
        Me.lbMINEST = New RenbeRel.mxLabelX()
        Me.lbDiferencaMaxEst = New RenbeRel.mxLabelX()
        Me.edMINEST = New RenbeRel.mxEditNumericBox2()
        Me.edMAXEST = New RenbeRel.mxEditNumericBox2()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnPrecoCusto = New DevComponents.DotNetBar.PanelEx()
        Me.MxLabelX1 = New RenbeRel.mxLabelX()
        Me.edRICITC = New RenbeRel.mxEditNumericBox2()
        Me.lbRICITC = New RenbeRel.mxLabelX()
        Me.edPRCITC = New RenbeRel.mxEditNumericBox2()
        Me.edSIPITS = New RenbeRel.mxEditComboBox()
        Me.lbICMITC = New RenbeRel.mxLabelX()
        Me.lbDSCITC = New RenbeRel.mxLabelX()
        Me.lbVlrDesc3 = New RenbeRel.mxLabelX()
        Me.edBICITS = New RenbeRel.mxEditNumericBox2()
        Me.lbDS1ITC = New RenbeRel.mxLabelX()
        Me.lbIPIITC = New RenbeRel.mxLabelX()
        Me.edTRIITC = New RenbeRel.mxEditTextBox()
        Me.lbDS2ITC = New RenbeRel.mxLabelX()
        Me.lbVlrDesc2 = New RenbeRel.mxLabelX()
        Me.edFCPITS = New RenbeRel.mxEditNumericBox2()
        Me.edIPIITC = New RenbeRel.mxEditNumericBox2()
        Me.edDS2ITC = New RenbeRel.mxEditNumericBox2()
        Me.lbVlrDesc1 = New RenbeRel.mxLabelX()
        Me.lbFCPITS = New RenbeRel.mxLabelX()
        Me.edMVAITS = New RenbeRel.mxEditNumericBox2()
        Me.lbPRCITC = New RenbeRel.mxLabelX()
        Me.lbSIPITS = New RenbeRel.mxLabelX()
        Me.edISTITS = New RenbeRel.mxEditNumericBox2()
        Me.lbRSTITS = New RenbeRel.mxLabelX()
        Me.edDSCITC = New RenbeRel.mxEditNumericBox2()
        Me.edDS1ITC = New RenbeRel.mxEditNumericBox2()
        Me.edRSTITS = New RenbeRel.mxEditNumericBox2()
        Me.pnDiv2 = New System.Windows.Forms.Panel()
        Me.pnDigitaVenda = New DevComponents.DotNetBar.PanelEx()
        Me.pnDados = New DevComponents.DotNetBar.PanelEx()
        Me.lbPacote = New RenbeRel.mxLabelX()
        Me.lbGrupo = New RenbeRel.mxLabelX()
        Me.lbFabricante = New RenbeRel.mxLabelX()
        Me.MxLabelX4 = New RenbeRel.mxLabelX()
        Me.MxLabelX3 = New RenbeRel.mxLabelX()
        Me.MxLabelX2 = New RenbeRel.mxLabelX()
        Me.edNOPITS = New RenbeRel.mxEditCodigo()
        Me.lbNOPITS = New RenbeRel.mxLabelX()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.edBARLIS = New RenbeRel.mxLabelX()
        Me.lbBARLIS = New RenbeRel.mxLabelX()
        Me.lbCODLIS = New RenbeRel.mxLabelX()
        Me.edCODLIS = New RenbeRel.mxLabelX()
        Me.lbEMBLIS = New RenbeRel.mxLabelX()
        Me.edDESLIS = New RenbeRel.mxLabelX()
        Me.lnDiv3 = New DevComponents.DotNetBar.Controls.Line()
        Me.lnDiv1 = New DevComponents.DotNetBar.Controls.Line()
        Me.lb9DESITE = New RenbeRel.mxLabelX()
        Me.edPrecoComDesconto = New RenbeRel.mxEditNumericBox2()
        Me.edAuxFocus = New System.Windows.Forms.TextBox()
        Me.edEMBLIS = New RenbeRel.mxLabelX()
        Me.pnDiv1 = New System.Windows.Forms.Panel()
        Me.pnImagem = New DevComponents.DotNetBar.PanelEx()
        Me.pnPromocao = New DevComponents.DotNetBar.PanelEx()
        Me.pbPromocao = New System.Windows.Forms.PictureBox()
        Me.imProduto = New RenbeRel.mxEditImageProduto()
        Me.pnlBotoes.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.pnPrecoCusto.SuspendLayout()
        Me.pnDigitaVenda.SuspendLayout()
        Me.pnDados.SuspendLayout()
        Me.pnImagem.SuspendLayout()
        Me.pnPromocao.SuspendLayout()
        CType(Me.pbPromocao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBotoes
        '
        Me.pnlBotoes.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBotoes.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlBotoes.Controls.Add(Me.btnConfirma)
        Me.pnlBotoes.Controls.Add(Me.btnCancela)
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBotoes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pnlBotoes.Location = New System.Drawing.Point(8, 524)
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Size = New System.Drawing.Size(900, 47)
        Me.pnlBotoes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBotoes.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlBotoes.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlBotoes.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBotoes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBotoes.Style.GradientAngle = 90
        Me.pnlBotoes.TabIndex = 3
        '
        'btnConfirma
        '
        Me.btnConfirma.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnConfirma.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.btnConfirma.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnConfirma.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnConfirma.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnConfirma.Image = My.Resources.Resources.cs_im_btConfir22
        Me.btnConfirma.Location = New System.Drawing.Point(330, 8)
        Me.btnConfirma.Name = "btnConfirma"
        Me.btnConfirma.Size = New System.Drawing.Size(115, 30)
        Me.btnConfirma.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnConfirma.Symbol = ChrW(&HF00C)
        Me.btnConfirma.SymbolSize = 11.0!
        Me.btnConfirma.TabIndex = 0
        Me.btnConfirma.Text = " &Confirmar"
        Me.btnConfirma.TextColor = System.Drawing.Color.White
        '
        'btnCancela
        '
        Me.btnCancela.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancela.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.btnCancela.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.btnCancela.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancela.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnCancela.Location = New System.Drawing.Point(453, 8)
        Me.btnCancela.Name = "btnCancela"
        Me.btnCancela.Size = New System.Drawing.Size(115, 30)
        Me.btnCancela.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnCancela.Symbol = ChrW(&HF00D)
        Me.btnCancela.SymbolSize = 11.0!
        Me.btnCancela.TabIndex = 1
        Me.btnCancela.Text = " C&ancelar"
        Me.btnCancela.TextColor = System.Drawing.Color.White
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PanelEx2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.pnPrecoCusto)
        Me.Panel1.Controls.Add(Me.pnDiv2)
        Me.Panel1.Controls.Add(Me.pnDigitaVenda)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 516)
        Me.Panel1.TabIndex = 4
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.btnQtdeMinus)
        Me.PanelEx2.Controls.Add(Me.btnQtdePlus)
        Me.PanelEx2.Controls.Add(Me.edDiferencaMaxEst)
        Me.PanelEx2.Controls.Add(Me.lbQTDITC)
        Me.PanelEx2.Controls.Add(Me.lbESTEST)
        Me.PanelEx2.Controls.Add(Me.edDiferencaMinEst)
        Me.PanelEx2.Controls.Add(Me.edESTEST)
        Me.PanelEx2.Controls.Add(Me.edQTDITC)
        Me.PanelEx2.Controls.Add(Me.lbDiferencaMinEst)
        Me.PanelEx2.Controls.Add(Me.lbMAXEST)
        Me.PanelEx2.Controls.Add(Me.lbMINEST)
        Me.PanelEx2.Controls.Add(Me.lbDiferencaMaxEst)
        Me.PanelEx2.Controls.Add(Me.edMINEST)
        Me.PanelEx2.Controls.Add(Me.edMAXEST)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 430)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(900, 75)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.PanelEx2.Style.CornerDiameter = 4
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 360
        Me.PanelEx2.TabIndex = 1468
        Me.PanelEx2.Tag = "179; 199; 225"
        '
        'btnQtdeMinus
        '
        Me.btnQtdeMinus.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnQtdeMinus.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.btnQtdeMinus.Image = My.Resources.Resources.cs_im_grid_diminui
        Me.btnQtdeMinus.Location = New System.Drawing.Point(263, 15)
        Me.btnQtdeMinus.Name = "btnQtdeMinus"
        Me.btnQtdeMinus.Size = New System.Drawing.Size(22, 22)
        Me.btnQtdeMinus.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnQtdeMinus.SymbolSize = 16.0!
        Me.btnQtdeMinus.TabIndex = 2
        Me.btnQtdeMinus.TabStop = False
        Me.btnQtdeMinus.TextColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(54, Byte), Integer))
        '
        'btnQtdePlus
        '
        Me.btnQtdePlus.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnQtdePlus.ColorTable = CType(2, DevComponents.DotNetBar.eButtonColor)
        Me.btnQtdePlus.Image = My.Resources.Resources.cs_im_grid_adiciona
        Me.btnQtdePlus.Location = New System.Drawing.Point(241, 15)
        Me.btnQtdePlus.Name = "btnQtdePlus"
        Me.btnQtdePlus.Size = New System.Drawing.Size(22, 22)
        Me.btnQtdePlus.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnQtdePlus.SymbolSize = 16.0!
        Me.btnQtdePlus.TabIndex = 1
        Me.btnQtdePlus.TabStop = False
        Me.btnQtdePlus.TextColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(80, Byte), Integer))
        '
        'edDiferencaMaxEst
        '
        Me.edDiferencaMaxEst.BackColor = System.Drawing.Color.White
        Me.edDiferencaMaxEst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edDiferencaMaxEst.Location = New System.Drawing.Point(725, 39)
        Me.edDiferencaMaxEst.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDiferencaMaxEst.mxAceitaNegativo = False
        Me.edDiferencaMaxEst.mxBackColor = System.Drawing.Color.WhiteSmoke
        Me.edDiferencaMaxEst.mxBorderColor = System.Drawing.Color.Empty
        Me.edDiferencaMaxEst.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDiferencaMaxEst.mxCampoObrigatorio = False
        Me.edDiferencaMaxEst.mxCasasDecimais = 4
        MxEditNumericBox_Exibicao1.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao1.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao1.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao1.mxSimbolo = ""
        MxEditNumericBox_Exibicao1.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edDiferencaMaxEst.mxExibicao = MxEditNumericBox_Exibicao1
        Me.edDiferencaMaxEst.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDiferencaMaxEst.mxMaxValue = 0R
        Me.edDiferencaMaxEst.mxReadOnly = True
        Me.edDiferencaMaxEst.mxShowSeparador = True
        Me.edDiferencaMaxEst.mxValue = 0R
        Me.edDiferencaMaxEst.Name = "edDiferencaMaxEst"
        Me.edDiferencaMaxEst.Padding = New System.Windows.Forms.Padding(1)
        Me.edDiferencaMaxEst.Size = New System.Drawing.Size(96, 22)
        Me.edDiferencaMaxEst.TabIndex = 7
        Me.edDiferencaMaxEst.TabStop = False
        '
        'lbQTDITC
        '
        Me.lbQTDITC.AutoSize = True
        Me.lbQTDITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbQTDITC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbQTDITC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbQTDITC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbQTDITC.Location = New System.Drawing.Point(16, 15)
        Me.lbQTDITC.mxDestaque = False
        Me.lbQTDITC.mxObrigatorio = False
        Me.lbQTDITC.mxText = "Quantidade : <font color='#BA1419'> *</font>"
        Me.lbQTDITC.Name = "lbQTDITC"
        Me.lbQTDITC.Size = New System.Drawing.Size(87, 20)
        Me.lbQTDITC.TabIndex = 1444
        Me.lbQTDITC.Text = "Quantidade : <font color='#BA1419'> *</font>"
        '
        'lbESTEST
        '
        Me.lbESTEST.AutoSize = True
        Me.lbESTEST.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbESTEST.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbESTEST.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbESTEST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbESTEST.Location = New System.Drawing.Point(16, 40)
        Me.lbESTEST.mxDestaque = False
        Me.lbESTEST.mxObrigatorio = False
        Me.lbESTEST.mxText = "Em estoque : "
        Me.lbESTEST.Name = "lbESTEST"
        Me.lbESTEST.Size = New System.Drawing.Size(83, 20)
        Me.lbESTEST.TabIndex = 1446
        Me.lbESTEST.Text = "Em estoque : "
        '
        'edDiferencaMinEst
        '
        Me.edDiferencaMinEst.BackColor = System.Drawing.Color.White
        Me.edDiferencaMinEst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edDiferencaMinEst.Location = New System.Drawing.Point(725, 14)
        Me.edDiferencaMinEst.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDiferencaMinEst.mxAceitaNegativo = False
        Me.edDiferencaMinEst.mxBackColor = System.Drawing.Color.WhiteSmoke
        Me.edDiferencaMinEst.mxBorderColor = System.Drawing.Color.Empty
        Me.edDiferencaMinEst.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDiferencaMinEst.mxCampoObrigatorio = False
        Me.edDiferencaMinEst.mxCasasDecimais = 4
        MxEditNumericBox_Exibicao2.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao2.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao2.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao2.mxSimbolo = ""
        MxEditNumericBox_Exibicao2.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edDiferencaMinEst.mxExibicao = MxEditNumericBox_Exibicao2
        Me.edDiferencaMinEst.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDiferencaMinEst.mxMaxValue = 0R
        Me.edDiferencaMinEst.mxReadOnly = True
        Me.edDiferencaMinEst.mxShowSeparador = True
        Me.edDiferencaMinEst.mxValue = 0R
        Me.edDiferencaMinEst.Name = "edDiferencaMinEst"
        Me.edDiferencaMinEst.Padding = New System.Windows.Forms.Padding(1)
        Me.edDiferencaMinEst.Size = New System.Drawing.Size(96, 22)
        Me.edDiferencaMinEst.TabIndex = 6
        Me.edDiferencaMinEst.TabStop = False
        '
        'edESTEST
        '
        Me.edESTEST.BackColor = System.Drawing.Color.White
        Me.edESTEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edESTEST.Location = New System.Drawing.Point(142, 39)
        Me.edESTEST.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edESTEST.mxAceitaNegativo = False
        Me.edESTEST.mxBackColor = System.Drawing.Color.WhiteSmoke
        Me.edESTEST.mxBorderColor = System.Drawing.Color.Empty
        Me.edESTEST.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edESTEST.mxCampoObrigatorio = False
        Me.edESTEST.mxCasasDecimais = 4
        MxEditNumericBox_Exibicao3.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao3.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao3.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao3.mxSimbolo = ""
        MxEditNumericBox_Exibicao3.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edESTEST.mxExibicao = MxEditNumericBox_Exibicao3
        Me.edESTEST.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edESTEST.mxMaxValue = 0R
        Me.edESTEST.mxReadOnly = True
        Me.edESTEST.mxShowSeparador = True
        Me.edESTEST.mxValue = 0R
        Me.edESTEST.Name = "edESTEST"
        Me.edESTEST.Padding = New System.Windows.Forms.Padding(1)
        Me.edESTEST.Size = New System.Drawing.Size(96, 22)
        Me.edESTEST.TabIndex = 3
        Me.edESTEST.TabStop = False
        '
        'edQTDITC
        '
        Me.edQTDITC.BackColor = System.Drawing.Color.White
        Me.edQTDITC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edQTDITC.Location = New System.Drawing.Point(142, 14)
        Me.edQTDITC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edQTDITC.mxAceitaNegativo = False
        Me.edQTDITC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edQTDITC.mxBorderColor = System.Drawing.Color.Empty
        Me.edQTDITC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edQTDITC.mxCampoObrigatorio = True
        Me.edQTDITC.mxCasasDecimais = 4
        MxEditNumericBox_Exibicao4.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao4.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao4.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao4.mxSimbolo = ""
        MxEditNumericBox_Exibicao4.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edQTDITC.mxExibicao = MxEditNumericBox_Exibicao4
        Me.edQTDITC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edQTDITC.mxMaxValue = 999999999999.0R
        Me.edQTDITC.mxReadOnly = False
        Me.edQTDITC.mxShowSeparador = True
        Me.edQTDITC.mxValue = 0R
        Me.edQTDITC.Name = "edQTDITC"
        Me.edQTDITC.Padding = New System.Windows.Forms.Padding(1)
        Me.edQTDITC.Size = New System.Drawing.Size(96, 22)
        Me.edQTDITC.TabIndex = 0
        '
        'lbDiferencaMinEst
        '
        Me.lbDiferencaMinEst.AutoSize = True
        Me.lbDiferencaMinEst.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbDiferencaMinEst.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDiferencaMinEst.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbDiferencaMinEst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDiferencaMinEst.Location = New System.Drawing.Point(633, 15)
        Me.lbDiferencaMinEst.mxDestaque = False
        Me.lbDiferencaMinEst.mxObrigatorio = False
        Me.lbDiferencaMinEst.mxText = "Diferença :"
        Me.lbDiferencaMinEst.Name = "lbDiferencaMinEst"
        Me.lbDiferencaMinEst.Size = New System.Drawing.Size(64, 20)
        Me.lbDiferencaMinEst.TabIndex = 1461
        Me.lbDiferencaMinEst.Text = "Diferença :"
        '
        'lbMAXEST
        '
        Me.lbMAXEST.AutoSize = True
        Me.lbMAXEST.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbMAXEST.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbMAXEST.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbMAXEST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbMAXEST.Location = New System.Drawing.Point(367, 40)
        Me.lbMAXEST.mxDestaque = False
        Me.lbMAXEST.mxObrigatorio = False
        Me.lbMAXEST.mxText = "Máximo :"
        Me.lbMAXEST.Name = "lbMAXEST"
        Me.lbMAXEST.Size = New System.Drawing.Size(55, 20)
        Me.lbMAXEST.TabIndex = 1458
        Me.lbMAXEST.Text = "Máximo :"
        '
        'lbMINEST
        '
        Me.lbMINEST.AutoSize = True
        Me.lbMINEST.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbMINEST.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbMINEST.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbMINEST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbMINEST.Location = New System.Drawing.Point(367, 15)
        Me.lbMINEST.mxDestaque = False
        Me.lbMINEST.mxObrigatorio = False
        Me.lbMINEST.mxText = "Mínimo :"
        Me.lbMINEST.Name = "lbMINEST"
        Me.lbMINEST.Size = New System.Drawing.Size(53, 20)
        Me.lbMINEST.TabIndex = 1457
        Me.lbMINEST.Text = "Mínimo :"
        '
        'lbDiferencaMaxEst
        '
        Me.lbDiferencaMaxEst.AutoSize = True
        Me.lbDiferencaMaxEst.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbDiferencaMaxEst.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDiferencaMaxEst.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbDiferencaMaxEst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDiferencaMaxEst.Location = New System.Drawing.Point(633, 40)
        Me.lbDiferencaMaxEst.mxDestaque = False
        Me.lbDiferencaMaxEst.mxObrigatorio = False
        Me.lbDiferencaMaxEst.mxText = "Diferença :"
        Me.lbDiferencaMaxEst.Name = "lbDiferencaMaxEst"
        Me.lbDiferencaMaxEst.Size = New System.Drawing.Size(64, 20)
        Me.lbDiferencaMaxEst.TabIndex = 1462
        Me.lbDiferencaMaxEst.Text = "Diferença :"
        '
        'edMINEST
        '
        Me.edMINEST.BackColor = System.Drawing.Color.White
        Me.edMINEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edMINEST.Location = New System.Drawing.Point(449, 14)
        Me.edMINEST.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMINEST.mxAceitaNegativo = False
        Me.edMINEST.mxBackColor = System.Drawing.Color.WhiteSmoke
        Me.edMINEST.mxBorderColor = System.Drawing.Color.Empty
        Me.edMINEST.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMINEST.mxCampoObrigatorio = False
        Me.edMINEST.mxCasasDecimais = 4
        MxEditNumericBox_Exibicao5.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao5.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao5.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao5.mxSimbolo = ""
        MxEditNumericBox_Exibicao5.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edMINEST.mxExibicao = MxEditNumericBox_Exibicao5
        Me.edMINEST.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMINEST.mxMaxValue = 0R
        Me.edMINEST.mxReadOnly = True
        Me.edMINEST.mxShowSeparador = True
        Me.edMINEST.mxValue = 0R
        Me.edMINEST.Name = "edMINEST"
        Me.edMINEST.Padding = New System.Windows.Forms.Padding(1)
        Me.edMINEST.Size = New System.Drawing.Size(96, 22)
        Me.edMINEST.TabIndex = 4
        Me.edMINEST.TabStop = False
        '
        'edMAXEST
        '
        Me.edMAXEST.BackColor = System.Drawing.Color.White
        Me.edMAXEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edMAXEST.Location = New System.Drawing.Point(449, 39)
        Me.edMAXEST.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMAXEST.mxAceitaNegativo = False
        Me.edMAXEST.mxBackColor = System.Drawing.Color.WhiteSmoke
        Me.edMAXEST.mxBorderColor = System.Drawing.Color.Empty
        Me.edMAXEST.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMAXEST.mxCampoObrigatorio = False
        Me.edMAXEST.mxCasasDecimais = 4
        MxEditNumericBox_Exibicao6.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao6.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao6.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao6.mxSimbolo = ""
        MxEditNumericBox_Exibicao6.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edMAXEST.mxExibicao = MxEditNumericBox_Exibicao6
        Me.edMAXEST.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMAXEST.mxMaxValue = 0R
        Me.edMAXEST.mxReadOnly = True
        Me.edMAXEST.mxShowSeparador = True
        Me.edMAXEST.mxValue = 0R
        Me.edMAXEST.Name = "edMAXEST"
        Me.edMAXEST.Padding = New System.Windows.Forms.Padding(1)
        Me.edMAXEST.Size = New System.Drawing.Size(96, 22)
        Me.edMAXEST.TabIndex = 5
        Me.edMAXEST.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 418)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(900, 12)
        Me.Panel2.TabIndex = 1470
        '
        'pnPrecoCusto
        '
        Me.pnPrecoCusto.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnPrecoCusto.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnPrecoCusto.Controls.Add(Me.MxLabelX1)
        Me.pnPrecoCusto.Controls.Add(Me.edRICITC)
        Me.pnPrecoCusto.Controls.Add(Me.lbRICITC)
        Me.pnPrecoCusto.Controls.Add(Me.edPRCITC)
        Me.pnPrecoCusto.Controls.Add(Me.edSIPITS)
        Me.pnPrecoCusto.Controls.Add(Me.lbICMITC)
        Me.pnPrecoCusto.Controls.Add(Me.lbDSCITC)
        Me.pnPrecoCusto.Controls.Add(Me.lbVlrDesc3)
        Me.pnPrecoCusto.Controls.Add(Me.edBICITS)
        Me.pnPrecoCusto.Controls.Add(Me.lbDS1ITC)
        Me.pnPrecoCusto.Controls.Add(Me.lbIPIITC)
        Me.pnPrecoCusto.Controls.Add(Me.edTRIITC)
        Me.pnPrecoCusto.Controls.Add(Me.lbDS2ITC)
        Me.pnPrecoCusto.Controls.Add(Me.lbVlrDesc2)
        Me.pnPrecoCusto.Controls.Add(Me.edFCPITS)
        Me.pnPrecoCusto.Controls.Add(Me.edIPIITC)
        Me.pnPrecoCusto.Controls.Add(Me.edDS2ITC)
        Me.pnPrecoCusto.Controls.Add(Me.lbVlrDesc1)
        Me.pnPrecoCusto.Controls.Add(Me.lbFCPITS)
        Me.pnPrecoCusto.Controls.Add(Me.edMVAITS)
        Me.pnPrecoCusto.Controls.Add(Me.lbPRCITC)
        Me.pnPrecoCusto.Controls.Add(Me.lbSIPITS)
        Me.pnPrecoCusto.Controls.Add(Me.edISTITS)
        Me.pnPrecoCusto.Controls.Add(Me.lbRSTITS)
        Me.pnPrecoCusto.Controls.Add(Me.edDSCITC)
        Me.pnPrecoCusto.Controls.Add(Me.edDS1ITC)
        Me.pnPrecoCusto.Controls.Add(Me.edRSTITS)
        Me.pnPrecoCusto.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnPrecoCusto.Location = New System.Drawing.Point(0, 248)
        Me.pnPrecoCusto.Name = "pnPrecoCusto"
        Me.pnPrecoCusto.Size = New System.Drawing.Size(900, 170)
        Me.pnPrecoCusto.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnPrecoCusto.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnPrecoCusto.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnPrecoCusto.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.pnPrecoCusto.Style.CornerDiameter = 4
        Me.pnPrecoCusto.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnPrecoCusto.Style.GradientAngle = 360
        Me.pnPrecoCusto.TabIndex = 1467
        Me.pnPrecoCusto.Tag = "179; 199; 225"
        '
        'MxLabelX1
        '
        Me.MxLabelX1.AutoSize = True
        Me.MxLabelX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.MxLabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MxLabelX1.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.MxLabelX1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.MxLabelX1.Location = New System.Drawing.Point(429, 40)
        Me.MxLabelX1.mxDestaque = False
        Me.MxLabelX1.mxObrigatorio = False
        Me.MxLabelX1.mxText = "Redução ICMS :"
        Me.MxLabelX1.Name = "MxLabelX1"
        Me.MxLabelX1.Size = New System.Drawing.Size(93, 20)
        Me.MxLabelX1.TabIndex = 1467
        Me.MxLabelX1.Text = "Redução ICMS :"
        '
        'edRICITC
        '
        Me.edRICITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edRICITC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edRICITC.Location = New System.Drawing.Point(645, 39)
        Me.edRICITC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edRICITC.mxAceitaNegativo = False
        Me.edRICITC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edRICITC.mxBorderColor = System.Drawing.Color.Empty
        Me.edRICITC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edRICITC.mxCampoObrigatorio = False
        Me.edRICITC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao7.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao7.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao7.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao7.mxSimbolo = ""
        MxEditNumericBox_Exibicao7.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edRICITC.mxExibicao = MxEditNumericBox_Exibicao7
        Me.edRICITC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edRICITC.mxMaxValue = 99.990000000000009R
        Me.edRICITC.mxReadOnly = False
        Me.edRICITC.mxShowSeparador = True
        Me.edRICITC.mxValue = 0R
        Me.edRICITC.Name = "edRICITC"
        Me.edRICITC.Padding = New System.Windows.Forms.Padding(1)
        Me.edRICITC.Size = New System.Drawing.Size(68, 22)
        Me.edRICITC.TabIndex = 7
        '
        'lbRICITC
        '
        Me.lbRICITC.AutoSize = True
        Me.lbRICITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbRICITC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbRICITC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbRICITC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbRICITC.Location = New System.Drawing.Point(429, 15)
        Me.lbRICITC.mxDestaque = False
        Me.lbRICITC.mxObrigatorio = False
        Me.lbRICITC.mxText = "CST-ICMS :"
        Me.lbRICITC.Name = "lbRICITC"
        Me.lbRICITC.Size = New System.Drawing.Size(66, 20)
        Me.lbRICITC.TabIndex = 1450
        Me.lbRICITC.Text = "CST-ICMS :"
        '
        'edPRCITC
        '
        Me.edPRCITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edPRCITC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edPRCITC.Location = New System.Drawing.Point(144, 15)
        Me.edPRCITC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edPRCITC.mxAceitaNegativo = False
        Me.edPRCITC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edPRCITC.mxBorderColor = System.Drawing.Color.Empty
        Me.edPRCITC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edPRCITC.mxCampoObrigatorio = True
        Me.edPRCITC.mxCasasDecimais = 4
        MxEditNumericBox_Exibicao8.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao8.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao8.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao8.mxSimbolo = ""
        MxEditNumericBox_Exibicao8.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edPRCITC.mxExibicao = MxEditNumericBox_Exibicao8
        Me.edPRCITC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edPRCITC.mxMaxValue = 999999999999.0R
        Me.edPRCITC.mxReadOnly = False
        Me.edPRCITC.mxShowSeparador = True
        Me.edPRCITC.mxValue = 0R
        Me.edPRCITC.Name = "edPRCITC"
        Me.edPRCITC.Padding = New System.Windows.Forms.Padding(1)
        Me.edPRCITC.Size = New System.Drawing.Size(96, 22)
        Me.edPRCITC.TabIndex = 0
        '
        'edSIPITS
        '
        Me.edSIPITS.AutoSize = True
        Me.edSIPITS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edSIPITS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edSIPITS.Location = New System.Drawing.Point(144, 115)
        Me.edSIPITS.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edSIPITS.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edSIPITS.mxCampoObrigatorio = True
        Me.edSIPITS.mxDisabledBackColor = System.Drawing.Color.White
        Me.edSIPITS.mxDropDownHeight = 106
        Me.edSIPITS.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edSIPITS.mxDropDownWidth = 417
        Me.edSIPITS.mxDroppedDown = False
        Me.edSIPITS.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edSIPITS.mxItemHeight = 14
        Me.edSIPITS.mxItems = Nothing
        Me.edSIPITS.mxLines = New String() {""}
        Me.edSIPITS.mxMaxLen = 0
        Me.edSIPITS.mxNumeraItens = False
        Me.edSIPITS.mxReadOnly = False
        Me.edSIPITS.mxSendTab = True
        Me.edSIPITS.mxSorted = False
        Me.edSIPITS.mxText = ""
        Me.edSIPITS.Name = "edSIPITS"
        Me.edSIPITS.Padding = New System.Windows.Forms.Padding(1)
        Me.edSIPITS.Size = New System.Drawing.Size(227, 22)
        Me.edSIPITS.TabIndex = 4
        '
        'lbICMITC
        '
        Me.lbICMITC.AutoSize = True
        Me.lbICMITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbICMITC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbICMITC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbICMITC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbICMITC.Location = New System.Drawing.Point(429, 65)
        Me.lbICMITC.mxDestaque = False
        Me.lbICMITC.mxObrigatorio = False
        Me.lbICMITC.mxText = "ICMS / MVA :"
        Me.lbICMITC.Name = "lbICMITC"
        Me.lbICMITC.Size = New System.Drawing.Size(80, 20)
        Me.lbICMITC.TabIndex = 1455
        Me.lbICMITC.Text = "ICMS / MVA :"
        '
        'lbDSCITC
        '
        Me.lbDSCITC.AutoSize = True
        Me.lbDSCITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbDSCITC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDSCITC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbDSCITC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDSCITC.Location = New System.Drawing.Point(16, 41)
        Me.lbDSCITC.mxDestaque = False
        Me.lbDSCITC.mxObrigatorio = False
        Me.lbDSCITC.mxText = "Desconto 1 :"
        Me.lbDSCITC.Name = "lbDSCITC"
        Me.lbDSCITC.Size = New System.Drawing.Size(74, 20)
        Me.lbDSCITC.TabIndex = 1446
        Me.lbDSCITC.Text = "Desconto 1 :"
        '
        'lbVlrDesc3
        '
        Me.lbVlrDesc3.AutoSize = True
        Me.lbVlrDesc3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbVlrDesc3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbVlrDesc3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVlrDesc3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbVlrDesc3.Location = New System.Drawing.Point(209, 91)
        Me.lbVlrDesc3.mxDestaque = False
        Me.lbVlrDesc3.mxObrigatorio = False
        Me.lbVlrDesc3.mxText = "= R$ 0,12311"
        Me.lbVlrDesc3.Name = "lbVlrDesc3"
        Me.lbVlrDesc3.Size = New System.Drawing.Size(74, 20)
        Me.lbVlrDesc3.TabIndex = 1456
        Me.lbVlrDesc3.Text = "= R$ 0,12311"
        '
        'edBICITS
        '
        Me.edBICITS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edBICITS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edBICITS.Location = New System.Drawing.Point(645, 64)
        Me.edBICITS.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edBICITS.mxAceitaNegativo = False
        Me.edBICITS.mxBackColor = System.Drawing.SystemColors.Window
        Me.edBICITS.mxBorderColor = System.Drawing.Color.Empty
        Me.edBICITS.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edBICITS.mxCampoObrigatorio = False
        Me.edBICITS.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao9.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao9.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao9.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao9.mxSimbolo = ""
        MxEditNumericBox_Exibicao9.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edBICITS.mxExibicao = MxEditNumericBox_Exibicao9
        Me.edBICITS.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edBICITS.mxMaxValue = 99.990000000000009R
        Me.edBICITS.mxReadOnly = False
        Me.edBICITS.mxShowSeparador = True
        Me.edBICITS.mxValue = 0R
        Me.edBICITS.Name = "edBICITS"
        Me.edBICITS.Padding = New System.Windows.Forms.Padding(1)
        Me.edBICITS.Size = New System.Drawing.Size(68, 22)
        Me.edBICITS.TabIndex = 8
        '
        'lbDS1ITC
        '
        Me.lbDS1ITC.AutoSize = True
        Me.lbDS1ITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbDS1ITC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDS1ITC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbDS1ITC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDS1ITC.Location = New System.Drawing.Point(16, 66)
        Me.lbDS1ITC.mxDestaque = False
        Me.lbDS1ITC.mxObrigatorio = False
        Me.lbDS1ITC.mxText = "Desconto 2 :"
        Me.lbDS1ITC.Name = "lbDS1ITC"
        Me.lbDS1ITC.Size = New System.Drawing.Size(74, 20)
        Me.lbDS1ITC.TabIndex = 1445
        Me.lbDS1ITC.Text = "Desconto 2 :"
        '
        'lbIPIITC
        '
        Me.lbIPIITC.AutoSize = True
        Me.lbIPIITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbIPIITC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbIPIITC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbIPIITC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbIPIITC.Location = New System.Drawing.Point(16, 141)
        Me.lbIPIITC.mxDestaque = False
        Me.lbIPIITC.mxObrigatorio = False
        Me.lbIPIITC.mxText = "IPI :"
        Me.lbIPIITC.Name = "lbIPIITC"
        Me.lbIPIITC.Size = New System.Drawing.Size(23, 20)
        Me.lbIPIITC.TabIndex = 1453
        Me.lbIPIITC.Text = "IPI :"
        '
        'edTRIITC
        '
        Me.edTRIITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edTRIITC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edTRIITC.Location = New System.Drawing.Point(644, 14)
        Me.edTRIITC.Margin = New System.Windows.Forms.Padding(5)
        Me.edTRIITC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edTRIITC.MultiLine = False
        Me.edTRIITC.mxBackColor = System.Drawing.Color.WhiteSmoke
        Me.edTRIITC.mxBorderColor = System.Drawing.Color.Empty
        Me.edTRIITC.mxBorderVisible = True
        Me.edTRIITC.mxButtonListaVisible = False
        Me.edTRIITC.mxCampoObrigatorio = False
        Me.edTRIITC.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edTRIITC.mxForeColor = System.Drawing.Color.Black
        Me.edTRIITC.mxIsSenha = False
        Me.edTRIITC.mxLineWidth = 0
        Me.edTRIITC.mxMask = ""
        Me.edTRIITC.mxMaxLen = 32767
        Me.edTRIITC.mxMaxLines = 0
        Me.edTRIITC.mxReadOnly = True
        Me.edTRIITC.mxText = ""
        Me.edTRIITC.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edTRIITC.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edTRIITC.mxUsaAspasSimples = False
        Me.edTRIITC.mxWatermarkText = ""
        Me.edTRIITC.Name = "edTRIITC"
        Me.edTRIITC.Padding = New System.Windows.Forms.Padding(2)
        Me.edTRIITC.Size = New System.Drawing.Size(44, 22)
        Me.edTRIITC.TabIndex = 6
        Me.edTRIITC.TabStop = False
        '
        'lbDS2ITC
        '
        Me.lbDS2ITC.AutoSize = True
        Me.lbDS2ITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbDS2ITC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDS2ITC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbDS2ITC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDS2ITC.Location = New System.Drawing.Point(16, 91)
        Me.lbDS2ITC.mxDestaque = False
        Me.lbDS2ITC.mxObrigatorio = False
        Me.lbDS2ITC.mxText = "Desconto 3 :"
        Me.lbDS2ITC.Name = "lbDS2ITC"
        Me.lbDS2ITC.Size = New System.Drawing.Size(74, 20)
        Me.lbDS2ITC.TabIndex = 1447
        Me.lbDS2ITC.Text = "Desconto 3 :"
        '
        'lbVlrDesc2
        '
        Me.lbVlrDesc2.AutoSize = True
        Me.lbVlrDesc2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbVlrDesc2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbVlrDesc2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVlrDesc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbVlrDesc2.Location = New System.Drawing.Point(209, 66)
        Me.lbVlrDesc2.mxDestaque = False
        Me.lbVlrDesc2.mxObrigatorio = False
        Me.lbVlrDesc2.mxText = "= R$ 0,12311"
        Me.lbVlrDesc2.Name = "lbVlrDesc2"
        Me.lbVlrDesc2.Size = New System.Drawing.Size(74, 20)
        Me.lbVlrDesc2.TabIndex = 1455
        Me.lbVlrDesc2.Text = "= R$ 0,12311"
        '
        'edFCPITS
        '
        Me.edFCPITS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edFCPITS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edFCPITS.Location = New System.Drawing.Point(645, 114)
        Me.edFCPITS.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edFCPITS.mxAceitaNegativo = False
        Me.edFCPITS.mxBackColor = System.Drawing.SystemColors.Window
        Me.edFCPITS.mxBorderColor = System.Drawing.Color.Empty
        Me.edFCPITS.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edFCPITS.mxCampoObrigatorio = False
        Me.edFCPITS.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao10.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao10.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao10.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao10.mxSimbolo = ""
        MxEditNumericBox_Exibicao10.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edFCPITS.mxExibicao = MxEditNumericBox_Exibicao10
        Me.edFCPITS.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edFCPITS.mxMaxValue = 99.990000000000009R
        Me.edFCPITS.mxReadOnly = False
        Me.edFCPITS.mxShowSeparador = True
        Me.edFCPITS.mxValue = 0R
        Me.edFCPITS.Name = "edFCPITS"
        Me.edFCPITS.Padding = New System.Windows.Forms.Padding(1)
        Me.edFCPITS.Size = New System.Drawing.Size(68, 22)
        Me.edFCPITS.TabIndex = 12
        '
        'edIPIITC
        '
        Me.edIPIITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edIPIITC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edIPIITC.Location = New System.Drawing.Point(144, 140)
        Me.edIPIITC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edIPIITC.mxAceitaNegativo = False
        Me.edIPIITC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edIPIITC.mxBorderColor = System.Drawing.Color.Empty
        Me.edIPIITC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edIPIITC.mxCampoObrigatorio = False
        Me.edIPIITC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao11.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao11.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao11.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao11.mxSimbolo = ""
        MxEditNumericBox_Exibicao11.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edIPIITC.mxExibicao = MxEditNumericBox_Exibicao11
        Me.edIPIITC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edIPIITC.mxMaxValue = 99.990000000000009R
        Me.edIPIITC.mxReadOnly = False
        Me.edIPIITC.mxShowSeparador = True
        Me.edIPIITC.mxValue = 0R
        Me.edIPIITC.Name = "edIPIITC"
        Me.edIPIITC.Padding = New System.Windows.Forms.Padding(1)
        Me.edIPIITC.Size = New System.Drawing.Size(68, 22)
        Me.edIPIITC.TabIndex = 5
        '
        'edDS2ITC
        '
        Me.edDS2ITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edDS2ITC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edDS2ITC.Location = New System.Drawing.Point(144, 90)
        Me.edDS2ITC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDS2ITC.mxAceitaNegativo = False
        Me.edDS2ITC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDS2ITC.mxBorderColor = System.Drawing.Color.Empty
        Me.edDS2ITC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDS2ITC.mxCampoObrigatorio = False
        Me.edDS2ITC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao12.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao12.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao12.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao12.mxSimbolo = ""
        MxEditNumericBox_Exibicao12.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edDS2ITC.mxExibicao = MxEditNumericBox_Exibicao12
        Me.edDS2ITC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDS2ITC.mxMaxValue = 99.990000000000009R
        Me.edDS2ITC.mxReadOnly = False
        Me.edDS2ITC.mxShowSeparador = True
        Me.edDS2ITC.mxValue = 0R
        Me.edDS2ITC.Name = "edDS2ITC"
        Me.edDS2ITC.Padding = New System.Windows.Forms.Padding(1)
        Me.edDS2ITC.Size = New System.Drawing.Size(69, 22)
        Me.edDS2ITC.TabIndex = 3
        '
        'lbVlrDesc1
        '
        Me.lbVlrDesc1.AutoSize = True
        Me.lbVlrDesc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbVlrDesc1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbVlrDesc1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVlrDesc1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbVlrDesc1.Location = New System.Drawing.Point(209, 41)
        Me.lbVlrDesc1.mxDestaque = False
        Me.lbVlrDesc1.mxObrigatorio = False
        Me.lbVlrDesc1.mxText = "= R$ 0,12311"
        Me.lbVlrDesc1.Name = "lbVlrDesc1"
        Me.lbVlrDesc1.Size = New System.Drawing.Size(74, 20)
        Me.lbVlrDesc1.TabIndex = 1454
        Me.lbVlrDesc1.Text = "= R$ 0,12311"
        '
        'lbFCPITS
        '
        Me.lbFCPITS.AutoSize = True
        Me.lbFCPITS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbFCPITS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbFCPITS.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbFCPITS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbFCPITS.Location = New System.Drawing.Point(429, 115)
        Me.lbFCPITS.mxDestaque = False
        Me.lbFCPITS.mxObrigatorio = False
        Me.lbFCPITS.mxText = "FCP :"
        Me.lbFCPITS.Name = "lbFCPITS"
        Me.lbFCPITS.Size = New System.Drawing.Size(31, 20)
        Me.lbFCPITS.TabIndex = 1462
        Me.lbFCPITS.Text = "FCP :"
        '
        'edMVAITS
        '
        Me.edMVAITS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edMVAITS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edMVAITS.Location = New System.Drawing.Point(731, 64)
        Me.edMVAITS.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMVAITS.mxAceitaNegativo = False
        Me.edMVAITS.mxBackColor = System.Drawing.SystemColors.Window
        Me.edMVAITS.mxBorderColor = System.Drawing.Color.Empty
        Me.edMVAITS.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMVAITS.mxCampoObrigatorio = False
        Me.edMVAITS.mxCasasDecimais = 3
        MxEditNumericBox_Exibicao13.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao13.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao13.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao13.mxSimbolo = ""
        MxEditNumericBox_Exibicao13.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edMVAITS.mxExibicao = MxEditNumericBox_Exibicao13
        Me.edMVAITS.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMVAITS.mxMaxValue = 999.99900000000002R
        Me.edMVAITS.mxReadOnly = False
        Me.edMVAITS.mxShowSeparador = True
        Me.edMVAITS.mxValue = 0R
        Me.edMVAITS.Name = "edMVAITS"
        Me.edMVAITS.Padding = New System.Windows.Forms.Padding(1)
        Me.edMVAITS.Size = New System.Drawing.Size(68, 22)
        Me.edMVAITS.TabIndex = 9
        '
        'lbPRCITC
        '
        Me.lbPRCITC.AutoSize = True
        Me.lbPRCITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbPRCITC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPRCITC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbPRCITC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbPRCITC.Location = New System.Drawing.Point(16, 16)
        Me.lbPRCITC.mxDestaque = False
        Me.lbPRCITC.mxObrigatorio = False
        Me.lbPRCITC.mxText = "Preço unitário  R$"
        Me.lbPRCITC.Name = "lbPRCITC"
        Me.lbPRCITC.Size = New System.Drawing.Size(105, 20)
        Me.lbPRCITC.TabIndex = 1444
        Me.lbPRCITC.Text = "Preço unitário  R$"
        '
        'lbSIPITS
        '
        Me.lbSIPITS.AutoSize = True
        Me.lbSIPITS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbSIPITS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSIPITS.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lbSIPITS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbSIPITS.Location = New System.Drawing.Point(16, 116)
        Me.lbSIPITS.mxDestaque = False
        Me.lbSIPITS.mxObrigatorio = False
        Me.lbSIPITS.mxText = "CST-IPI :"
        Me.lbSIPITS.Name = "lbSIPITS"
        Me.lbSIPITS.Size = New System.Drawing.Size(50, 20)
        Me.lbSIPITS.TabIndex = 1447
        Me.lbSIPITS.Text = "CST-IPI :"
        '
        'edISTITS
        '
        Me.edISTITS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edISTITS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edISTITS.Location = New System.Drawing.Point(731, 89)
        Me.edISTITS.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edISTITS.mxAceitaNegativo = False
        Me.edISTITS.mxBackColor = System.Drawing.SystemColors.Window
        Me.edISTITS.mxBorderColor = System.Drawing.Color.Empty
        Me.edISTITS.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edISTITS.mxCampoObrigatorio = False
        Me.edISTITS.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao14.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao14.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao14.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao14.mxSimbolo = ""
        MxEditNumericBox_Exibicao14.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edISTITS.mxExibicao = MxEditNumericBox_Exibicao14
        Me.edISTITS.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edISTITS.mxMaxValue = 99.990000000000009R
        Me.edISTITS.mxReadOnly = False
        Me.edISTITS.mxShowSeparador = True
        Me.edISTITS.mxValue = 0R
        Me.edISTITS.Name = "edISTITS"
        Me.edISTITS.Padding = New System.Windows.Forms.Padding(1)
        Me.edISTITS.Size = New System.Drawing.Size(68, 22)
        Me.edISTITS.TabIndex = 11
        '
        'lbRSTITS
        '
        Me.lbRSTITS.AutoSize = True
        Me.lbRSTITS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbRSTITS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbRSTITS.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbRSTITS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbRSTITS.Location = New System.Drawing.Point(429, 90)
        Me.lbRSTITS.mxDestaque = False
        Me.lbRSTITS.mxObrigatorio = False
        Me.lbRSTITS.mxText = "Redução ICMS-ST / ICMS-ST :"
        Me.lbRSTITS.Name = "lbRSTITS"
        Me.lbRSTITS.Size = New System.Drawing.Size(173, 20)
        Me.lbRSTITS.TabIndex = 1458
        Me.lbRSTITS.Text = "Redução ICMS-ST / ICMS-ST :"
        '
        'edDSCITC
        '
        Me.edDSCITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edDSCITC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edDSCITC.Location = New System.Drawing.Point(144, 40)
        Me.edDSCITC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDSCITC.mxAceitaNegativo = False
        Me.edDSCITC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDSCITC.mxBorderColor = System.Drawing.Color.Empty
        Me.edDSCITC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDSCITC.mxCampoObrigatorio = False
        Me.edDSCITC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao15.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao15.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao15.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao15.mxSimbolo = ""
        MxEditNumericBox_Exibicao15.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edDSCITC.mxExibicao = MxEditNumericBox_Exibicao15
        Me.edDSCITC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDSCITC.mxMaxValue = 99.990000000000009R
        Me.edDSCITC.mxReadOnly = False
        Me.edDSCITC.mxShowSeparador = True
        Me.edDSCITC.mxValue = 0R
        Me.edDSCITC.Name = "edDSCITC"
        Me.edDSCITC.Padding = New System.Windows.Forms.Padding(1)
        Me.edDSCITC.Size = New System.Drawing.Size(69, 22)
        Me.edDSCITC.TabIndex = 1
        '
        'edDS1ITC
        '
        Me.edDS1ITC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edDS1ITC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edDS1ITC.Location = New System.Drawing.Point(144, 65)
        Me.edDS1ITC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDS1ITC.mxAceitaNegativo = False
        Me.edDS1ITC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDS1ITC.mxBorderColor = System.Drawing.Color.Empty
        Me.edDS1ITC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDS1ITC.mxCampoObrigatorio = False
        Me.edDS1ITC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao16.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao16.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao16.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao16.mxSimbolo = ""
        MxEditNumericBox_Exibicao16.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edDS1ITC.mxExibicao = MxEditNumericBox_Exibicao16
        Me.edDS1ITC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDS1ITC.mxMaxValue = 99.990000000000009R
        Me.edDS1ITC.mxReadOnly = False
        Me.edDS1ITC.mxShowSeparador = True
        Me.edDS1ITC.mxValue = 0R
        Me.edDS1ITC.Name = "edDS1ITC"
        Me.edDS1ITC.Padding = New System.Windows.Forms.Padding(1)
        Me.edDS1ITC.Size = New System.Drawing.Size(69, 22)
        Me.edDS1ITC.TabIndex = 2
        '
        'edRSTITS
        '
        Me.edRSTITS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edRSTITS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edRSTITS.Location = New System.Drawing.Point(645, 89)
        Me.edRSTITS.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edRSTITS.mxAceitaNegativo = False
        Me.edRSTITS.mxBackColor = System.Drawing.SystemColors.Window
        Me.edRSTITS.mxBorderColor = System.Drawing.Color.Empty
        Me.edRSTITS.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edRSTITS.mxCampoObrigatorio = False
        Me.edRSTITS.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao17.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao17.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao17.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao17.mxSimbolo = ""
        MxEditNumericBox_Exibicao17.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edRSTITS.mxExibicao = MxEditNumericBox_Exibicao17
        Me.edRSTITS.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edRSTITS.mxMaxValue = 99.990000000000009R
        Me.edRSTITS.mxReadOnly = False
        Me.edRSTITS.mxShowSeparador = True
        Me.edRSTITS.mxValue = 0R
        Me.edRSTITS.Name = "edRSTITS"
        Me.edRSTITS.Padding = New System.Windows.Forms.Padding(1)
        Me.edRSTITS.Size = New System.Drawing.Size(68, 22)
        Me.edRSTITS.TabIndex = 10
        '
        'pnDiv2
        '
        Me.pnDiv2.BackColor = System.Drawing.Color.White
        Me.pnDiv2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnDiv2.Location = New System.Drawing.Point(0, 236)
        Me.pnDiv2.Name = "pnDiv2"
        Me.pnDiv2.Size = New System.Drawing.Size(900, 12)
        Me.pnDiv2.TabIndex = 1469
        '
        'pnDigitaVenda
        '
        Me.pnDigitaVenda.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnDigitaVenda.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnDigitaVenda.Controls.Add(Me.pnDados)
        Me.pnDigitaVenda.Controls.Add(Me.pnDiv1)
        Me.pnDigitaVenda.Controls.Add(Me.pnImagem)
        Me.pnDigitaVenda.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnDigitaVenda.Location = New System.Drawing.Point(0, 0)
        Me.pnDigitaVenda.Name = "pnDigitaVenda"
        Me.pnDigitaVenda.Size = New System.Drawing.Size(900, 236)
        Me.pnDigitaVenda.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnDigitaVenda.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnDigitaVenda.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.pnDigitaVenda.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnDigitaVenda.Style.GradientAngle = 360
        Me.pnDigitaVenda.TabIndex = 1466
        Me.pnDigitaVenda.TabStop = True
        Me.pnDigitaVenda.Tag = "976; 290"
        '
        'pnDados
        '
        Me.pnDados.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnDados.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnDados.Controls.Add(Me.lbPacote)
        Me.pnDados.Controls.Add(Me.lbGrupo)
        Me.pnDados.Controls.Add(Me.lbFabricante)
        Me.pnDados.Controls.Add(Me.MxLabelX4)
        Me.pnDados.Controls.Add(Me.MxLabelX3)
        Me.pnDados.Controls.Add(Me.MxLabelX2)
        Me.pnDados.Controls.Add(Me.edNOPITS)
        Me.pnDados.Controls.Add(Me.lbNOPITS)
        Me.pnDados.Controls.Add(Me.Line1)
        Me.pnDados.Controls.Add(Me.edBARLIS)
        Me.pnDados.Controls.Add(Me.lbBARLIS)
        Me.pnDados.Controls.Add(Me.lbCODLIS)
        Me.pnDados.Controls.Add(Me.edCODLIS)
        Me.pnDados.Controls.Add(Me.lbEMBLIS)
        Me.pnDados.Controls.Add(Me.edDESLIS)
        Me.pnDados.Controls.Add(Me.lnDiv3)
        Me.pnDados.Controls.Add(Me.lnDiv1)
        Me.pnDados.Controls.Add(Me.lb9DESITE)
        Me.pnDados.Controls.Add(Me.edPrecoComDesconto)
        Me.pnDados.Controls.Add(Me.edAuxFocus)
        Me.pnDados.Controls.Add(Me.edEMBLIS)
        Me.pnDados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDados.Location = New System.Drawing.Point(292, 0)
        Me.pnDados.Name = "pnDados"
        Me.pnDados.Size = New System.Drawing.Size(608, 236)
        Me.pnDados.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnDados.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnDados.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnDados.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.pnDados.Style.CornerDiameter = 4
        Me.pnDados.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnDados.Style.GradientAngle = 360
        Me.pnDados.TabIndex = 0
        Me.pnDados.Tag = "179; 199; 225"
        '
        'lbPacote
        '
        Me.lbPacote.AutoSize = True
        Me.lbPacote.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbPacote.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPacote.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.lbPacote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbPacote.Location = New System.Drawing.Point(434, 132)
        Me.lbPacote.mxDestaque = False
        Me.lbPacote.mxObrigatorio = False
        Me.lbPacote.mxText = "250,000"
        Me.lbPacote.Name = "lbPacote"
        Me.lbPacote.Size = New System.Drawing.Size(50, 21)
        Me.lbPacote.TabIndex = 1467
        Me.lbPacote.Tag = "1 x <font color=""#293e5b"">R$ 1,00</font> = R$ 1,00"
        Me.lbPacote.Text = "250,000"
        '
        'lbGrupo
        '
        '
        '
        '
        Me.lbGrupo.BackColor = System.Drawing.Color.Transparent
        Me.lbGrupo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbGrupo.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.lbGrupo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbGrupo.Location = New System.Drawing.Point(119, 132)
        Me.lbGrupo.mxDestaque = False
        Me.lbGrupo.mxObrigatorio = False
        Me.lbGrupo.mxText = "Grupo 0002"
        Me.lbGrupo.Name = "lbGrupo"
        Me.lbGrupo.Size = New System.Drawing.Size(186, 21)
        Me.lbGrupo.TabIndex = 1466
        Me.lbGrupo.Tag = "1 x <font color=""#293e5b"">R$ 1,00</font> = R$ 1,00"
        Me.lbGrupo.Text = "Grupo 0002"
        '
        'lbFabricante
        '
        '
        '
        '
        Me.lbFabricante.BackColor = System.Drawing.Color.Transparent
        Me.lbFabricante.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbFabricante.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.lbFabricante.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbFabricante.Location = New System.Drawing.Point(119, 106)
        Me.lbFabricante.mxDestaque = False
        Me.lbFabricante.mxObrigatorio = False
        Me.lbFabricante.mxText = "Valeo sistemas automotivos"
        Me.lbFabricante.Name = "lbFabricante"
        Me.lbFabricante.Size = New System.Drawing.Size(409, 21)
        Me.lbFabricante.TabIndex = 1465
        Me.lbFabricante.Tag = "1 x <font color=""#293e5b"">R$ 1,00</font> = R$ 1,00"
        Me.lbFabricante.Text = "Valeo sistemas automotivos"
        '
        'MxLabelX4
        '
        Me.MxLabelX4.AutoSize = True
        Me.MxLabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.MxLabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MxLabelX4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.MxLabelX4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.MxLabelX4.Location = New System.Drawing.Point(348, 133)
        Me.MxLabelX4.mxDestaque = False
        Me.MxLabelX4.mxObrigatorio = False
        Me.MxLabelX4.mxText = "Pacote :"
        Me.MxLabelX4.Name = "MxLabelX4"
        Me.MxLabelX4.Size = New System.Drawing.Size(48, 20)
        Me.MxLabelX4.TabIndex = 1462
        Me.MxLabelX4.Text = "Pacote :"
        '
        'MxLabelX3
        '
        Me.MxLabelX3.AutoSize = True
        Me.MxLabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.MxLabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MxLabelX3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.MxLabelX3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.MxLabelX3.Location = New System.Drawing.Point(16, 133)
        Me.MxLabelX3.mxDestaque = False
        Me.MxLabelX3.mxObrigatorio = False
        Me.MxLabelX3.mxText = "Grupo :"
        Me.MxLabelX3.Name = "MxLabelX3"
        Me.MxLabelX3.Size = New System.Drawing.Size(45, 20)
        Me.MxLabelX3.TabIndex = 1461
        Me.MxLabelX3.Text = "Grupo :"
        '
        'MxLabelX2
        '
        Me.MxLabelX2.AutoSize = True
        Me.MxLabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.MxLabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MxLabelX2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.MxLabelX2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.MxLabelX2.Location = New System.Drawing.Point(16, 107)
        Me.MxLabelX2.mxDestaque = False
        Me.MxLabelX2.mxObrigatorio = False
        Me.MxLabelX2.mxText = "Fabricante :"
        Me.MxLabelX2.Name = "MxLabelX2"
        Me.MxLabelX2.Size = New System.Drawing.Size(68, 20)
        Me.MxLabelX2.TabIndex = 1460
        Me.MxLabelX2.Text = "Fabricante :"
        '
        'edNOPITS
        '
        Me.edNOPITS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edNOPITS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edNOPITS.Location = New System.Drawing.Point(117, 159)
        Me.edNOPITS.mxBackColor = System.Drawing.SystemColors.Window
        Me.edNOPITS.mxCampoObrigatorio = False
        Me.edNOPITS.mxCampoRetornoLista = "CFINOPNAT"
        Me.edNOPITS.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edNOPITS.mxCodigoRelacionado = True
        Me.edNOPITS.mxDescricao = ""
        Me.edNOPITS.mxDescricaoAux = Nothing
        Me.edNOPITS.mxDescricaoBackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edNOPITS.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edNOPITS.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edNOPITS.mxDescricaoCampo = "CFIDESNAT"
        Me.edNOPITS.mxDescricaoColorScheme = CType(61, DevComponents.DotNetBar.eColorSchemePart)
        Me.edNOPITS.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edNOPITS.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edNOPITS.mxDescricaoVisible = True
        Me.edNOPITS.mxEditType = RenbeRel.mxEditCodigo.editType.etText
        Me.edNOPITS.mxForeColor = System.Drawing.SystemColors.ControlText
        Me.edNOPITS.mxIncluiMascara = False
        Me.edNOPITS.mxLenEdit = 70
        Me.edNOPITS.mxModuloRelacionado = "NAT"
        Me.edNOPITS.mxOrderLista = Nothing
        Me.edNOPITS.mxReadOnly = False
        Me.edNOPITS.mxSendTab = True
        Me.edNOPITS.mxShowBotaoLista = True
        Me.edNOPITS.mxShowBotaoMapa = False
        Me.edNOPITS.mxTipoMascara = RenbeRel.mxEditCodigo.tipoMascara.tmCFOP
        Me.edNOPITS.mxValue = " ."
        Me.edNOPITS.Name = "edNOPITS"
        Me.edNOPITS.Size = New System.Drawing.Size(362, 23)
        Me.edNOPITS.TabIndex = 0
        '
        'lbNOPITS
        '
        Me.lbNOPITS.AutoSize = True
        Me.lbNOPITS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        '
        '
        '
        Me.lbNOPITS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbNOPITS.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbNOPITS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbNOPITS.Location = New System.Drawing.Point(16, 159)
        Me.lbNOPITS.mxDestaque = False
        Me.lbNOPITS.mxObrigatorio = False
        Me.lbNOPITS.mxText = "CFOP :"
        Me.lbNOPITS.Name = "lbNOPITS"
        Me.lbNOPITS.Size = New System.Drawing.Size(41, 20)
        Me.lbNOPITS.TabIndex = 1445
        Me.lbNOPITS.Text = "CFOP :"
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Line1.Location = New System.Drawing.Point(14, 33)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(578, 10)
        Me.Line1.TabIndex = 1457
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'edBARLIS
        '
        Me.edBARLIS.AutoSize = True
        Me.edBARLIS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.edBARLIS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.edBARLIS.Font = New System.Drawing.Font("Segoe UI Semibold", 10.5!)
        Me.edBARLIS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.edBARLIS.Location = New System.Drawing.Point(276, 47)
        Me.edBARLIS.mxDestaque = False
        Me.edBARLIS.mxObrigatorio = False
        Me.edBARLIS.mxText = "BARLIS"
        Me.edBARLIS.Name = "edBARLIS"
        Me.edBARLIS.Size = New System.Drawing.Size(48, 21)
        Me.edBARLIS.TabIndex = 1433
        Me.edBARLIS.Text = "BARLIS"
        '
        'lbBARLIS
        '
        Me.lbBARLIS.AutoSize = True
        Me.lbBARLIS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbBARLIS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbBARLIS.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lbBARLIS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbBARLIS.Location = New System.Drawing.Point(193, 48)
        Me.lbBARLIS.mxDestaque = False
        Me.lbBARLIS.mxObrigatorio = False
        Me.lbBARLIS.mxText = "EAN/GTIN :"
        Me.lbBARLIS.Name = "lbBARLIS"
        Me.lbBARLIS.Size = New System.Drawing.Size(68, 20)
        Me.lbBARLIS.TabIndex = 1432
        Me.lbBARLIS.Text = "EAN/GTIN :"
        '
        'lbCODLIS
        '
        Me.lbCODLIS.AutoSize = True
        Me.lbCODLIS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbCODLIS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCODLIS.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lbCODLIS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbCODLIS.Location = New System.Drawing.Point(16, 48)
        Me.lbCODLIS.mxDestaque = False
        Me.lbCODLIS.mxObrigatorio = False
        Me.lbCODLIS.mxText = "SKU :"
        Me.lbCODLIS.Name = "lbCODLIS"
        Me.lbCODLIS.Size = New System.Drawing.Size(32, 20)
        Me.lbCODLIS.TabIndex = 1403
        Me.lbCODLIS.Text = "SKU :"
        '
        'edCODLIS
        '
        Me.edCODLIS.AutoSize = True
        Me.edCODLIS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.edCODLIS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.edCODLIS.Font = New System.Drawing.Font("Segoe UI Semibold", 10.5!)
        Me.edCODLIS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.edCODLIS.Location = New System.Drawing.Point(63, 47)
        Me.edCODLIS.mxDestaque = False
        Me.edCODLIS.mxObrigatorio = False
        Me.edCODLIS.mxText = "CODLIS"
        Me.edCODLIS.Name = "edCODLIS"
        Me.edCODLIS.Size = New System.Drawing.Size(50, 21)
        Me.edCODLIS.TabIndex = 1406
        Me.edCODLIS.Text = "CODLIS"
        '
        'lbEMBLIS
        '
        Me.lbEMBLIS.AutoSize = True
        Me.lbEMBLIS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbEMBLIS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbEMBLIS.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lbEMBLIS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbEMBLIS.Location = New System.Drawing.Point(16, 71)
        Me.lbEMBLIS.mxDestaque = False
        Me.lbEMBLIS.mxObrigatorio = False
        Me.lbEMBLIS.mxText = "Embalagem :"
        Me.lbEMBLIS.Name = "lbEMBLIS"
        Me.lbEMBLIS.Size = New System.Drawing.Size(76, 20)
        Me.lbEMBLIS.TabIndex = 1423
        Me.lbEMBLIS.Text = "Embalagem :"
        '
        'edDESLIS
        '
        Me.edDESLIS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDESLIS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.edDESLIS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.edDESLIS.Font = New System.Drawing.Font("Segoe UI", 14.75!, System.Drawing.FontStyle.Bold)
        Me.edDESLIS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.edDESLIS.Location = New System.Drawing.Point(14, 2)
        Me.edDESLIS.Margin = New System.Windows.Forms.Padding(0)
        Me.edDESLIS.mxDestaque = False
        Me.edDESLIS.mxObrigatorio = False
        Me.edDESLIS.mxText = "PRODUTO"
        Me.edDESLIS.Name = "edDESLIS"
        Me.edDESLIS.Size = New System.Drawing.Size(584, 36)
        Me.edDESLIS.TabIndex = 1404
        Me.edDESLIS.Tag = "15; 3"
        Me.edDESLIS.Text = "PRODUTO"
        Me.edDESLIS.WordWrap = True
        '
        'lnDiv3
        '
        Me.lnDiv3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnDiv3.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.lnDiv3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.lnDiv3.Location = New System.Drawing.Point(14, 188)
        Me.lnDiv3.Name = "lnDiv3"
        Me.lnDiv3.Size = New System.Drawing.Size(578, 10)
        Me.lnDiv3.TabIndex = 1430
        Me.lnDiv3.TabStop = False
        Me.lnDiv3.Text = "Line1"
        '
        'lnDiv1
        '
        Me.lnDiv1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnDiv1.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.lnDiv1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.lnDiv1.Location = New System.Drawing.Point(14, 96)
        Me.lnDiv1.Name = "lnDiv1"
        Me.lnDiv1.Size = New System.Drawing.Size(578, 10)
        Me.lnDiv1.TabIndex = 1427
        Me.lnDiv1.TabStop = False
        Me.lnDiv1.Text = "Line1"
        '
        'lb9DESITE
        '
        Me.lb9DESITE.AutoSize = True
        Me.lb9DESITE.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lb9DESITE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lb9DESITE.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lb9DESITE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lb9DESITE.Location = New System.Drawing.Point(16, 13)
        Me.lb9DESITE.mxDestaque = False
        Me.lb9DESITE.mxObrigatorio = False
        Me.lb9DESITE.mxText = "Produto :"
        Me.lb9DESITE.Name = "lb9DESITE"
        Me.lb9DESITE.Size = New System.Drawing.Size(57, 20)
        Me.lb9DESITE.TabIndex = 1422
        Me.lb9DESITE.Text = "Produto :"
        '
        'edPrecoComDesconto
        '
        Me.edPrecoComDesconto.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.edPrecoComDesconto.BackColor = System.Drawing.Color.White
        Me.edPrecoComDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edPrecoComDesconto.Location = New System.Drawing.Point(746, 7)
        Me.edPrecoComDesconto.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edPrecoComDesconto.mxAceitaNegativo = False
        Me.edPrecoComDesconto.mxBackColor = System.Drawing.Color.WhiteSmoke
        Me.edPrecoComDesconto.mxBorderColor = System.Drawing.Color.Empty
        Me.edPrecoComDesconto.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edPrecoComDesconto.mxCampoObrigatorio = False
        Me.edPrecoComDesconto.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao18.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao18.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao18.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao18.mxSimbolo = ""
        MxEditNumericBox_Exibicao18.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edPrecoComDesconto.mxExibicao = MxEditNumericBox_Exibicao18
        Me.edPrecoComDesconto.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edPrecoComDesconto.mxMaxValue = 999999999999.0R
        Me.edPrecoComDesconto.mxReadOnly = True
        Me.edPrecoComDesconto.mxShowSeparador = True
        Me.edPrecoComDesconto.mxValue = 0R
        Me.edPrecoComDesconto.Name = "edPrecoComDesconto"
        Me.edPrecoComDesconto.Padding = New System.Windows.Forms.Padding(1)
        Me.edPrecoComDesconto.Size = New System.Drawing.Size(80, 22)
        Me.edPrecoComDesconto.TabIndex = 1415
        Me.edPrecoComDesconto.TabStop = False
        Me.edPrecoComDesconto.Visible = False
        '
        'edAuxFocus
        '
        Me.edAuxFocus.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edAuxFocus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.edAuxFocus.CausesValidation = False
        Me.edAuxFocus.Font = New System.Drawing.Font("Microsoft Sans Serif", 2.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edAuxFocus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.edAuxFocus.Location = New System.Drawing.Point(658, 77)
        Me.edAuxFocus.MaxLength = 1
        Me.edAuxFocus.Name = "edAuxFocus"
        Me.edAuxFocus.ShortcutsEnabled = False
        Me.edAuxFocus.Size = New System.Drawing.Size(10, 4)
        Me.edAuxFocus.TabIndex = 1429
        Me.edAuxFocus.TabStop = False
        Me.edAuxFocus.WordWrap = False
        '
        'edEMBLIS
        '
        Me.edEMBLIS.AutoSize = True
        Me.edEMBLIS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.edEMBLIS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.edEMBLIS.Font = New System.Drawing.Font("Segoe UI Semibold", 10.5!)
        Me.edEMBLIS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.edEMBLIS.Location = New System.Drawing.Point(118, 71)
        Me.edEMBLIS.mxDestaque = False
        Me.edEMBLIS.mxObrigatorio = False
        Me.edEMBLIS.mxText = "EMBLIS"
        Me.edEMBLIS.Name = "edEMBLIS"
        Me.edEMBLIS.Size = New System.Drawing.Size(50, 21)
        Me.edEMBLIS.TabIndex = 1405
        Me.edEMBLIS.Text = "EMBLIS"
        '
        'pnDiv1
        '
        Me.pnDiv1.BackColor = System.Drawing.Color.White
        Me.pnDiv1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnDiv1.Location = New System.Drawing.Point(280, 0)
        Me.pnDiv1.Name = "pnDiv1"
        Me.pnDiv1.Size = New System.Drawing.Size(12, 236)
        Me.pnDiv1.TabIndex = 1460
        '
        'pnImagem
        '
        Me.pnImagem.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnImagem.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnImagem.Controls.Add(Me.pnPromocao)
        Me.pnImagem.Controls.Add(Me.imProduto)
        Me.pnImagem.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnImagem.Location = New System.Drawing.Point(0, 0)
        Me.pnImagem.Name = "pnImagem"
        Me.pnImagem.Padding = New System.Windows.Forms.Padding(1)
        Me.pnImagem.Size = New System.Drawing.Size(280, 236)
        Me.pnImagem.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnImagem.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnImagem.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnImagem.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnImagem.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.pnImagem.Style.CornerDiameter = 4
        Me.pnImagem.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnImagem.Style.GradientAngle = 360
        Me.pnImagem.TabIndex = 1432
        Me.pnImagem.Tag = "236; 243; 249"
        '
        'pnPromocao
        '
        Me.pnPromocao.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnPromocao.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnPromocao.Controls.Add(Me.pbPromocao)
        Me.pnPromocao.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnPromocao.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.pnPromocao.Location = New System.Drawing.Point(1, 1)
        Me.pnPromocao.Name = "pnPromocao"
        Me.pnPromocao.Size = New System.Drawing.Size(278, 40)
        Me.pnPromocao.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnPromocao.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnPromocao.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnPromocao.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.MiddleCenter
        Me.pnPromocao.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnPromocao.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnPromocao.Style.GradientAngle = 90
        Me.pnPromocao.Style.MarginLeft = 24
        Me.pnPromocao.TabIndex = 1399
        Me.pnPromocao.Text = "PRODUTO EM PROMOÇÃO"
        Me.pnPromocao.Visible = False
        '
        'pbPromocao
        '
        Me.pbPromocao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbPromocao.Image = My.Resources.Resources.imPromocao
        Me.pbPromocao.Location = New System.Drawing.Point(29, 6)
        Me.pbPromocao.Name = "pbPromocao"
        Me.pbPromocao.Size = New System.Drawing.Size(28, 28)
        Me.pbPromocao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbPromocao.TabIndex = 1452
        Me.pbPromocao.TabStop = False
        '
        'imProduto
        '
        Me.imProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imProduto.BackColor = System.Drawing.Color.Transparent
        Me.imProduto.Location = New System.Drawing.Point(1, 1)
        Me.imProduto.mxGetPalavraChave = False
        Me.imProduto.mxImagem = Nothing
        Me.imProduto.mxMaximoImagens = 1
        Me.imProduto.mxObservacoes = ""
        Me.imProduto.mxPermiteAmpliar = True
        Me.imProduto.mxReadOnly = False
        Me.imProduto.mxShowBotoes = False
        Me.imProduto.mxShowObservacoes = False
        Me.imProduto.mxWEB = False
        Me.imProduto.Name = "imProduto"
        Me.imProduto.Size = New System.Drawing.Size(278, 234)
        Me.imProduto.TabIndex = 1398
        Me.imProduto.TabStop = False
        '
        'csComComprasItem2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(916, 579)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlBotoes)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "csComComprasItem2"
        Me.Padding = New System.Windows.Forms.Padding(8)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "csComComprasItem2"
        Me.pnlBotoes.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.pnPrecoCusto.ResumeLayout(False)
        Me.pnPrecoCusto.PerformLayout()
        Me.pnDigitaVenda.ResumeLayout(False)
        Me.pnDados.ResumeLayout(False)
        Me.pnDados.PerformLayout()
        Me.pnImagem.ResumeLayout(False)
        Me.pnPromocao.ResumeLayout(False)
        Me.pnPromocao.PerformLayout()
        CType(Me.pbPromocao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
