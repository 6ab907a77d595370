<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class csComProdutosGiroReposicaoParametros
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then _oDS?.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnParametros = New System.Windows.Forms.Panel()
        Me.pnEstoqueMinimo = New System.Windows.Forms.Panel()
        Me.lbProdutos = New RenbeRel.mxLabelX()
        Me.edProdutos = New RenbeRel.mxEditCodigo_V2()
        Me.lbGrupos = New RenbeRel.mxLabelX()
        Me.edGrupos = New RenbeRel.mxEditCodigo_V2()
        Me.lbFabricantes = New RenbeRel.mxLabelX()
        Me.edFabricantes = New RenbeRel.mxEditCodigo_V2()
        Me.lbESTCOD = New RenbeRel.mxLabelX()
        Me.edESTCOD = New RenbeRel.mxEditCodigo()
        Me.lbDATBAS = New RenbeRel.mxLabelX()
        Me.edDATBAS = New RenbeRel.mxEditDate_V2()
        Me.lbUSAHOJ = New RenbeRel.mxLabelX()
        Me.edUSAHOJ = New RenbeRel.mxEditSimNao()
        Me.lbDIAPRE = New RenbeRel.mxLabelX()
        Me.edDIAPRE = New RenbeRel.mxEditNumericBox2()
        Me.lbDIAENT = New RenbeRel.mxLabelX()
        Me.edDIAENT = New RenbeRel.mxEditNumericBox2()
        Me.lbMGSSGC = New RenbeRel.mxLabelX()
        Me.edMGSSGC = New RenbeRel.mxEditNumericBox2()
        Me.lbTPCSGC = New RenbeRel.mxLabelX()
        Me.edTPCSGC = New RenbeRel.mxEditComboBox()
        Me.lbACOSGC = New RenbeRel.mxLabelX()
        Me.edACOSGC = New RenbeRel.mxEditSimNao()
        Me.lbFORVPF = New RenbeRel.mxLabelX()
        Me.edFORVPF = New RenbeRel.mxEditSimNao()
        Me.lbCZNSGC = New RenbeRel.mxLabelX()
        Me.edCZNSGC = New RenbeRel.mxEditSimNao()
        Me.lbEEDSGC = New RenbeRel.mxLabelX()
        Me.edEEDSGC = New RenbeRel.mxEditSimNao()
        Me.lbCPISGC = New RenbeRel.mxLabelX()
        Me.edCPISGC = New RenbeRel.mxEditSimNao()
        Me.lbFORVPF2 = New RenbeRel.mxLabelX()
        Me.edFORVPF2 = New RenbeRel.mxEditSimNao()
        Me.lbCLGPRO = New RenbeRel.mxLabelX()
        Me.edCLGPRO = New RenbeRel.mxEditSimNao()
        Me.lbDIACLA = New RenbeRel.mxLabelX()
        Me.edDIACLA = New RenbeRel.mxEditNumericBox2()
        Me.lbDIACLB = New RenbeRel.mxLabelX()
        Me.edDIACLB = New RenbeRel.mxEditNumericBox2()
        Me.lbDIACLC = New RenbeRel.mxLabelX()
        Me.edDIACLC = New RenbeRel.mxEditNumericBox2()
        Me.lbDIAVEN = New RenbeRel.mxLabelX()
        Me.edDIAVEN = New RenbeRel.mxEditNumericBox2()
        Me.lbTIPCAL = New RenbeRel.mxLabelX()
        Me.edTIPCAL = New RenbeRel.mxEditComboBox()
        Me.lbSITEST = New RenbeRel.mxLabelX()
        Me.edSITEST = New RenbeRel.mxEditComboBox()
        Me.lbCONCOM = New RenbeRel.mxLabelX()
        Me.edCONCOM = New RenbeRel.mxEditSimNao()
        Me.lbLOJCOM = New RenbeRel.mxLabelX()
        Me.edLOJCOM = New RenbeRel.mxEditCodigo()
        Me.pnParametros.SuspendLayout()
        Me.pnEstoqueMinimo.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnParametros
        '
        Me.pnParametros.AutoScroll = True
        Me.pnParametros.Controls.Add(Me.pnEstoqueMinimo)
        Me.pnParametros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnParametros.Name = "pnParametros"
        '
        'edProdutos
        '
        Me.lbProdutos.Location = New System.Drawing.Point(10, 10)
        Me.lbProdutos.Name = "lbProdutos"
        Me.lbProdutos.Size = New System.Drawing.Size(190, 22)
        Me.lbProdutos.Text = "Produtos"
        Me.edProdutos.Location = New System.Drawing.Point(205, 10)
        Me.edProdutos.Name = "edProdutos"
        Me.edProdutos.Size = New System.Drawing.Size(260, 22)
        Me.edProdutos.mxModulo = "LIS"
        '
        'edGrupos
        '
        Me.lbGrupos.Location = New System.Drawing.Point(10, 42)
        Me.lbGrupos.Name = "lbGrupos"
        Me.lbGrupos.Size = New System.Drawing.Size(190, 22)
        Me.lbGrupos.Text = "Grupos"
        Me.edGrupos.Location = New System.Drawing.Point(205, 42)
        Me.edGrupos.Name = "edGrupos"
        Me.edGrupos.Size = New System.Drawing.Size(260, 22)
        Me.edGrupos.mxModulo = "GRP"
        '
        'edFabricantes
        '
        Me.lbFabricantes.Location = New System.Drawing.Point(10, 74)
        Me.lbFabricantes.Name = "lbFabricantes"
        Me.lbFabricantes.Size = New System.Drawing.Size(190, 22)
        Me.lbFabricantes.Text = "Fabricantes"
        Me.edFabricantes.Location = New System.Drawing.Point(205, 74)
        Me.edFabricantes.Name = "edFabricantes"
        Me.edFabricantes.Size = New System.Drawing.Size(260, 22)
        Me.edFabricantes.mxModulo = "FAB"
        '
        'edESTCOD
        '
        Me.lbESTCOD.Location = New System.Drawing.Point(10, 106)
        Me.lbESTCOD.Name = "lbESTCOD"
        Me.lbESTCOD.Size = New System.Drawing.Size(190, 22)
        Me.lbESTCOD.Text = "Estoque"
        Me.edESTCOD.Location = New System.Drawing.Point(205, 106)
        Me.edESTCOD.Name = "edESTCOD"
        Me.edESTCOD.Size = New System.Drawing.Size(100, 22)
        Me.edESTCOD.mxEditType = RenbeRel.mxEditCodigo.editType.etNumeric
        Me.edESTCOD.mxShowBotaoLista = False
        Me.edESTCOD.mxDescricaoVisible = False
        '
        'edDATBAS
        '
        Me.lbDATBAS.Location = New System.Drawing.Point(10, 138)
        Me.lbDATBAS.Name = "lbDATBAS"
        Me.lbDATBAS.Size = New System.Drawing.Size(190, 22)
        Me.lbDATBAS.Text = "Período de vendas"
        Me.edDATBAS.Location = New System.Drawing.Point(205, 138)
        Me.edDATBAS.Name = "edDATBAS"
        Me.edDATBAS.Size = New System.Drawing.Size(220, 22)
        Me.edDATBAS.mxSelectedIndex = 2
        '
        'edUSAHOJ
        '
        Me.lbUSAHOJ.Location = New System.Drawing.Point(10, 138)
        Me.lbUSAHOJ.Name = "lbUSAHOJ"
        Me.lbUSAHOJ.Size = New System.Drawing.Size(190, 22)
        Me.lbUSAHOJ.Text = "Considerar vendas de hoje"
        Me.edUSAHOJ.Location = New System.Drawing.Point(205, 138)
        Me.edUSAHOJ.Name = "edUSAHOJ"
        Me.edUSAHOJ.Size = New System.Drawing.Size(80, 22)
        '
        'edDIAPRE
        '
        Me.lbDIAPRE.Location = New System.Drawing.Point(10, 170)
        Me.lbDIAPRE.Name = "lbDIAPRE"
        Me.lbDIAPRE.Size = New System.Drawing.Size(190, 22)
        Me.lbDIAPRE.Text = "Dias para pedido"
        Me.edDIAPRE.Location = New System.Drawing.Point(205, 170)
        Me.edDIAPRE.Name = "edDIAPRE"
        Me.edDIAPRE.Size = New System.Drawing.Size(80, 22)
        Me.edDIAPRE.mxCasasDecimais = 0
        '
        'edDIAENT
        '
        Me.lbDIAENT.Location = New System.Drawing.Point(10, 202)
        Me.lbDIAENT.Name = "lbDIAENT"
        Me.lbDIAENT.Size = New System.Drawing.Size(190, 22)
        Me.lbDIAENT.Text = "Dias para entrega"
        Me.edDIAENT.Location = New System.Drawing.Point(205, 202)
        Me.edDIAENT.Name = "edDIAENT"
        Me.edDIAENT.Size = New System.Drawing.Size(80, 22)
        Me.edDIAENT.mxCasasDecimais = 0
        '
        'edMGSSGC
        '
        Me.lbMGSSGC.Location = New System.Drawing.Point(10, 234)
        Me.lbMGSSGC.Name = "lbMGSSGC"
        Me.lbMGSSGC.Size = New System.Drawing.Size(190, 22)
        Me.lbMGSSGC.Text = "% Margem de segurança"
        Me.edMGSSGC.Location = New System.Drawing.Point(205, 234)
        Me.edMGSSGC.Name = "edMGSSGC"
        Me.edMGSSGC.Size = New System.Drawing.Size(80, 22)
        Me.edMGSSGC.mxCasasDecimais = 2
        '
        'edTPCSGC
        '
        Me.lbTPCSGC.Location = New System.Drawing.Point(480, 10)
        Me.lbTPCSGC.Name = "lbTPCSGC"
        Me.lbTPCSGC.Size = New System.Drawing.Size(190, 22)
        Me.lbTPCSGC.Text = "Preço dos itens"
        Me.edTPCSGC.Location = New System.Drawing.Point(675, 10)
        Me.edTPCSGC.Name = "edTPCSGC"
        Me.edTPCSGC.Size = New System.Drawing.Size(180, 22)
        '
        'edACOSGC
        '
        Me.lbACOSGC.Location = New System.Drawing.Point(480, 42)
        Me.lbACOSGC.Name = "lbACOSGC"
        Me.lbACOSGC.Size = New System.Drawing.Size(190, 22)
        Me.lbACOSGC.Text = "Abater compras pendentes"
        Me.edACOSGC.Location = New System.Drawing.Point(675, 42)
        Me.edACOSGC.Name = "edACOSGC"
        Me.edACOSGC.Size = New System.Drawing.Size(80, 22)
        '
        'edFORVPF
        '
        Me.lbFORVPF.Location = New System.Drawing.Point(480, 74)
        Me.lbFORVPF.Name = "lbFORVPF"
        Me.lbFORVPF.Size = New System.Drawing.Size(190, 22)
        Me.lbFORVPF.Text = "Fracionar embalagem"
        Me.edFORVPF.Location = New System.Drawing.Point(675, 74)
        Me.edFORVPF.Name = "edFORVPF"
        Me.edFORVPF.Size = New System.Drawing.Size(80, 22)
        '
        'edCZNSGC
        '
        Me.lbCZNSGC.Location = New System.Drawing.Point(480, 106)
        Me.lbCZNSGC.Name = "lbCZNSGC"
        Me.lbCZNSGC.Size = New System.Drawing.Size(190, 22)
        Me.lbCZNSGC.Text = "Estoque negativo como zero"
        Me.edCZNSGC.Location = New System.Drawing.Point(675, 106)
        Me.edCZNSGC.Name = "edCZNSGC"
        Me.edCZNSGC.Size = New System.Drawing.Size(80, 22)
        '
        'edEEDSGC
        '
        Me.lbEEDSGC.Location = New System.Drawing.Point(480, 138)
        Me.lbEEDSGC.Name = "lbEEDSGC"
        Me.lbEEDSGC.Size = New System.Drawing.Size(190, 22)
        Me.lbEEDSGC.Text = "Exibir itens sem necessidade"
        Me.edEEDSGC.Location = New System.Drawing.Point(675, 138)
        Me.edEEDSGC.Name = "edEEDSGC"
        Me.edEEDSGC.Size = New System.Drawing.Size(80, 22)
        '
        'edCPISGC
        '
        Me.lbCPISGC.Location = New System.Drawing.Point(480, 170)
        Me.lbCPISGC.Name = "lbCPISGC"
        Me.lbCPISGC.Size = New System.Drawing.Size(190, 22)
        Me.lbCPISGC.Text = "CPI"
        Me.lbCPISGC.Visible = False
        Me.edCPISGC.Location = New System.Drawing.Point(675, 170)
        Me.edCPISGC.Name = "edCPISGC"
        Me.edCPISGC.Size = New System.Drawing.Size(80, 22)
        Me.edCPISGC.Visible = False
        Me.pnParametros.Controls.Add(Me.lbProdutos)
        Me.pnParametros.Controls.Add(Me.edProdutos)
        Me.pnParametros.Controls.Add(Me.lbGrupos)
        Me.pnParametros.Controls.Add(Me.edGrupos)
        Me.pnParametros.Controls.Add(Me.lbFabricantes)
        Me.pnParametros.Controls.Add(Me.edFabricantes)
        Me.pnParametros.Controls.Add(Me.lbESTCOD)
        Me.pnParametros.Controls.Add(Me.edESTCOD)
        Me.pnParametros.Controls.Add(Me.lbDATBAS)
        Me.pnParametros.Controls.Add(Me.edDATBAS)
        Me.pnParametros.Controls.Add(Me.lbUSAHOJ)
        Me.pnParametros.Controls.Add(Me.edUSAHOJ)
        Me.pnParametros.Controls.Add(Me.lbDIAPRE)
        Me.pnParametros.Controls.Add(Me.edDIAPRE)
        Me.pnParametros.Controls.Add(Me.lbDIAENT)
        Me.pnParametros.Controls.Add(Me.edDIAENT)
        Me.pnParametros.Controls.Add(Me.lbMGSSGC)
        Me.pnParametros.Controls.Add(Me.edMGSSGC)
        Me.pnParametros.Controls.Add(Me.lbTPCSGC)
        Me.pnParametros.Controls.Add(Me.edTPCSGC)
        Me.pnParametros.Controls.Add(Me.lbACOSGC)
        Me.pnParametros.Controls.Add(Me.edACOSGC)
        Me.pnParametros.Controls.Add(Me.lbFORVPF)
        Me.pnParametros.Controls.Add(Me.edFORVPF)
        Me.pnParametros.Controls.Add(Me.lbCZNSGC)
        Me.pnParametros.Controls.Add(Me.edCZNSGC)
        Me.pnParametros.Controls.Add(Me.lbEEDSGC)
        Me.pnParametros.Controls.Add(Me.edEEDSGC)
        Me.pnParametros.Controls.Add(Me.lbCPISGC)
        Me.pnParametros.Controls.Add(Me.edCPISGC)
        '
        'pnEstoqueMinimo
        '
        '
        'edFORVPF2
        '
        Me.lbFORVPF2.Location = New System.Drawing.Point(0, 0)
        Me.lbFORVPF2.Name = "lbFORVPF2"
        Me.lbFORVPF2.Size = New System.Drawing.Size(190, 22)
        Me.lbFORVPF2.Text = "Fracionar embalagem"
        Me.edFORVPF2.Location = New System.Drawing.Point(195, 0)
        Me.edFORVPF2.Name = "edFORVPF2"
        Me.edFORVPF2.Size = New System.Drawing.Size(80, 22)
        '
        'edCLGPRO
        '
        Me.lbCLGPRO.Location = New System.Drawing.Point(0, 32)
        Me.lbCLGPRO.Name = "lbCLGPRO"
        Me.lbCLGPRO.Size = New System.Drawing.Size(190, 22)
        Me.lbCLGPRO.Text = "Classificação ABC"
        Me.edCLGPRO.Location = New System.Drawing.Point(195, 32)
        Me.edCLGPRO.Name = "edCLGPRO"
        Me.edCLGPRO.Size = New System.Drawing.Size(80, 22)
        '
        'edDIACLA
        '
        Me.lbDIACLA.Location = New System.Drawing.Point(0, 64)
        Me.lbDIACLA.Name = "lbDIACLA"
        Me.lbDIACLA.Size = New System.Drawing.Size(190, 22)
        Me.lbDIACLA.Text = "Dias classe A"
        Me.edDIACLA.Location = New System.Drawing.Point(195, 64)
        Me.edDIACLA.Name = "edDIACLA"
        Me.edDIACLA.Size = New System.Drawing.Size(80, 22)
        Me.edDIACLA.mxCasasDecimais = 0
        '
        'edDIACLB
        '
        Me.lbDIACLB.Location = New System.Drawing.Point(0, 96)
        Me.lbDIACLB.Name = "lbDIACLB"
        Me.lbDIACLB.Size = New System.Drawing.Size(190, 22)
        Me.lbDIACLB.Text = "Dias classe B"
        Me.edDIACLB.Location = New System.Drawing.Point(195, 96)
        Me.edDIACLB.Name = "edDIACLB"
        Me.edDIACLB.Size = New System.Drawing.Size(80, 22)
        Me.edDIACLB.mxCasasDecimais = 0
        '
        'edDIACLC
        '
        Me.lbDIACLC.Location = New System.Drawing.Point(0, 128)
        Me.lbDIACLC.Name = "lbDIACLC"
        Me.lbDIACLC.Size = New System.Drawing.Size(190, 22)
        Me.lbDIACLC.Text = "Dias classe C"
        Me.edDIACLC.Location = New System.Drawing.Point(195, 128)
        Me.edDIACLC.Name = "edDIACLC"
        Me.edDIACLC.Size = New System.Drawing.Size(80, 22)
        Me.edDIACLC.mxCasasDecimais = 0
        '
        'edDIAVEN
        '
        Me.lbDIAVEN.Location = New System.Drawing.Point(480, 0)
        Me.lbDIAVEN.Name = "lbDIAVEN"
        Me.lbDIAVEN.Size = New System.Drawing.Size(190, 22)
        Me.lbDIAVEN.Text = "Dias de vendas"
        Me.edDIAVEN.Location = New System.Drawing.Point(675, 0)
        Me.edDIAVEN.Name = "edDIAVEN"
        Me.edDIAVEN.Size = New System.Drawing.Size(80, 22)
        Me.edDIAVEN.mxCasasDecimais = 0
        '
        'edTIPCAL
        '
        Me.lbTIPCAL.Location = New System.Drawing.Point(480, 32)
        Me.lbTIPCAL.Name = "lbTIPCAL"
        Me.lbTIPCAL.Size = New System.Drawing.Size(190, 22)
        Me.lbTIPCAL.Text = "Tipo de cálculo"
        Me.edTIPCAL.Location = New System.Drawing.Point(675, 32)
        Me.edTIPCAL.Name = "edTIPCAL"
        Me.edTIPCAL.Size = New System.Drawing.Size(220, 22)
        '
        'edSITEST
        '
        Me.lbSITEST.Location = New System.Drawing.Point(480, 64)
        Me.lbSITEST.Name = "lbSITEST"
        Me.lbSITEST.Size = New System.Drawing.Size(190, 22)
        Me.lbSITEST.Text = "Situação do estoque"
        Me.edSITEST.Location = New System.Drawing.Point(675, 64)
        Me.edSITEST.Name = "edSITEST"
        Me.edSITEST.Size = New System.Drawing.Size(160, 22)
        '
        'edCONCOM
        '
        Me.lbCONCOM.Location = New System.Drawing.Point(480, 96)
        Me.lbCONCOM.Name = "lbCONCOM"
        Me.lbCONCOM.Size = New System.Drawing.Size(190, 22)
        Me.lbCONCOM.Text = "Compra consolidada"
        Me.edCONCOM.Location = New System.Drawing.Point(675, 96)
        Me.edCONCOM.Name = "edCONCOM"
        Me.edCONCOM.Size = New System.Drawing.Size(80, 22)
        '
        'edLOJCOM
        '
        Me.lbLOJCOM.Location = New System.Drawing.Point(480, 128)
        Me.lbLOJCOM.Name = "lbLOJCOM"
        Me.lbLOJCOM.Size = New System.Drawing.Size(190, 22)
        Me.lbLOJCOM.Text = "Depósito de compra"
        Me.lbLOJCOM.Visible = False
        Me.edLOJCOM.Location = New System.Drawing.Point(675, 128)
        Me.edLOJCOM.Name = "edLOJCOM"
        Me.edLOJCOM.Size = New System.Drawing.Size(250, 22)
        Me.edLOJCOM.mxModuloRelacionado = "LOJ"
        Me.edLOJCOM.mxDescricaoCampo = "CFINOMLOJ"
        Me.edLOJCOM.mxEditType = RenbeRel.mxEditCodigo.editType.etNumeric
        Me.edLOJCOM.Visible = False
        Me.pnEstoqueMinimo.Controls.Add(Me.lbFORVPF2)
        Me.pnEstoqueMinimo.Controls.Add(Me.edFORVPF2)
        Me.pnEstoqueMinimo.Controls.Add(Me.lbCLGPRO)
        Me.pnEstoqueMinimo.Controls.Add(Me.edCLGPRO)
        Me.pnEstoqueMinimo.Controls.Add(Me.lbDIACLA)
        Me.pnEstoqueMinimo.Controls.Add(Me.edDIACLA)
        Me.pnEstoqueMinimo.Controls.Add(Me.lbDIACLB)
        Me.pnEstoqueMinimo.Controls.Add(Me.edDIACLB)
        Me.pnEstoqueMinimo.Controls.Add(Me.lbDIACLC)
        Me.pnEstoqueMinimo.Controls.Add(Me.edDIACLC)
        Me.pnEstoqueMinimo.Controls.Add(Me.lbDIAVEN)
        Me.pnEstoqueMinimo.Controls.Add(Me.edDIAVEN)
        Me.pnEstoqueMinimo.Controls.Add(Me.lbTIPCAL)
        Me.pnEstoqueMinimo.Controls.Add(Me.edTIPCAL)
        Me.pnEstoqueMinimo.Controls.Add(Me.lbSITEST)
        Me.pnEstoqueMinimo.Controls.Add(Me.edSITEST)
        Me.pnEstoqueMinimo.Controls.Add(Me.lbCONCOM)
        Me.pnEstoqueMinimo.Controls.Add(Me.edCONCOM)
        Me.pnEstoqueMinimo.Controls.Add(Me.lbLOJCOM)
        Me.pnEstoqueMinimo.Controls.Add(Me.edLOJCOM)
        Me.pnEstoqueMinimo.Location = New System.Drawing.Point(10, 280)
        Me.pnEstoqueMinimo.Name = "pnEstoqueMinimo"
        Me.pnEstoqueMinimo.Size = New System.Drawing.Size(860, 170)
        Me.pnEstoqueMinimo.Visible = False
        '
        'csComProdutosGiroReposicaoParametros
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnParametros)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "csComProdutosGiroReposicaoParametros"
        Me.Size = New System.Drawing.Size(880, 480)
        Me.pnEstoqueMinimo.ResumeLayout(False)
        Me.pnParametros.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnParametros As System.Windows.Forms.Panel
    Friend WithEvents pnEstoqueMinimo As System.Windows.Forms.Panel
    Friend WithEvents lbProdutos As RenbeRel.mxLabelX
    Friend WithEvents edProdutos As RenbeRel.mxEditCodigo_V2
    Friend WithEvents lbGrupos As RenbeRel.mxLabelX
    Friend WithEvents edGrupos As RenbeRel.mxEditCodigo_V2
    Friend WithEvents lbFabricantes As RenbeRel.mxLabelX
    Friend WithEvents edFabricantes As RenbeRel.mxEditCodigo_V2
    Friend WithEvents lbESTCOD As RenbeRel.mxLabelX
    Friend WithEvents edESTCOD As RenbeRel.mxEditCodigo
    Friend WithEvents lbDATBAS As RenbeRel.mxLabelX
    Friend WithEvents edDATBAS As RenbeRel.mxEditDate_V2
    Friend WithEvents lbUSAHOJ As RenbeRel.mxLabelX
    Friend WithEvents edUSAHOJ As RenbeRel.mxEditSimNao
    Friend WithEvents lbDIAPRE As RenbeRel.mxLabelX
    Friend WithEvents edDIAPRE As RenbeRel.mxEditNumericBox2
    Friend WithEvents lbDIAENT As RenbeRel.mxLabelX
    Friend WithEvents edDIAENT As RenbeRel.mxEditNumericBox2
    Friend WithEvents lbMGSSGC As RenbeRel.mxLabelX
    Friend WithEvents edMGSSGC As RenbeRel.mxEditNumericBox2
    Friend WithEvents lbTPCSGC As RenbeRel.mxLabelX
    Friend WithEvents edTPCSGC As RenbeRel.mxEditComboBox
    Friend WithEvents lbACOSGC As RenbeRel.mxLabelX
    Friend WithEvents edACOSGC As RenbeRel.mxEditSimNao
    Friend WithEvents lbFORVPF As RenbeRel.mxLabelX
    Friend WithEvents edFORVPF As RenbeRel.mxEditSimNao
    Friend WithEvents lbCZNSGC As RenbeRel.mxLabelX
    Friend WithEvents edCZNSGC As RenbeRel.mxEditSimNao
    Friend WithEvents lbEEDSGC As RenbeRel.mxLabelX
    Friend WithEvents edEEDSGC As RenbeRel.mxEditSimNao
    Friend WithEvents lbCPISGC As RenbeRel.mxLabelX
    Friend WithEvents edCPISGC As RenbeRel.mxEditSimNao
    Friend WithEvents lbFORVPF2 As RenbeRel.mxLabelX
    Friend WithEvents edFORVPF2 As RenbeRel.mxEditSimNao
    Friend WithEvents lbCLGPRO As RenbeRel.mxLabelX
    Friend WithEvents edCLGPRO As RenbeRel.mxEditSimNao
    Friend WithEvents lbDIACLA As RenbeRel.mxLabelX
    Friend WithEvents edDIACLA As RenbeRel.mxEditNumericBox2
    Friend WithEvents lbDIACLB As RenbeRel.mxLabelX
    Friend WithEvents edDIACLB As RenbeRel.mxEditNumericBox2
    Friend WithEvents lbDIACLC As RenbeRel.mxLabelX
    Friend WithEvents edDIACLC As RenbeRel.mxEditNumericBox2
    Friend WithEvents lbDIAVEN As RenbeRel.mxLabelX
    Friend WithEvents edDIAVEN As RenbeRel.mxEditNumericBox2
    Friend WithEvents lbTIPCAL As RenbeRel.mxLabelX
    Friend WithEvents edTIPCAL As RenbeRel.mxEditComboBox
    Friend WithEvents lbSITEST As RenbeRel.mxLabelX
    Friend WithEvents edSITEST As RenbeRel.mxEditComboBox
    Friend WithEvents lbCONCOM As RenbeRel.mxLabelX
    Friend WithEvents edCONCOM As RenbeRel.mxEditSimNao
    Friend WithEvents lbLOJCOM As RenbeRel.mxLabelX
    Friend WithEvents edLOJCOM As RenbeRel.mxEditCodigo
End Class
