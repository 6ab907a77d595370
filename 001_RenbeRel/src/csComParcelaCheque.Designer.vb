<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(False)> _
Partial Class csComParcelaCheque
    Inherits csComParcela

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim MxEditNumericBox_Exibicao1 As mxEditNumericBox_Exibicao = New mxEditNumericBox_Exibicao()
        Me.epDadosChq = New DevComponents.DotNetBar.ExpandablePanel()
        Me.btLerCMC7 = New DevComponents.DotNetBar.ButtonX()
        Me.edOBSCHQ = New mxEditTextBox()
        Me.lbOBSCHQ = New mxLabelX()
        Me.edTE2CHQ = New mxEditTextBox()
        Me.pnVALCHQ = New DevComponents.DotNetBar.PanelEx()
        Me.edVALCHQ = New mxEditNumericBox2()
        Me.pnDTPCHQ = New DevComponents.DotNetBar.PanelEx()
        Me.edDTPCHQ = New mxEditDateTime()
        Me.pnDTECHQ = New DevComponents.DotNetBar.PanelEx()
        Me.edDTECHQ = New mxEditDateTime()
        Me.pnNCHCHQ = New DevComponents.DotNetBar.PanelEx()
        Me.edNCHCHQ = New mxEditTextBox()
        Me.pnCONCHQ = New DevComponents.DotNetBar.PanelEx()
        Me.edCONCHQ = New mxEditTextBox()
        Me.edVCOCHQ = New mxEditTextBox()
        Me.pnAGECHQ = New DevComponents.DotNetBar.PanelEx()
        Me.edAGECHQ = New mxEditTextBox()
        Me.edDAGCHQ = New mxEditTextBox()
        Me.pnBANCHQ = New DevComponents.DotNetBar.PanelEx()
        Me.edBANCHQ = New mxEditBancos()
        Me.edNCLCHQ = New mxEditTextBox()
        Me.lbNCLCHQ = New mxLabelX()
        Me.lbObsEnd = New mxLabelX()
        Me.edNENCHQ = New mxEditTextBox()
        Me.edESTCHQ = New mxEditUF()
        Me.edTELCHQ = New mxEditTextBox()
        Me.edCEPCHQ = New mxEditCEP()
        Me.edBAICHQ = New mxEditTextBox()
        Me.edCIDCHQ = New mxEditTextBox()
        Me.edENDCHQ = New mxEditTextBox()
        Me.edNOMCHQ = New mxEditTextBox()
        Me.edREGCHQ = New mxEditTextBox()
        Me.edCPFCHQ = New mxEditCNPJCPF()
        Me.lbTELCHQ = New mxLabelX()
        Me.lbCPFCHQ = New mxLabelX()
        Me.lbENDCHQ = New mxLabelX()
        Me.lbNOMCHQ = New mxLabelX()
        Me.lbREGCHQ = New mxLabelX()
        Me.lbDiv1 = New System.Windows.Forms.Label()
        Me.pnlPrincipal.SuspendLayout()
        Me.pnGroupEd.SuspendLayout()
        Me.epDetalhes.SuspendLayout()
        Me.pnlContainerDlg.SuspendLayout()
        Me.pnlContainerControlsDlg.SuspendLayout()
        Me.pnlTitulo.SuspendLayout()
        Me.pnlDados.SuspendLayout()
        Me.epDadosChq.SuspendLayout()
        Me.pnVALCHQ.SuspendLayout()
        Me.pnDTPCHQ.SuspendLayout()
        Me.pnDTECHQ.SuspendLayout()
        Me.pnNCHCHQ.SuspendLayout()
        Me.pnCONCHQ.SuspendLayout()
        Me.pnAGECHQ.SuspendLayout()
        Me.pnBANCHQ.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPrincipal
        '
        Me.pnlPrincipal.Controls.Add(Me.epDadosChq)
        Me.pnlPrincipal.Controls.Add(Me.lbDiv1)
        Me.pnlPrincipal.Size = New System.Drawing.Size(883, 510)
        '
        '
        '
        Me.pnlPrincipal.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlPrincipal.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlPrincipal.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlPrincipal.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlPrincipal.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlPrincipal.Style.GradientAngle = 90
        Me.pnlPrincipal.Controls.SetChildIndex(Me.epDetalhes, 0)
        Me.pnlPrincipal.Controls.SetChildIndex(Me.lbDiv1, 0)
        Me.pnlPrincipal.Controls.SetChildIndex(Me.epDadosChq, 0)
        '
        'edDTVPCL
        '
        Me.edDTVPCL.Location = New System.Drawing.Point(758, 13)
        '
        'edDIATMP
        '
        Me.edDIATMP.Location = New System.Drawing.Point(758, 38)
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
        Me.pnGroupEd.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnGroupEd.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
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
        '
        '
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
        Me.epDetalhes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.epDetalhes.Style.GradientAngle = 90
        Me.epDetalhes.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.epDetalhes.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.epDetalhes.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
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
        Me.lbDTVPCL.Location = New System.Drawing.Point(665, 13)
        Me.lbDTVPCL.Size = New System.Drawing.Size(85, 21)
        '
        'lbDIATMP
        '
        Me.lbDIATMP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIATMP.Location = New System.Drawing.Point(665, 38)
        Me.lbDIATMP.Size = New System.Drawing.Size(37, 21)
        '
        'pnlContainerDlg
        '
        Me.pnlContainerDlg.Size = New System.Drawing.Size(887, 593)
        '
        '
        '
        Me.pnlContainerDlg.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlContainerDlg.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlContainerDlg.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlContainerDlg.Style.Border = DevComponents.DotNetBar.eBorderType.DoubleLine
        Me.pnlContainerDlg.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.pnlContainerDlg.Style.BorderWidth = 3
        Me.pnlContainerDlg.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlContainerDlg.Style.GradientAngle = 90
        '
        'pnlContainerControlsDlg
        '
        Me.pnlContainerControlsDlg.Size = New System.Drawing.Size(883, 510)
        '
        '
        '
        Me.pnlContainerControlsDlg.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlContainerControlsDlg.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlContainerControlsDlg.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlContainerControlsDlg.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlContainerControlsDlg.Style.ForeColor.Color = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlContainerControlsDlg.Style.GradientAngle = 90
        '
        'btnCancelDlg
        '
        Me.btnCancelDlg.Location = New System.Drawing.Point(854, 5)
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
        Me.pnlTitulo.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlTitulo.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.pnlTitulo.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.pnlTitulo.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlTitulo.Style.GradientAngle = 180
        Me.pnlTitulo.Style.MarginLeft = 10
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 542)
        Me.pnlBotoes.Size = New System.Drawing.Size(883, 47)
        '
        '
        '
        Me.pnlBotoes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBotoes.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.pnlBotoes.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.pnlBotoes.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlBotoes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBotoes.Style.GradientAngle = 90
        '
        'pnlDados
        '
        Me.pnlDados.Size = New System.Drawing.Size(883, 589)
        '
        '
        '
        Me.pnlDados.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlDados.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlDados.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlDados.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.pnlDados.Style.ForeColor.ColorSchemePart = CType(55, DevComponents.DotNetBar.eColorSchemePart)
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
        Me.epDadosChq.Controls.Add(Me.pnVALCHQ)
        Me.epDadosChq.Controls.Add(Me.pnDTPCHQ)
        Me.epDadosChq.Controls.Add(Me.pnDTECHQ)
        Me.epDadosChq.Controls.Add(Me.pnNCHCHQ)
        Me.epDadosChq.Controls.Add(Me.pnCONCHQ)
        Me.epDadosChq.Controls.Add(Me.pnAGECHQ)
        Me.epDadosChq.Controls.Add(Me.pnBANCHQ)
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
        Me.epDadosChq.Location = New System.Drawing.Point(8, 178)
        Me.epDadosChq.Name = "epDadosChq"
        Me.epDadosChq.Size = New System.Drawing.Size(867, 323)
        '
        '
        '
        Me.epDadosChq.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epDadosChq.Style.BackColor1.Color = System.Drawing.Color.White
        Me.epDadosChq.Style.BackColor2.Color = System.Drawing.Color.White
        Me.epDadosChq.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.epDadosChq.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.epDadosChq.Style.GradientAngle = 90
        Me.epDadosChq.TabIndex = 2
        Me.epDadosChq.TitleHeight = 40
        '
        '
        '
        Me.epDadosChq.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.epDadosChq.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.epDadosChq.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.epDadosChq.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.epDadosChq.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epDadosChq.TitleStyle.GradientAngle = 90
        Me.epDadosChq.TitleStyle.MarginLeft = 12
        Me.epDadosChq.TitleText = "Dados do cheque"
        '
        'btLerCMC7
        '
        Me.btLerCMC7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btLerCMC7.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.btLerCMC7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btLerCMC7.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.btLerCMC7.Location = New System.Drawing.Point(722, 51)
        Me.btLerCMC7.Name = "btLerCMC7"
        Me.btLerCMC7.Size = New System.Drawing.Size(136, 46)
        Me.btLerCMC7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btLerCMC7.Symbol = ChrW(&HF02A)
        Me.btLerCMC7.SymbolSize = 30.0!
        Me.btLerCMC7.TabIndex = 25
        Me.btLerCMC7.TabStop = False
        Me.btLerCMC7.Text = "  Ler CMC7"
        Me.btLerCMC7.TextColor = System.Drawing.Color.White
        '
        'edOBSCHQ
        '
        Me.edOBSCHQ.BackColor = System.Drawing.Color.White
        Me.edOBSCHQ.Location = New System.Drawing.Point(162, 226)
        Me.edOBSCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edOBSCHQ.MultiLine = False
        Me.edOBSCHQ.mxBackColor = System.Drawing.Color.White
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
        Me.edOBSCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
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
        Me.lbOBSCHQ.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbOBSCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbOBSCHQ.Location = New System.Drawing.Point(12, 226)
        Me.lbOBSCHQ.mxDestaque = False
        Me.lbOBSCHQ.mxObrigatorio = False
        Me.lbOBSCHQ.mxText = "Observação"
        Me.lbOBSCHQ.Name = "lbOBSCHQ"
        Me.lbOBSCHQ.Size = New System.Drawing.Size(75, 21)
        Me.lbOBSCHQ.TabIndex = 24
        Me.lbOBSCHQ.Text = "Observação"
        '
        'edTE2CHQ
        '
        Me.edTE2CHQ.BackColor = System.Drawing.Color.White
        Me.edTE2CHQ.Location = New System.Drawing.Point(309, 151)
        Me.edTE2CHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edTE2CHQ.MultiLine = False
        Me.edTE2CHQ.mxBackColor = System.Drawing.Color.White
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
        Me.edTE2CHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        Me.edTE2CHQ.mxUsaAspasSimples = False
        Me.edTE2CHQ.mxWatermarkText = ""
        Me.edTE2CHQ.Name = "edTE2CHQ"
        Me.edTE2CHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edTE2CHQ.Size = New System.Drawing.Size(146, 22)
        Me.edTE2CHQ.TabIndex = 10
        '
        'pnVALCHQ
        '
        Me.pnVALCHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnVALCHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnVALCHQ.Controls.Add(Me.edVALCHQ)
        Me.pnVALCHQ.Location = New System.Drawing.Point(746, 258)
        Me.pnVALCHQ.Name = "pnVALCHQ"
        Me.pnVALCHQ.Size = New System.Drawing.Size(120, 65)
        '
        '
        '
        Me.pnVALCHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnVALCHQ.Style.BackColor1.Color = System.Drawing.Color.Ivory
        Me.pnVALCHQ.Style.BackColor2.Color = System.Drawing.Color.Ivory
        Me.pnVALCHQ.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnVALCHQ.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.pnVALCHQ.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnVALCHQ.Style.Font = New System.Drawing.Font("Segoe UI", 7.5!, System.Drawing.FontStyle.Bold)
        Me.pnVALCHQ.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnVALCHQ.Style.GradientAngle = 90
        Me.pnVALCHQ.Style.MarginBottom = 34
        Me.pnVALCHQ.TabIndex = 24
        Me.pnVALCHQ.Text = "VALOR"
        '
        'edVALCHQ
        '
        Me.edVALCHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edVALCHQ.BackColor = System.Drawing.Color.Ivory
        Me.edVALCHQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edVALCHQ.Location = New System.Drawing.Point(5, 31)
        Me.edVALCHQ.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edVALCHQ.mxAceitaNegativo = False
        Me.edVALCHQ.mxBackColor = System.Drawing.SystemColors.Window
        Me.edVALCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edVALCHQ.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edVALCHQ.mxCampoObrigatorio = False
        Me.edVALCHQ.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao1.mxAlinhamento = mxEditNumericBox_Exibicao.eAlinha.Inicio
        MxEditNumericBox_Exibicao1.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao1.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        MxEditNumericBox_Exibicao1.mxSimbolo = ""
        MxEditNumericBox_Exibicao1.mxTipo = mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edVALCHQ.mxExibicao = MxEditNumericBox_Exibicao1
        Me.edVALCHQ.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edVALCHQ.mxMaxValue = 999999999.99R
        Me.edVALCHQ.mxReadOnly = False
        Me.edVALCHQ.mxShowSeparador = True
        Me.edVALCHQ.mxValue = 0.0R
        Me.edVALCHQ.Name = "edVALCHQ"
        Me.edVALCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edVALCHQ.Size = New System.Drawing.Size(110, 22)
        Me.edVALCHQ.TabIndex = 0
        '
        'pnDTPCHQ
        '
        Me.pnDTPCHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnDTPCHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnDTPCHQ.Controls.Add(Me.edDTPCHQ)
        Me.pnDTPCHQ.Location = New System.Drawing.Point(623, 258)
        Me.pnDTPCHQ.Name = "pnDTPCHQ"
        Me.pnDTPCHQ.Size = New System.Drawing.Size(120, 64)
        '
        '
        '
        Me.pnDTPCHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnDTPCHQ.Style.BackColor1.Color = System.Drawing.Color.Ivory
        Me.pnDTPCHQ.Style.BackColor2.Color = System.Drawing.Color.Ivory
        Me.pnDTPCHQ.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnDTPCHQ.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.pnDTPCHQ.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnDTPCHQ.Style.Font = New System.Drawing.Font("Segoe UI", 7.5!, System.Drawing.FontStyle.Bold)
        Me.pnDTPCHQ.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnDTPCHQ.Style.GradientAngle = 90
        Me.pnDTPCHQ.Style.MarginBottom = 34
        Me.pnDTPCHQ.TabIndex = 23
        Me.pnDTPCHQ.Text = "DATA P/ DEPÓSITO *"
        '
        'edDTPCHQ
        '
        Me.edDTPCHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edDTPCHQ.BackColor = System.Drawing.Color.Ivory
        Me.edDTPCHQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.edDTPCHQ.Location = New System.Drawing.Point(5, 31)
        Me.edDTPCHQ.mxBackColor = System.Drawing.SystemColors.Control
        Me.edDTPCHQ.mxCampoObrigatorio = False
        Me.edDTPCHQ.mxCustomFormat = ""
        Me.edDTPCHQ.mxForeColor = System.Drawing.SystemColors.ControlText
        Me.edDTPCHQ.mxMaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.edDTPCHQ.mxMinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.edDTPCHQ.mxReadOnly = False
        Me.edDTPCHQ.mxValidaDiaUtil = maxUtilitarios.Extensoes.maxData.eTipoDia.Posterior
        Me.edDTPCHQ.Name = "edDTPCHQ"
        Me.edDTPCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edDTPCHQ.Size = New System.Drawing.Size(110, 22)
        Me.edDTPCHQ.TabIndex = 0
        '
        'pnDTECHQ
        '
        Me.pnDTECHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnDTECHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnDTECHQ.Controls.Add(Me.edDTECHQ)
        Me.pnDTECHQ.Location = New System.Drawing.Point(500, 258)
        Me.pnDTECHQ.Name = "pnDTECHQ"
        Me.pnDTECHQ.Size = New System.Drawing.Size(120, 64)
        '
        '
        '
        Me.pnDTECHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnDTECHQ.Style.BackColor1.Color = System.Drawing.Color.Ivory
        Me.pnDTECHQ.Style.BackColor2.Color = System.Drawing.Color.Ivory
        Me.pnDTECHQ.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnDTECHQ.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.pnDTECHQ.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnDTECHQ.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 7.5!)
        Me.pnDTECHQ.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnDTECHQ.Style.GradientAngle = 90
        Me.pnDTECHQ.Style.MarginBottom = 34
        Me.pnDTECHQ.TabIndex = 22
        Me.pnDTECHQ.Text = "DATA DE ENTRADA *"
        '
        'edDTECHQ
        '
        Me.edDTECHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edDTECHQ.BackColor = System.Drawing.Color.Ivory
        Me.edDTECHQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.edDTECHQ.Location = New System.Drawing.Point(5, 31)
        Me.edDTECHQ.mxBackColor = System.Drawing.SystemColors.Control
        Me.edDTECHQ.mxCampoObrigatorio = False
        Me.edDTECHQ.mxCustomFormat = ""
        Me.edDTECHQ.mxForeColor = System.Drawing.SystemColors.ControlText
        Me.edDTECHQ.mxMaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.edDTECHQ.mxMinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.edDTECHQ.mxReadOnly = False
        Me.edDTECHQ.mxValidaDiaUtil = maxUtilitarios.Extensoes.maxData.eTipoDia.Anterior
        Me.edDTECHQ.Name = "edDTECHQ"
        Me.edDTECHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edDTECHQ.Size = New System.Drawing.Size(110, 22)
        Me.edDTECHQ.TabIndex = 0
        '
        'pnNCHCHQ
        '
        Me.pnNCHCHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnNCHCHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnNCHCHQ.Controls.Add(Me.edNCHCHQ)
        Me.pnNCHCHQ.Location = New System.Drawing.Point(391, 258)
        Me.pnNCHCHQ.Name = "pnNCHCHQ"
        Me.pnNCHCHQ.Size = New System.Drawing.Size(105, 64)
        '
        '
        '
        Me.pnNCHCHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnNCHCHQ.Style.BackColor1.Color = System.Drawing.Color.Ivory
        Me.pnNCHCHQ.Style.BackColor2.Color = System.Drawing.Color.Ivory
        Me.pnNCHCHQ.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnNCHCHQ.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.pnNCHCHQ.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnNCHCHQ.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 7.5!)
        Me.pnNCHCHQ.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnNCHCHQ.Style.GradientAngle = 90
        Me.pnNCHCHQ.Style.MarginBottom = 34
        Me.pnNCHCHQ.TabIndex = 21
        Me.pnNCHCHQ.Text = "Nº DO CHEQUE *"
        '
        'edNCHCHQ
        '
        Me.edNCHCHQ.BackColor = System.Drawing.Color.Ivory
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
        Me.edNCHCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        Me.edNCHCHQ.mxUsaAspasSimples = False
        Me.edNCHCHQ.mxWatermarkText = ""
        Me.edNCHCHQ.Name = "edNCHCHQ"
        Me.edNCHCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edNCHCHQ.Size = New System.Drawing.Size(95, 22)
        Me.edNCHCHQ.TabIndex = 0
        '
        'pnCONCHQ
        '
        Me.pnCONCHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnCONCHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnCONCHQ.Controls.Add(Me.edCONCHQ)
        Me.pnCONCHQ.Controls.Add(Me.edVCOCHQ)
        Me.pnCONCHQ.Location = New System.Drawing.Point(268, 258)
        Me.pnCONCHQ.Name = "pnCONCHQ"
        Me.pnCONCHQ.Size = New System.Drawing.Size(120, 64)
        '
        '
        '
        Me.pnCONCHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnCONCHQ.Style.BackColor1.Color = System.Drawing.Color.Ivory
        Me.pnCONCHQ.Style.BackColor2.Color = System.Drawing.Color.Ivory
        Me.pnCONCHQ.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnCONCHQ.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.pnCONCHQ.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnCONCHQ.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 7.5!)
        Me.pnCONCHQ.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnCONCHQ.Style.GradientAngle = 90
        Me.pnCONCHQ.Style.MarginBottom = 34
        Me.pnCONCHQ.TabIndex = 20
        Me.pnCONCHQ.Text = "CONTA CORRENTE"
        '
        'edCONCHQ
        '
        Me.edCONCHQ.BackColor = System.Drawing.Color.Ivory
        Me.edCONCHQ.ForeColor = System.Drawing.Color.Black
        Me.edCONCHQ.Location = New System.Drawing.Point(5, 31)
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
        Me.edCONCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttNumeric
        Me.edCONCHQ.mxUsaAspasSimples = False
        Me.edCONCHQ.mxWatermarkText = ""
        Me.edCONCHQ.Name = "edCONCHQ"
        Me.edCONCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edCONCHQ.Size = New System.Drawing.Size(79, 22)
        Me.edCONCHQ.TabIndex = 0
        '
        'edVCOCHQ
        '
        Me.edVCOCHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edVCOCHQ.BackColor = System.Drawing.Color.Ivory
        Me.edVCOCHQ.Location = New System.Drawing.Point(85, 31)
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
        Me.edVCOCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        Me.edVCOCHQ.mxUsaAspasSimples = False
        Me.edVCOCHQ.mxWatermarkText = ""
        Me.edVCOCHQ.Name = "edVCOCHQ"
        Me.edVCOCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edVCOCHQ.Size = New System.Drawing.Size(30, 22)
        Me.edVCOCHQ.TabIndex = 1
        '
        'pnAGECHQ
        '
        Me.pnAGECHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnAGECHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnAGECHQ.Controls.Add(Me.edAGECHQ)
        Me.pnAGECHQ.Controls.Add(Me.edDAGCHQ)
        Me.pnAGECHQ.Location = New System.Drawing.Point(155, 258)
        Me.pnAGECHQ.Name = "pnAGECHQ"
        Me.pnAGECHQ.Size = New System.Drawing.Size(110, 64)
        '
        '
        '
        Me.pnAGECHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnAGECHQ.Style.BackColor1.Color = System.Drawing.Color.Ivory
        Me.pnAGECHQ.Style.BackColor2.Color = System.Drawing.Color.Ivory
        Me.pnAGECHQ.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnAGECHQ.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.pnAGECHQ.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnAGECHQ.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 7.5!)
        Me.pnAGECHQ.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnAGECHQ.Style.GradientAngle = 90
        Me.pnAGECHQ.Style.MarginBottom = 34
        Me.pnAGECHQ.TabIndex = 19
        Me.pnAGECHQ.Text = "AGÊNCIA"
        '
        'edAGECHQ
        '
        Me.edAGECHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edAGECHQ.BackColor = System.Drawing.Color.Ivory
        Me.edAGECHQ.Location = New System.Drawing.Point(5, 31)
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
        Me.edAGECHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttNumeric
        Me.edAGECHQ.mxUsaAspasSimples = False
        Me.edAGECHQ.mxWatermarkText = ""
        Me.edAGECHQ.Name = "edAGECHQ"
        Me.edAGECHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edAGECHQ.Size = New System.Drawing.Size(69, 22)
        Me.edAGECHQ.TabIndex = 0
        '
        'edDAGCHQ
        '
        Me.edDAGCHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edDAGCHQ.BackColor = System.Drawing.Color.Ivory
        Me.edDAGCHQ.Location = New System.Drawing.Point(75, 31)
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
        Me.edDAGCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        Me.edDAGCHQ.mxUsaAspasSimples = False
        Me.edDAGCHQ.mxWatermarkText = ""
        Me.edDAGCHQ.Name = "edDAGCHQ"
        Me.edDAGCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edDAGCHQ.Size = New System.Drawing.Size(30, 22)
        Me.edDAGCHQ.TabIndex = 1
        '
        'pnBANCHQ
        '
        Me.pnBANCHQ.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnBANCHQ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnBANCHQ.Controls.Add(Me.edBANCHQ)
        Me.pnBANCHQ.Location = New System.Drawing.Point(1, 258)
        Me.pnBANCHQ.Margin = New System.Windows.Forms.Padding(0)
        Me.pnBANCHQ.Name = "pnBANCHQ"
        Me.pnBANCHQ.Size = New System.Drawing.Size(151, 64)
        '
        '
        '
        Me.pnBANCHQ.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnBANCHQ.Style.BackColor1.Color = System.Drawing.Color.Ivory
        Me.pnBANCHQ.Style.BackColor2.Color = System.Drawing.Color.Ivory
        Me.pnBANCHQ.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnBANCHQ.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.pnBANCHQ.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnBANCHQ.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 7.5!)
        Me.pnBANCHQ.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnBANCHQ.Style.GradientAngle = 90
        Me.pnBANCHQ.Style.MarginBottom = 34
        Me.pnBANCHQ.TabIndex = 18
        Me.pnBANCHQ.Text = "BANCO"
        '
        'edBANCHQ
        '
        Me.edBANCHQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edBANCHQ.BackColor = System.Drawing.Color.Ivory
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
        Me.edBANCHQ.Size = New System.Drawing.Size(141, 22)
        Me.edBANCHQ.TabIndex = 0
        '
        'edNCLCHQ
        '
        Me.edNCLCHQ.BackColor = System.Drawing.Color.White
        Me.edNCLCHQ.Location = New System.Drawing.Point(162, 51)
        Me.edNCLCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edNCLCHQ.MultiLine = False
        Me.edNCLCHQ.mxBackColor = System.Drawing.Color.White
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
        Me.edNCLCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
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
        Me.edNENCHQ.BackColor = System.Drawing.Color.White
        Me.edNENCHQ.Location = New System.Drawing.Point(770, 176)
        Me.edNENCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edNENCHQ.MultiLine = False
        Me.edNENCHQ.mxBackColor = System.Drawing.Color.White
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
        Me.edNENCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        Me.edNENCHQ.mxUsaAspasSimples = False
        Me.edNENCHQ.mxWatermarkText = "Nº"
        Me.edNENCHQ.Name = "edNENCHQ"
        Me.edNENCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edNENCHQ.Size = New System.Drawing.Size(62, 22)
        Me.edNENCHQ.TabIndex = 13
        '
        'edESTCHQ
        '
        Me.edESTCHQ.BackColor = System.Drawing.Color.White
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
        Me.edTELCHQ.BackColor = System.Drawing.Color.White
        Me.edTELCHQ.Location = New System.Drawing.Point(162, 151)
        Me.edTELCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edTELCHQ.MultiLine = False
        Me.edTELCHQ.mxBackColor = System.Drawing.Color.White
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
        Me.edTELCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        Me.edTELCHQ.mxUsaAspasSimples = False
        Me.edTELCHQ.mxWatermarkText = ""
        Me.edTELCHQ.Name = "edTELCHQ"
        Me.edTELCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edTELCHQ.Size = New System.Drawing.Size(146, 22)
        Me.edTELCHQ.TabIndex = 9
        '
        'edCEPCHQ
        '
        Me.edCEPCHQ.BackColor = System.Drawing.Color.White
        Me.edCEPCHQ.Location = New System.Drawing.Point(162, 176)
        Me.edCEPCHQ.mxBackColor = System.Drawing.Color.White
        Me.edCEPCHQ.mxBairro = Me.edBAICHQ
        Me.edCEPCHQ.mxBorderColor = System.Drawing.Color.Empty
        Me.edCEPCHQ.mxCampoObrigatorio = False
        Me.edCEPCHQ.mxCidade = Me.edCIDCHQ
        Me.edCEPCHQ.mxComplemento = Nothing
        Me.edCEPCHQ.mxEndereco = Nothing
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
        Me.edBAICHQ.BackColor = System.Drawing.Color.White
        Me.edBAICHQ.Location = New System.Drawing.Point(162, 201)
        Me.edBAICHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edBAICHQ.MultiLine = False
        Me.edBAICHQ.mxBackColor = System.Drawing.Color.White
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
        Me.edBAICHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        Me.edBAICHQ.mxUsaAspasSimples = False
        Me.edBAICHQ.mxWatermarkText = "Bairro"
        Me.edBAICHQ.Name = "edBAICHQ"
        Me.edBAICHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edBAICHQ.Size = New System.Drawing.Size(233, 22)
        Me.edBAICHQ.TabIndex = 14
        '
        'edCIDCHQ
        '
        Me.edCIDCHQ.BackColor = System.Drawing.Color.White
        Me.edCIDCHQ.Location = New System.Drawing.Point(396, 201)
        Me.edCIDCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edCIDCHQ.MultiLine = False
        Me.edCIDCHQ.mxBackColor = System.Drawing.Color.White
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
        Me.edCIDCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        Me.edCIDCHQ.mxUsaAspasSimples = False
        Me.edCIDCHQ.mxWatermarkText = "Cidade"
        Me.edCIDCHQ.Name = "edCIDCHQ"
        Me.edCIDCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edCIDCHQ.Size = New System.Drawing.Size(373, 22)
        Me.edCIDCHQ.TabIndex = 15
        '
        'edENDCHQ
        '
        Me.edENDCHQ.BackColor = System.Drawing.Color.White
        Me.edENDCHQ.Location = New System.Drawing.Point(309, 176)
        Me.edENDCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edENDCHQ.MultiLine = False
        Me.edENDCHQ.mxBackColor = System.Drawing.Color.White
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
        Me.edENDCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        Me.edENDCHQ.mxUsaAspasSimples = False
        Me.edENDCHQ.mxWatermarkText = "Rua"
        Me.edENDCHQ.Name = "edENDCHQ"
        Me.edENDCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edENDCHQ.Size = New System.Drawing.Size(460, 22)
        Me.edENDCHQ.TabIndex = 12
        '
        'edNOMCHQ
        '
        Me.edNOMCHQ.BackColor = System.Drawing.Color.White
        Me.edNOMCHQ.Location = New System.Drawing.Point(162, 126)
        Me.edNOMCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edNOMCHQ.MultiLine = False
        Me.edNOMCHQ.mxBackColor = System.Drawing.Color.White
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
        Me.edNOMCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        Me.edNOMCHQ.mxUsaAspasSimples = False
        Me.edNOMCHQ.mxWatermarkText = ""
        Me.edNOMCHQ.Name = "edNOMCHQ"
        Me.edNOMCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edNOMCHQ.Size = New System.Drawing.Size(535, 22)
        Me.edNOMCHQ.TabIndex = 7
        '
        'edREGCHQ
        '
        Me.edREGCHQ.BackColor = System.Drawing.Color.White
        Me.edREGCHQ.Location = New System.Drawing.Point(162, 101)
        Me.edREGCHQ.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edREGCHQ.MultiLine = False
        Me.edREGCHQ.mxBackColor = System.Drawing.Color.White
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
        Me.edREGCHQ.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        Me.edREGCHQ.mxUsaAspasSimples = False
        Me.edREGCHQ.mxWatermarkText = ""
        Me.edREGCHQ.Name = "edREGCHQ"
        Me.edREGCHQ.Padding = New System.Windows.Forms.Padding(1)
        Me.edREGCHQ.Size = New System.Drawing.Size(146, 22)
        Me.edREGCHQ.TabIndex = 5
        '
        'edCPFCHQ
        '
        Me.edCPFCHQ.BackColor = System.Drawing.Color.White
        Me.edCPFCHQ.Location = New System.Drawing.Point(162, 76)
        Me.edCPFCHQ.mxBackColor = System.Drawing.Color.White
        Me.edCPFCHQ.mxCampoObrigatorio = True
        Me.edCPFCHQ.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edCPFCHQ.mxLines = New String(-1) {}
        Me.edCPFCHQ.mxMaxLen = 32767
        Me.edCPFCHQ.mxReadOnly = False
        Me.edCPFCHQ.mxShowButton = True
        Me.edCPFCHQ.mxText = ""
        Me.edCPFCHQ.mxTipoConsultaRF = mxEditCNPJCPF.eTipoConsultaRF.Nenhuma
        Me.edCPFCHQ.mxTipoValidacao = maxUtilitarios.Extensoes.maxDig.eTipoDocumento.Nenhum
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
        Me.lbTELCHQ.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbTELCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbTELCHQ.Location = New System.Drawing.Point(12, 151)
        Me.lbTELCHQ.mxDestaque = False
        Me.lbTELCHQ.mxObrigatorio = False
        Me.lbTELCHQ.mxText = "Telefones"
        Me.lbTELCHQ.Name = "lbTELCHQ"
        Me.lbTELCHQ.Size = New System.Drawing.Size(62, 21)
        Me.lbTELCHQ.TabIndex = 8
        Me.lbTELCHQ.Text = "Telefones"
        '
        'lbCPFCHQ
        '
        Me.lbCPFCHQ.AutoSize = True
        Me.lbCPFCHQ.BackColor = System.Drawing.Color.White
        Me.lbCPFCHQ.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCPFCHQ.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbCPFCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbCPFCHQ.Location = New System.Drawing.Point(12, 76)
        Me.lbCPFCHQ.mxDestaque = False
        Me.lbCPFCHQ.mxObrigatorio = True
        Me.lbCPFCHQ.mxText = "CPF/CNPJ correntista<font color='#BA1419'> *</font>"
        Me.lbCPFCHQ.Name = "lbCPFCHQ"
        Me.lbCPFCHQ.Size = New System.Drawing.Size(141, 21)
        Me.lbCPFCHQ.TabIndex = 2
        Me.lbCPFCHQ.Text = "CPF/CNPJ correntista<font color='#BA1419'> *</font>"
        '
        'lbENDCHQ
        '
        Me.lbENDCHQ.AutoSize = True
        Me.lbENDCHQ.BackColor = System.Drawing.Color.White
        Me.lbENDCHQ.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbENDCHQ.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbENDCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbENDCHQ.Location = New System.Drawing.Point(12, 176)
        Me.lbENDCHQ.mxDestaque = False
        Me.lbENDCHQ.mxObrigatorio = False
        Me.lbENDCHQ.mxText = "Endereço"
        Me.lbENDCHQ.Name = "lbENDCHQ"
        Me.lbENDCHQ.Size = New System.Drawing.Size(60, 21)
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
        Me.lbREGCHQ.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbREGCHQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbREGCHQ.Location = New System.Drawing.Point(12, 101)
        Me.lbREGCHQ.mxDestaque = False
        Me.lbREGCHQ.mxObrigatorio = False
        Me.lbREGCHQ.mxText = "RG/Inscrição estadual"
        Me.lbREGCHQ.Name = "lbREGCHQ"
        Me.lbREGCHQ.Size = New System.Drawing.Size(136, 21)
        Me.lbREGCHQ.TabIndex = 4
        Me.lbREGCHQ.Text = "RG/Inscrição estadual"
        '
        'lbDiv1
        '
        Me.lbDiv1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbDiv1.Location = New System.Drawing.Point(8, 171)
        Me.lbDiv1.Name = "lbDiv1"
        Me.lbDiv1.Size = New System.Drawing.Size(867, 7)
        Me.lbDiv1.TabIndex = 3
        '
        'csComParcelaCheque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "csComParcelaCheque"
        Me.Size = New System.Drawing.Size(887, 593)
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
        Me.pnVALCHQ.ResumeLayout(False)
        Me.pnDTPCHQ.ResumeLayout(False)
        Me.pnDTECHQ.ResumeLayout(False)
        Me.pnNCHCHQ.ResumeLayout(False)
        Me.pnCONCHQ.ResumeLayout(False)
        Me.pnAGECHQ.ResumeLayout(False)
        Me.pnBANCHQ.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents epDadosChq As DevComponents.DotNetBar.ExpandablePanel
    Private WithEvents lbTELCHQ As mxLabelX
    Private WithEvents lbCPFCHQ As mxLabelX
    Private WithEvents lbENDCHQ As mxLabelX
    Private WithEvents lbNOMCHQ As mxLabelX
    Private WithEvents lbREGCHQ As mxLabelX
    Protected WithEvents edNENCHQ As mxEditTextBox
    Protected WithEvents edESTCHQ As mxEditUF
    Protected WithEvents edTELCHQ As mxEditTextBox
    Protected WithEvents edCEPCHQ As mxEditCEP
    Protected WithEvents edBAICHQ As mxEditTextBox
    Protected WithEvents edCIDCHQ As mxEditTextBox
    Protected WithEvents edENDCHQ As mxEditTextBox
    Protected WithEvents edNOMCHQ As mxEditTextBox
    Protected WithEvents edREGCHQ As mxEditTextBox
    Protected WithEvents edNCLCHQ As mxEditTextBox
    Protected WithEvents edCPFCHQ As mxEditCNPJCPF
    Protected WithEvents edVALCHQ As mxEditNumericBox2
    Protected WithEvents edDTPCHQ As mxEditDateTime
    Protected WithEvents edDTECHQ As mxEditDateTime
    Protected WithEvents edCONCHQ As mxEditTextBox
    Protected WithEvents edVCOCHQ As mxEditTextBox
    Protected WithEvents edAGECHQ As mxEditTextBox
    Protected WithEvents edDAGCHQ As mxEditTextBox
    Protected WithEvents edBANCHQ As mxEditBancos
    Protected WithEvents edTE2CHQ As mxEditTextBox
    Public WithEvents edNCHCHQ As mxEditTextBox
    Private WithEvents lbOBSCHQ As mxLabelX
    Protected WithEvents edOBSCHQ As mxEditTextBox
    Private WithEvents lbNCLCHQ As mxLabelX
    Private WithEvents lbObsEnd As mxLabelX
    Private WithEvents pnVALCHQ As DevComponents.DotNetBar.PanelEx
    Private WithEvents pnDTPCHQ As DevComponents.DotNetBar.PanelEx
    Private WithEvents pnDTECHQ As DevComponents.DotNetBar.PanelEx
    Private WithEvents pnNCHCHQ As DevComponents.DotNetBar.PanelEx
    Private WithEvents pnCONCHQ As DevComponents.DotNetBar.PanelEx
    Private WithEvents pnAGECHQ As DevComponents.DotNetBar.PanelEx
    Private WithEvents pnBANCHQ As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btLerCMC7 As DevComponents.DotNetBar.ButtonX
    Private WithEvents lbDiv1 As System.Windows.Forms.Label
End Class
