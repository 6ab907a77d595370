<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<Global.System.ComponentModel.ToolboxItem(False)>
Partial Public Class csComParcelaCartao
    Inherits csComParcela

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim mxEditNumericBox_Exibicao2 As mxEditNumericBox_Exibicao = New mxEditNumericBox_Exibicao()
        Me.epCartoes = New DevComponents.DotNetBar.ExpandablePanel()
        Me.edPAROCD = New mxEditComboBox()
        Me.lbPAROCD = New mxLabelX()
        Me.lbNSUCCD = New mxLabelX()
        Me.edNSUCCD = New mxEditTextBox()
        Me.lbPORCCD = New mxLabelX()
        Me.edPORCCD = New mxEditCodigo()
        Me.lbVLPCCD = New mxLabelX()
        Me.edVLPCCD = New mxEditNumericBox2()
        Me.lbDTPCCD = New mxLabelX()
        Me.edDTPCCD = New mxEditDateTime()
        Me.lbOCACCD = New mxLabelX()
        Me.edOCACCD = New mxEditCodigo()
        Me.lbTIPCAR = New mxLabelX()
        Me.lbCACCCD = New mxLabelX()
        Me.lbNUMCCD = New mxLabelX()
        Me.edNUMCCD = New mxEditTextBox()
        Me.edCACCCD = New mxEditCodigo()
        Me.edTIPCAR = New mxEditComboBox()
        Me.lbDiv1 = New System.Windows.Forms.Label()
        Me.pnlPrincipal.SuspendLayout()
        Me.pnGroupEd.SuspendLayout()
        Me.epDetalhes.SuspendLayout()
        Me.pnlContainerDlg.SuspendLayout()
        Me.pnlContainerControlsDlg.SuspendLayout()
        Me.pnlTitulo.SuspendLayout()
        Me.pnlDados.SuspendLayout()
        Me.epCartoes.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPrincipal
        '
        Me.pnlPrincipal.Controls.Add(Me.epCartoes)
        Me.pnlPrincipal.Controls.Add(Me.lbDiv1)
        Me.pnlPrincipal.Size = New System.Drawing.Size(755, 466)
        Me.pnlPrincipal.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlPrincipal.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlPrincipal.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlPrincipal.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlPrincipal.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlPrincipal.Style.GradientAngle = 90
        Me.pnlPrincipal.Controls.SetChildIndex(Me.epDetalhes, 0)
        Me.pnlPrincipal.Controls.SetChildIndex(Me.lbDiv1, 0)
        Me.pnlPrincipal.Controls.SetChildIndex(Me.epCartoes, 0)
        '
        'edFPGPCL
        '
        Me.edFPGPCL.mxLines = New String() {""}
        '
        'pnGroupEd
        '
        Me.pnGroupEd.Location = New System.Drawing.Point(1, 41)
        Me.pnGroupEd.Size = New System.Drawing.Size(737, 118)
        Me.pnGroupEd.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnGroupEd.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnGroupEd.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnGroupEd.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnGroupEd.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnGroupEd.Style.GradientAngle = 90
        '
        'lbNLJPCL
        '
        Me.lbNLJPCL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'epDetalhes
        '
        Me.epDetalhes.Padding = New System.Windows.Forms.Padding(1)
        Me.epDetalhes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epDetalhes.Style.BackColor1.Color = System.Drawing.Color.White
        Me.epDetalhes.Style.BackColor2.Color = System.Drawing.Color.White
        Me.epDetalhes.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.epDetalhes.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.epDetalhes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.epDetalhes.Style.GradientAngle = 90
        Me.epDetalhes.Tag = ""
        Me.epDetalhes.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epDetalhes.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epDetalhes.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.epDetalhes.TitleStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!)
        Me.epDetalhes.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epDetalhes.TitleStyle.GradientAngle = 90
        Me.epDetalhes.TitleStyle.MarginLeft = 12
        Me.epDetalhes.Controls.SetChildIndex(Me.lbNLJPCL, 0)
        Me.epDetalhes.Controls.SetChildIndex(Me.pnGroupEd, 0)
        '
        'lbDTVPCL
        '
        Me.lbDTVPCL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDTVPCL.Size = New System.Drawing.Size(85, 21)
        '
        'lbDIATMP
        '
        Me.lbDIATMP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIATMP.Size = New System.Drawing.Size(37, 21)
        '
        'pnlContainerDlg
        '
        Me.pnlContainerDlg.Size = New System.Drawing.Size(759, 549)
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
        Me.pnlContainerControlsDlg.Size = New System.Drawing.Size(755, 466)
        Me.pnlContainerControlsDlg.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlContainerControlsDlg.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlContainerControlsDlg.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlContainerControlsDlg.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlContainerControlsDlg.Style.ForeColor.Color = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlContainerControlsDlg.Style.GradientAngle = 90
        '
        'pnlTitulo
        '
        Me.pnlTitulo.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTitulo.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.pnlTitulo.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.pnlTitulo.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTitulo.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.pnlTitulo.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.pnlTitulo.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlTitulo.Style.GradientAngle = 180
        Me.pnlTitulo.Style.MarginLeft = 10
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 498)
        Me.pnlBotoes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBotoes.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.pnlBotoes.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.pnlBotoes.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBotoes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBotoes.Style.GradientAngle = 90
        '
        'pnlDados
        '
        Me.pnlDados.Size = New System.Drawing.Size(755, 545)
        Me.pnlDados.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlDados.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlDados.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlDados.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.pnlDados.Style.ForeColor.ColorSchemePart = CType(55, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnlDados.Style.GradientAngle = 90
        '
        'epCartoes
        '
        Me.epCartoes.CanvasColor = System.Drawing.SystemColors.Control
        Me.epCartoes.ColorSchemeStyle = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.epCartoes.Controls.Add(Me.edPAROCD)
        Me.epCartoes.Controls.Add(Me.lbPAROCD)
        Me.epCartoes.Controls.Add(Me.lbNSUCCD)
        Me.epCartoes.Controls.Add(Me.edNSUCCD)
        Me.epCartoes.Controls.Add(Me.lbPORCCD)
        Me.epCartoes.Controls.Add(Me.edPORCCD)
        Me.epCartoes.Controls.Add(Me.lbVLPCCD)
        Me.epCartoes.Controls.Add(Me.edVLPCCD)
        Me.epCartoes.Controls.Add(Me.lbDTPCCD)
        Me.epCartoes.Controls.Add(Me.edDTPCCD)
        Me.epCartoes.Controls.Add(Me.lbOCACCD)
        Me.epCartoes.Controls.Add(Me.edOCACCD)
        Me.epCartoes.Controls.Add(Me.lbTIPCAR)
        Me.epCartoes.Controls.Add(Me.lbCACCCD)
        Me.epCartoes.Controls.Add(Me.lbNUMCCD)
        Me.epCartoes.Controls.Add(Me.edNUMCCD)
        Me.epCartoes.Controls.Add(Me.edCACCCD)
        Me.epCartoes.Controls.Add(Me.edTIPCAR)
        Me.epCartoes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.epCartoes.ExpandButtonVisible = False
        Me.epCartoes.Location = New System.Drawing.Point(8, 175)
        Me.epCartoes.Name = "epCartoes"
        Me.epCartoes.Size = New System.Drawing.Size(739, 283)
        Me.epCartoes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epCartoes.Style.BackColor1.Color = System.Drawing.Color.White
        Me.epCartoes.Style.BackColor2.Color = System.Drawing.Color.White
        Me.epCartoes.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.epCartoes.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.epCartoes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.epCartoes.Style.GradientAngle = 90
        Me.epCartoes.TabIndex = 2
        Me.epCartoes.Tag = ""
        Me.epCartoes.TitleHeight = 40
        Me.epCartoes.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epCartoes.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.epCartoes.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.epCartoes.TitleStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!)
        Me.epCartoes.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.epCartoes.TitleStyle.GradientAngle = 90
        Me.epCartoes.TitleStyle.MarginLeft = 12
        Me.epCartoes.TitleText = "Dados do cartão"
        '
        'edPAROCD
        '
        Me.edPAROCD.BackColor = System.Drawing.Color.White
        Me.edPAROCD.Location = New System.Drawing.Point(186, 202)
        Me.edPAROCD.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edPAROCD.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edPAROCD.mxCampoObrigatorio = True
        Me.edPAROCD.mxDisabledBackColor = System.Drawing.Color.White
        Me.edPAROCD.mxDropDownHeight = 106
        Me.edPAROCD.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edPAROCD.mxDropDownWidth = 40
        Me.edPAROCD.mxDroppedDown = False
        Me.edPAROCD.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edPAROCD.mxItemHeight = 14
        Me.edPAROCD.mxItems = New String() {"Crédito", "Débito"}
        Me.edPAROCD.mxLines = New String() {""}
        Me.edPAROCD.mxMaxLen = 0
        Me.edPAROCD.mxNumeraItens = False
        Me.edPAROCD.mxReadOnly = False
        Me.edPAROCD.mxSendTab = False
        Me.edPAROCD.mxSorted = False
        Me.edPAROCD.mxText = ""
        Me.edPAROCD.Name = "edPAROCD"
        Me.edPAROCD.Padding = New System.Windows.Forms.Padding(1)
        Me.edPAROCD.Size = New System.Drawing.Size(232, 22)
        Me.edPAROCD.TabIndex = 6
        '
        'lbPAROCD
        '
        Me.lbPAROCD.AutoSize = True
        Me.lbPAROCD.BackColor = System.Drawing.Color.White
        Me.lbPAROCD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPAROCD.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbPAROCD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbPAROCD.Location = New System.Drawing.Point(12, 202)
        Me.lbPAROCD.mxDestaque = False
        Me.lbPAROCD.mxObrigatorio = True
        Me.lbPAROCD.mxText = "Número de parcelas<font color='#BA1419'> *</font>"
        Me.lbPAROCD.Name = "lbPAROCD"
        Me.lbPAROCD.Size = New System.Drawing.Size(135, 21)
        Me.lbPAROCD.TabIndex = 16
        Me.lbPAROCD.Text = "Número de parcelas<font color='#BA1419'> *</font>"
        '
        'lbNSUCCD
        '
        Me.lbNSUCCD.AutoSize = True
        Me.lbNSUCCD.BackColor = System.Drawing.Color.White
        Me.lbNSUCCD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbNSUCCD.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbNSUCCD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbNSUCCD.Location = New System.Drawing.Point(12, 77)
        Me.lbNSUCCD.mxDestaque = False
        Me.lbNSUCCD.mxObrigatorio = False
        Me.lbNSUCCD.mxText = "NSU / Documento"
        Me.lbNSUCCD.Name = "lbNSUCCD"
        Me.lbNSUCCD.Size = New System.Drawing.Size(116, 21)
        Me.lbNSUCCD.TabIndex = 15
        Me.lbNSUCCD.Text = "NSU / Documento"
        '
        'edNSUCCD
        '
        Me.edNSUCCD.BackColor = System.Drawing.Color.White
        Me.edNSUCCD.Location = New System.Drawing.Point(186, 77)
        Me.edNSUCCD.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edNSUCCD.MultiLine = False
        Me.edNSUCCD.mxBackColor = System.Drawing.Color.White
        Me.edNSUCCD.mxBorderColor = System.Drawing.Color.Empty
        Me.edNSUCCD.mxBorderVisible = True
        Me.edNSUCCD.mxButtonListaVisible = False
        Me.edNSUCCD.mxCampoObrigatorio = False
        Me.edNSUCCD.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edNSUCCD.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edNSUCCD.mxIsSenha = False
        Me.edNSUCCD.mxLineWidth = 0
        Me.edNSUCCD.mxMask = ""
        Me.edNSUCCD.mxMaxLen = 12
        Me.edNSUCCD.mxMaxLines = 0
        Me.edNSUCCD.mxReadOnly = False
        Me.edNSUCCD.mxText = ""
        Me.edNSUCCD.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edNSUCCD.mxTipoTexto = mxEditTextBox.TipoTexto.ttNumeric
        Me.edNSUCCD.mxUsaAspasSimples = False
        Me.edNSUCCD.mxWatermarkText = ""
        Me.edNSUCCD.Name = "edNSUCCD"
        Me.edNSUCCD.Padding = New System.Windows.Forms.Padding(1)
        Me.edNSUCCD.Size = New System.Drawing.Size(100, 22)
        Me.edNSUCCD.TabIndex = 1
        '
        'lbPORCCD
        '
        Me.lbPORCCD.AutoSize = True
        Me.lbPORCCD.BackColor = System.Drawing.Color.White
        Me.lbPORCCD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPORCCD.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbPORCCD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbPORCCD.Location = New System.Drawing.Point(12, 251)
        Me.lbPORCCD.mxDestaque = False
        Me.lbPORCCD.mxObrigatorio = False
        Me.lbPORCCD.mxText = "Banco para compensação"
        Me.lbPORCCD.Name = "lbPORCCD"
        Me.lbPORCCD.Size = New System.Drawing.Size(160, 21)
        Me.lbPORCCD.TabIndex = 12
        Me.lbPORCCD.Text = "Banco para compensação"
        '
        'edPORCCD
        '
        Me.edPORCCD.BackColor = System.Drawing.Color.White
        Me.edPORCCD.Location = New System.Drawing.Point(186, 251)
        Me.edPORCCD.mxBackColor = System.Drawing.Color.WhiteSmoke
        Me.edPORCCD.mxCampoObrigatorio = False
        Me.edPORCCD.mxCampoRetornoLista = Nothing
        Me.edPORCCD.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edPORCCD.mxCodigoRelacionado = True
        Me.edPORCCD.mxDescricao = ""
        Me.edPORCCD.mxDescricaoAux = Nothing
        Me.edPORCCD.mxDescricaoBackColor = System.Drawing.Color.White
        Me.edPORCCD.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edPORCCD.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edPORCCD.mxDescricaoCampo = "BANPOR"
        Me.edPORCCD.mxDescricaoColorScheme = CType(61, DevComponents.DotNetBar.eColorSchemePart)
        Me.edPORCCD.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edPORCCD.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edPORCCD.mxDescricaoVisible = True
        Me.edPORCCD.mxEditType = mxEditCodigo.editType.etNumeric
        Me.edPORCCD.mxForeColor = System.Drawing.Color.Black
        Me.edPORCCD.mxIncluiMascara = False
        Me.edPORCCD.mxLenEdit = 98
        Me.edPORCCD.mxModuloRelacionado = "POR"
        Me.edPORCCD.mxOrderLista = Nothing
        Me.edPORCCD.mxReadOnly = True
        Me.edPORCCD.mxSendTab = True
        Me.edPORCCD.mxShowBotaoLista = False
        Me.edPORCCD.mxShowBotaoMapa = True
        Me.edPORCCD.mxTipoMascara = mxEditCodigo.tipoMascara.tmNenhum
        Me.edPORCCD.mxValue = 0.0R
        Me.edPORCCD.Name = "edPORCCD"
        Me.edPORCCD.Size = New System.Drawing.Size(544, 22)
        Me.edPORCCD.TabIndex = 8
        Me.edPORCCD.TabStop = False
        '
        'lbVLPCCD
        '
        Me.lbVLPCCD.AutoSize = True
        Me.lbVLPCCD.BackColor = System.Drawing.Color.White
        Me.lbVLPCCD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbVLPCCD.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbVLPCCD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbVLPCCD.Location = New System.Drawing.Point(12, 179)
        Me.lbVLPCCD.mxDestaque = False
        Me.lbVLPCCD.mxObrigatorio = True
        Me.lbVLPCCD.mxText = "VALOR DO CARTÃO<font color='#BA1419'> *</font>"
        Me.lbVLPCCD.Name = "lbVLPCCD"
        Me.lbVLPCCD.Size = New System.Drawing.Size(125, 18)
        Me.lbVLPCCD.TabIndex = 10
        Me.lbVLPCCD.Text = "VALOR DO CARTÃO<font color='#BA1419'> *</font>"
        '
        'edVLPCCD
        '
        Me.edVLPCCD.BackColor = System.Drawing.Color.White
        Me.edVLPCCD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edVLPCCD.Location = New System.Drawing.Point(186, 177)
        Me.edVLPCCD.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edVLPCCD.mxAceitaNegativo = False
        Me.edVLPCCD.mxBackColor = System.Drawing.Color.White
        Me.edVLPCCD.mxBorderColor = System.Drawing.Color.Empty
        Me.edVLPCCD.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edVLPCCD.mxCampoObrigatorio = False
        Me.edVLPCCD.mxCasasDecimais = 2
        mxEditNumericBox_Exibicao2.mxAlinhamento = mxEditNumericBox_Exibicao.eAlinha.Inicio
        mxEditNumericBox_Exibicao2.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        mxEditNumericBox_Exibicao2.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        mxEditNumericBox_Exibicao2.mxSimbolo = ""
        mxEditNumericBox_Exibicao2.mxTipo = mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edVLPCCD.mxExibicao = mxEditNumericBox_Exibicao2
        Me.edVLPCCD.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edVLPCCD.mxMaxValue = 999999999.99R
        Me.edVLPCCD.mxReadOnly = False
        Me.edVLPCCD.mxShowSeparador = True
        Me.edVLPCCD.mxValue = 0.0R
        Me.edVLPCCD.Name = "edVLPCCD"
        Me.edVLPCCD.Padding = New System.Windows.Forms.Padding(1)
        Me.edVLPCCD.Size = New System.Drawing.Size(100, 22)
        Me.edVLPCCD.TabIndex = 5
        '
        'lbDTPCCD
        '
        Me.lbDTPCCD.AutoSize = True
        Me.lbDTPCCD.BackColor = System.Drawing.Color.White
        Me.lbDTPCCD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDTPCCD.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbDTPCCD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDTPCCD.Location = New System.Drawing.Point(12, 227)
        Me.lbDTPCCD.mxDestaque = False
        Me.lbDTPCCD.mxObrigatorio = True
        Me.lbDTPCCD.mxText = "Previsão compensação<font color='#BA1419'> *</font>"
        Me.lbDTPCCD.Name = "lbDTPCCD"
        Me.lbDTPCCD.Size = New System.Drawing.Size(151, 21)
        Me.lbDTPCCD.TabIndex = 8
        Me.lbDTPCCD.Text = "Previsão compensação<font color='#BA1419'> *</font>"
        '
        'edDTPCCD
        '
        Me.edDTPCCD.BackColor = System.Drawing.Color.White
        Me.edDTPCCD.Location = New System.Drawing.Point(186, 227)
        Me.edDTPCCD.mxBackColor = System.Drawing.Color.White
        Me.edDTPCCD.mxCampoObrigatorio = True
        Me.edDTPCCD.mxCustomFormat = ""
        Me.edDTPCCD.mxForeColor = System.Drawing.Color.Black
        Me.edDTPCCD.mxMaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.edDTPCCD.mxMinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.edDTPCCD.mxReadOnly = False
        Me.edDTPCCD.mxValidaDiaUtil = maxUtilitarios.Extensoes.maxData.eTipoDia.eEntrada
        Me.edDTPCCD.Name = "edDTPCCD"
        Me.edDTPCCD.Padding = New System.Windows.Forms.Padding(1)
        Me.edDTPCCD.Size = New System.Drawing.Size(100, 22)
        Me.edDTPCCD.TabIndex = 7
        '
        'lbOCACCD
        '
        Me.lbOCACCD.AutoSize = True
        Me.lbOCACCD.BackColor = System.Drawing.Color.White
        Me.lbOCACCD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbOCACCD.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbOCACCD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbOCACCD.Location = New System.Drawing.Point(12, 104)
        Me.lbOCACCD.mxDestaque = False
        Me.lbOCACCD.mxObrigatorio = True
        Me.lbOCACCD.mxText = "OPERADORA<font color='#BA1419'> *</font>"
        Me.lbOCACCD.Name = "lbOCACCD"
        Me.lbOCACCD.Size = New System.Drawing.Size(84, 18)
        Me.lbOCACCD.TabIndex = 2
        Me.lbOCACCD.Text = "OPERADORA<font color='#BA1419'> *</font>"
        '
        'edOCACCD
        '
        Me.edOCACCD.BackColor = System.Drawing.Color.White
        Me.edOCACCD.Location = New System.Drawing.Point(186, 102)
        Me.edOCACCD.mxBackColor = System.Drawing.Color.Empty
        Me.edOCACCD.mxCampoObrigatorio = True
        Me.edOCACCD.mxCampoRetornoLista = Nothing
        Me.edOCACCD.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edOCACCD.mxCodigoRelacionado = True
        Me.edOCACCD.mxDescricao = ""
        Me.edOCACCD.mxDescricaoAux = Nothing
        Me.edOCACCD.mxDescricaoBackColor = System.Drawing.Color.White
        Me.edOCACCD.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edOCACCD.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edOCACCD.mxDescricaoCampo = "DESOCA"
        Me.edOCACCD.mxDescricaoColorScheme = CType(61, DevComponents.DotNetBar.eColorSchemePart)
        Me.edOCACCD.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edOCACCD.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edOCACCD.mxDescricaoVisible = True
        Me.edOCACCD.mxEditType = mxEditCodigo.editType.etNumeric
        Me.edOCACCD.mxForeColor = System.Drawing.Color.Black
        Me.edOCACCD.mxIncluiMascara = False
        Me.edOCACCD.mxLenEdit = 98
        Me.edOCACCD.mxModuloRelacionado = "OCA"
        Me.edOCACCD.mxOrderLista = Nothing
        Me.edOCACCD.mxReadOnly = False
        Me.edOCACCD.mxSendTab = True
        Me.edOCACCD.mxShowBotaoLista = True
        Me.edOCACCD.mxShowBotaoMapa = False
        Me.edOCACCD.mxTipoMascara = mxEditCodigo.tipoMascara.tmNenhum
        Me.edOCACCD.mxValue = 0.0R
        Me.edOCACCD.Name = "edOCACCD"
        Me.edOCACCD.Size = New System.Drawing.Size(544, 22)
        Me.edOCACCD.TabIndex = 2
        '
        'lbTIPCAR
        '
        Me.lbTIPCAR.AutoSize = True
        Me.lbTIPCAR.BackColor = System.Drawing.Color.White
        Me.lbTIPCAR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTIPCAR.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbTIPCAR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbTIPCAR.Location = New System.Drawing.Point(12, 152)
        Me.lbTIPCAR.mxDestaque = False
        Me.lbTIPCAR.mxObrigatorio = False
        Me.lbTIPCAR.mxText = "Tipo"
        Me.lbTIPCAR.Name = "lbTIPCAR"
        Me.lbTIPCAR.Size = New System.Drawing.Size(30, 21)
        Me.lbTIPCAR.TabIndex = 6
        Me.lbTIPCAR.Text = "Tipo"
        '
        'lbCACCCD
        '
        Me.lbCACCCD.AutoSize = True
        Me.lbCACCCD.BackColor = System.Drawing.Color.White
        Me.lbCACCCD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCACCCD.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbCACCCD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbCACCCD.Location = New System.Drawing.Point(12, 128)
        Me.lbCACCCD.mxDestaque = False
        Me.lbCACCCD.mxObrigatorio = True
        Me.lbCACCCD.mxText = "BANDEIRA<font color='#BA1419'> *</font>"
        Me.lbCACCCD.Name = "lbCACCCD"
        Me.lbCACCCD.Size = New System.Drawing.Size(76, 21)
        Me.lbCACCCD.TabIndex = 4
        Me.lbCACCCD.Text = "BANDEIRA<font color='#BA1419'> *</font>"
        '
        'lbNUMCCD
        '
        Me.lbNUMCCD.AutoSize = True
        Me.lbNUMCCD.BackColor = System.Drawing.Color.White
        Me.lbNUMCCD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbNUMCCD.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbNUMCCD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbNUMCCD.Location = New System.Drawing.Point(12, 52)
        Me.lbNUMCCD.mxDestaque = False
        Me.lbNUMCCD.mxObrigatorio = False
        Me.lbNUMCCD.mxText = "Número do cartão"
        Me.lbNUMCCD.Name = "lbNUMCCD"
        Me.lbNUMCCD.Size = New System.Drawing.Size(116, 21)
        Me.lbNUMCCD.TabIndex = 0
        Me.lbNUMCCD.Text = "Número do cartão"
        '
        'edNUMCCD
        '
        Me.edNUMCCD.BackColor = System.Drawing.Color.White
        Me.edNUMCCD.Location = New System.Drawing.Point(186, 52)
        Me.edNUMCCD.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edNUMCCD.MultiLine = False
        Me.edNUMCCD.mxBackColor = System.Drawing.Color.White
        Me.edNUMCCD.mxBorderColor = System.Drawing.Color.Empty
        Me.edNUMCCD.mxBorderVisible = True
        Me.edNUMCCD.mxButtonListaVisible = False
        Me.edNUMCCD.mxCampoObrigatorio = False
        Me.edNUMCCD.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edNUMCCD.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edNUMCCD.mxIsSenha = False
        Me.edNUMCCD.mxLineWidth = 0
        Me.edNUMCCD.mxMask = ""
        Me.edNUMCCD.mxMaxLen = 0
        Me.edNUMCCD.mxMaxLines = 0
        Me.edNUMCCD.mxReadOnly = False
        Me.edNUMCCD.mxText = ""
        Me.edNUMCCD.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edNUMCCD.mxTipoTexto = mxEditTextBox.TipoTexto.ttNumeric
        Me.edNUMCCD.mxUsaAspasSimples = False
        Me.edNUMCCD.mxWatermarkText = ""
        Me.edNUMCCD.Name = "edNUMCCD"
        Me.edNUMCCD.Padding = New System.Windows.Forms.Padding(1)
        Me.edNUMCCD.Size = New System.Drawing.Size(232, 22)
        Me.edNUMCCD.TabIndex = 0
        '
        'edCACCCD
        '
        Me.edCACCCD.BackColor = System.Drawing.Color.White
        Me.edCACCCD.Location = New System.Drawing.Point(186, 127)
        Me.edCACCCD.mxBackColor = System.Drawing.Color.Empty
        Me.edCACCCD.mxCampoObrigatorio = True
        Me.edCACCCD.mxCampoRetornoLista = Nothing
        Me.edCACCCD.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edCACCCD.mxCodigoRelacionado = True
        Me.edCACCCD.mxDescricao = ""
        Me.edCACCCD.mxDescricaoAux = Nothing
        Me.edCACCCD.mxDescricaoBackColor = System.Drawing.Color.White
        Me.edCACCCD.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edCACCCD.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edCACCCD.mxDescricaoCampo = ""
        Me.edCACCCD.mxDescricaoColorScheme = CType(61, DevComponents.DotNetBar.eColorSchemePart)
        Me.edCACCCD.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCACCCD.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edCACCCD.mxDescricaoVisible = True
        Me.edCACCCD.mxEditType = mxEditCodigo.editType.etNumeric
        Me.edCACCCD.mxForeColor = System.Drawing.Color.Black
        Me.edCACCCD.mxIncluiMascara = False
        Me.edCACCCD.mxLenEdit = 98
        Me.edCACCCD.mxModuloRelacionado = "CAR"
        Me.edCACCCD.mxOrderLista = Nothing
        Me.edCACCCD.mxReadOnly = False
        Me.edCACCCD.mxSendTab = True
        Me.edCACCCD.mxShowBotaoLista = True
        Me.edCACCCD.mxShowBotaoMapa = False
        Me.edCACCCD.mxTipoMascara = mxEditCodigo.tipoMascara.tmNenhum
        Me.edCACCCD.mxValue = 0.0R
        Me.edCACCCD.Name = "edCACCCD"
        Me.edCACCCD.Size = New System.Drawing.Size(544, 22)
        Me.edCACCCD.TabIndex = 3
        '
        'edTIPCAR
        '
        Me.edTIPCAR.BackColor = System.Drawing.Color.White
        Me.edTIPCAR.Location = New System.Drawing.Point(186, 152)
        Me.edTIPCAR.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edTIPCAR.mxBackColor = System.Drawing.Color.WhiteSmoke
        Me.edTIPCAR.mxCampoObrigatorio = False
        Me.edTIPCAR.mxDisabledBackColor = System.Drawing.Color.WhiteSmoke
        Me.edTIPCAR.mxDropDownHeight = 106
        Me.edTIPCAR.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edTIPCAR.mxDropDownWidth = 40
        Me.edTIPCAR.mxDroppedDown = False
        Me.edTIPCAR.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTIPCAR.mxItemHeight = 14
        Me.edTIPCAR.mxItems = New String() {"Crédito", "Débito"}
        Me.edTIPCAR.mxLines = New String() {""}
        Me.edTIPCAR.mxMaxLen = 0
        Me.edTIPCAR.mxNumeraItens = False
        Me.edTIPCAR.mxReadOnly = True
        Me.edTIPCAR.mxSendTab = False
        Me.edTIPCAR.mxSorted = False
        Me.edTIPCAR.mxText = ""
        Me.edTIPCAR.Name = "edTIPCAR"
        Me.edTIPCAR.Padding = New System.Windows.Forms.Padding(1)
        Me.edTIPCAR.Size = New System.Drawing.Size(100, 22)
        Me.edTIPCAR.TabIndex = 4
        Me.edTIPCAR.TabStop = False
        '
        'lbDiv1
        '
        Me.lbDiv1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbDiv1.Location = New System.Drawing.Point(8, 168)
        Me.lbDiv1.Name = "lbDiv1"
        Me.lbDiv1.Size = New System.Drawing.Size(739, 7)
        Me.lbDiv1.TabIndex = 5
        '
        'csComParcelaCartao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "csComParcelaCartao"
        Me.Size = New System.Drawing.Size(759, 549)
        Me.pnlPrincipal.ResumeLayout(False)
        Me.pnGroupEd.ResumeLayout(False)
        Me.pnGroupEd.PerformLayout()
        Me.epDetalhes.ResumeLayout(False)
        Me.pnlContainerDlg.ResumeLayout(False)
        Me.pnlContainerControlsDlg.ResumeLayout(False)
        Me.pnlTitulo.ResumeLayout(False)
        Me.pnlDados.ResumeLayout(False)
        Me.epCartoes.ResumeLayout(False)
        Me.epCartoes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents epCartoes As DevComponents.DotNetBar.ExpandablePanel
    Protected WithEvents lbOCACCD As mxLabelX
    Protected WithEvents lbTIPCAR As mxLabelX
    Protected WithEvents lbCACCCD As mxLabelX
    Protected WithEvents lbNUMCCD As mxLabelX
    Protected WithEvents edTIPCAR As mxEditComboBox
    Protected WithEvents lbDTPCCD As mxLabelX
    Protected WithEvents edDTPCCD As mxEditDateTime
    Protected WithEvents lbVLPCCD As mxLabelX
    Protected WithEvents edVLPCCD As mxEditNumericBox2
    Protected WithEvents lbPORCCD As mxLabelX
    Protected WithEvents edPORCCD As mxEditCodigo
    Protected WithEvents edNUMCCD As mxEditTextBox
    Protected WithEvents lbNSUCCD As mxLabelX
    Protected WithEvents edNSUCCD As mxEditTextBox
    Protected WithEvents edOCACCD As mxEditCodigo
    Protected WithEvents edCACCCD As mxEditCodigo
    Protected WithEvents lbPAROCD As mxLabelX
    Protected WithEvents edPAROCD As mxEditComboBox
    Private WithEvents lbDiv1 As Label
End Class
