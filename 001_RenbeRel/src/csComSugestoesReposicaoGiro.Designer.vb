Partial Class csComSugestoesReposicaoGiro
    Inherits csPadraoBasico

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabEtapas = New DevComponents.DotNetBar.TabControl()
        Me.tcEtapa1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.pnSugestaoParametros = New RenbeRel.csComProdutosGiroReposicaoParametros()
        Me.pnLateral = New DevComponents.DotNetBar.PanelEx()
        Me.lbInfo2Lateral = New RenbeRel.mxLabelX()
        Me.lbInfo1Lateral = New RenbeRel.mxLabelX()
        Me.imgLateral = New System.Windows.Forms.PictureBox()
        Me.tabEtapa1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcEtapa2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.liDefLojas = New RenbeRel.mxListaItens()
        Me.lbTit1Etapa2 = New RenbeRel.mxLabelX()
        Me.tabEtapa2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcEtapa3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.liItensSugestao = New RenbeRel.mxListaItens()
        Me.tabEtapa3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.mxDsArquivo = New RenbeRel.mxDataGridViewX()
        Me.ContextStripArquivo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.pnEtapas = New RenbeRel.mxPnlEtapas()
        Me.pnlDados1.SuspendLayout()
        CType(Me.TabEtapas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEtapas.SuspendLayout()
        Me.tcEtapa1.SuspendLayout()
        Me.pnLateral.SuspendLayout()
        CType(Me.imgLateral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcEtapa2.SuspendLayout()
        Me.tcEtapa3.SuspendLayout()
        CType(Me.mxDsArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlDados1
        '
        Me.pnlDados1.Controls.Add(Me.pnEtapas)
        Me.pnlDados1.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlDados1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlDados1.Style.BackColor2.Color = System.Drawing.Color.White
        '
        'csPadraoPanelTop
        '
        Me.csPadraoPanelTop.Text = "SUGESTÕES DE COMPRAS"
        '
        'TabEtapas
        '
        Me.TabEtapas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabEtapas.BackColor = System.Drawing.Color.Transparent
        Me.TabEtapas.CausesValidation = False
        Me.TabEtapas.Controls.Add(Me.tcEtapa1)
        Me.TabEtapas.Controls.Add(Me.tcEtapa2)
        Me.TabEtapas.Controls.Add(Me.tcEtapa3)
        Me.TabEtapas.Name = "TabEtapas"
        Me.TabEtapas.SelectedTabIndex = 0
        Me.TabEtapas.TabIndex = 5
        Me.TabEtapas.Tabs.Add(Me.tabEtapa1)
        Me.TabEtapas.Tabs.Add(Me.tabEtapa2)
        Me.TabEtapas.Tabs.Add(Me.tabEtapa3)
        Me.TabEtapas.TabsVisible = False
        '
        'tcEtapa1
        '
        Me.tcEtapa1.Controls.Add(Me.pnSugestaoParametros)
        Me.tcEtapa1.Controls.Add(Me.pnLateral)
        Me.tcEtapa1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcEtapa1.Name = "tcEtapa1"
        Me.tcEtapa1.Padding = New System.Windows.Forms.Padding(6)
        Me.tcEtapa1.TabItem = Me.tabEtapa1
        '
        'pnSugestaoParametros
        '
        Me.pnSugestaoParametros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSugestaoParametros.Name = "pnSugestaoParametros"
        Me.pnSugestaoParametros.TabIndex = 0
        '
        'pnLateral
        '
        Me.pnLateral.Controls.Add(Me.lbInfo2Lateral)
        Me.pnLateral.Controls.Add(Me.lbInfo1Lateral)
        Me.pnLateral.Controls.Add(Me.imgLateral)
        Me.pnLateral.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnLateral.Name = "pnLateral"
        Me.pnLateral.Size = New System.Drawing.Size(230, 504)
        Me.pnLateral.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnLateral.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'lbInfo2Lateral
        '
        Me.lbInfo2Lateral.BackColor = System.Drawing.Color.Transparent
        Me.lbInfo2Lateral.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lbInfo2Lateral.Location = New System.Drawing.Point(19, 230)
        Me.lbInfo2Lateral.Name = "lbInfo2Lateral"
        Me.lbInfo2Lateral.Size = New System.Drawing.Size(192, 90)
        Me.lbInfo2Lateral.Text = "Este assistente irá ajudá-lo a gerar uma <TITULO>."
        Me.lbInfo2Lateral.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbInfo2Lateral.WordWrap = True
        '
        'lbInfo1Lateral
        '
        Me.lbInfo1Lateral.BackColor = System.Drawing.Color.Transparent
        Me.lbInfo1Lateral.Font = New System.Drawing.Font("Segoe UI Semibold", 14.0!)
        Me.lbInfo1Lateral.Location = New System.Drawing.Point(19, 132)
        Me.lbInfo1Lateral.Name = "lbInfo1Lateral"
        Me.lbInfo1Lateral.Size = New System.Drawing.Size(192, 72)
        Me.lbInfo1Lateral.Text = "Sugestão de compras"
        Me.lbInfo1Lateral.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbInfo1Lateral.WordWrap = True
        '
        'imgLateral
        '
        Me.imgLateral.Location = New System.Drawing.Point(70, 21)
        Me.imgLateral.Name = "imgLateral"
        Me.imgLateral.Size = New System.Drawing.Size(96, 96)
        Me.imgLateral.TabStop = False
        '
        'tabEtapa1
        '
        Me.tabEtapa1.AttachedControl = Me.tcEtapa1
        Me.tabEtapa1.Name = "tabEtapa1"
        Me.tabEtapa1.Text = "Etapa1"
        '
        'tcEtapa2
        '
        Me.tcEtapa2.Controls.Add(Me.liDefLojas)
        Me.tcEtapa2.Controls.Add(Me.lbTit1Etapa2)
        Me.tcEtapa2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcEtapa2.Name = "tcEtapa2"
        Me.tcEtapa2.Padding = New System.Windows.Forms.Padding(6)
        Me.tcEtapa2.TabItem = Me.tabEtapa2
        '
        'liDefLojas
        '
        Me.liDefLojas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.liDefLojas.mxLastColFill = True
        Me.liDefLojas.mxShowToolBar = False
        Me.liDefLojas.Name = "liDefLojas"
        Me.liDefLojas.TabIndex = 25
        '
        'lbTit1Etapa2
        '
        Me.lbTit1Etapa2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbTit1Etapa2.Size = New System.Drawing.Size(960, 40)
        Me.lbTit1Etapa2.BackColor = System.Drawing.Color.Transparent
        Me.lbTit1Etapa2.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!)
        Me.lbTit1Etapa2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbTit1Etapa2.Name = "lbTit1Etapa2"
        Me.lbTit1Etapa2.Text = "Selecione as unidades de negócio para processamento"
        '
        'tabEtapa2
        '
        Me.tabEtapa2.AttachedControl = Me.tcEtapa2
        Me.tabEtapa2.Name = "tabEtapa2"
        Me.tabEtapa2.Text = "Etapa2"
        '
        'tcEtapa3
        '
        Me.tcEtapa3.Controls.Add(Me.liItensSugestao)
        Me.tcEtapa3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcEtapa3.Name = "tcEtapa3"
        Me.tcEtapa3.Padding = New System.Windows.Forms.Padding(6)
        Me.tcEtapa3.TabItem = Me.tabEtapa3
        '
        'liItensSugestao
        '
        Me.liItensSugestao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.liItensSugestao.mxShowToolBar = False
        Me.liItensSugestao.Name = "liItensSugestao"
        Me.liItensSugestao.TabIndex = 26
        '
        'tabEtapa3
        '
        Me.tabEtapa3.AttachedControl = Me.tcEtapa3
        Me.tabEtapa3.Name = "tabEtapa3"
        Me.tabEtapa3.Text = "Etapa3"
        '
        'mxDsArquivo
        '
        Me.mxDsArquivo.ContextMenuStrip = Me.ContextStripArquivo
        Me.mxDsArquivo.Name = "mxDsArquivo"
        '
        'ContextStripArquivo
        '
        Me.ContextStripArquivo.Name = "ContextStripArquivo"
        '
        'pnEtapas
        '
        Me.pnEtapas.BackColor = System.Drawing.Color.White
        Me.pnEtapas.Controls.Add(Me.TabEtapas)
        Me.pnEtapas.Controls.SetChildIndex(Me.TabEtapas, 0)
        Me.pnEtapas.Padding = New System.Windows.Forms.Padding(0, 40, 0, 0)
        Me.pnEtapas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnEtapas.mxAddTabCtrl = Me.TabEtapas
        Me.pnEtapas.mxBtAuxiliarEtapa = 3
        Me.pnEtapas.mxBtAuxiliarText = " &Gravar"
        Me.pnEtapas.mxBtCancelarText = " &Cancelar"
        Me.pnEtapas.mxTitulos = New String() {"PARAMETRIZAÇÃO", "UNIDADES DE NEGÓCIO", "RESULTADO DO PROCESSAMENTO"}
        Me.pnEtapas.mxTotalEtapas = 3
        Me.pnEtapas.mxEtapa = 1
        Me.pnEtapas.Name = "pnEtapas"
        Me.pnEtapas.TabIndex = 6
        '
        'csComSugestoesReposicaoGiro
        '
        Me.ClientSize = New System.Drawing.Size(1008, 733)
        Me.mxCloseVisible = True
        Me.Name = "csComSugestoesReposicaoGiro"
        Me.Text = "Sugestões de compras"
        Me.pnlDados1.ResumeLayout(False)
        CType(Me.TabEtapas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEtapas.ResumeLayout(False)
        Me.tcEtapa1.ResumeLayout(False)
        Me.pnLateral.ResumeLayout(False)
        CType(Me.imgLateral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcEtapa2.ResumeLayout(False)
        Me.tcEtapa2.PerformLayout()
        Me.tcEtapa3.ResumeLayout(False)
        CType(Me.mxDsArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
