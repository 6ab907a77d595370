Partial Class csComAnalisarSugestoesGiro
    Inherits RenbeRel.csPadrao

    'This method is required by the Windows Form Designer.
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim MxEditNumericBox_Exibicao1 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao2 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao3 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao4 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(csComAnalisarSugestoesGiro))
        Me.liItens = New RenbeRel.mxListaItens()
        Me.epParametrizacao = New DevComponents.DotNetBar.ExpandablePanel()
        Me.imgLateral = New System.Windows.Forms.PictureBox()
        Me.edTESSGC = New RenbeRel.mxEditCodigo()
        Me.lbLJFSGC = New RenbeRel.mxLabelX()
        Me.lbTESSGC = New RenbeRel.mxLabelX()
        Me.edCFFSGC = New RenbeRel.mxEditNumericBox2()
        Me.edCFISGC = New RenbeRel.mxEditNumericBox2()
        Me.lbCFFSGC = New RenbeRel.mxLabelX()
        Me.lbCFISGC = New RenbeRel.mxLabelX()
        Me.edLJFSGC = New RenbeRel.mxEditNumericBox2()
        Me.edLJISGC = New RenbeRel.mxEditNumericBox2()
        Me.edGRFSGC = New RenbeRel.mxEditTextBox()
        Me.edGRISGC = New RenbeRel.mxEditTextBox()
        Me.lbGRFSGC = New RenbeRel.mxLabelX()
        Me.lbPRFSGC = New RenbeRel.mxLabelX()
        Me.edPRFSGC = New RenbeRel.mxEditTextBox()
        Me.edPRISGC = New RenbeRel.mxEditTextBox()
        Me.lbGRISGC = New RenbeRel.mxLabelX()
        Me.lbPRISGC = New RenbeRel.mxLabelX()
        Me.lbLJISGC = New RenbeRel.mxLabelX()
        Me.epDetalhes = New DevComponents.DotNetBar.ExpandablePanel()
        Me.lnTotaisTop = New DevComponents.DotNetBar.Controls.Line()
        Me.tlpTotais1 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnEstoqueRede = New DevComponents.DotNetBar.PanelEx()
        Me.lbEstoqueRede = New RenbeRel.mxLabelX()
        Me.lbTitEstoqueRede = New RenbeRel.mxLabelX()
        Me.pnProduto = New DevComponents.DotNetBar.PanelEx()
        Me.lbProduto = New RenbeRel.mxLabelX()
        Me.lbTitProduto = New RenbeRel.mxLabelX()
        Me.pnSaldoRede = New DevComponents.DotNetBar.PanelEx()
        Me.lbSaldoRede = New RenbeRel.mxLabelX()
        Me.lbTitSaldoRede = New RenbeRel.mxLabelX()
        Me.pnReposicaoRede = New DevComponents.DotNetBar.PanelEx()
        Me.lbReposicaoRede = New RenbeRel.mxLabelX()
        Me.lbTitReposicaoRede = New RenbeRel.mxLabelX()
        Me.spDivisorHor = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.pnTransferencias = New System.Windows.Forms.Panel()
        Me.lbTransferencias = New RenbeRel.mxLabelX()
        Me.lbPedidosCompra = New RenbeRel.mxLabelX()
        Me.grESG = New RenbeRel.mxListaItens()
        Me.spDivisorVer = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.grEstoqueRede = New RenbeRel.mxListaItens()
        Me.epTotalizadores = New DevComponents.DotNetBar.ExpandablePanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnLitragem = New DevComponents.DotNetBar.PanelEx()
        Me.edLitragem = New RenbeRel.mxLabelX()
        Me.pnPesoLiq = New DevComponents.DotNetBar.PanelEx()
        Me.edPesoLiq = New RenbeRel.mxLabelX()
        Me.pnPesoBru = New DevComponents.DotNetBar.PanelEx()
        Me.edPesoBru = New RenbeRel.mxLabelX()
        Me.pnTotItens = New DevComponents.DotNetBar.PanelEx()
        Me.edTotItens = New RenbeRel.mxLabelX()
        Me.epDadosPedido = New DevComponents.DotNetBar.ExpandablePanel()
        Me.lbDIESGC = New RenbeRel.mxLabelX()
        Me.edDICSGC = New RenbeRel.mxEditTextBox()
        Me.edDIBSGC = New RenbeRel.mxEditTextBox()
        Me.edDIASGC = New RenbeRel.mxEditTextBox()
        Me.edDTBSGC = New RenbeRel.mxEditDateTime()
        Me.lbDIPSGC = New RenbeRel.mxLabelX()
        Me.edDIPSGC = New RenbeRel.mxEditNumericBox2()
        Me.lbDTBSGC = New RenbeRel.mxLabelX()
        Me.edDIESGC = New RenbeRel.mxEditNumericBox2()
        Me.edCCGSGC = New RenbeRel.mxEditSimNao()
        Me.lbCLASGC = New RenbeRel.mxLabelX()
        Me.lbCCGSGC = New RenbeRel.mxLabelX()
        Me.edCLASGC = New RenbeRel.mxEditSimNao()
        Me.edVFRSGC = New RenbeRel.mxEditSimNao()
        Me.edNLJSGC = New RenbeRel.mxEditCodigo()
        Me.lbNLJSGC = New RenbeRel.mxLabelX()
        Me.lbFCASGC = New RenbeRel.mxLabelX()
        Me.edFCASGC = New RenbeRel.mxEditComboBox()
        Me.lbSITEST = New RenbeRel.mxLabelX()
        Me.edSITEST = New RenbeRel.mxEditComboBox()
        Me.lbDICSGC = New RenbeRel.mxLabelX()
        Me.lbDIBSGC = New RenbeRel.mxLabelX()
        Me.lbIDIASGC = New RenbeRel.mxLabelX()
        Me.lbVFRSGC = New RenbeRel.mxLabelX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnFundoTitulo = New DevComponents.DotNetBar.PanelEx()
        Me.ExpandablePanel4 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.pnDadosDivisor2 = New DevComponents.DotNetBar.PanelEx()
        Me.ExpandablePanel3 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.pnDadosDivisor1 = New DevComponents.DotNetBar.PanelEx()
        Me.ExpandablePanel5 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.btProcessar = New DevComponents.DotNetBar.ButtonX()
        Me.btImp = New DevComponents.DotNetBar.ButtonX()
        Me.Div1 = New System.Windows.Forms.Panel()
        Me.Div2 = New System.Windows.Forms.Panel()
        Me.epProcTransf = New DevComponents.DotNetBar.ExpandablePanel()
        Me.edOB3TRF = New RenbeRel.mxEditTextBox()
        Me.edOB2TRF = New RenbeRel.mxEditTextBox()
        Me.edOB1TRF = New RenbeRel.mxEditTextBox()
        Me.gbOrigem = New System.Windows.Forms.GroupBox()
        Me.edLISTRF = New RenbeRel.mxEditCodigo()
        Me.lbLISTRF = New RenbeRel.mxLabelX()
        Me.lbREPTRF = New RenbeRel.mxLabelX()
        Me.edREPTRF = New RenbeRel.mxEditCodigo()
        Me.lbLOJTRF = New RenbeRel.mxLabelX()
        Me.edLOJTRF = New RenbeRel.mxEditCodigo()
        Me.gbDestino = New System.Windows.Forms.GroupBox()
        Me.lbNLJTRF = New RenbeRel.mxLabelX()
        Me.edNLJTRF = New RenbeRel.mxEditCodigo()
        Me.edSeta1 = New System.Windows.Forms.PictureBox()
        Me.edSeta2 = New System.Windows.Forms.PictureBox()
        Me.TabSugestao = New DevComponents.DotNetBar.TabControl()
        Me.TabItens = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabDetalhes = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnIdentificacao = New DevComponents.DotNetBar.PanelEx()
        Me.pnTipoSugestao = New DevComponents.DotNetBar.PanelEx()
        Me.lbTitCliente = New RenbeRel.mxLabelX()
        Me.pnDIESGC = New DevComponents.DotNetBar.PanelEx()
        Me.MxEditCheckBox1 = New RenbeRel.mxEditCheckBox()
        Me.pnDATSGC = New DevComponents.DotNetBar.PanelEx()
        Me.lbTitDATSGC = New RenbeRel.mxLabelX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.btExibeMenos = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.btExibeTudo = New DevComponents.DotNetBar.ButtonX()
        Me.pnAgrupaItens = New DevComponents.DotNetBar.PanelEx()
        Me.btAgrupaItens = New DevComponents.DotNetBar.ButtonX()
        Me.pnEstMinimo = New DevComponents.DotNetBar.PanelEx()
        Me.btEstMinimo = New DevComponents.DotNetBar.ButtonX()
        Me.pnIncluirItem = New DevComponents.DotNetBar.PanelEx()
        Me.btIncluirItem = New DevComponents.DotNetBar.ButtonX()
        Me.pnZeraEstoque = New DevComponents.DotNetBar.PanelEx()
        Me.btZeraEstoque = New DevComponents.DotNetBar.ButtonX()
        Me.pnAlteraFor = New DevComponents.DotNetBar.PanelEx()
        Me.btAlteraFor = New DevComponents.DotNetBar.ButtonX()
        Me.pnParametros = New DevComponents.DotNetBar.PanelEx()
        Me.btParametriza = New DevComponents.DotNetBar.ButtonX()
        Me.lbTipoSugestao = New RenbeRel.mxLabelX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.btExcel = New DevComponents.DotNetBar.ButtonX()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.NavigationPanePanel1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.NavigationPanePanel5.SuspendLayout()
        Me.csPadraoNavigationPane1.SuspendLayout()
        Me.pnlDados1.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        CType(Me.grPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPadraoOpcoesCad.SuspendLayout()
        Me.csPadraoPainelGrid.SuspendLayout()
        Me.PanelEx13.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.csPadraoOpcoesGrid.SuspendLayout()
        Me.epParametrizacao.SuspendLayout()
        CType(Me.imgLateral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.epDetalhes.SuspendLayout()
        Me.tlpTotais1.SuspendLayout()
        Me.pnEstoqueRede.SuspendLayout()
        Me.pnProduto.SuspendLayout()
        Me.pnSaldoRede.SuspendLayout()
        Me.pnReposicaoRede.SuspendLayout()
        Me.pnTransferencias.SuspendLayout()
        Me.epTotalizadores.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnLitragem.SuspendLayout()
        Me.pnPesoLiq.SuspendLayout()
        Me.pnPesoBru.SuspendLayout()
        Me.pnTotItens.SuspendLayout()
        Me.epDadosPedido.SuspendLayout()
        Me.epProcTransf.SuspendLayout()
        Me.gbOrigem.SuspendLayout()
        Me.gbDestino.SuspendLayout()
        CType(Me.edSeta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSeta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabSugestao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSugestao.SuspendLayout()
        Me.TabItens.SuspendLayout()
        Me.TabDetalhes.SuspendLayout()
        Me.pnIdentificacao.SuspendLayout()
        Me.pnTipoSugestao.SuspendLayout()
        Me.pnDIESGC.SuspendLayout()
        Me.pnDATSGC.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.pnAgrupaItens.SuspendLayout()
        Me.pnEstMinimo.SuspendLayout()
        Me.pnIncluirItem.SuspendLayout()
        Me.pnZeraEstoque.SuspendLayout()
        Me.pnAlteraFor.SuspendLayout()
        Me.pnParametros.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.ColorScheme.TabBorder = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControl1.SelectedTabIndex = 1
        Me.TabControl1.Size = New System.Drawing.Size(1176, 734)
        Me.TabControl1.TabStop = False
        Me.TabControl1.Controls.SetChildIndex(Me.TabControlPanel1, 0)
        Me.TabControl1.Controls.SetChildIndex(Me.TabControlPanel2, 0)
        '
        'btConfirmar
        '
        Me.btConfirmar.TabStop = False
        '
        'NavigationPanePanel1
        '
        Me.NavigationPanePanel1.Controls.Add(Me.btExcel)
        Me.NavigationPanePanel1.Controls.Add(Me.btProcessar)
        Me.NavigationPanePanel1.Location = New System.Drawing.Point(0, 27)
        Me.NavigationPanePanel1.Size = New System.Drawing.Size(215, 542)
        Me.NavigationPanePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.NavigationPanePanel1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.NavigationPanePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.NavigationPanePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel1.Style.GradientAngle = 90
        Me.NavigationPanePanel1.StyleMouseDown.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel1.StyleMouseDown.BackColor1.Color = System.Drawing.Color.White
        Me.NavigationPanePanel1.StyleMouseDown.BackColor2.Color = System.Drawing.Color.White
        Me.NavigationPanePanel1.StyleMouseDown.BorderColor.Color = System.Drawing.Color.White
        Me.NavigationPanePanel1.StyleMouseDown.ForeColor.Color = System.Drawing.Color.White
        Me.NavigationPanePanel1.StyleMouseOver.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel1.StyleMouseOver.BackColor1.Color = System.Drawing.Color.White
        Me.NavigationPanePanel1.StyleMouseOver.BackColor2.Color = System.Drawing.Color.White
        Me.NavigationPanePanel1.StyleMouseOver.BorderColor.Color = System.Drawing.Color.White
        Me.NavigationPanePanel1.StyleMouseOver.ForeColor.Color = System.Drawing.Color.White
        Me.NavigationPanePanel1.Controls.SetChildIndex(Me.btProcessar, 0)
        Me.NavigationPanePanel1.Controls.SetChildIndex(Me.btExcel, 0)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Size = New System.Drawing.Size(1176, 706)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Top Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Left), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.BorderWidth = 0
        Me.TabControlPanel1.Style.CornerDiameter = 0
        Me.TabControlPanel1.Style.GradientAngle = 90
        '
        'NavigationPanePanel5
        '
        Me.NavigationPanePanel5.Controls.Add(Me.btImp)
        Me.NavigationPanePanel5.Location = New System.Drawing.Point(0, 27)
        Me.NavigationPanePanel5.Size = New System.Drawing.Size(215, 542)
        Me.NavigationPanePanel5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.NavigationPanePanel5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.NavigationPanePanel5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarFormDockedBorder
        Me.NavigationPanePanel5.Style.GradientAngle = 90
        Me.NavigationPanePanel5.StyleMouseDown.BackColor1.Color = System.Drawing.Color.White
        Me.NavigationPanePanel5.StyleMouseDown.BackColor2.Color = System.Drawing.Color.White
        Me.NavigationPanePanel5.StyleMouseOver.BackColor1.Color = System.Drawing.Color.White
        Me.NavigationPanePanel5.StyleMouseOver.BackColor2.Color = System.Drawing.Color.White
        '
        'csPadraoNavigationPane1
        '
        Me.csPadraoNavigationPane1.Size = New System.Drawing.Size(215, 690)
        '
        '
        '
        Me.csPadraoNavigationPane1.TitlePanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.csPadraoNavigationPane1.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.csPadraoNavigationPane1.TitlePanel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.csPadraoNavigationPane1.TitlePanel.Location = New System.Drawing.Point(0, 0)
        Me.csPadraoNavigationPane1.TitlePanel.Margin = New System.Windows.Forms.Padding(0)
        Me.csPadraoNavigationPane1.TitlePanel.Name = "panelTitle"
        Me.csPadraoNavigationPane1.TitlePanel.Size = New System.Drawing.Size(215, 27)
        Me.csPadraoNavigationPane1.TitlePanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.csPadraoNavigationPane1.TitlePanel.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.csPadraoNavigationPane1.TitlePanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.csPadraoNavigationPane1.TitlePanel.Style.BorderSide = CType((DevComponents.DotNetBar.eBorderSide.Top Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.csPadraoNavigationPane1.TitlePanel.Style.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.csPadraoNavigationPane1.TitlePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.csPadraoNavigationPane1.TitlePanel.Style.GradientAngle = 90
        Me.csPadraoNavigationPane1.TitlePanel.Style.MarginLeft = 4
        Me.csPadraoNavigationPane1.TitlePanel.TabIndex = 0
        Me.csPadraoNavigationPane1.TitlePanel.Text = " OPÇÕES"
        Me.csPadraoNavigationPane1.Controls.SetChildIndex(Me.NavigationPanelFiltros, 0)
        Me.csPadraoNavigationPane1.Controls.SetChildIndex(Me.NavigationPanePanel5, 0)
        Me.csPadraoNavigationPane1.Controls.SetChildIndex(Me.NavigationPanePanel1, 0)
        '
        'pnlDados1
        '
        Me.pnlDados1.Controls.Add(Me.TabSugestao)
        Me.pnlDados1.Controls.Add(Me.spDivisorHor)
        Me.pnlDados1.Controls.Add(Me.pnTransferencias)
        Me.pnlDados1.Controls.Add(Me.pnIdentificacao)
        Me.pnlDados1.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlDados1.Size = New System.Drawing.Size(1160, 650)
        Me.pnlDados1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlDados1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlDados1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlDados1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.pnlDados1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlDados1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnlDados1.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.pnlDados1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlDados1.Style.GradientAngle = 90
        '
        'PanelEx8
        '
        Me.PanelEx8.Controls.Add(Me.lbTipoSugestao)
        Me.PanelEx8.Size = New System.Drawing.Size(1160, 690)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.Controls.SetChildIndex(Me.pnlDados1, 0)
        Me.PanelEx8.Controls.SetChildIndex(Me.lbTipoSugestao, 0)
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Size = New System.Drawing.Size(1176, 706)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Top Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Left), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.BorderWidth = 0
        Me.TabControlPanel2.Style.CornerDiameter = 0
        Me.TabControlPanel2.Style.GradientAngle = 90
        '
        'btCancelar
        '
        Me.btCancelar.TabStop = False
        '
        'PanelEx5
        '
        Me.PanelEx5.Location = New System.Drawing.Point(271, 8)
        Me.PanelEx5.Size = New System.Drawing.Size(897, 331)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.PanelEx5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Top Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Left), DevComponents.DotNetBar.eBorderSide)
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx5.Style.GradientAngle = 90
        '
        'grPrincipal
        '
        Me.grPrincipal.GridColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.grPrincipal.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grPrincipal.RowTemplate.Height = 24
        Me.grPrincipal.Size = New System.Drawing.Size(881, 166)
        '
        'btRegIncluir
        '
        Me.btRegIncluir.Enabled = False
        '
        'btRegExcluir
        '
        Me.btRegExcluir.Location = New System.Drawing.Point(212, 4)
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.Location = New System.Drawing.Point(271, 349)
        Me.ExpandablePanel2.Size = New System.Drawing.Size(897, 26)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarFormDockedBorder
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ExpandablePanel2.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel2.TitleStyle.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.ExpandablePanel2.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 11.4!)
        Me.ExpandablePanel2.TitleStyle.ForeColor.Color = System.Drawing.Color.White
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleStyle.MarginLeft = 5
        '
        'pnlOpcoesLivre
        '
        Me.pnlOpcoesLivre.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlOpcoesLivre.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.pnlOpcoesLivre.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlOpcoesLivre.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnlOpcoesLivre.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.pnlOpcoesLivre.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlOpcoesLivre.Style.GradientAngle = 90
        '
        'NavigationPanelFiltros
        '
        Me.NavigationPanelFiltros.Location = New System.Drawing.Point(0, 27)
        Me.NavigationPanelFiltros.Size = New System.Drawing.Size(215, 542)
        Me.NavigationPanelFiltros.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanelFiltros.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanelFiltros.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.NavigationPanelFiltros.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarFormDockedBorder
        Me.NavigationPanelFiltros.Style.GradientAngle = 90
        Me.NavigationPanelFiltros.StyleMouseDown.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.NavigationPanelFiltros.StyleMouseOver.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        '
        'pnlRegOpcoesLivre
        '
        Me.pnlRegOpcoesLivre.Location = New System.Drawing.Point(460, 0)
        Me.pnlRegOpcoesLivre.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRegOpcoesLivre.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlRegOpcoesLivre.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlRegOpcoesLivre.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnlRegOpcoesLivre.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.pnlRegOpcoesLivre.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarFormDockedBorder
        Me.pnlRegOpcoesLivre.Style.GradientAngle = 90
        '
        'btRegOpcoes
        '
        Me.btRegOpcoes.TabStop = False
        Me.btRegOpcoes.Visible = True
        '
        'pnAuxiliar
        '
        Me.pnAuxiliar.Location = New System.Drawing.Point(223, 8)
        Me.pnAuxiliar.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnAuxiliar.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnAuxiliar.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnAuxiliar.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnAuxiliar.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnAuxiliar.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnAuxiliar.Style.GradientAngle = 90
        '
        'pnPadraoOpcoesCad
        '
        Me.pnPadraoOpcoesCad.Location = New System.Drawing.Point(478, 0)
        Me.pnPadraoOpcoesCad.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnPadraoOpcoesCad.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnPadraoOpcoesCad.Style.Font = New System.Drawing.Font("Segoe UI", 9.25!)
        Me.pnPadraoOpcoesCad.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnPadraoOpcoesCad.Style.GradientAngle = 90
        '
        'csPadraoPainelGrid
        '
        Me.csPadraoPainelGrid.Size = New System.Drawing.Size(897, 176)
        Me.csPadraoPainelGrid.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.csPadraoPainelGrid.Style.BackColor1.Color = System.Drawing.Color.White
        Me.csPadraoPainelGrid.Style.BackColor2.Color = System.Drawing.Color.White
        Me.csPadraoPainelGrid.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.csPadraoPainelGrid.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.csPadraoPainelGrid.Style.GradientAngle = 90
        '
        'PanelEx9
        '
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.PanelEx9.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.PanelEx9.Style.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanelEx9.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx9.Style.MarginLeft = 8
        Me.PanelEx9.Style.MarginTop = 4
        '
        'PanelEx12
        '
        Me.PanelEx12.Size = New System.Drawing.Size(341, 56)
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.PanelEx12.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.PanelEx12.Style.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanelEx12.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx12.Style.MarginLeft = 8
        Me.PanelEx12.Style.MarginTop = 4
        '
        'PanelEx11
        '
        Me.PanelEx11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.PanelEx11.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.PanelEx11.Style.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanelEx11.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.PanelEx11.Style.GradientAngle = 90
        Me.PanelEx11.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx11.Style.MarginLeft = 8
        Me.PanelEx11.Style.MarginTop = 4
        '
        'PanelEx10
        '
        Me.PanelEx10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx10.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.PanelEx10.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.PanelEx10.Style.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanelEx10.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx10.Style.MarginLeft = 8
        Me.PanelEx10.Style.MarginTop = 4
        '
        'PanelEx13
        '
        Me.PanelEx13.Location = New System.Drawing.Point(827, 40)
        Me.PanelEx13.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx13.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx13.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx13.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.PanelEx13.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.PanelEx13.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx13.Style.GradientAngle = 90
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.Size = New System.Drawing.Size(897, 96)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarFormDockedBorder
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExpandablePanel1.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel1.TitleStyle.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.ExpandablePanel1.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.ExpandablePanel1.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleStyle.MarginLeft = 8
        Me.ExpandablePanel1.Controls.SetChildIndex(Me.csPadraoOpcoesGrid, 0)
        Me.ExpandablePanel1.Controls.SetChildIndex(Me.PanelEx9, 0)
        Me.ExpandablePanel1.Controls.SetChildIndex(Me.PanelEx10, 0)
        Me.ExpandablePanel1.Controls.SetChildIndex(Me.PanelEx11, 0)
        Me.ExpandablePanel1.Controls.SetChildIndex(Me.PanelEx13, 0)
        Me.ExpandablePanel1.Controls.SetChildIndex(Me.PanelEx12, 0)
        '
        'csPadraoOpcoesGrid
        '
        Me.csPadraoOpcoesGrid.Location = New System.Drawing.Point(17253, 0)
        Me.csPadraoOpcoesGrid.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.csPadraoOpcoesGrid.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.csPadraoOpcoesGrid.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.csPadraoOpcoesGrid.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.csPadraoOpcoesGrid.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.csPadraoOpcoesGrid.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.csPadraoOpcoesGrid.Style.GradientAngle = 90
        '
        'liItens
        '
        Me.liItens.BackColor = System.Drawing.Color.White
        Me.liItens.Dock = System.Windows.Forms.DockStyle.Fill
        Me.liItens.Location = New System.Drawing.Point(0, 34)
        Me.liItens.mxColorButtons = System.Drawing.Color.Empty
        Me.liItens.mxFilterAll = False
        Me.liItens.mxLastColFill = True
        Me.liItens.mxModoConsulta = False
        Me.liItens.mxMultSelecao = False
        Me.liItens.mxPermiteEdicao = True
        Me.liItens.mxShowBorder = False
        Me.liItens.mxShowButtons = New RenbeRel.mxListaItens.ShowButtons() {RenbeRel.mxListaItens.ShowButtons.btIncluir, RenbeRel.mxListaItens.ShowButtons.btAlterar, RenbeRel.mxListaItens.ShowButtons.btExcluir, RenbeRel.mxListaItens.ShowButtons.btConsultar, RenbeRel.mxListaItens.ShowButtons.btConfirmar, RenbeRel.mxListaItens.ShowButtons.btCancelar}
        Me.liItens.mxShowPesquisa = False
        Me.liItens.mxShowSrRecno = False
        Me.liItens.mxShowToolBar = False
        Me.liItens.mxTabela = ""
        Me.liItens.mxTitle = ""
        Me.liItens.mxTitleAlignment = System.Drawing.StringAlignment.Center
        Me.liItens.Name = "liItens"
        Me.liItens.Size = New System.Drawing.Size(1142, 185)
        Me.liItens.TabIndex = 1580
        Me.liItens.Tag = ""
        '
        'epParametrizacao
        '
        Me.epParametrizacao.CanvasColor = System.Drawing.SystemColors.Control
        Me.epParametrizacao.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epParametrizacao.Controls.Add(Me.imgLateral)
        Me.epParametrizacao.Controls.Add(Me.edTESSGC)
        Me.epParametrizacao.Controls.Add(Me.lbLJFSGC)
        Me.epParametrizacao.Controls.Add(Me.lbTESSGC)
        Me.epParametrizacao.Controls.Add(Me.edCFFSGC)
        Me.epParametrizacao.Controls.Add(Me.edCFISGC)
        Me.epParametrizacao.Controls.Add(Me.lbCFFSGC)
        Me.epParametrizacao.Controls.Add(Me.lbCFISGC)
        Me.epParametrizacao.Controls.Add(Me.edLJFSGC)
        Me.epParametrizacao.Controls.Add(Me.edLJISGC)
        Me.epParametrizacao.Controls.Add(Me.edGRFSGC)
        Me.epParametrizacao.Controls.Add(Me.edGRISGC)
        Me.epParametrizacao.Controls.Add(Me.lbGRFSGC)
        Me.epParametrizacao.Controls.Add(Me.lbPRFSGC)
        Me.epParametrizacao.Controls.Add(Me.edPRFSGC)
        Me.epParametrizacao.Controls.Add(Me.edPRISGC)
        Me.epParametrizacao.Controls.Add(Me.lbGRISGC)
        Me.epParametrizacao.Controls.Add(Me.lbPRISGC)
        Me.epParametrizacao.Controls.Add(Me.lbLJISGC)
        Me.epParametrizacao.Dock = System.Windows.Forms.DockStyle.Top
        Me.epParametrizacao.Location = New System.Drawing.Point(8, 8)
        Me.epParametrizacao.Name = "epParametrizacao"
        Me.epParametrizacao.Size = New System.Drawing.Size(1128, 176)
        Me.epParametrizacao.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epParametrizacao.Style.BackColor1.Color = System.Drawing.Color.White
        Me.epParametrizacao.Style.BackColor2.Color = System.Drawing.Color.White
        Me.epParametrizacao.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.epParametrizacao.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.epParametrizacao.Style.GradientAngle = 90
        Me.epParametrizacao.TabIndex = 1
        Me.epParametrizacao.TitleHeight = 30
        Me.epParametrizacao.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.epParametrizacao.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.epParametrizacao.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.epParametrizacao.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.epParametrizacao.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epParametrizacao.TitleStyle.GradientAngle = 90
        Me.epParametrizacao.TitleStyle.MarginLeft = 12
        Me.epParametrizacao.TitleText = "PARAMETRIZAÇÕES"
        '
        'imgLateral
        '
        Me.imgLateral.Image = CType(resources.GetObject("imgLateral.Image"), System.Drawing.Image)
        Me.imgLateral.Location = New System.Drawing.Point(500, 41)
        Me.imgLateral.Name = "imgLateral"
        Me.imgLateral.Size = New System.Drawing.Size(96, 96)
        Me.imgLateral.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgLateral.TabIndex = 1575
        Me.imgLateral.TabStop = False
        '
        'edTESSGC
        '
        Me.edTESSGC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edTESSGC.BackColor = System.Drawing.Color.Transparent
        Me.edTESSGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edTESSGC.ForeColor = System.Drawing.Color.Black
        Me.edTESSGC.Location = New System.Drawing.Point(163, 142)
        Me.edTESSGC.mxBackColor = System.Drawing.Color.Empty
        Me.edTESSGC.mxCampoObrigatorio = True
        Me.edTESSGC.mxCampoRetornoLista = Nothing
        Me.edTESSGC.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edTESSGC.mxCodigoRelacionado = True
        Me.edTESSGC.mxDescricao = ""
        Me.edTESSGC.mxDescricaoAux = Nothing
        Me.edTESSGC.mxDescricaoBackColor = System.Drawing.Color.Transparent
        Me.edTESSGC.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edTESSGC.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edTESSGC.mxDescricaoCampo = "DESTES"
        Me.edTESSGC.mxDescricaoColorScheme = CType(61, DevComponents.DotNetBar.eColorSchemePart)
        Me.edTESSGC.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edTESSGC.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edTESSGC.mxDescricaoVisible = True
        Me.edTESSGC.mxEditType = RenbeRel.mxEditCodigo.editType.etNumeric
        Me.edTESSGC.mxForeColor = System.Drawing.Color.Black
        Me.edTESSGC.mxGridRelacionado = Nothing
        Me.edTESSGC.mxIncluiMascara = False
        Me.edTESSGC.mxLenEdit = 75
        Me.edTESSGC.mxModuloRelacionado = "TES"
        Me.edTESSGC.mxOrderLista = Nothing
        Me.edTESSGC.mxOwner = Nothing
        Me.edTESSGC.mxReadOnly = False
        Me.edTESSGC.mxSendTab = True
        Me.edTESSGC.mxShowBotaoLista = True
        Me.edTESSGC.mxShowBotaoMapa = False
        Me.edTESSGC.mxTipoMascara = RenbeRel.mxEditCodigo.tipoMascara.tmNenhum
        Me.edTESSGC.mxValue = CType(0.0R, Object)
        Me.edTESSGC.Name = "edTESSGC"
        Me.edTESSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edTESSGC.Size = New System.Drawing.Size(488, 23)
        Me.edTESSGC.TabIndex = 8
        '
        'lbLJFSGC
        '
        Me.lbLJFSGC.AutoSize = True
        Me.lbLJFSGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbLJFSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbLJFSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbLJFSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbLJFSGC.Location = New System.Drawing.Point(262, 41)
        Me.lbLJFSGC.mxDestaque = False
        Me.lbLJFSGC.mxObrigatorio = False
        Me.lbLJFSGC.mxText = "a"
        Me.lbLJFSGC.Name = "lbLJFSGC"
        Me.lbLJFSGC.Size = New System.Drawing.Size(10, 21)
        Me.lbLJFSGC.TabIndex = 1561
        Me.lbLJFSGC.Text = "a"
        '
        'lbTESSGC
        '
        Me.lbTESSGC.AutoSize = True
        Me.lbTESSGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbTESSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTESSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTESSGC.ForeColor = System.Drawing.Color.Black
        Me.lbTESSGC.Location = New System.Drawing.Point(16, 143)
        Me.lbTESSGC.mxDestaque = False
        Me.lbTESSGC.mxObrigatorio = False
        Me.lbTESSGC.mxText = "Tabela de estoque"
        Me.lbTESSGC.Name = "lbTESSGC"
        Me.lbTESSGC.Size = New System.Drawing.Size(116, 21)
        Me.lbTESSGC.TabIndex = 1560
        Me.lbTESSGC.Text = "Tabela de estoque"
        '
        'edCFFSGC
        '
        Me.edCFFSGC.BackColor = System.Drawing.Color.White
        Me.edCFFSGC.Location = New System.Drawing.Point(287, 117)
        Me.edCFFSGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edCFFSGC.mxAceitaNegativo = False
        Me.edCFFSGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edCFFSGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edCFFSGC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edCFFSGC.mxCampoObrigatorio = False
        Me.edCFFSGC.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao1.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao1.mxAlinhamentoTexto = System.Drawing.StringAlignment.[Near]
        MxEditNumericBox_Exibicao1.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao1.mxSimbolo = ""
        MxEditNumericBox_Exibicao1.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edCFFSGC.mxExibicao = MxEditNumericBox_Exibicao1
        Me.edCFFSGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edCFFSGC.mxMaxValue = 99999.0R
        Me.edCFFSGC.mxReadOnly = False
        Me.edCFFSGC.mxShowSeparador = True
        Me.edCFFSGC.mxValue = 0R
        Me.edCFFSGC.Name = "edCFFSGC"
        Me.edCFFSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edCFFSGC.Size = New System.Drawing.Size(90, 23)
        Me.edCFFSGC.TabIndex = 7
        '
        'edCFISGC
        '
        Me.edCFISGC.BackColor = System.Drawing.Color.White
        Me.edCFISGC.Location = New System.Drawing.Point(165, 117)
        Me.edCFISGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edCFISGC.mxAceitaNegativo = False
        Me.edCFISGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edCFISGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edCFISGC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edCFISGC.mxCampoObrigatorio = False
        Me.edCFISGC.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao2.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao2.mxAlinhamentoTexto = System.Drawing.StringAlignment.[Near]
        MxEditNumericBox_Exibicao2.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao2.mxSimbolo = ""
        MxEditNumericBox_Exibicao2.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edCFISGC.mxExibicao = MxEditNumericBox_Exibicao2
        Me.edCFISGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edCFISGC.mxMaxValue = 99999.0R
        Me.edCFISGC.mxReadOnly = False
        Me.edCFISGC.mxShowSeparador = True
        Me.edCFISGC.mxValue = 0R
        Me.edCFISGC.Name = "edCFISGC"
        Me.edCFISGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edCFISGC.Size = New System.Drawing.Size(90, 23)
        Me.edCFISGC.TabIndex = 6
        '
        'lbCFFSGC
        '
        Me.lbCFFSGC.AutoSize = True
        Me.lbCFFSGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbCFFSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCFFSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbCFFSGC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbCFFSGC.Location = New System.Drawing.Point(262, 117)
        Me.lbCFFSGC.mxDestaque = False
        Me.lbCFFSGC.mxObrigatorio = False
        Me.lbCFFSGC.mxText = "ao"
        Me.lbCFFSGC.Name = "lbCFFSGC"
        Me.lbCFFSGC.Size = New System.Drawing.Size(18, 21)
        Me.lbCFFSGC.TabIndex = 1559
        Me.lbCFFSGC.Text = "ao"
        '
        'lbCFISGC
        '
        Me.lbCFISGC.AutoSize = True
        Me.lbCFISGC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbCFISGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCFISGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbCFISGC.ForeColor = System.Drawing.Color.Black
        Me.lbCFISGC.Location = New System.Drawing.Point(16, 117)
        Me.lbCFISGC.mxDestaque = False
        Me.lbCFISGC.mxObrigatorio = False
        Me.lbCFISGC.mxText = "Fabricantes"
        Me.lbCFISGC.Name = "lbCFISGC"
        Me.lbCFISGC.Size = New System.Drawing.Size(72, 21)
        Me.lbCFISGC.TabIndex = 1556
        Me.lbCFISGC.Text = "Fabricantes"
        Me.lbCFISGC.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'edLJFSGC
        '
        Me.edLJFSGC.BackColor = System.Drawing.Color.White
        Me.edLJFSGC.Location = New System.Drawing.Point(287, 41)
        Me.edLJFSGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edLJFSGC.mxAceitaNegativo = False
        Me.edLJFSGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edLJFSGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edLJFSGC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edLJFSGC.mxCampoObrigatorio = False
        Me.edLJFSGC.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao3.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao3.mxAlinhamentoTexto = System.Drawing.StringAlignment.[Near]
        MxEditNumericBox_Exibicao3.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao3.mxSimbolo = ""
        MxEditNumericBox_Exibicao3.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edLJFSGC.mxExibicao = MxEditNumericBox_Exibicao3
        Me.edLJFSGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edLJFSGC.mxMaxValue = 999.0R
        Me.edLJFSGC.mxReadOnly = False
        Me.edLJFSGC.mxShowSeparador = True
        Me.edLJFSGC.mxValue = 0R
        Me.edLJFSGC.Name = "edLJFSGC"
        Me.edLJFSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edLJFSGC.Size = New System.Drawing.Size(90, 23)
        Me.edLJFSGC.TabIndex = 1
        '
        'edLJISGC
        '
        Me.edLJISGC.BackColor = System.Drawing.Color.White
        Me.edLJISGC.Location = New System.Drawing.Point(165, 41)
        Me.edLJISGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edLJISGC.mxAceitaNegativo = False
        Me.edLJISGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edLJISGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edLJISGC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edLJISGC.mxCampoObrigatorio = False
        Me.edLJISGC.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao4.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao4.mxAlinhamentoTexto = System.Drawing.StringAlignment.[Near]
        MxEditNumericBox_Exibicao4.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao4.mxSimbolo = ""
        MxEditNumericBox_Exibicao4.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edLJISGC.mxExibicao = MxEditNumericBox_Exibicao4
        Me.edLJISGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edLJISGC.mxMaxValue = 999.0R
        Me.edLJISGC.mxReadOnly = False
        Me.edLJISGC.mxShowSeparador = True
        Me.edLJISGC.mxValue = 0R
        Me.edLJISGC.Name = "edLJISGC"
        Me.edLJISGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edLJISGC.Size = New System.Drawing.Size(90, 23)
        Me.edLJISGC.TabIndex = 0
        '
        'edGRFSGC
        '
        Me.edGRFSGC.BackColor = System.Drawing.Color.White
        Me.edGRFSGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edGRFSGC.Location = New System.Drawing.Point(287, 92)
        Me.edGRFSGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edGRFSGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edGRFSGC.MultiLine = False
        Me.edGRFSGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edGRFSGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edGRFSGC.mxBorderVisible = True
        Me.edGRFSGC.mxButtonListaVisible = False
        Me.edGRFSGC.mxCampoObrigatorio = False
        Me.edGRFSGC.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edGRFSGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edGRFSGC.mxIsSenha = False
        Me.edGRFSGC.mxLineWidth = 0
        Me.edGRFSGC.mxMask = ""
        Me.edGRFSGC.mxMaxLen = 32767
        Me.edGRFSGC.mxMaxLines = 0
        Me.edGRFSGC.mxReadOnly = False
        Me.edGRFSGC.mxText = ""
        Me.edGRFSGC.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edGRFSGC.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edGRFSGC.mxUsaAspasSimples = False
        Me.edGRFSGC.mxWatermarkText = ""
        Me.edGRFSGC.Name = "edGRFSGC"
        Me.edGRFSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edGRFSGC.Size = New System.Drawing.Size(90, 22)
        Me.edGRFSGC.TabIndex = 5
        '
        'edGRISGC
        '
        Me.edGRISGC.BackColor = System.Drawing.Color.White
        Me.edGRISGC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.edGRISGC.Location = New System.Drawing.Point(165, 92)
        Me.edGRISGC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.edGRISGC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edGRISGC.MultiLine = False
        Me.edGRISGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edGRISGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edGRISGC.mxBorderVisible = True
        Me.edGRISGC.mxButtonListaVisible = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
