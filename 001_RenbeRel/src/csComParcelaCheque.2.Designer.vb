<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class csComParcelaCheque
    Inherits RenbeRel.csComParcela

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim MxEditNumericBox_Exibicao1 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Me.epDadosChq = New DevComponents.DotNetBar.ExpandablePanel()
        Me.btLerCMC7 = New DevComponents.DotNetBar.ButtonX()
        Me.edOBSCHQ = New RenbeRel.mxEditTextBox()
        Me.lbOBSCHQ = New RenbeRel.mxLabelX()
        Me.edTE2CHQ = New RenbeRel.mxEditTextBox()
        Me.epVALCHQ = New DevComponents.DotNetBar.ExpandablePanel()
        Me.edVALCHQ = New RenbeRel.mxEditNumericBox2()
        Me.epDTPCHQ = New DevComponents.DotNetBar.ExpandablePanel()
        Me.edDTPCHQ = New RenbeRel.mxEditDateTime()
        Me.epDTECHQ = New DevComponents.DotNetBar.ExpandablePanel()
        Me.edDTECHQ = New RenbeRel.mxEditDateTime()
        Me.epNCHCHQ = New DevComponents.DotNetBar.ExpandablePanel()
        Me.edNCHCHQ = New RenbeRel.mxEditTextBox()
        Me.epContaDv = New DevComponents.DotNetBar.ExpandablePanel()
        Me.edCONCHQ = New RenbeRel.mxEditTextBox()
        Me.edVCOCHQ = New RenbeRel.mxEditTextBox()
        Me.epAgeDv = New DevComponents.DotNetBar.ExpandablePanel()
        Me.edAGECHQ = New RenbeRel.mxEditTextBox()
        Me.edDAGCHQ = New RenbeRel.mxEditTextBox()
        Me.epBANCHQ = New DevComponents.DotNetBar.ExpandablePanel()
        Me.edBANCHQ = New RenbeRel.mxEditBancos()
        Me.edNCLCHQ = New RenbeRel.mxEditTextBox()
        Me.lbNCLCHQ = New RenbeRel.mxLabelX()
        Me.lbObsEnd = New RenbeRel.mxLabelX()
        Me.edNENCHQ = New RenbeRel.mxEditTextBox()
        Me.edESTCHQ = New RenbeRel.mxEditUF()
        Me.edTELCHQ = New RenbeRel.mxEditTextBox()
        Me.edCEPCHQ = New RenbeRel.mxEditCEP()
        Me.edBAICHQ = New RenbeRel.mxEditTextBox()
        Me.edCIDCHQ = New RenbeRel.mxEditTextBox()
        Me.edENDCHQ = New RenbeRel.mxEditTextBox()
        Me.edNOMCHQ = New RenbeRel.mxEditTextBox()
        Me.edREGCHQ = New RenbeRel.mxEditTextBox()
        Me.edCPFCHQ = New RenbeRel.mxEditCNPJCPF()
        Me.lbTELCHQ = New RenbeRel.mxLabelX()
        Me.lbCPFCHQ = New RenbeRel.mxLabelX()
        Me.lbENDCHQ = New RenbeRel.mxLabelX()
        Me.lbNOMCHQ = New RenbeRel.mxLabelX()
        Me.lbREGCHQ = New RenbeRel.mxLabelX()
        Me.pnlPrincipal.SuspendLayout()
        Me.pnGroupEd.SuspendLayout()
        Me.epDetalhes.SuspendLayout()
        Me.pnlContainerDlg.SuspendLayout()
        Me.pnlContainerControlsDlg.SuspendLayout()
        Me.pnlTitulo.SuspendLayout()
        Me.pnlDados.SuspendLayout()
        Me.epDadosChq.SuspendLayout()
        Me.epVALCHQ.SuspendLayout()
        Me.epDTPCHQ.SuspendLayout()
        Me.epDTECHQ.SuspendLayout()
        Me.epNCHCHQ.SuspendLayout()
        Me.epContaDv.SuspendLayout()
        Me.epAgeDv.SuspendLayout()
        Me.epBANCHQ.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPrincipal
        '
        Me.pnlPrincipal.Controls.Add(Me.epDadosChq)
        Me.pnlPrincipal.Size = New System.Drawing.Size(883, 505)
        '
        '
        '
        Me.pnlPrincipal.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlPrincipal.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlPrincipal.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlPrincipal.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnlPrincipal.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlPrincipal.Style.GradientAngle = 90
        Me.pnlPrincipal.Controls.SetChildIndex(Me.epDetalhes, 0)
        Me.pnlPrincipal.Controls.SetChildIndex(Me.epDadosChq, 0)
        '
        'edDTVPCL
        '
        Me.edDTVPCL.Location = New System.Drawing.Point(769, 10)
        '
        'edDIATMP
        '
        Me.edDIATMP.Location = New System.Drawing.Point(769, 35)
        '
        'edVALPCL
        '
        Me.edVALPCL.Location = New System.Drawing.Point(162, 88)
        '
        'edFPGPCL
        '
        Me.edFPGPCL.Location = New System.Drawing.Point(162, 63)
        Me.edFPGPCL.mxLines = New String() {""}
        '
        'pnGroupEd
        '
        Me.pnGroupEd.Size = New System.Drawing.Size(867, 123)
        '
        '
        '
        Me.pnGroupEd.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnGroupEd.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnGroupEd.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnGroupEd.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnGroupEd.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnGroupEd.Style.GradientAngle = 90
        '
        'edTIPPCL
        '
        Me.edTIPPCL.Location = New System.Drawing.Point(162, 38)
        '
        'edDOCPCL
        '
        Me.edDOCPCL.Location = New System.Drawing.Point(162, 13)
        '
        'lbNLJPCL
        '
        Me.lbNLJPCL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbNLJPCL.Location = New System.Drawing.Point(500, 11)
        '
        'epDetalhes
        '
        Me.epDetalhes.Size = New System.Drawing.Size(867, 163)
        '
        '
        '
        Me.epDetalhes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epDetalhes.Style.BackColor1.Color = System.Drawing.Color.White
        Me.epDetalhes.Style.BackColor2.Color = System.Drawing.Color.White
        Me.epDetalhes.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.epDetalhes.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.epDetalhes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.epDetalhes.Style.GradientAngle = 90
        '
        '
        '
        Me.epDetalhes.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.epDetalhes.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.epDetalhes.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.epDetalhes.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.epDetalhes.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epDetalhes.TitleStyle.GradientAngle = 90
        Me.epDetalhes.TitleStyle.MarginLeft = 12
        Me.epDetalhes.Controls.SetChildIndex(Me.lbNLJPCL, 0)
        Me.epDetalhes.Controls.SetChildIndex(Me.pnGroupEd, 0)
        '
        'lbDTVPCL
        '
        Me.lbDTVPCL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDTVPCL.Location = New System.Drawing.Point(683, 10)
        Me.lbDTVPCL.Size = New System.Drawing.Size(72, 20)
        '
        'lbDIATMP
        '
        Me.lbDIATMP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIATMP.Location = New System.Drawing.Point(683, 35)
        Me.lbDIATMP.Size = New System.Drawing.Size(35, 20)
        '
        'pnlContainerDlg
        '
        Me.pnlContainerDlg.Size = New System.Drawing.Size(887, 588)
        '
        '
        '
        Me.pnlContainerDlg.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlContainerDlg.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlContainerDlg.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlContainerDlg.Style.Border = DevComponents.DotNetBar.eBorderType.SolidLine
        Me.pnlContainerDlg.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.pnlContainerDlg.Style.BorderWidth = 3
        Me.pnlContainerDlg.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlContainerDlg.Style.GradientAngle = 90
        '
        'pnlContainerControlsDlg
        '
        Me.pnlContainerControlsDlg.Size = New System.Drawing.Size(883, 505)
        '
        '
        '
        Me.pnlContainerControlsDlg.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlContainerControlsDlg.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlContainerControlsDlg.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlContainerControlsDlg.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnlContainerControlsDlg.Style.ForeColor.Color = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlContainerControlsDlg.Style.GradientAngle = 90
        '
        'btnCancelDlg
        '
        Me.btnCancelDlg.Location = New System.Drawing.Point(855, 4)
        '
        'pnlTitulo
        '
        Me.pnlTitulo.Size = New System.Drawing.Size(883, 32)
        '
        '
        '
        Me.pnlTitulo.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTitulo.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.pnlTitulo.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.pnlTitulo.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnlTitulo.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.pnlTitulo.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.pnlTitulo.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlTitulo.Style.GradientAngle = 180
        Me.pnlTitulo.Style.MarginLeft = 10
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 537)
        Me.pnlBotoes.Size = New System.Drawing.Size(883, 47)
        '
        '
        '
        Me.pnlBotoes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBotoes.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.pnlBotoes.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.pnlBotoes.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnlBotoes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlBotoes.Style.GradientAngle = 90
        '
        'pnlDados
        '
        Me.pnlDados.Size = New System.Drawing.Size(883, 584)
        '
        '
        '
        Me.pnlDados.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlDados.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlDados.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlDados.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.pnlDados.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarItemText
        Me.pnlDados.Style.GradientAngle = 90
        '
        'epDadosChq
        '
        Me.epDadosChq.CanvasColor = System.Drawing.SystemColors.Control
        Me.epDadosChq.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epDadosChq.Controls.Add(Me.btLerCMC7)
        Me.epDadosChq.Controls.Add(Me.edOBSCHQ)
        Me.epDadosChq.Controls.Add(Me.lbOBSCHQ)
        Me.epDadosChq.Controls.Add(Me.edTE2CHQ)
        Me.epDadosChq.Controls.Add(Me.epVALCHQ)
        Me.epDadosChq.Controls.Add(Me.epDTPCHQ)
        Me.epDadosChq.Controls.Add(Me.epDTECHQ)
        Me.epDadosChq.Controls.Add(Me.epNCHCHQ)
        Me.epDadosChq.Controls.Add(Me.epContaDv)
        Me.epDadosChq.Controls.Add(Me.epAgeDv)
        Me.epDadosChq.Controls.Add(Me.epBANCHQ)
        Me.epDadosChq.Controls.Add(Me.edNCLCHQ)
        Me.epDadosChq.Controls.Add(Me.lbNCLCHQ)
        Me.epDadosChq.Controls.Add(Me.lbObsEnd)
        Me.epDadosChq.Controls.Add(Me.edNENCHQ)
        Me.epDadosChq.Controls.Add(Me.edESTCHQ)
        Me.epDadosChq.Controls.Add(Me.edTELCHQ)
        Me.epDadosChq.Controls.Add(Me.edCEPCHQ)
        Me.epDadosChq.Controls.Add(Me.edCIDCHQ)
        Me.epDadosChq.Controls.Add(Me.edBAICHQ)
        Me.epDadosChq.Controls.Add(Me.edENDCHQ)
        Me.epDadosChq.Controls.Add(Me.edNOMCHQ)
        Me.epDadosChq.Controls.Add(Me.edREGCHQ)
        Me.epDadosChq.Controls.Add(Me.edCPFCHQ)
        Me.epDadosChq.Controls.Add(Me.lbTELCHQ)
        Me.epDadosChq.Controls.Add(Me.lbCPFCHQ)
        Me.epDadosChq.Controls.Add(Me.lbENDCHQ)
        Me.epDadosChq.Controls.Add(Me.lbNOMCHQ)
        Me.epDadosChq.Controls.Add(Me.lbREGCHQ)
        Me.epDadosChq.Dock = System.Windows.Forms.DockStyle.Top
        Me.epDadosChq.ExpandButtonVisible = False
        Me.epDadosChq.Location = New System.Drawing.Point(8, 171)
        Me.epDadosChq.Name = "epDadosChq"
        Me.epDadosChq.Size = New System.Drawing.Size(867, 323)
        '
        '
        '
        Me.epDadosChq.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epDadosChq.Style.BackColor1.Color = System.Drawing.Color.White
        Me.epDadosChq.Style.BackColor2.Color = System.Drawing.Color.White
        Me.epDadosChq.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.epDadosChq.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.epDadosChq.Style.GradientAngle = 90
        Me.epDadosChq.TabIndex = 2
        Me.epDadosChq.TitleHeight = 40
        '
        '
        '
        Me.epDadosChq.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.epDadosChq.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.epDadosChq.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.epDadosChq.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.epDadosChq.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epDadosChq.TitleStyle.GradientAngle = 90
        Me.epDadosChq.TitleStyle.MarginLeft = 12
        Me.epDadosChq.TitleText = "Dados do cheque"
        '
        'btLerCMC7
        '
        Me.btLerCMC7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btLerCMC7.BackColor = System.Drawing.Color.White
        Me.btLerCMC7.Location = New System.Drawing.Point(722, 51)
        Me.btLerCMC7.Name = "btLerCMC7"
        Me.btLerCMC7.Size = New System.Drawing.Size(134, 59)
        Me.btLerCMC7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btLerCMC7.Symbol = Global.Microsoft.VisualBasic.ChrW(61482).ToString()
        Me.btLerCMC7.SymbolSize = 13.0!
        Me.btLerCMC7.TabIndex = 25
        Me.btLerCMC7.TabStop = False
        Me.btLerCMC7.Text = "  Ler CMC7"
        '
        'edOBSCHQ
        '
        Me.edOBSCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edOBSCHQ.Location = New System.Drawing.Point(162, 226)
        Me.edOBSCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edOBSCHQ.MultiLine = False
        Me.edOBSCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edOBSCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edOBSCHQ.mxBorderVisible = True
        Me.edOBSCHQ.mxButtonListaVisible = False
        Me.edOBSCHQ.mxCampoObrigatorio = False
        Me.edOBSCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edOBSCHQ.mxForeColor = System.Drawing.Color.Black
        Me.edOBSCHQ.mxIsSenha = False
        Me.edOBSCHQ.mxLineWidth = 0
        Me.edOBSCHQ.mxMask = ""
        Me.edOBSCHQ.mxMaxLen = 0
        Me.edOBSCHQ.mxMaxLines = 0
        Me.edOBSCHQ.mxReadOnly = False
        Me.edOBSCHQ.mxText = ""
        Me.edOBSCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edOBSCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edOBSCHQ.mxUsaAspasSimples = False
        Me.edOBSCHQ.mxWatermarkText = ""
        Me.edOBSCHQ.Name = "edOBSCHQ"
        Me.edOBSCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edOBSCHQ.Size = New System.Drawing.Size(670, 22)
        Me.edOBSCHQ.TabIndex = 17
        '
        'lbOBSCHQ
        '
        Me.lbOBSCHQ.AutoSize = True
        Me.lbOBSCHQ.BackColor = System.Drawing.Color.White
        Me.lbOBSCHQ.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbOBSCHQ.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lbOBSCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbOBSCHQ.Location = New System.Drawing.Point(12, 226)
        Me.lbOBSCHQ.mxDestaque = False
        Me.lbOBSCHQ.mxObrigatorio = False
        Me.lbOBSCHQ.mxText = "Observação"
        Me.lbOBSCHQ.Name = "lbOBSCHQ"
        Me.lbOBSCHQ.Size = New System.Drawing.Size(70, 20)
        Me.lbOBSCHQ.TabIndex = 24
        Me.lbOBSCHQ.Text = "Observação"
        '
        'edTE2CHQ
        '
        Me.edTE2CHQ.BackColor = System.Drawing.Color.Transparent
        Me.edTE2CHQ.Location = New System.Drawing.Point(309, 151)
        Me.edTE2CHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edTE2CHQ.MultiLine = False
        Me.edTE2CHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edTE2CHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edTE2CHQ.mxBorderVisible = True
        Me.edTE2CHQ.mxButtonListaVisible = False
        Me.edTE2CHQ.mxCampoObrigatorio = False
        Me.edTE2CHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edTE2CHQ.mxForeColor = System.Drawing.Color.Black
        Me.edTE2CHQ.mxIsSenha = False
        Me.edTE2CHQ.mxLineWidth = 0
        Me.edTE2CHQ.mxMask = ""
        Me.edTE2CHQ.mxMaxLen = 20
        Me.edTE2CHQ.mxMaxLines = 0
        Me.edTE2CHQ.mxReadOnly = False
        Me.edTE2CHQ.mxText = ""
        Me.edTE2CHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edTE2CHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edTE2CHQ.mxUsaAspasSimples = False
        Me.edTE2CHQ.mxWatermarkText = ""
        Me.edTE2CHQ.Name = "edTE2CHQ"
        Me.edTE2CHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edTE2CHQ.Size = New System.Drawing.Size(146, 22)
        Me.edTE2CHQ.TabIndex = 10
        '
        'epVALCHQ
        '
        Me.epVALCHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.epVALCHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epVALCHQ.Controls.Add(Me.edVALCHQ)
        Me.epVALCHQ.ExpandButtonVisible = False
        Me.epVALCHQ.Location = New System.Drawing.Point(743, 258)
        Me.epVALCHQ.Name = "epVALCHQ"
        Me.epVALCHQ.Size = New System.Drawing.Size(123, 65)
        '
        '
        '
        Me.epVALCHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epVALCHQ.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epVALCHQ.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.epVALCHQ.Style.GradientAngle = 90
        Me.epVALCHQ.TabIndex = 24
        '
        '
        '
        Me.epVALCHQ.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.epVALCHQ.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epVALCHQ.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.epVALCHQ.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.epVALCHQ.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epVALCHQ.TitleStyle.GradientAngle = 90
        Me.epVALCHQ.TitleText = "VALOR"
        '
        'edVALCHQ
        '
        Me.edVALCHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edVALCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edVALCHQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edVALCHQ.Location = New System.Drawing.Point(5, 31)
        Me.edVALCHQ.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edVALCHQ.mxAceitaNegativo = False
        Me.edVALCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edVALCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edVALCHQ.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edVALCHQ.mxCampoObrigatorio = False
        Me.edVALCHQ.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao1.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao1.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao1.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao1.mxSimbolo = ""
        MxEditNumericBox_Exibicao1.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edVALCHQ.mxExibicao = MxEditNumericBox_Exibicao1
        Me.edVALCHQ.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edVALCHQ.mxMaxValue = 999999999.99R
        Me.edVALCHQ.mxReadOnly = False
        Me.edVALCHQ.mxShowSeparador = True
        Me.edVALCHQ.mxValue = 0.0R
        Me.edVALCHQ.Name = "edVALCHQ"
        Me.edVALCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edVALCHQ.Size = New System.Drawing.Size(109, 22)
        Me.edVALCHQ.TabIndex = 0
        '
        'epDTPCHQ
        '
        Me.epDTPCHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.epDTPCHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epDTPCHQ.Controls.Add(Me.edDTPCHQ)
        Me.epDTPCHQ.ExpandButtonVisible = False
        Me.epDTPCHQ.Location = New System.Drawing.Point(618, 258)
        Me.epDTPCHQ.Name = "epDTPCHQ"
        Me.epDTPCHQ.Size = New System.Drawing.Size(120, 64)
        '
        '
        '
        Me.epDTPCHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epDTPCHQ.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epDTPCHQ.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.epDTPCHQ.Style.GradientAngle = 90
        Me.epDTPCHQ.TabIndex = 23
        '
        '
        '
        Me.epDTPCHQ.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.epDTPCHQ.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epDTPCHQ.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.epDTPCHQ.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.epDTPCHQ.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epDTPCHQ.TitleStyle.GradientAngle = 90
        Me.epDTPCHQ.TitleText = "DATA P/ DEPÓSITO *"
        '
        'edDTPCHQ
        '
        Me.edDTPCHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edDTPCHQ.BackColor = System.Drawing.SystemColors.Control
        Me.edDTPCHQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.edDTPCHQ.Location = New System.Drawing.Point(5, 31)
        Me.edDTPCHQ.mxBackColor = System.Drawing.SystemColors.Control
        Me.edDTPCHQ.mxCampoObrigatorio = False
        Me.edDTPCHQ.mxCustomFormat = ""
        Me.edDTPCHQ.mxForeColor = System.Drawing.SystemColors.ControlText
        Me.edDTPCHQ.mxMaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.edDTPCHQ.mxMinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.edDTPCHQ.mxReadOnly = False
        Me.edDTPCHQ.mxValidaDiaUtil = maxUtilitarios.Extensoes.maxData.eTipoDia.DiaUtilSucessor
        Me.edDTPCHQ.Name = "edDTPCHQ"
        Me.edDTPCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edDTPCHQ.Size = New System.Drawing.Size(109, 22)
        Me.edDTPCHQ.TabIndex = 0
        '
        'epDTECHQ
        '
        Me.epDTECHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.epDTECHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epDTECHQ.Controls.Add(Me.edDTECHQ)
        Me.epDTECHQ.ExpandButtonVisible = False
        Me.epDTECHQ.Location = New System.Drawing.Point(493, 258)
        Me.epDTECHQ.Name = "epDTECHQ"
        Me.epDTECHQ.Size = New System.Drawing.Size(120, 64)
        '
        '
        '
        Me.epDTECHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epDTECHQ.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epDTECHQ.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.epDTECHQ.Style.GradientAngle = 90
        Me.epDTECHQ.TabIndex = 22
        '
        '
        '
        Me.epDTECHQ.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.epDTECHQ.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epDTECHQ.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.epDTECHQ.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.epDTECHQ.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epDTECHQ.TitleStyle.GradientAngle = 90
        Me.epDTECHQ.TitleText = "DATA DE ENTRADA *"
        '
        'edDTECHQ
        '
        Me.edDTECHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edDTECHQ.BackColor = System.Drawing.SystemColors.Control
        Me.edDTECHQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.edDTECHQ.Location = New System.Drawing.Point(5, 31)
        Me.edDTECHQ.mxBackColor = System.Drawing.SystemColors.Control
        Me.edDTECHQ.mxCampoObrigatorio = False
        Me.edDTECHQ.mxCustomFormat = ""
        Me.edDTECHQ.mxForeColor = System.Drawing.SystemColors.ControlText
        Me.edDTECHQ.mxMaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.edDTECHQ.mxMinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.edDTECHQ.mxReadOnly = False
        Me.edDTECHQ.mxValidaDiaUtil = maxUtilitarios.Extensoes.maxData.eTipoDia.DiaUtilAnterior
        Me.edDTECHQ.Name = "edDTECHQ"
        Me.edDTECHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edDTECHQ.Size = New System.Drawing.Size(109, 22)
        Me.edDTECHQ.TabIndex = 0
        '
        'epNCHCHQ
        '
        Me.epNCHCHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.epNCHCHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epNCHCHQ.Controls.Add(Me.edNCHCHQ)
        Me.epNCHCHQ.ExpandButtonVisible = False
        Me.epNCHCHQ.Location = New System.Drawing.Point(382, 258)
        Me.epNCHCHQ.Name = "epNCHCHQ"
        Me.epNCHCHQ.Size = New System.Drawing.Size(106, 64)
        '
        '
        '
        Me.epNCHCHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epNCHCHQ.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epNCHCHQ.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.epNCHCHQ.Style.GradientAngle = 90
        Me.epNCHCHQ.TabIndex = 21
        '
        '
        '
        Me.epNCHCHQ.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.epNCHCHQ.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epNCHCHQ.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.epNCHCHQ.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.epNCHCHQ.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epNCHCHQ.TitleStyle.GradientAngle = 90
        Me.epNCHCHQ.TitleText = "Nº DO CHEQUE *"
        '
        'edNCHCHQ
        '
        Me.edNCHCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edNCHCHQ.Location = New System.Drawing.Point(5, 31)
        Me.edNCHCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edNCHCHQ.MultiLine = False
        Me.edNCHCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edNCHCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edNCHCHQ.mxBorderVisible = True
        Me.edNCHCHQ.mxButtonListaVisible = False
        Me.edNCHCHQ.mxCampoObrigatorio = False
        Me.edNCHCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edNCHCHQ.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edNCHCHQ.mxIsSenha = False
        Me.edNCHCHQ.mxLineWidth = 0
        Me.edNCHCHQ.mxMask = ""
        Me.edNCHCHQ.mxMaxLen = 0
        Me.edNCHCHQ.mxMaxLines = 0
        Me.edNCHCHQ.mxReadOnly = False
        Me.edNCHCHQ.mxText = ""
        Me.edNCHCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edNCHCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edNCHCHQ.mxUsaAspasSimples = False
        Me.edNCHCHQ.mxWatermarkText = ""
        Me.edNCHCHQ.Name = "edNCHCHQ"
        Me.edNCHCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edNCHCHQ.Size = New System.Drawing.Size(90, 22)
        Me.edNCHCHQ.TabIndex = 0
        '
        'epContaDv
        '
        Me.epContaDv.CanvasColor = System.Drawing.SystemColors.Control
        Me.epContaDv.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epContaDv.Controls.Add(Me.edCONCHQ)
        Me.epContaDv.Controls.Add(Me.edVCOCHQ)
        Me.epContaDv.ExpandButtonVisible = False
        Me.epContaDv.Location = New System.Drawing.Point(254, 258)
        Me.epContaDv.Name = "epContaDv"
        Me.epContaDv.Size = New System.Drawing.Size(123, 64)
        '
        '
        '
        Me.epContaDv.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epContaDv.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epContaDv.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.epContaDv.Style.GradientAngle = 90
        Me.epContaDv.TabIndex = 20
        '
        '
        '
        Me.epContaDv.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.epContaDv.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epContaDv.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.epContaDv.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.epContaDv.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epContaDv.TitleStyle.GradientAngle = 90
        Me.epContaDv.TitleText = "CONTA CORRENTE"
        '
        'edCONCHQ
        '
        Me.edCONCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edCONCHQ.ForeColor = System.Drawing.Color.Black
        Me.edCONCHQ.Location = New System.Drawing.Point(3, 31)
        Me.edCONCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edCONCHQ.MultiLine = False
        Me.edCONCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edCONCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edCONCHQ.mxBorderVisible = True
        Me.edCONCHQ.mxButtonListaVisible = False
        Me.edCONCHQ.mxCampoObrigatorio = False
        Me.edCONCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edCONCHQ.mxForeColor = System.Drawing.Color.Black
        Me.edCONCHQ.mxIsSenha = False
        Me.edCONCHQ.mxLineWidth = 0
        Me.edCONCHQ.mxMask = ""
        Me.edCONCHQ.mxMaxLen = 12
        Me.edCONCHQ.mxMaxLines = 0
        Me.edCONCHQ.mxReadOnly = False
        Me.edCONCHQ.mxText = ""
        Me.edCONCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edCONCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttNumeric
        Me.edCONCHQ.mxUsaAspasSimples = False
        Me.edCONCHQ.mxWatermarkText = ""
        Me.edCONCHQ.Name = "edCONCHQ"
        Me.edCONCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edCONCHQ.Size = New System.Drawing.Size(84, 22)
        Me.edCONCHQ.TabIndex = 0
        '
        'edVCOCHQ
        '
        Me.edVCOCHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edVCOCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edVCOCHQ.Location = New System.Drawing.Point(88, 31)
        Me.edVCOCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edVCOCHQ.MultiLine = False
        Me.edVCOCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edVCOCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edVCOCHQ.mxBorderVisible = True
        Me.edVCOCHQ.mxButtonListaVisible = False
        Me.edVCOCHQ.mxCampoObrigatorio = False
        Me.edVCOCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Upper
        Me.edVCOCHQ.mxForeColor = System.Drawing.Color.Black
        Me.edVCOCHQ.mxIsSenha = False
        Me.edVCOCHQ.mxLineWidth = 0
        Me.edVCOCHQ.mxMask = ""
        Me.edVCOCHQ.mxMaxLen = 0
        Me.edVCOCHQ.mxMaxLines = 0
        Me.edVCOCHQ.mxReadOnly = False
        Me.edVCOCHQ.mxText = ""
        Me.edVCOCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edVCOCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edVCOCHQ.mxUsaAspasSimples = False
        Me.edVCOCHQ.mxWatermarkText = ""
        Me.edVCOCHQ.Name = "edVCOCHQ"
        Me.edVCOCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edVCOCHQ.Size = New System.Drawing.Size(30, 22)
        Me.edVCOCHQ.TabIndex = 1
        '
        'epAgeDv
        '
        Me.epAgeDv.CanvasColor = System.Drawing.SystemColors.Control
        Me.epAgeDv.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epAgeDv.Controls.Add(Me.edAGECHQ)
        Me.epAgeDv.Controls.Add(Me.edDAGCHQ)
        Me.epAgeDv.ExpandButtonVisible = False
        Me.epAgeDv.Location = New System.Drawing.Point(137, 258)
        Me.epAgeDv.Name = "epAgeDv"
        Me.epAgeDv.Size = New System.Drawing.Size(112, 64)
        '
        '
        '
        Me.epAgeDv.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epAgeDv.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epAgeDv.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.epAgeDv.Style.GradientAngle = 90
        Me.epAgeDv.TabIndex = 19
        '
        '
        '
        Me.epAgeDv.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.epAgeDv.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epAgeDv.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.epAgeDv.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.epAgeDv.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epAgeDv.TitleStyle.GradientAngle = 90
        Me.epAgeDv.TitleText = "AGÊNCIA"
        '
        'edAGECHQ
        '
        Me.edAGECHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edAGECHQ.BackColor = System.Drawing.Color.Transparent
        Me.edAGECHQ.Location = New System.Drawing.Point(3, 31)
        Me.edAGECHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edAGECHQ.MultiLine = False
        Me.edAGECHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edAGECHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edAGECHQ.mxBorderVisible = True
        Me.edAGECHQ.mxButtonListaVisible = False
        Me.edAGECHQ.mxCampoObrigatorio = False
        Me.edAGECHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edAGECHQ.mxForeColor = System.Drawing.Color.Black
        Me.edAGECHQ.mxIsSenha = False
        Me.edAGECHQ.mxLineWidth = 0
        Me.edAGECHQ.mxMask = ""
        Me.edAGECHQ.mxMaxLen = 0
        Me.edAGECHQ.mxMaxLines = 0
        Me.edAGECHQ.mxReadOnly = False
        Me.edAGECHQ.mxText = ""
        Me.edAGECHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edAGECHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttNumeric
        Me.edAGECHQ.mxUsaAspasSimples = False
        Me.edAGECHQ.mxWatermarkText = ""
        Me.edAGECHQ.Name = "edAGECHQ"
        Me.edAGECHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edAGECHQ.Size = New System.Drawing.Size(68, 22)
        Me.edAGECHQ.TabIndex = 0
        '
        'edDAGCHQ
        '
        Me.edDAGCHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edDAGCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edDAGCHQ.Location = New System.Drawing.Point(72, 31)
        Me.edDAGCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edDAGCHQ.MultiLine = False
        Me.edDAGCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDAGCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edDAGCHQ.mxBorderVisible = True
        Me.edDAGCHQ.mxButtonListaVisible = False
        Me.edDAGCHQ.mxCampoObrigatorio = False
        Me.edDAGCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Upper
        Me.edDAGCHQ.mxForeColor = System.Drawing.Color.Black
        Me.edDAGCHQ.mxIsSenha = False
        Me.edDAGCHQ.mxLineWidth = 0
        Me.edDAGCHQ.mxMask = ""
        Me.edDAGCHQ.mxMaxLen = 0
        Me.edDAGCHQ.mxMaxLines = 0
        Me.edDAGCHQ.mxReadOnly = False
        Me.edDAGCHQ.mxText = ""
        Me.edDAGCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edDAGCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edDAGCHQ.mxUsaAspasSimples = False
        Me.edDAGCHQ.mxWatermarkText = ""
        Me.edDAGCHQ.Name = "edDAGCHQ"
        Me.edDAGCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edDAGCHQ.Size = New System.Drawing.Size(30, 22)
        Me.edDAGCHQ.TabIndex = 1
        '
        'epBANCHQ
        '
        Me.epBANCHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.epBANCHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epBANCHQ.Controls.Add(Me.edBANCHQ)
        Me.epBANCHQ.ExpandButtonVisible = False
        Me.epBANCHQ.Location = New System.Drawing.Point(1, 258)
        Me.epBANCHQ.Margin = New System.Windows.Forms.Padding(0)
        Me.epBANCHQ.Name = "epBANCHQ"
        Me.epBANCHQ.Size = New System.Drawing.Size(131, 64)
        '
        '
        '
        Me.epBANCHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epBANCHQ.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epBANCHQ.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.epBANCHQ.Style.GradientAngle = 90
        Me.epBANCHQ.TabIndex = 18
        '
        '
        '
        Me.epBANCHQ.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.epBANCHQ.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epBANCHQ.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.epBANCHQ.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.epBANCHQ.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epBANCHQ.TitleStyle.GradientAngle = 90
        Me.epBANCHQ.TitleText = "BANCO"
        '
        'edBANCHQ
        '
        Me.edBANCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edBANCHQ.Location = New System.Drawing.Point(5, 31)
        Me.edBANCHQ.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edBANCHQ.mxCampoObrigatorio = False
        Me.edBANCHQ.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edBANCHQ.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.edBANCHQ.mxDropDownWidth = 120
        Me.edBANCHQ.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edBANCHQ.mxItemHeight = 14
        Me.edBANCHQ.mxMaxLen = 0
        Me.edBANCHQ.mxReadOnly = False
        Me.edBANCHQ.mxSorted = False
        Me.edBANCHQ.mxText = "   "
        Me.edBANCHQ.Name = "edBANCHQ"
        Me.edBANCHQ.Padding = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.edBANCHQ.Size = New System.Drawing.Size(122, 22)
        Me.edBANCHQ.TabIndex = 0
        '
        'edNCLCHQ
        '
        Me.edNCLCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edNCLCHQ.Location = New System.Drawing.Point(162, 51)
        Me.edNCLCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edNCLCHQ.MultiLine = False
        Me.edNCLCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edNCLCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edNCLCHQ.mxBorderVisible = True
        Me.edNCLCHQ.mxButtonListaVisible = True
        Me.edNCLCHQ.mxCampoObrigatorio = False
        Me.edNCLCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Upper
        Me.edNCLCHQ.mxForeColor = System.Drawing.Color.Black
        Me.edNCLCHQ.mxIsSenha = False
        Me.edNCLCHQ.mxLineWidth = 0
        Me.edNCLCHQ.mxMask = ""
        Me.edNCLCHQ.mxMaxLen = 40
        Me.edNCLCHQ.mxMaxLines = 0
        Me.edNCLCHQ.mxReadOnly = False
        Me.edNCLCHQ.mxText = ""
        Me.edNCLCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edNCLCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edNCLCHQ.mxUsaAspasSimples = False
        Me.edNCLCHQ.mxWatermarkText = ""
        Me.edNCLCHQ.Name = "edNCLCHQ"
        Me.edNCLCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edNCLCHQ.Size = New System.Drawing.Size(556, 22)
        Me.edNCLCHQ.TabIndex = 1
        '
        'lbNCLCHQ
        '
        Me.lbNCLCHQ.AutoSize = True
        Me.lbNCLCHQ.BackColor = System.Drawing.Color.White
        Me.lbNCLCHQ.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbNCLCHQ.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbNCLCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbNCLCHQ.Location = New System.Drawing.Point(12, 53)
        Me.lbNCLCHQ.mxDestaque = False
        Me.lbNCLCHQ.mxObrigatorio = True
        Me.lbNCLCHQ.mxText = "CLIENTE<font color='#BA1419'> *</font>"
        Me.lbNCLCHQ.Name = "lbNCLCHQ"
        Me.lbNCLCHQ.Size = New System.Drawing.Size(57, 18)
        Me.lbNCLCHQ.TabIndex = 0
        Me.lbNCLCHQ.Text = "CLIENTE<font color='#BA1419'> *</font>"
        '
        'lbObsEnd
        '
        Me.lbObsEnd.AutoSize = True
        Me.lbObsEnd.BackColor = System.Drawing.Color.White
        Me.lbObsEnd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbObsEnd.Font = New System.Drawing.Font("Segoe UI", 7.25!)
        Me.lbObsEnd.ForeColor = System.Drawing.Color.Firebrick
        Me.lbObsEnd.Location = New System.Drawing.Point(12, 197)
        Me.lbObsEnd.mxDestaque = False
        Me.lbObsEnd.mxObrigatorio = False
        Me.lbObsEnd.mxText = "CEP, rua, nº, bairro, cidade, UF"
        Me.lbObsEnd.Name = "lbObsEnd"
        Me.lbObsEnd.Size = New System.Drawing.Size(131, 15)
        Me.lbObsEnd.TabIndex = 17
        Me.lbObsEnd.Text = "CEP, rua, nº, bairro, cidade, UF"
        Me.lbObsEnd.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'edNENCHQ
        '
        Me.edNENCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edNENCHQ.Location = New System.Drawing.Point(770, 176)
        Me.edNENCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edNENCHQ.MultiLine = False
        Me.edNENCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edNENCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edNENCHQ.mxBorderVisible = True
        Me.edNENCHQ.mxButtonListaVisible = False
        Me.edNENCHQ.mxCampoObrigatorio = False
        Me.edNENCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Upper
        Me.edNENCHQ.mxForeColor = System.Drawing.Color.Black
        Me.edNENCHQ.mxIsSenha = False
        Me.edNENCHQ.mxLineWidth = 0
        Me.edNENCHQ.mxMask = ""
        Me.edNENCHQ.mxMaxLen = 0
        Me.edNENCHQ.mxMaxLines = 0
        Me.edNENCHQ.mxReadOnly = False
        Me.edNENCHQ.mxText = ""
        Me.edNENCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edNENCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edNENCHQ.mxUsaAspasSimples = False
        Me.edNENCHQ.mxWatermarkText = "Nº"
        Me.edNENCHQ.Name = "edNENCHQ"
        Me.edNENCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edNENCHQ.Size = New System.Drawing.Size(62, 22)
        Me.edNENCHQ.TabIndex = 13
        '
        'edESTCHQ
        '
        Me.edESTCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edESTCHQ.Location = New System.Drawing.Point(770, 201)
        Me.edESTCHQ.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edESTCHQ.mxCampoObrigatorio = False
        Me.edESTCHQ.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edESTCHQ.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edESTCHQ.mxDropDownWidth = 60
        Me.edESTCHQ.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edESTCHQ.mxItemHeight = 14
        Me.edESTCHQ.mxMaxLen = 0
        Me.edESTCHQ.mxReadOnly = False
        Me.edESTCHQ.mxSorted = False
        Me.edESTCHQ.mxText = Nothing
        Me.edESTCHQ.Name = "edESTCHQ"
        Me.edESTCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edESTCHQ.Size = New System.Drawing.Size(62, 22)
        Me.edESTCHQ.TabIndex = 16
        '
        'edTELCHQ
        '
        Me.edTELCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edTELCHQ.Location = New System.Drawing.Point(162, 151)
        Me.edTELCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edTELCHQ.MultiLine = False
        Me.edTELCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edTELCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edTELCHQ.mxBorderVisible = True
        Me.edTELCHQ.mxButtonListaVisible = False
        Me.edTELCHQ.mxCampoObrigatorio = False
        Me.edTELCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edTELCHQ.mxForeColor = System.Drawing.Color.Black
        Me.edTELCHQ.mxIsSenha = False
        Me.edTELCHQ.mxLineWidth = 0
        Me.edTELCHQ.mxMask = ""
        Me.edTELCHQ.mxMaxLen = 20
        Me.edTELCHQ.mxMaxLines = 0
        Me.edTELCHQ.mxReadOnly = False
        Me.edTELCHQ.mxText = ""
        Me.edTELCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edTELCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edTELCHQ.mxUsaAspasSimples = False
        Me.edTELCHQ.mxWatermarkText = ""
        Me.edTELCHQ.Name = "edTELCHQ"
        Me.edTELCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edTELCHQ.Size = New System.Drawing.Size(146, 22)
        Me.edTELCHQ.TabIndex = 9
        '
        'edCEPCHQ
        '
        Me.edCEPCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edCEPCHQ.Location = New System.Drawing.Point(162, 176)
        Me.edCEPCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edCEPCHQ.mxBairro = Me.edBAICHQ
        Me.edCEPCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edCEPCHQ.mxCampoObrigatorio = False
        Me.edCEPCHQ.mxCidade = Me.edCIDCHQ
        Me.edCEPCHQ.mxComplemento = Nothing
        Me.edCEPCHQ.mxEndereco = Me.edENDCHQ
        Me.edCEPCHQ.mxEstado = Me.edESTCHQ
        Me.edCEPCHQ.mxFocusNumero = Nothing
        Me.edCEPCHQ.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edCEPCHQ.mxLines = New String(-1) {}
        Me.edCEPCHQ.mxMaxLen = 32767
        Me.edCEPCHQ.mxReadOnly = False
        Me.edCEPCHQ.mxText = ""
        Me.edCEPCHQ.mxWatermarkText = "CEP"
        Me.edCEPCHQ.Name = "edCEPCHQ"
        Me.edCEPCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edCEPCHQ.Size = New System.Drawing.Size(0, 0)
        Me.edCEPCHQ.TabIndex = 11
        '
        'edBAICHQ
        '
        Me.edBAICHQ.BackColor = System.Drawing.Color.Transparent
        Me.edBAICHQ.Location = New System.Drawing.Point(162, 201)
        Me.edBAICHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edBAICHQ.MultiLine = False
        Me.edBAICHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edBAICHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edBAICHQ.mxBorderVisible = True
        Me.edBAICHQ.mxButtonListaVisible = False
        Me.edBAICHQ.mxCampoObrigatorio = False
        Me.edBAICHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edBAICHQ.mxForeColor = System.Drawing.Color.Black
        Me.edBAICHQ.mxIsSenha = False
        Me.edBAICHQ.mxLineWidth = 0
        Me.edBAICHQ.mxMask = ""
        Me.edBAICHQ.mxMaxLen = 0
        Me.edBAICHQ.mxMaxLines = 0
        Me.edBAICHQ.mxReadOnly = False
        Me.edBAICHQ.mxText = ""
        Me.edBAICHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edBAICHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edBAICHQ.mxUsaAspasSimples = False
        Me.edBAICHQ.mxWatermarkText = "Bairro"
        Me.edBAICHQ.Name = "edBAICHQ"
        Me.edBAICHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edBAICHQ.Size = New System.Drawing.Size(233, 22)
        Me.edBAICHQ.TabIndex = 14
        '
        'edCIDCHQ
        '
        Me.edCIDCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edCIDCHQ.Location = New System.Drawing.Point(396, 201)
        Me.edCIDCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edCIDCHQ.MultiLine = False
        Me.edCIDCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edCIDCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edCIDCHQ.mxBorderVisible = True
        Me.edCIDCHQ.mxButtonListaVisible = False
        Me.edCIDCHQ.mxCampoObrigatorio = False
        Me.edCIDCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edCIDCHQ.mxForeColor = System.Drawing.Color.Black
        Me.edCIDCHQ.mxIsSenha = False
        Me.edCIDCHQ.mxLineWidth = 0
        Me.edCIDCHQ.mxMask = ""
        Me.edCIDCHQ.mxMaxLen = 0
        Me.edCIDCHQ.mxMaxLines = 0
        Me.edCIDCHQ.mxReadOnly = False
        Me.edCIDCHQ.mxText = ""
        Me.edCIDCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edCIDCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edCIDCHQ.mxUsaAspasSimples = False
        Me.edCIDCHQ.mxWatermarkText = "Cidade"
        Me.edCIDCHQ.Name = "edCIDCHQ"
        Me.edCIDCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edCIDCHQ.Size = New System.Drawing.Size(373, 22)
        Me.edCIDCHQ.TabIndex = 15
        '
        'edENDCHQ
        '
        Me.edENDCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edENDCHQ.Location = New System.Drawing.Point(278, 176)
        Me.edENDCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edENDCHQ.MultiLine = False
        Me.edENDCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edENDCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edENDCHQ.mxBorderVisible = True
        Me.edENDCHQ.mxButtonListaVisible = False
        Me.edENDCHQ.mxCampoObrigatorio = False
        Me.edENDCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edENDCHQ.mxForeColor = System.Drawing.Color.Black
        Me.edENDCHQ.mxIsSenha = False
        Me.edENDCHQ.mxLineWidth = 0
        Me.edENDCHQ.mxMask = ""
        Me.edENDCHQ.mxMaxLen = 0
        Me.edENDCHQ.mxMaxLines = 0
        Me.edENDCHQ.mxReadOnly = False
        Me.edENDCHQ.mxText = ""
        Me.edENDCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edENDCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edENDCHQ.mxUsaAspasSimples = False
        Me.edENDCHQ.mxWatermarkText = "Logradouro"
        Me.edENDCHQ.Name = "edENDCHQ"
        Me.edENDCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edENDCHQ.Size = New System.Drawing.Size(491, 22)
        Me.edENDCHQ.TabIndex = 12
        '
        'edNOMCHQ
        '
        Me.edNOMCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edNOMCHQ.Location = New System.Drawing.Point(162, 126)
        Me.edNOMCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edNOMCHQ.MultiLine = False
        Me.edNOMCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edNOMCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edNOMCHQ.mxBorderVisible = True
        Me.edNOMCHQ.mxButtonListaVisible = False
        Me.edNOMCHQ.mxCampoObrigatorio = False
        Me.edNOMCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edNOMCHQ.mxForeColor = System.Drawing.Color.Black
        Me.edNOMCHQ.mxIsSenha = False
        Me.edNOMCHQ.mxLineWidth = 0
        Me.edNOMCHQ.mxMask = ""
        Me.edNOMCHQ.mxMaxLen = 0
        Me.edNOMCHQ.mxMaxLines = 0
        Me.edNOMCHQ.mxReadOnly = False
        Me.edNOMCHQ.mxText = ""
        Me.edNOMCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edNOMCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edNOMCHQ.mxUsaAspasSimples = False
        Me.edNOMCHQ.mxWatermarkText = ""
        Me.edNOMCHQ.Name = "edNOMCHQ"
        Me.edNOMCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edNOMCHQ.Size = New System.Drawing.Size(535, 22)
        Me.edNOMCHQ.TabIndex = 7
        '
        'edREGCHQ
        '
        Me.edREGCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edREGCHQ.Location = New System.Drawing.Point(162, 101)
        Me.edREGCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edREGCHQ.MultiLine = False
        Me.edREGCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edREGCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edREGCHQ.mxBorderVisible = True
        Me.edREGCHQ.mxButtonListaVisible = False
        Me.edREGCHQ.mxCampoObrigatorio = False
        Me.edREGCHQ.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edREGCHQ.mxForeColor = System.Drawing.Color.Black
        Me.edREGCHQ.mxIsSenha = False
        Me.edREGCHQ.mxLineWidth = 0
        Me.edREGCHQ.mxMask = ""
        Me.edREGCHQ.mxMaxLen = 0
        Me.edREGCHQ.mxMaxLines = 0
        Me.edREGCHQ.mxReadOnly = False
        Me.edREGCHQ.mxText = ""
        Me.edREGCHQ.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edREGCHQ.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edREGCHQ.mxUsaAspasSimples = False
        Me.edREGCHQ.mxWatermarkText = ""
        Me.edREGCHQ.Name = "edREGCHQ"
        Me.edREGCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edREGCHQ.Size = New System.Drawing.Size(146, 22)
        Me.edREGCHQ.TabIndex = 5
        '
        'edCPFCHQ
        '
        Me.edCPFCHQ.BackColor = System.Drawing.Color.Transparent
        Me.edCPFCHQ.Location = New System.Drawing.Point(162, 76)
        Me.edCPFCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edCPFCHQ.mxCampoObrigatorio = True
        Me.edCPFCHQ.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edCPFCHQ.mxLines = New String(-1) {}
        Me.edCPFCHQ.mxMaxLen = 32767
        Me.edCPFCHQ.mxReadOnly = False
        Me.edCPFCHQ.mxShowButton = True
        Me.edCPFCHQ.mxText = ""
        Me.edCPFCHQ.mxTipoConsultaRF = RenbeRel.mxEditCNPJCPF.eTipoConsultaRF.Nenhuma
        Me.edCPFCHQ.mxTipoValidacao = maxUtilitarios.Extensoes.maxDig.eTipoDocumento.MsCPF
        Me.edCPFCHQ.Name = "edCPFCHQ"
        Me.edCPFCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edCPFCHQ.Size = New System.Drawing.Size(168, 22)
        Me.edCPFCHQ.TabIndex = 3
        '
        'lbTELCHQ
        '
        Me.lbTELCHQ.AutoSize = True
        Me.lbTELCHQ.BackColor = System.Drawing.Color.White
        Me.lbTELCHQ.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTELCHQ.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lbTELCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbTELCHQ.Location = New System.Drawing.Point(12, 151)
        Me.lbTELCHQ.mxDestaque = False
        Me.lbTELCHQ.mxObrigatorio = False
        Me.lbTELCHQ.mxText = "Telefones"
        Me.lbTELCHQ.Name = "lbTELCHQ"
        Me.lbTELCHQ.Size = New System.Drawing.Size(57, 20)
        Me.lbTELCHQ.TabIndex = 8
        Me.lbTELCHQ.Text = "Telefones"
        '
        'lbCPFCHQ
        '
        Me.lbCPFCHQ.AutoSize = True
        Me.lbCPFCHQ.BackColor = System.Drawing.Color.White
        Me.lbCPFCHQ.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCPFCHQ.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lbCPFCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbCPFCHQ.Location = New System.Drawing.Point(12, 76)
        Me.lbCPFCHQ.mxDestaque = False
        Me.lbCPFCHQ.mxObrigatorio = True
        Me.lbCPFCHQ.mxText = "CPF/CNPJ correntista<font color='#BA1419'> *</font>"
        Me.lbCPFCHQ.Name = "lbCPFCHQ"
        Me.lbCPFCHQ.Size = New System.Drawing.Size(131, 20)
        Me.lbCPFCHQ.TabIndex = 2
        Me.lbCPFCHQ.Text = "CPF/CNPJ correntista<font color='#BA1419'> *</font>"
        '
        'lbENDCHQ
        '
        Me.lbENDCHQ.AutoSize = True
        Me.lbENDCHQ.BackColor = System.Drawing.Color.White
        Me.lbENDCHQ.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbENDCHQ.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lbENDCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbENDCHQ.Location = New System.Drawing.Point(12, 176)
        Me.lbENDCHQ.mxDestaque = False
        Me.lbENDCHQ.mxObrigatorio = False
        Me.lbENDCHQ.mxText = "Endereço"
        Me.lbENDCHQ.Name = "lbENDCHQ"
        Me.lbENDCHQ.Size = New System.Drawing.Size(56, 20)
        Me.lbENDCHQ.TabIndex = 10
        Me.lbENDCHQ.Text = "Endereço"
        '
        'lbNOMCHQ
        '
        Me.lbNOMCHQ.AutoSize = True
        Me.lbNOMCHQ.BackColor = System.Drawing.Color.White
        Me.lbNOMCHQ.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbNOMCHQ.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbNOMCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbNOMCHQ.Location = New System.Drawing.Point(12, 128)
        Me.lbNOMCHQ.mxDestaque = False
        Me.lbNOMCHQ.mxObrigatorio = False
        Me.lbNOMCHQ.mxText = "CORRENTISTA"
        Me.lbNOMCHQ.Name = "lbNOMCHQ"
        Me.lbNOMCHQ.Size = New System.Drawing.Size(84, 18)
        Me.lbNOMCHQ.TabIndex = 6
        Me.lbNOMCHQ.Text = "CORRENTISTA"
        '
        'lbREGCHQ
        '
        Me.lbREGCHQ.AutoSize = True
        Me.lbREGCHQ.BackColor = System.Drawing.Color.White
        Me.lbREGCHQ.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbREGCHQ.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lbREGCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbREGCHQ.Location = New System.Drawing.Point(12, 101)
        Me.lbREGCHQ.mxDestaque = False
        Me.lbREGCHQ.mxObrigatorio = False
        Me.lbREGCHQ.mxText = "RG/Inscrição estadual"
        Me.lbREGCHQ.Name = "lbREGCHQ"
        Me.lbREGCHQ.Size = New System.Drawing.Size(126, 20)
        Me.lbREGCHQ.TabIndex = 4
        Me.lbREGCHQ.Text = "RG/Inscrição estadual"
        '
        'csComParcelaCheque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "csComParcelaCheque"
        Me.Size = New System.Drawing.Size(887, 588)
        Me.pnlPrincipal.ResumeLayout(False)
        Me.pnGroupEd.ResumeLayout(False)
        Me.pnGroupEd.PerformLayout()
        Me.epDetalhes.ResumeLayout(False)
        Me.pnlContainerDlg.ResumeLayout(False)
        Me.pnlContainerControlsDlg.ResumeLayout(False)
        Me.pnlTitulo.ResumeLayout(False)
        Me.pnlDados.ResumeLayout(False)
        Me.epDadosChq.ResumeLayout(False)
        Me.epDadosChq.PerformLayout()
        Me.epVALCHQ.ResumeLayout(False)
        Me.epDTPCHQ.ResumeLayout(False)
        Me.epDTECHQ.ResumeLayout(False)
        Me.epNCHCHQ.ResumeLayout(False)
        Me.epContaDv.ResumeLayout(False)
        Me.epAgeDv.ResumeLayout(False)
        Me.epBANCHQ.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents epVALCHQ As DevComponents.DotNetBar.ExpandablePanel
    Private WithEvents epDTPCHQ As DevComponents.DotNetBar.ExpandablePanel
    Private WithEvents epDTECHQ As DevComponents.DotNetBar.ExpandablePanel
    Private WithEvents epNCHCHQ As DevComponents.DotNetBar.ExpandablePanel
    Private WithEvents epContaDv As DevComponents.DotNetBar.ExpandablePanel
    Private WithEvents epAgeDv As DevComponents.DotNetBar.ExpandablePanel
    Private WithEvents epBANCHQ As DevComponents.DotNetBar.ExpandablePanel
End Class
