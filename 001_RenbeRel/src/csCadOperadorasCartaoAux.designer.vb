Partial Class csCadOperadorasCartaoAux
    Inherits mxFrmDlg

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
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
        Dim MxEditNumericBox_Exibicao19 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao20 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao21 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao22 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao23 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao24 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao25 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao26 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao27 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao28 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao29 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao30 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao31 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao32 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao33 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao34 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao35 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao36 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao37 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao38 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao39 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao40 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao41 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao42 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao43 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao44 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao45 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao46 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao47 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao48 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao49 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Dim MxEditNumericBox_Exibicao50 As RenbeRel.mxEditNumericBox_Exibicao = New RenbeRel.mxEditNumericBox_Exibicao()
        Me.edATVIOC = New RenbeRel.mxEditSwitchButton()
        Me.pnCopiaDados = New DevComponents.DotNetBar.PanelEx()
        Me.lbCopiaDados = New RenbeRel.mxLabelX()
        Me.edCopiarBandeira = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lbATVIOC = New RenbeRel.mxLabelX()
        Me.edPRZIOC = New RenbeRel.mxEditNumericBox2()
        Me.lbPRZIOC = New RenbeRel.mxLabelX()
        Me.edPRVIOC = New RenbeRel.mxEditNumericBox2()
        Me.lbPRVIOC = New RenbeRel.mxLabelX()
        Me.edCORIOC = New RenbeRel.mxEditComboBox()
        Me.lbCORIOC = New RenbeRel.mxLabelX()
        Me.edTIPIOC = New RenbeRel.mxEditComboBox()
        Me.lbCARIOC = New RenbeRel.mxLabelX()
        Me.edCARIOC = New RenbeRel.mxEditCodigo()
        Me.lbTIPIOC = New RenbeRel.mxLabelX()
        Me.lbPORIOC = New RenbeRel.mxLabelX()
        Me.edPORIOC = New RenbeRel.mxEditCodigo()
        Me.edTX5IOC = New RenbeRel.mxEditNumericBox2()
        Me.edTX4IOC = New RenbeRel.mxEditNumericBox2()
        Me.edTX3IOC = New RenbeRel.mxEditNumericBox2()
        Me.edTX2IOC = New RenbeRel.mxEditNumericBox2()
        Me.edTX1IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT10IOC = New RenbeRel.mxEditNumericBox2()
        Me.edTX9IOC = New RenbeRel.mxEditNumericBox2()
        Me.edTX8IOC = New RenbeRel.mxEditNumericBox2()
        Me.edTX7IOC = New RenbeRel.mxEditNumericBox2()
        Me.edTX6IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT22IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT21IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT20IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT19IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT18IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT17IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT16IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT15IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT14IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT13IOC = New RenbeRel.mxEditNumericBox2()
        Me.lbTX1IOC = New RenbeRel.mxLabelX()
        Me.lbTX2IOC = New RenbeRel.mxLabelX()
        Me.lbTX4IOC = New RenbeRel.mxLabelX()
        Me.lbTX3IOC = New RenbeRel.mxLabelX()
        Me.lbTX8IOC = New RenbeRel.mxLabelX()
        Me.lbTX7IOC = New RenbeRel.mxLabelX()
        Me.lbTX6IOC = New RenbeRel.mxLabelX()
        Me.lbTX5IOC = New RenbeRel.mxLabelX()
        Me.lbT16IOC = New RenbeRel.mxLabelX()
        Me.lbT15IOC = New RenbeRel.mxLabelX()
        Me.lbT14IOC = New RenbeRel.mxLabelX()
        Me.lbT13IOC = New RenbeRel.mxLabelX()
        Me.lbT12IOC = New RenbeRel.mxLabelX()
        Me.lbT11IOC = New RenbeRel.mxLabelX()
        Me.lbT10IOC = New RenbeRel.mxLabelX()
        Me.lbTX9IOC = New RenbeRel.mxLabelX()
        Me.lbT24IOC = New RenbeRel.mxLabelX()
        Me.lbT23IOC = New RenbeRel.mxLabelX()
        Me.lbT22IOC = New RenbeRel.mxLabelX()
        Me.lbT21IOC = New RenbeRel.mxLabelX()
        Me.lbT20IOC = New RenbeRel.mxLabelX()
        Me.lbT19IOC = New RenbeRel.mxLabelX()
        Me.lbT18IOC = New RenbeRel.mxLabelX()
        Me.lbT17IOC = New RenbeRel.mxLabelX()
        Me.edT12IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT11IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT24IOC = New RenbeRel.mxEditNumericBox2()
        Me.edT23IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM24IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM23IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM22IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM21IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM20IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM19IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM18IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM17IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM16IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM15IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM14IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM13IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM12IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM11IOC = New RenbeRel.mxEditNumericBox2()
        Me.edM10IOC = New RenbeRel.mxEditNumericBox2()
        Me.edMI9IOC = New RenbeRel.mxEditNumericBox2()
        Me.edMI8IOC = New RenbeRel.mxEditNumericBox2()
        Me.edMI7IOC = New RenbeRel.mxEditNumericBox2()
        Me.edMI6IOC = New RenbeRel.mxEditNumericBox2()
        Me.edMI5IOC = New RenbeRel.mxEditNumericBox2()
        Me.edMI4IOC = New RenbeRel.mxEditNumericBox2()
        Me.edMI3IOC = New RenbeRel.mxEditNumericBox2()
        Me.edMI2IOC = New RenbeRel.mxEditNumericBox2()
        Me.edMI1IOC = New RenbeRel.mxEditNumericBox2()
        Me.lbTitCol1 = New RenbeRel.mxLabelX()
        Me.lbTitCol2 = New RenbeRel.mxLabelX()
        Me.epParcelas = New DevComponents.DotNetBar.ExpandablePanel()
        Me.lbTitCol4 = New RenbeRel.mxLabelX()
        Me.lbTitCol3 = New RenbeRel.mxLabelX()
        Me.lbPRVIOC_Aux = New RenbeRel.mxLabelX()
        Me.lbPRZIOC_Aux = New RenbeRel.mxLabelX()
        Me.pnlBody.SuspendLayout
        Me.pnlTitulo.SuspendLayout
        Me.pnCopiaDados.SuspendLayout
        Me.epParcelas.SuspendLayout
        Me.SuspendLayout
        '
        'pnlBody
        '
        Me.pnlBody.AutoScroll = false
        Me.pnlBody.Controls.Add(Me.lbPRZIOC_Aux)
        Me.pnlBody.Controls.Add(Me.epParcelas)
        Me.pnlBody.Controls.Add(Me.pnCopiaDados)
        Me.pnlBody.Controls.Add(Me.lbPORIOC)
        Me.pnlBody.Controls.Add(Me.edPORIOC)
        Me.pnlBody.Controls.Add(Me.edATVIOC)
        Me.pnlBody.Controls.Add(Me.lbATVIOC)
        Me.pnlBody.Controls.Add(Me.edPRZIOC)
        Me.pnlBody.Controls.Add(Me.lbPRZIOC)
        Me.pnlBody.Controls.Add(Me.edPRVIOC)
        Me.pnlBody.Controls.Add(Me.lbPRVIOC)
        Me.pnlBody.Controls.Add(Me.edCORIOC)
        Me.pnlBody.Controls.Add(Me.lbCORIOC)
        Me.pnlBody.Controls.Add(Me.edTIPIOC)
        Me.pnlBody.Controls.Add(Me.lbCARIOC)
        Me.pnlBody.Controls.Add(Me.edCARIOC)
        Me.pnlBody.Controls.Add(Me.lbTIPIOC)
        Me.pnlBody.Controls.Add(Me.lbPRVIOC_Aux)
        Me.pnlBody.Size = New System.Drawing.Size(745, 605)
        Me.pnlBody.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlBody.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlBody.Style.Font = New System.Drawing.Font("Segoe UI", 10.75!)
        Me.pnlBody.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Location = New System.Drawing.Point(2, 637)
        Me.pnlBotoes.Size = New System.Drawing.Size(745, 47)
        Me.pnlBotoes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBotoes.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(253,Byte),Integer))
        Me.pnlBotoes.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(253,Byte),Integer))
        Me.pnlBotoes.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBotoes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBotoes.Style.GradientAngle = 90
        '
        'pnlTitulo
        '
        Me.pnlTitulo.Size = New System.Drawing.Size(745, 32)
        Me.pnlTitulo.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTitulo.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(40,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(186,Byte),Integer))
        Me.pnlTitulo.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(33,Byte),Integer), CType(CType(150,Byte),Integer), CType(CType(243,Byte),Integer))
        Me.pnlTitulo.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTitulo.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.pnlTitulo.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 10.75!)
        Me.pnlTitulo.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlTitulo.Style.GradientAngle = 90
        Me.pnlTitulo.Style.MarginLeft = 10
        Me.pnlTitulo.Text = "Detalhes do cartão (Operadora {0})"
        '
        'btnCancelDlg
        '
        Me.btnCancelDlg.Location = New System.Drawing.Point(720, 1)
        '
        'edATVIOC
        '
        Me.edATVIOC.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.edATVIOC.BackgroundStyle.BorderBottomWidth = 2
        Me.edATVIOC.BackgroundStyle.BorderLeftWidth = 2
        Me.edATVIOC.BackgroundStyle.BorderRightWidth = 2
        Me.edATVIOC.BackgroundStyle.BorderTopWidth = 2
        Me.edATVIOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.edATVIOC.BorderColor = System.Drawing.Color.LightGray
        Me.edATVIOC.ForeColor = System.Drawing.Color.Black
        Me.edATVIOC.Location = New System.Drawing.Point(205, 65)
        Me.edATVIOC.mxBackColor = System.Drawing.Color.WhiteSmoke
        Me.edATVIOC.mxCampoObrigatorio = false
        Me.edATVIOC.mxForeColor = System.Drawing.Color.Black
        Me.edATVIOC.mxReadOnly = false
        Me.edATVIOC.mxValue = "N"
        Me.edATVIOC.Name = "edATVIOC"
        Me.edATVIOC.OffBackColor = System.Drawing.Color.DarkRed
        Me.edATVIOC.OffText = "Não"
        Me.edATVIOC.OffTextColor = System.Drawing.Color.White
        Me.edATVIOC.OnBackColor = System.Drawing.Color.DarkOliveGreen
        Me.edATVIOC.OnText = "Sim"
        Me.edATVIOC.OnTextColor = System.Drawing.Color.White
        Me.edATVIOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edATVIOC.Size = New System.Drawing.Size(77, 22)
        Me.edATVIOC.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.edATVIOC.SwitchBackColor = System.Drawing.Color.WhiteSmoke
        Me.edATVIOC.SwitchBorderColor = System.Drawing.Color.Silver
        Me.edATVIOC.TabIndex = 2
        Me.edATVIOC.TabStop = false
        Me.edATVIOC.ValueTrue = CType("S",Object)
        '
        'pnCopiaDados
        '
        Me.pnCopiaDados.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnCopiaDados.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnCopiaDados.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnCopiaDados.Controls.Add(Me.lbCopiaDados)
        Me.pnCopiaDados.Controls.Add(Me.edCopiarBandeira)
        Me.pnCopiaDados.Location = New System.Drawing.Point(477, 12)
        Me.pnCopiaDados.Name = "pnCopiaDados"
        Me.pnCopiaDados.Size = New System.Drawing.Size(254, 78)
        Me.pnCopiaDados.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnCopiaDados.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnCopiaDados.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.pnCopiaDados.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnCopiaDados.Style.GradientAngle = 90
        Me.pnCopiaDados.TabIndex = 1
        '
        'lbCopiaDados
        '
        Me.lbCopiaDados.AutoSize = true
        Me.lbCopiaDados.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbCopiaDados.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCopiaDados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbCopiaDados.Font = New System.Drawing.Font("Segoe UI", 8.8!)
        Me.lbCopiaDados.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41,Byte),Integer), CType(CType(62,Byte),Integer), CType(CType(91,Byte),Integer))
        Me.lbCopiaDados.Location = New System.Drawing.Point(10, 36)
        Me.lbCopiaDados.mxDestaque = false
        Me.lbCopiaDados.mxObrigatorio = false
        Me.lbCopiaDados.mxText = "Selecione um registro e CLICK AQUI "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"caso queira utilizá-lo como referência (cópia)"
        Me.lbCopiaDados.Name = "lbCopiaDados"
        Me.lbCopiaDados.Size = New System.Drawing.Size(235, 34)
        Me.lbCopiaDados.TabIndex = 1587
        Me.lbCopiaDados.Text = "Selecione um registro e CLICK AQUI "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"caso queira utilizá-lo como referência (cópia)"
        Me.lbCopiaDados.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'edCopiarBandeira
        '
        Me.edCopiarBandeira.DisplayMember = "Text"
        Me.edCopiarBandeira.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.edCopiarBandeira.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edCopiarBandeira.FormattingEnabled = true
        Me.edCopiarBandeira.ItemHeight = 14
        Me.edCopiarBandeira.Location = New System.Drawing.Point(15, 14)
        Me.edCopiarBandeira.Name = "edCopiarBandeira"
        Me.edCopiarBandeira.PreventEnterBeep = true
        Me.edCopiarBandeira.Size = New System.Drawing.Size(225, 20)
        Me.edCopiarBandeira.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.edCopiarBandeira.TabIndex = 0
        Me.edCopiarBandeira.TabStop = false
        '
        'lbATVIOC
        '
        Me.lbATVIOC.AutoSize = true
        Me.lbATVIOC.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbATVIOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbATVIOC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbATVIOC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41,Byte),Integer), CType(CType(62,Byte),Integer), CType(CType(91,Byte),Integer))
        Me.lbATVIOC.Location = New System.Drawing.Point(16, 65)
        Me.lbATVIOC.mxDestaque = false
        Me.lbATVIOC.mxObrigatorio = false
        Me.lbATVIOC.mxText = "Cadastro ativo"
        Me.lbATVIOC.Name = "lbATVIOC"
        Me.lbATVIOC.Size = New System.Drawing.Size(85, 20)
        Me.lbATVIOC.TabIndex = 1629
        Me.lbATVIOC.Text = "Cadastro ativo"
        '
        'edPRZIOC
        '
        Me.edPRZIOC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.edPRZIOC.BackColor = System.Drawing.Color.Transparent
        Me.edPRZIOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edPRZIOC.Location = New System.Drawing.Point(205, 569)
        Me.edPRZIOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edPRZIOC.mxAceitaNegativo = false
        Me.edPRZIOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edPRZIOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edPRZIOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edPRZIOC.mxCampoObrigatorio = true
        Me.edPRZIOC.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao1.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao1.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao1.mxSimbolo = ""
        MxEditNumericBox_Exibicao1.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edPRZIOC.mxExibicao = MxEditNumericBox_Exibicao1
        Me.edPRZIOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edPRZIOC.mxMaxValue = 9999.0R
        Me.edPRZIOC.mxReadOnly = false
        Me.edPRZIOC.mxShowSeparador = true
        Me.edPRZIOC.mxValue = 0R
        Me.edPRZIOC.Name = "edPRZIOC"
        Me.edPRZIOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edPRZIOC.Size = New System.Drawing.Size(70, 22)
        Me.edPRZIOC.TabIndex = 55
        '
        'lbPRZIOC
        '
        Me.lbPRZIOC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.lbPRZIOC.AutoSize = true
        Me.lbPRZIOC.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbPRZIOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPRZIOC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbPRZIOC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41,Byte),Integer), CType(CType(62,Byte),Integer), CType(CType(91,Byte),Integer))
        Me.lbPRZIOC.Location = New System.Drawing.Point(16, 569)
        Me.lbPRZIOC.mxDestaque = false
        Me.lbPRZIOC.mxObrigatorio = true
        Me.lbPRZIOC.mxText = "Prazo das demais parcelas<font color='#BA1419'> *</font>"
        Me.lbPRZIOC.Name = "lbPRZIOC"
        Me.lbPRZIOC.Size = New System.Drawing.Size(163, 20)
        Me.lbPRZIOC.TabIndex = 1618
        Me.lbPRZIOC.Text = "Prazo das demais parcelas<font color='#BA1419'> *</font>"
        '
        'edPRVIOC
        '
        Me.edPRVIOC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.edPRVIOC.BackColor = System.Drawing.Color.Transparent
        Me.edPRVIOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edPRVIOC.Location = New System.Drawing.Point(205, 544)
        Me.edPRVIOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edPRVIOC.mxAceitaNegativo = false
        Me.edPRVIOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edPRVIOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edPRVIOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edPRVIOC.mxCampoObrigatorio = false
        Me.edPRVIOC.mxCasasDecimais = 0
        MxEditNumericBox_Exibicao2.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao2.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao2.mxSimbolo = ""
        MxEditNumericBox_Exibicao2.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edPRVIOC.mxExibicao = MxEditNumericBox_Exibicao2
        Me.edPRVIOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edPRVIOC.mxMaxValue = 9999.0R
        Me.edPRVIOC.mxReadOnly = false
        Me.edPRVIOC.mxShowSeparador = true
        Me.edPRVIOC.mxValue = 0R
        Me.edPRVIOC.Name = "edPRVIOC"
        Me.edPRVIOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edPRVIOC.Size = New System.Drawing.Size(70, 22)
        Me.edPRVIOC.TabIndex = 54
        '
        'lbPRVIOC
        '
        Me.lbPRVIOC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.lbPRVIOC.AutoSize = true
        Me.lbPRVIOC.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbPRVIOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPRVIOC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbPRVIOC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41,Byte),Integer), CType(CType(62,Byte),Integer), CType(CType(91,Byte),Integer))
        Me.lbPRVIOC.Location = New System.Drawing.Point(16, 544)
        Me.lbPRVIOC.mxDestaque = false
        Me.lbPRVIOC.mxObrigatorio = false
        Me.lbPRVIOC.mxText = "Prazo para crédito em conta"
        Me.lbPRVIOC.Name = "lbPRVIOC"
        Me.lbPRVIOC.Size = New System.Drawing.Size(174, 20)
        Me.lbPRVIOC.TabIndex = 1616
        Me.lbPRVIOC.Text = "Prazo para crédito em conta"
        '
        'edCORIOC
        '
        Me.edCORIOC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.edCORIOC.AutoSize = true
        Me.edCORIOC.BackColor = System.Drawing.Color.Transparent
        Me.edCORIOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edCORIOC.Location = New System.Drawing.Point(205, 494)
        Me.edCORIOC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edCORIOC.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.edCORIOC.mxCampoObrigatorio = false
        Me.edCORIOC.mxDisabledBackColor = System.Drawing.Color.White
        Me.edCORIOC.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edCORIOC.mxDropDownWidth = 98
        Me.edCORIOC.mxDroppedDown = false
        Me.edCORIOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edCORIOC.mxItemHeight = 14
        Me.edCORIOC.mxItems = Nothing
        Me.edCORIOC.mxLines = New String() {""}
        Me.edCORIOC.mxMaxLen = 0
        Me.edCORIOC.mxNumeraItens = false
        Me.edCORIOC.mxReadOnly = false
        Me.edCORIOC.mxSendTab = true
        Me.edCORIOC.mxSorted = false
        Me.edCORIOC.mxText = ""
        Me.edCORIOC.Name = "edCORIOC"
        Me.edCORIOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edCORIOC.Size = New System.Drawing.Size(100, 22)
        Me.edCORIOC.TabIndex = 52
        '
        'lbCORIOC
        '
        Me.lbCORIOC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.lbCORIOC.AutoSize = true
        Me.lbCORIOC.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbCORIOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCORIOC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbCORIOC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41,Byte),Integer), CType(CType(62,Byte),Integer), CType(CType(91,Byte),Integer))
        Me.lbCORIOC.Location = New System.Drawing.Point(16, 494)
        Me.lbCORIOC.mxDestaque = false
        Me.lbCORIOC.mxObrigatorio = false
        Me.lbCORIOC.mxText = "Dia de corte para recebimento"
        Me.lbCORIOC.Name = "lbCORIOC"
        Me.lbCORIOC.Size = New System.Drawing.Size(178, 20)
        Me.lbCORIOC.TabIndex = 1614
        Me.lbCORIOC.Text = "Dia de corte para recebimento"
        '
        'edTIPIOC
        '
        Me.edTIPIOC.AutoSize = true
        Me.edTIPIOC.BackColor = System.Drawing.Color.Transparent
        Me.edTIPIOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edTIPIOC.Location = New System.Drawing.Point(205, 40)
        Me.edTIPIOC.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edTIPIOC.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.edTIPIOC.mxCampoObrigatorio = false
        Me.edTIPIOC.mxDisabledBackColor = System.Drawing.Color.White
        Me.edTIPIOC.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edTIPIOC.mxDropDownWidth = 118
        Me.edTIPIOC.mxDroppedDown = false
        Me.edTIPIOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTIPIOC.mxItemHeight = 14
        Me.edTIPIOC.mxItems = Nothing
        Me.edTIPIOC.mxLines = New String() {""}
        Me.edTIPIOC.mxMaxLen = 0
        Me.edTIPIOC.mxNumeraItens = false
        Me.edTIPIOC.mxReadOnly = false
        Me.edTIPIOC.mxSendTab = true
        Me.edTIPIOC.mxSorted = false
        Me.edTIPIOC.mxText = ""
        Me.edTIPIOC.Name = "edTIPIOC"
        Me.edTIPIOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edTIPIOC.Size = New System.Drawing.Size(120, 22)
        Me.edTIPIOC.TabIndex = 1
        '
        'lbCARIOC
        '
        Me.lbCARIOC.AutoSize = true
        Me.lbCARIOC.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbCARIOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCARIOC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbCARIOC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41,Byte),Integer), CType(CType(62,Byte),Integer), CType(CType(91,Byte),Integer))
        Me.lbCARIOC.Location = New System.Drawing.Point(16, 15)
        Me.lbCARIOC.mxDestaque = false
        Me.lbCARIOC.mxObrigatorio = true
        Me.lbCARIOC.mxText = "BANDEIRA<font color='#BA1419'> *</font>"
        Me.lbCARIOC.Name = "lbCARIOC"
        Me.lbCARIOC.Size = New System.Drawing.Size(72, 20)
        Me.lbCARIOC.TabIndex = 1613
        Me.lbCARIOC.Text = "BANDEIRA<font color='#BA1419'> *</font>"
        '
        'edCARIOC
        '
        Me.edCARIOC.BackColor = System.Drawing.Color.Transparent
        Me.edCARIOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edCARIOC.Location = New System.Drawing.Point(205, 15)
        Me.edCARIOC.mxBackColor = System.Drawing.Color.Empty
        Me.edCARIOC.mxCampoObrigatorio = true
        Me.edCARIOC.mxCampoRetornoLista = Nothing
        Me.edCARIOC.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edCARIOC.mxCodigoRelacionado = true
        Me.edCARIOC.mxDescricao = ""
        Me.edCARIOC.mxDescricaoAux = Nothing
        Me.edCARIOC.mxDescricaoBackColor = System.Drawing.Color.White
        Me.edCARIOC.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55,Byte),Integer), CType(CType(100,Byte),Integer), CType(CType(160,Byte),Integer))
        Me.edCARIOC.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edCARIOC.mxDescricaoCampo = "ADMCAR"
        Me.edCARIOC.mxDescricaoColorScheme = DevComponents.DotNetBar.eColorSchemePart.ItemFormShadowBackground
        Me.edCARIOC.mxDescricaoFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.edCARIOC.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25,Byte),Integer), CType(CType(118,Byte),Integer), CType(CType(217,Byte),Integer))
        Me.edCARIOC.mxDescricaoVisible = true
        Me.edCARIOC.mxEditType = RenbeRel.mxEditCodigo.editType.etNumeric
        Me.edCARIOC.mxForeColor = System.Drawing.Color.Black
        Me.edCARIOC.mxGridRelacionado = Nothing
        Me.edCARIOC.mxIncluiMascara = false
        Me.edCARIOC.mxLenEdit = 68
        Me.edCARIOC.mxModuloRelacionado = "CAR"
        Me.edCARIOC.mxOrderLista = Nothing
        Me.edCARIOC.mxOwner = Nothing
        Me.edCARIOC.mxReadOnly = false
        Me.edCARIOC.mxSendTab = true
        Me.edCARIOC.mxShowBotaoLista = true
        Me.edCARIOC.mxShowBotaoMapa = false
        Me.edCARIOC.mxTipoMascara = RenbeRel.mxEditCodigo.tipoMascara.tmNenhum
        Me.edCARIOC.mxValue = 0R
        Me.edCARIOC.Name = "edCARIOC"
        Me.edCARIOC.Size = New System.Drawing.Size(307, 23)
        Me.edCARIOC.TabIndex = 0
        '
        'lbTIPIOC
        '
        Me.lbTIPIOC.AutoSize = true
        Me.lbTIPIOC.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbTIPIOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTIPIOC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbTIPIOC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(85,Byte),Integer), CType(CType(90,Byte),Integer), CType(CType(111,Byte),Integer))
        Me.lbTIPIOC.Location = New System.Drawing.Point(16, 40)
        Me.lbTIPIOC.mxDestaque = false
        Me.lbTIPIOC.mxObrigatorio = false
        Me.lbTIPIOC.mxText = "Modalidade do cartão"
        Me.lbTIPIOC.Name = "lbTIPIOC"
        Me.lbTIPIOC.Size = New System.Drawing.Size(130, 20)
        Me.lbTIPIOC.TabIndex = 1612
        Me.lbTIPIOC.Text = "Modalidade do cartão"
        '
        'lbPORIOC
        '
        Me.lbPORIOC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.lbPORIOC.AutoSize = true
        Me.lbPORIOC.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbPORIOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPORIOC.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbPORIOC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41,Byte),Integer), CType(CType(62,Byte),Integer), CType(CType(91,Byte),Integer))
        Me.lbPORIOC.Location = New System.Drawing.Point(16, 519)
        Me.lbPORIOC.mxDestaque = false
        Me.lbPORIOC.mxObrigatorio = true
        Me.lbPORIOC.mxText = "Conta corrente para crédito<font color='#BA1419'> *</font>"
        Me.lbPORIOC.Name = "lbPORIOC"
        Me.lbPORIOC.Size = New System.Drawing.Size(170, 20)
        Me.lbPORIOC.TabIndex = 1639
        Me.lbPORIOC.Text = "Conta corrente para crédito<font color='#BA1419'> *</font>"
        '
        'edPORIOC
        '
        Me.edPORIOC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.edPORIOC.BackColor = System.Drawing.Color.Transparent
        Me.edPORIOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edPORIOC.Location = New System.Drawing.Point(205, 519)
        Me.edPORIOC.mxBackColor = System.Drawing.Color.Empty
        Me.edPORIOC.mxCampoObrigatorio = true
        Me.edPORIOC.mxCampoRetornoLista = Nothing
        Me.edPORIOC.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edPORIOC.mxCodigoRelacionado = true
        Me.edPORIOC.mxDescricao = ""
        Me.edPORIOC.mxDescricaoAux = Nothing
        Me.edPORIOC.mxDescricaoBackColor = System.Drawing.Color.White
        Me.edPORIOC.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55,Byte),Integer), CType(CType(100,Byte),Integer), CType(CType(160,Byte),Integer))
        Me.edPORIOC.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edPORIOC.mxDescricaoCampo = "BAN"
        Me.edPORIOC.mxDescricaoColorScheme = DevComponents.DotNetBar.eColorSchemePart.ItemFormShadowBackground
        Me.edPORIOC.mxDescricaoFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.edPORIOC.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25,Byte),Integer), CType(CType(118,Byte),Integer), CType(CType(217,Byte),Integer))
        Me.edPORIOC.mxDescricaoVisible = true
        Me.edPORIOC.mxEditType = RenbeRel.mxEditCodigo.editType.etNumeric
        Me.edPORIOC.mxForeColor = System.Drawing.Color.Black
        Me.edPORIOC.mxGridRelacionado = Nothing
        Me.edPORIOC.mxIncluiMascara = false
        Me.edPORIOC.mxLenEdit = 68
        Me.edPORIOC.mxModuloRelacionado = "POR"
        Me.edPORIOC.mxOrderLista = Nothing
        Me.edPORIOC.mxOwner = Nothing
        Me.edPORIOC.mxReadOnly = false
        Me.edPORIOC.mxSendTab = true
        Me.edPORIOC.mxShowBotaoLista = true
        Me.edPORIOC.mxShowBotaoMapa = true
        Me.edPORIOC.mxTipoMascara = RenbeRel.mxEditCodigo.tipoMascara.tmNenhum
        Me.edPORIOC.mxValue = 0R
        Me.edPORIOC.Name = "edPORIOC"
        Me.edPORIOC.Size = New System.Drawing.Size(470, 23)
        Me.edPORIOC.TabIndex = 53
        '
        'edTX5IOC
        '
        Me.edTX5IOC.BackColor = System.Drawing.Color.Transparent
        Me.edTX5IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edTX5IOC.Location = New System.Drawing.Point(118, 167)
        Me.edTX5IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edTX5IOC.mxAceitaNegativo = false
        Me.edTX5IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edTX5IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edTX5IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edTX5IOC.mxCampoObrigatorio = false
        Me.edTX5IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao3.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao3.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao3.mxSimbolo = ""
        MxEditNumericBox_Exibicao3.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edTX5IOC.mxExibicao = MxEditNumericBox_Exibicao3
        Me.edTX5IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTX5IOC.mxMaxValue = 99.99R
        Me.edTX5IOC.mxReadOnly = false
        Me.edTX5IOC.mxShowSeparador = true
        Me.edTX5IOC.mxValue = 0R
        Me.edTX5IOC.Name = "edTX5IOC"
        Me.edTX5IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edTX5IOC.Size = New System.Drawing.Size(67, 22)
        Me.edTX5IOC.TabIndex = 11
        '
        'edTX4IOC
        '
        Me.edTX4IOC.BackColor = System.Drawing.Color.Transparent
        Me.edTX4IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edTX4IOC.Location = New System.Drawing.Point(118, 142)
        Me.edTX4IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edTX4IOC.mxAceitaNegativo = false
        Me.edTX4IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edTX4IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edTX4IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edTX4IOC.mxCampoObrigatorio = false
        Me.edTX4IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao4.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao4.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao4.mxSimbolo = ""
        MxEditNumericBox_Exibicao4.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edTX4IOC.mxExibicao = MxEditNumericBox_Exibicao4
        Me.edTX4IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTX4IOC.mxMaxValue = 99.99R
        Me.edTX4IOC.mxReadOnly = false
        Me.edTX4IOC.mxShowSeparador = true
        Me.edTX4IOC.mxValue = 0R
        Me.edTX4IOC.Name = "edTX4IOC"
        Me.edTX4IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edTX4IOC.Size = New System.Drawing.Size(67, 22)
        Me.edTX4IOC.TabIndex = 9
        '
        'edTX3IOC
        '
        Me.edTX3IOC.BackColor = System.Drawing.Color.Transparent
        Me.edTX3IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edTX3IOC.Location = New System.Drawing.Point(118, 117)
        Me.edTX3IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edTX3IOC.mxAceitaNegativo = false
        Me.edTX3IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edTX3IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edTX3IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edTX3IOC.mxCampoObrigatorio = false
        Me.edTX3IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao5.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao5.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao5.mxSimbolo = ""
        MxEditNumericBox_Exibicao5.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edTX3IOC.mxExibicao = MxEditNumericBox_Exibicao5
        Me.edTX3IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTX3IOC.mxMaxValue = 99.99R
        Me.edTX3IOC.mxReadOnly = false
        Me.edTX3IOC.mxShowSeparador = true
        Me.edTX3IOC.mxValue = 0R
        Me.edTX3IOC.Name = "edTX3IOC"
        Me.edTX3IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edTX3IOC.Size = New System.Drawing.Size(67, 22)
        Me.edTX3IOC.TabIndex = 7
        '
        'edTX2IOC
        '
        Me.edTX2IOC.BackColor = System.Drawing.Color.Transparent
        Me.edTX2IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edTX2IOC.Location = New System.Drawing.Point(118, 92)
        Me.edTX2IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edTX2IOC.mxAceitaNegativo = false
        Me.edTX2IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edTX2IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edTX2IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edTX2IOC.mxCampoObrigatorio = false
        Me.edTX2IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao6.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao6.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao6.mxSimbolo = ""
        MxEditNumericBox_Exibicao6.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edTX2IOC.mxExibicao = MxEditNumericBox_Exibicao6
        Me.edTX2IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTX2IOC.mxMaxValue = 99.99R
        Me.edTX2IOC.mxReadOnly = false
        Me.edTX2IOC.mxShowSeparador = true
        Me.edTX2IOC.mxValue = 0R
        Me.edTX2IOC.Name = "edTX2IOC"
        Me.edTX2IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edTX2IOC.Size = New System.Drawing.Size(67, 22)
        Me.edTX2IOC.TabIndex = 5
        '
        'edTX1IOC
        '
        Me.edTX1IOC.BackColor = System.Drawing.Color.Transparent
        Me.edTX1IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edTX1IOC.Location = New System.Drawing.Point(118, 67)
        Me.edTX1IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edTX1IOC.mxAceitaNegativo = false
        Me.edTX1IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edTX1IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edTX1IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edTX1IOC.mxCampoObrigatorio = false
        Me.edTX1IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao7.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao7.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao7.mxSimbolo = ""
        MxEditNumericBox_Exibicao7.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edTX1IOC.mxExibicao = MxEditNumericBox_Exibicao7
        Me.edTX1IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTX1IOC.mxMaxValue = 99.99R
        Me.edTX1IOC.mxReadOnly = false
        Me.edTX1IOC.mxShowSeparador = true
        Me.edTX1IOC.mxValue = 0R
        Me.edTX1IOC.Name = "edTX1IOC"
        Me.edTX1IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edTX1IOC.Size = New System.Drawing.Size(67, 22)
        Me.edTX1IOC.TabIndex = 3
        '
        'edT10IOC
        '
        Me.edT10IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT10IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT10IOC.Location = New System.Drawing.Point(118, 293)
        Me.edT10IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT10IOC.mxAceitaNegativo = false
        Me.edT10IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT10IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT10IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT10IOC.mxCampoObrigatorio = false
        Me.edT10IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao8.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao8.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao8.mxSimbolo = ""
        MxEditNumericBox_Exibicao8.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT10IOC.mxExibicao = MxEditNumericBox_Exibicao8
        Me.edT10IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT10IOC.mxMaxValue = 99.99R
        Me.edT10IOC.mxReadOnly = false
        Me.edT10IOC.mxShowSeparador = true
        Me.edT10IOC.mxValue = 0R
        Me.edT10IOC.Name = "edT10IOC"
        Me.edT10IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT10IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT10IOC.TabIndex = 21
        '
        'edTX9IOC
        '
        Me.edTX9IOC.BackColor = System.Drawing.Color.Transparent
        Me.edTX9IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edTX9IOC.Location = New System.Drawing.Point(118, 268)
        Me.edTX9IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edTX9IOC.mxAceitaNegativo = false
        Me.edTX9IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edTX9IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edTX9IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edTX9IOC.mxCampoObrigatorio = false
        Me.edTX9IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao9.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao9.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao9.mxSimbolo = ""
        MxEditNumericBox_Exibicao9.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edTX9IOC.mxExibicao = MxEditNumericBox_Exibicao9
        Me.edTX9IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTX9IOC.mxMaxValue = 99.99R
        Me.edTX9IOC.mxReadOnly = false
        Me.edTX9IOC.mxShowSeparador = true
        Me.edTX9IOC.mxValue = 0R
        Me.edTX9IOC.Name = "edTX9IOC"
        Me.edTX9IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edTX9IOC.Size = New System.Drawing.Size(67, 22)
        Me.edTX9IOC.TabIndex = 19
        '
        'edTX8IOC
        '
        Me.edTX8IOC.BackColor = System.Drawing.Color.Transparent
        Me.edTX8IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edTX8IOC.Location = New System.Drawing.Point(118, 242)
        Me.edTX8IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edTX8IOC.mxAceitaNegativo = false
        Me.edTX8IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edTX8IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edTX8IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edTX8IOC.mxCampoObrigatorio = false
        Me.edTX8IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao10.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao10.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao10.mxSimbolo = ""
        MxEditNumericBox_Exibicao10.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edTX8IOC.mxExibicao = MxEditNumericBox_Exibicao10
        Me.edTX8IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTX8IOC.mxMaxValue = 99.99R
        Me.edTX8IOC.mxReadOnly = false
        Me.edTX8IOC.mxShowSeparador = true
        Me.edTX8IOC.mxValue = 0R
        Me.edTX8IOC.Name = "edTX8IOC"
        Me.edTX8IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edTX8IOC.Size = New System.Drawing.Size(67, 22)
        Me.edTX8IOC.TabIndex = 17
        '
        'edTX7IOC
        '
        Me.edTX7IOC.BackColor = System.Drawing.Color.Transparent
        Me.edTX7IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edTX7IOC.Location = New System.Drawing.Point(118, 217)
        Me.edTX7IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edTX7IOC.mxAceitaNegativo = false
        Me.edTX7IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edTX7IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edTX7IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edTX7IOC.mxCampoObrigatorio = false
        Me.edTX7IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao11.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao11.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao11.mxSimbolo = ""
        MxEditNumericBox_Exibicao11.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edTX7IOC.mxExibicao = MxEditNumericBox_Exibicao11
        Me.edTX7IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTX7IOC.mxMaxValue = 99.99R
        Me.edTX7IOC.mxReadOnly = false
        Me.edTX7IOC.mxShowSeparador = true
        Me.edTX7IOC.mxValue = 0R
        Me.edTX7IOC.Name = "edTX7IOC"
        Me.edTX7IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edTX7IOC.Size = New System.Drawing.Size(67, 22)
        Me.edTX7IOC.TabIndex = 15
        '
        'edTX6IOC
        '
        Me.edTX6IOC.BackColor = System.Drawing.Color.Transparent
        Me.edTX6IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edTX6IOC.Location = New System.Drawing.Point(118, 192)
        Me.edTX6IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edTX6IOC.mxAceitaNegativo = false
        Me.edTX6IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edTX6IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edTX6IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edTX6IOC.mxCampoObrigatorio = false
        Me.edTX6IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao12.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao12.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao12.mxSimbolo = ""
        MxEditNumericBox_Exibicao12.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edTX6IOC.mxExibicao = MxEditNumericBox_Exibicao12
        Me.edTX6IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edTX6IOC.mxMaxValue = 99.99R
        Me.edTX6IOC.mxReadOnly = false
        Me.edTX6IOC.mxShowSeparador = true
        Me.edTX6IOC.mxValue = 0R
        Me.edTX6IOC.Name = "edTX6IOC"
        Me.edTX6IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edTX6IOC.Size = New System.Drawing.Size(67, 22)
        Me.edTX6IOC.TabIndex = 13
        '
        'edT22IOC
        '
        Me.edT22IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT22IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT22IOC.Location = New System.Drawing.Point(422, 293)
        Me.edT22IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT22IOC.mxAceitaNegativo = false
        Me.edT22IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT22IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT22IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT22IOC.mxCampoObrigatorio = false
        Me.edT22IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao13.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao13.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao13.mxSimbolo = ""
        MxEditNumericBox_Exibicao13.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT22IOC.mxExibicao = MxEditNumericBox_Exibicao13
        Me.edT22IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT22IOC.mxMaxValue = 99.99R
        Me.edT22IOC.mxReadOnly = false
        Me.edT22IOC.mxShowSeparador = true
        Me.edT22IOC.mxValue = 0R
        Me.edT22IOC.Name = "edT22IOC"
        Me.edT22IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT22IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT22IOC.TabIndex = 45
        '
        'edT21IOC
        '
        Me.edT21IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT21IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT21IOC.Location = New System.Drawing.Point(422, 268)
        Me.edT21IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT21IOC.mxAceitaNegativo = false
        Me.edT21IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT21IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT21IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT21IOC.mxCampoObrigatorio = false
        Me.edT21IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao14.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao14.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao14.mxSimbolo = ""
        MxEditNumericBox_Exibicao14.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT21IOC.mxExibicao = MxEditNumericBox_Exibicao14
        Me.edT21IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT21IOC.mxMaxValue = 99.99R
        Me.edT21IOC.mxReadOnly = false
        Me.edT21IOC.mxShowSeparador = true
        Me.edT21IOC.mxValue = 0R
        Me.edT21IOC.Name = "edT21IOC"
        Me.edT21IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT21IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT21IOC.TabIndex = 43
        '
        'edT20IOC
        '
        Me.edT20IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT20IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT20IOC.Location = New System.Drawing.Point(422, 243)
        Me.edT20IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT20IOC.mxAceitaNegativo = false
        Me.edT20IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT20IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT20IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT20IOC.mxCampoObrigatorio = false
        Me.edT20IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao15.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao15.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao15.mxSimbolo = ""
        MxEditNumericBox_Exibicao15.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT20IOC.mxExibicao = MxEditNumericBox_Exibicao15
        Me.edT20IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT20IOC.mxMaxValue = 99.99R
        Me.edT20IOC.mxReadOnly = false
        Me.edT20IOC.mxShowSeparador = true
        Me.edT20IOC.mxValue = 0R
        Me.edT20IOC.Name = "edT20IOC"
        Me.edT20IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT20IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT20IOC.TabIndex = 41
        '
        'edT19IOC
        '
        Me.edT19IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT19IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT19IOC.Location = New System.Drawing.Point(422, 218)
        Me.edT19IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT19IOC.mxAceitaNegativo = false
        Me.edT19IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT19IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT19IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT19IOC.mxCampoObrigatorio = false
        Me.edT19IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao16.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao16.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao16.mxSimbolo = ""
        MxEditNumericBox_Exibicao16.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT19IOC.mxExibicao = MxEditNumericBox_Exibicao16
        Me.edT19IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT19IOC.mxMaxValue = 99.99R
        Me.edT19IOC.mxReadOnly = false
        Me.edT19IOC.mxShowSeparador = true
        Me.edT19IOC.mxValue = 0R
        Me.edT19IOC.Name = "edT19IOC"
        Me.edT19IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT19IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT19IOC.TabIndex = 39
        '
        'edT18IOC
        '
        Me.edT18IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT18IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT18IOC.Location = New System.Drawing.Point(422, 193)
        Me.edT18IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT18IOC.mxAceitaNegativo = false
        Me.edT18IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT18IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT18IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT18IOC.mxCampoObrigatorio = false
        Me.edT18IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao17.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao17.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao17.mxSimbolo = ""
        MxEditNumericBox_Exibicao17.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT18IOC.mxExibicao = MxEditNumericBox_Exibicao17
        Me.edT18IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT18IOC.mxMaxValue = 99.99R
        Me.edT18IOC.mxReadOnly = false
        Me.edT18IOC.mxShowSeparador = true
        Me.edT18IOC.mxValue = 0R
        Me.edT18IOC.Name = "edT18IOC"
        Me.edT18IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT18IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT18IOC.TabIndex = 37
        '
        'edT17IOC
        '
        Me.edT17IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT17IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT17IOC.Location = New System.Drawing.Point(422, 168)
        Me.edT17IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT17IOC.mxAceitaNegativo = false
        Me.edT17IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT17IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT17IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT17IOC.mxCampoObrigatorio = false
        Me.edT17IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao18.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao18.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao18.mxSimbolo = ""
        MxEditNumericBox_Exibicao18.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT17IOC.mxExibicao = MxEditNumericBox_Exibicao18
        Me.edT17IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT17IOC.mxMaxValue = 99.99R
        Me.edT17IOC.mxReadOnly = false
        Me.edT17IOC.mxShowSeparador = true
        Me.edT17IOC.mxValue = 0R
        Me.edT17IOC.Name = "edT17IOC"
        Me.edT17IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT17IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT17IOC.TabIndex = 35
        '
        'edT16IOC
        '
        Me.edT16IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT16IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT16IOC.Location = New System.Drawing.Point(422, 143)
        Me.edT16IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT16IOC.mxAceitaNegativo = false
        Me.edT16IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT16IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT16IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT16IOC.mxCampoObrigatorio = false
        Me.edT16IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao19.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao19.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao19.mxSimbolo = ""
        MxEditNumericBox_Exibicao19.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT16IOC.mxExibicao = MxEditNumericBox_Exibicao19
        Me.edT16IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT16IOC.mxMaxValue = 99.99R
        Me.edT16IOC.mxReadOnly = false
        Me.edT16IOC.mxShowSeparador = true
        Me.edT16IOC.mxValue = 0R
        Me.edT16IOC.Name = "edT16IOC"
        Me.edT16IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT16IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT16IOC.TabIndex = 33
        '
        'edT15IOC
        '
        Me.edT15IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT15IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT15IOC.Location = New System.Drawing.Point(422, 118)
        Me.edT15IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT15IOC.mxAceitaNegativo = false
        Me.edT15IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT15IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT15IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT15IOC.mxCampoObrigatorio = false
        Me.edT15IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao20.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao20.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao20.mxSimbolo = ""
        MxEditNumericBox_Exibicao20.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT15IOC.mxExibicao = MxEditNumericBox_Exibicao20
        Me.edT15IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT15IOC.mxMaxValue = 99.99R
        Me.edT15IOC.mxReadOnly = false
        Me.edT15IOC.mxShowSeparador = true
        Me.edT15IOC.mxValue = 0R
        Me.edT15IOC.Name = "edT15IOC"
        Me.edT15IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT15IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT15IOC.TabIndex = 31
        '
        'edT14IOC
        '
        Me.edT14IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT14IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT14IOC.Location = New System.Drawing.Point(422, 93)
        Me.edT14IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT14IOC.mxAceitaNegativo = false
        Me.edT14IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT14IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT14IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT14IOC.mxCampoObrigatorio = false
        Me.edT14IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao21.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao21.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao21.mxSimbolo = ""
        MxEditNumericBox_Exibicao21.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT14IOC.mxExibicao = MxEditNumericBox_Exibicao21
        Me.edT14IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT14IOC.mxMaxValue = 99.99R
        Me.edT14IOC.mxReadOnly = false
        Me.edT14IOC.mxShowSeparador = true
        Me.edT14IOC.mxValue = 0R
        Me.edT14IOC.Name = "edT14IOC"
        Me.edT14IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT14IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT14IOC.TabIndex = 29
        '
        'edT13IOC
        '
        Me.edT13IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT13IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT13IOC.Location = New System.Drawing.Point(422, 68)
        Me.edT13IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT13IOC.mxAceitaNegativo = false
        Me.edT13IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT13IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT13IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT13IOC.mxCampoObrigatorio = false
        Me.edT13IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao22.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao22.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao22.mxSimbolo = ""
        MxEditNumericBox_Exibicao22.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT13IOC.mxExibicao = MxEditNumericBox_Exibicao22
        Me.edT13IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT13IOC.mxMaxValue = 99.99R
        Me.edT13IOC.mxReadOnly = false
        Me.edT13IOC.mxShowSeparador = true
        Me.edT13IOC.mxValue = 0R
        Me.edT13IOC.Name = "edT13IOC"
        Me.edT13IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT13IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT13IOC.TabIndex = 27
        '
        'lbTX1IOC
        '
        Me.lbTX1IOC.AutoSize = true
        Me.lbTX1IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTX1IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTX1IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbTX1IOC.ForeColor = System.Drawing.Color.Black
        Me.lbTX1IOC.Location = New System.Drawing.Point(89, 68)
        Me.lbTX1IOC.mxDestaque = false
        Me.lbTX1IOC.mxObrigatorio = false
        Me.lbTX1IOC.mxText = "1x"
        Me.lbTX1IOC.Name = "lbTX1IOC"
        Me.lbTX1IOC.Size = New System.Drawing.Size(14, 20)
        Me.lbTX1IOC.TabIndex = 1662
        Me.lbTX1IOC.Text = "1x"
        '
        'lbTX2IOC
        '
        Me.lbTX2IOC.AutoSize = true
        Me.lbTX2IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTX2IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTX2IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbTX2IOC.ForeColor = System.Drawing.Color.Black
        Me.lbTX2IOC.Location = New System.Drawing.Point(89, 93)
        Me.lbTX2IOC.mxDestaque = false
        Me.lbTX2IOC.mxObrigatorio = false
        Me.lbTX2IOC.mxText = "2x"
        Me.lbTX2IOC.Name = "lbTX2IOC"
        Me.lbTX2IOC.Size = New System.Drawing.Size(16, 20)
        Me.lbTX2IOC.TabIndex = 1663
        Me.lbTX2IOC.Text = "2x"
        '
        'lbTX4IOC
        '
        Me.lbTX4IOC.AutoSize = true
        Me.lbTX4IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTX4IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTX4IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbTX4IOC.ForeColor = System.Drawing.Color.Black
        Me.lbTX4IOC.Location = New System.Drawing.Point(89, 143)
        Me.lbTX4IOC.mxDestaque = false
        Me.lbTX4IOC.mxObrigatorio = false
        Me.lbTX4IOC.mxText = "4x"
        Me.lbTX4IOC.Name = "lbTX4IOC"
        Me.lbTX4IOC.Size = New System.Drawing.Size(17, 20)
        Me.lbTX4IOC.TabIndex = 1665
        Me.lbTX4IOC.Text = "4x"
        '
        'lbTX3IOC
        '
        Me.lbTX3IOC.AutoSize = true
        Me.lbTX3IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTX3IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTX3IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbTX3IOC.ForeColor = System.Drawing.Color.Black
        Me.lbTX3IOC.Location = New System.Drawing.Point(89, 118)
        Me.lbTX3IOC.mxDestaque = false
        Me.lbTX3IOC.mxObrigatorio = false
        Me.lbTX3IOC.mxText = "3x"
        Me.lbTX3IOC.Name = "lbTX3IOC"
        Me.lbTX3IOC.Size = New System.Drawing.Size(16, 20)
        Me.lbTX3IOC.TabIndex = 1664
        Me.lbTX3IOC.Text = "3x"
        '
        'lbTX8IOC
        '
        Me.lbTX8IOC.AutoSize = true
        Me.lbTX8IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTX8IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTX8IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbTX8IOC.ForeColor = System.Drawing.Color.Black
        Me.lbTX8IOC.Location = New System.Drawing.Point(89, 243)
        Me.lbTX8IOC.mxDestaque = false
        Me.lbTX8IOC.mxObrigatorio = false
        Me.lbTX8IOC.mxText = "8x"
        Me.lbTX8IOC.Name = "lbTX8IOC"
        Me.lbTX8IOC.Size = New System.Drawing.Size(16, 20)
        Me.lbTX8IOC.TabIndex = 1669
        Me.lbTX8IOC.Text = "8x"
        '
        'lbTX7IOC
        '
        Me.lbTX7IOC.AutoSize = true
        Me.lbTX7IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTX7IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTX7IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbTX7IOC.ForeColor = System.Drawing.Color.Black
        Me.lbTX7IOC.Location = New System.Drawing.Point(89, 218)
        Me.lbTX7IOC.mxDestaque = false
        Me.lbTX7IOC.mxObrigatorio = false
        Me.lbTX7IOC.mxText = "7x"
        Me.lbTX7IOC.Name = "lbTX7IOC"
        Me.lbTX7IOC.Size = New System.Drawing.Size(16, 20)
        Me.lbTX7IOC.TabIndex = 1668
        Me.lbTX7IOC.Text = "7x"
        '
        'lbTX6IOC
        '
        Me.lbTX6IOC.AutoSize = true
        Me.lbTX6IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTX6IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTX6IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbTX6IOC.ForeColor = System.Drawing.Color.Black
        Me.lbTX6IOC.Location = New System.Drawing.Point(89, 193)
        Me.lbTX6IOC.mxDestaque = false
        Me.lbTX6IOC.mxObrigatorio = false
        Me.lbTX6IOC.mxText = "6x"
        Me.lbTX6IOC.Name = "lbTX6IOC"
        Me.lbTX6IOC.Size = New System.Drawing.Size(16, 20)
        Me.lbTX6IOC.TabIndex = 1667
        Me.lbTX6IOC.Text = "6x"
        '
        'lbTX5IOC
        '
        Me.lbTX5IOC.AutoSize = true
        Me.lbTX5IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTX5IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTX5IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbTX5IOC.ForeColor = System.Drawing.Color.Black
        Me.lbTX5IOC.Location = New System.Drawing.Point(89, 168)
        Me.lbTX5IOC.mxDestaque = false
        Me.lbTX5IOC.mxObrigatorio = false
        Me.lbTX5IOC.mxText = "5x"
        Me.lbTX5IOC.Name = "lbTX5IOC"
        Me.lbTX5IOC.Size = New System.Drawing.Size(16, 20)
        Me.lbTX5IOC.TabIndex = 1666
        Me.lbTX5IOC.Text = "5x"
        '
        'lbT16IOC
        '
        Me.lbT16IOC.AutoSize = true
        Me.lbT16IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT16IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT16IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT16IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT16IOC.Location = New System.Drawing.Point(392, 144)
        Me.lbT16IOC.mxDestaque = false
        Me.lbT16IOC.mxObrigatorio = false
        Me.lbT16IOC.mxText = "16x"
        Me.lbT16IOC.Name = "lbT16IOC"
        Me.lbT16IOC.Size = New System.Drawing.Size(21, 20)
        Me.lbT16IOC.TabIndex = 1677
        Me.lbT16IOC.Text = "16x"
        '
        'lbT15IOC
        '
        Me.lbT15IOC.AutoSize = true
        Me.lbT15IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT15IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT15IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT15IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT15IOC.Location = New System.Drawing.Point(392, 119)
        Me.lbT15IOC.mxDestaque = false
        Me.lbT15IOC.mxObrigatorio = false
        Me.lbT15IOC.mxText = "15x"
        Me.lbT15IOC.Name = "lbT15IOC"
        Me.lbT15IOC.Size = New System.Drawing.Size(21, 20)
        Me.lbT15IOC.TabIndex = 1676
        Me.lbT15IOC.Text = "15x"
        '
        'lbT14IOC
        '
        Me.lbT14IOC.AutoSize = true
        Me.lbT14IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT14IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT14IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT14IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT14IOC.Location = New System.Drawing.Point(392, 94)
        Me.lbT14IOC.mxDestaque = false
        Me.lbT14IOC.mxObrigatorio = false
        Me.lbT14IOC.mxText = "14x"
        Me.lbT14IOC.Name = "lbT14IOC"
        Me.lbT14IOC.Size = New System.Drawing.Size(22, 20)
        Me.lbT14IOC.TabIndex = 1675
        Me.lbT14IOC.Text = "14x"
        '
        'lbT13IOC
        '
        Me.lbT13IOC.AutoSize = true
        Me.lbT13IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT13IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT13IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT13IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT13IOC.Location = New System.Drawing.Point(392, 69)
        Me.lbT13IOC.mxDestaque = false
        Me.lbT13IOC.mxObrigatorio = false
        Me.lbT13IOC.mxText = "13x"
        Me.lbT13IOC.Name = "lbT13IOC"
        Me.lbT13IOC.Size = New System.Drawing.Size(21, 20)
        Me.lbT13IOC.TabIndex = 1674
        Me.lbT13IOC.Text = "13x"
        '
        'lbT12IOC
        '
        Me.lbT12IOC.AutoSize = true
        Me.lbT12IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT12IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT12IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT12IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT12IOC.Location = New System.Drawing.Point(89, 344)
        Me.lbT12IOC.mxDestaque = false
        Me.lbT12IOC.mxObrigatorio = false
        Me.lbT12IOC.mxText = "12x"
        Me.lbT12IOC.Name = "lbT12IOC"
        Me.lbT12IOC.Size = New System.Drawing.Size(21, 20)
        Me.lbT12IOC.TabIndex = 1673
        Me.lbT12IOC.Text = "12x"
        '
        'lbT11IOC
        '
        Me.lbT11IOC.AutoSize = true
        Me.lbT11IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT11IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT11IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT11IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT11IOC.Location = New System.Drawing.Point(89, 319)
        Me.lbT11IOC.mxDestaque = false
        Me.lbT11IOC.mxObrigatorio = false
        Me.lbT11IOC.mxText = "11x"
        Me.lbT11IOC.Name = "lbT11IOC"
        Me.lbT11IOC.Size = New System.Drawing.Size(19, 20)
        Me.lbT11IOC.TabIndex = 1672
        Me.lbT11IOC.Text = "11x"
        '
        'lbT10IOC
        '
        Me.lbT10IOC.AutoSize = true
        Me.lbT10IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT10IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT10IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT10IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT10IOC.Location = New System.Drawing.Point(89, 294)
        Me.lbT10IOC.mxDestaque = false
        Me.lbT10IOC.mxObrigatorio = false
        Me.lbT10IOC.mxText = "10x"
        Me.lbT10IOC.Name = "lbT10IOC"
        Me.lbT10IOC.Size = New System.Drawing.Size(21, 20)
        Me.lbT10IOC.TabIndex = 1671
        Me.lbT10IOC.Text = "10x"
        '
        'lbTX9IOC
        '
        Me.lbTX9IOC.AutoSize = true
        Me.lbTX9IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTX9IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTX9IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbTX9IOC.ForeColor = System.Drawing.Color.Black
        Me.lbTX9IOC.Location = New System.Drawing.Point(89, 269)
        Me.lbTX9IOC.mxDestaque = false
        Me.lbTX9IOC.mxObrigatorio = false
        Me.lbTX9IOC.mxText = "9x"
        Me.lbTX9IOC.Name = "lbTX9IOC"
        Me.lbTX9IOC.Size = New System.Drawing.Size(16, 20)
        Me.lbTX9IOC.TabIndex = 1670
        Me.lbTX9IOC.Text = "9x"
        '
        'lbT24IOC
        '
        Me.lbT24IOC.AutoSize = true
        Me.lbT24IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT24IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT24IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT24IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT24IOC.Location = New System.Drawing.Point(392, 344)
        Me.lbT24IOC.mxDestaque = false
        Me.lbT24IOC.mxObrigatorio = false
        Me.lbT24IOC.mxText = "24x"
        Me.lbT24IOC.Name = "lbT24IOC"
        Me.lbT24IOC.Size = New System.Drawing.Size(24, 20)
        Me.lbT24IOC.TabIndex = 1685
        Me.lbT24IOC.Text = "24x"
        '
        'lbT23IOC
        '
        Me.lbT23IOC.AutoSize = true
        Me.lbT23IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT23IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT23IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT23IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT23IOC.Location = New System.Drawing.Point(392, 319)
        Me.lbT23IOC.mxDestaque = false
        Me.lbT23IOC.mxObrigatorio = false
        Me.lbT23IOC.mxText = "23x"
        Me.lbT23IOC.Name = "lbT23IOC"
        Me.lbT23IOC.Size = New System.Drawing.Size(23, 20)
        Me.lbT23IOC.TabIndex = 1684
        Me.lbT23IOC.Text = "23x"
        '
        'lbT22IOC
        '
        Me.lbT22IOC.AutoSize = true
        Me.lbT22IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT22IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT22IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT22IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT22IOC.Location = New System.Drawing.Point(392, 294)
        Me.lbT22IOC.mxDestaque = false
        Me.lbT22IOC.mxObrigatorio = false
        Me.lbT22IOC.mxText = "22x"
        Me.lbT22IOC.Name = "lbT22IOC"
        Me.lbT22IOC.Size = New System.Drawing.Size(23, 20)
        Me.lbT22IOC.TabIndex = 1683
        Me.lbT22IOC.Text = "22x"
        '
        'lbT21IOC
        '
        Me.lbT21IOC.AutoSize = true
        Me.lbT21IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT21IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT21IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT21IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT21IOC.Location = New System.Drawing.Point(392, 269)
        Me.lbT21IOC.mxDestaque = false
        Me.lbT21IOC.mxObrigatorio = false
        Me.lbT21IOC.mxText = "21x"
        Me.lbT21IOC.Name = "lbT21IOC"
        Me.lbT21IOC.Size = New System.Drawing.Size(21, 20)
        Me.lbT21IOC.TabIndex = 1682
        Me.lbT21IOC.Text = "21x"
        '
        'lbT20IOC
        '
        Me.lbT20IOC.AutoSize = true
        Me.lbT20IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT20IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT20IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT20IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT20IOC.Location = New System.Drawing.Point(392, 244)
        Me.lbT20IOC.mxDestaque = false
        Me.lbT20IOC.mxObrigatorio = false
        Me.lbT20IOC.mxText = "20x"
        Me.lbT20IOC.Name = "lbT20IOC"
        Me.lbT20IOC.Size = New System.Drawing.Size(23, 20)
        Me.lbT20IOC.TabIndex = 1681
        Me.lbT20IOC.Text = "20x"
        '
        'lbT19IOC
        '
        Me.lbT19IOC.AutoSize = true
        Me.lbT19IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT19IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT19IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT19IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT19IOC.Location = New System.Drawing.Point(392, 219)
        Me.lbT19IOC.mxDestaque = false
        Me.lbT19IOC.mxObrigatorio = false
        Me.lbT19IOC.mxText = "19x"
        Me.lbT19IOC.Name = "lbT19IOC"
        Me.lbT19IOC.Size = New System.Drawing.Size(21, 20)
        Me.lbT19IOC.TabIndex = 1680
        Me.lbT19IOC.Text = "19x"
        '
        'lbT18IOC
        '
        Me.lbT18IOC.AutoSize = true
        Me.lbT18IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT18IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT18IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT18IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT18IOC.Location = New System.Drawing.Point(392, 194)
        Me.lbT18IOC.mxDestaque = false
        Me.lbT18IOC.mxObrigatorio = false
        Me.lbT18IOC.mxText = "18x"
        Me.lbT18IOC.Name = "lbT18IOC"
        Me.lbT18IOC.Size = New System.Drawing.Size(21, 20)
        Me.lbT18IOC.TabIndex = 1679
        Me.lbT18IOC.Text = "18x"
        '
        'lbT17IOC
        '
        Me.lbT17IOC.AutoSize = true
        Me.lbT17IOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbT17IOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbT17IOC.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbT17IOC.ForeColor = System.Drawing.Color.Black
        Me.lbT17IOC.Location = New System.Drawing.Point(392, 169)
        Me.lbT17IOC.mxDestaque = false
        Me.lbT17IOC.mxObrigatorio = false
        Me.lbT17IOC.mxText = "17x"
        Me.lbT17IOC.Name = "lbT17IOC"
        Me.lbT17IOC.Size = New System.Drawing.Size(21, 20)
        Me.lbT17IOC.TabIndex = 1678
        Me.lbT17IOC.Text = "17x"
        '
        'edT12IOC
        '
        Me.edT12IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT12IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT12IOC.Location = New System.Drawing.Point(118, 343)
        Me.edT12IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT12IOC.mxAceitaNegativo = false
        Me.edT12IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT12IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT12IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT12IOC.mxCampoObrigatorio = false
        Me.edT12IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao23.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao23.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao23.mxSimbolo = ""
        MxEditNumericBox_Exibicao23.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT12IOC.mxExibicao = MxEditNumericBox_Exibicao23
        Me.edT12IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT12IOC.mxMaxValue = 99.99R
        Me.edT12IOC.mxReadOnly = false
        Me.edT12IOC.mxShowSeparador = true
        Me.edT12IOC.mxValue = 0R
        Me.edT12IOC.Name = "edT12IOC"
        Me.edT12IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT12IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT12IOC.TabIndex = 25
        '
        'edT11IOC
        '
        Me.edT11IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT11IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT11IOC.Location = New System.Drawing.Point(118, 318)
        Me.edT11IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT11IOC.mxAceitaNegativo = false
        Me.edT11IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT11IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT11IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT11IOC.mxCampoObrigatorio = false
        Me.edT11IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao24.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao24.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao24.mxSimbolo = ""
        MxEditNumericBox_Exibicao24.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT11IOC.mxExibicao = MxEditNumericBox_Exibicao24
        Me.edT11IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT11IOC.mxMaxValue = 99.99R
        Me.edT11IOC.mxReadOnly = false
        Me.edT11IOC.mxShowSeparador = true
        Me.edT11IOC.mxValue = 0R
        Me.edT11IOC.Name = "edT11IOC"
        Me.edT11IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT11IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT11IOC.TabIndex = 23
        '
        'edT24IOC
        '
        Me.edT24IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT24IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT24IOC.Location = New System.Drawing.Point(422, 343)
        Me.edT24IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT24IOC.mxAceitaNegativo = false
        Me.edT24IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT24IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT24IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT24IOC.mxCampoObrigatorio = false
        Me.edT24IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao25.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao25.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao25.mxSimbolo = ""
        MxEditNumericBox_Exibicao25.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT24IOC.mxExibicao = MxEditNumericBox_Exibicao25
        Me.edT24IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT24IOC.mxMaxValue = 99.99R
        Me.edT24IOC.mxReadOnly = false
        Me.edT24IOC.mxShowSeparador = true
        Me.edT24IOC.mxValue = 0R
        Me.edT24IOC.Name = "edT24IOC"
        Me.edT24IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT24IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT24IOC.TabIndex = 49
        '
        'edT23IOC
        '
        Me.edT23IOC.BackColor = System.Drawing.Color.Transparent
        Me.edT23IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edT23IOC.Location = New System.Drawing.Point(422, 318)
        Me.edT23IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edT23IOC.mxAceitaNegativo = false
        Me.edT23IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edT23IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edT23IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edT23IOC.mxCampoObrigatorio = false
        Me.edT23IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao26.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao26.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao26.mxSimbolo = ""
        MxEditNumericBox_Exibicao26.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edT23IOC.mxExibicao = MxEditNumericBox_Exibicao26
        Me.edT23IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edT23IOC.mxMaxValue = 99.99R
        Me.edT23IOC.mxReadOnly = false
        Me.edT23IOC.mxShowSeparador = true
        Me.edT23IOC.mxValue = 0R
        Me.edT23IOC.Name = "edT23IOC"
        Me.edT23IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edT23IOC.Size = New System.Drawing.Size(67, 22)
        Me.edT23IOC.TabIndex = 47
        '
        'edM24IOC
        '
        Me.edM24IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM24IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM24IOC.Location = New System.Drawing.Point(495, 343)
        Me.edM24IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM24IOC.mxAceitaNegativo = false
        Me.edM24IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM24IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM24IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM24IOC.mxCampoObrigatorio = false
        Me.edM24IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao27.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao27.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao27.mxSimbolo = ""
        MxEditNumericBox_Exibicao27.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM24IOC.mxExibicao = MxEditNumericBox_Exibicao27
        Me.edM24IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM24IOC.mxMaxValue = 9999999999R
        Me.edM24IOC.mxReadOnly = false
        Me.edM24IOC.mxShowSeparador = true
        Me.edM24IOC.mxValue = 0R
        Me.edM24IOC.Name = "edM24IOC"
        Me.edM24IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM24IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM24IOC.TabIndex = 50
        '
        'edM23IOC
        '
        Me.edM23IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM23IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM23IOC.Location = New System.Drawing.Point(495, 318)
        Me.edM23IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM23IOC.mxAceitaNegativo = false
        Me.edM23IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM23IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM23IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM23IOC.mxCampoObrigatorio = false
        Me.edM23IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao28.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao28.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao28.mxSimbolo = ""
        MxEditNumericBox_Exibicao28.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM23IOC.mxExibicao = MxEditNumericBox_Exibicao28
        Me.edM23IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM23IOC.mxMaxValue = 9999999999R
        Me.edM23IOC.mxReadOnly = false
        Me.edM23IOC.mxShowSeparador = true
        Me.edM23IOC.mxValue = 0R
        Me.edM23IOC.Name = "edM23IOC"
        Me.edM23IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM23IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM23IOC.TabIndex = 48
        '
        'edM22IOC
        '
        Me.edM22IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM22IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM22IOC.Location = New System.Drawing.Point(495, 293)
        Me.edM22IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM22IOC.mxAceitaNegativo = false
        Me.edM22IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM22IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM22IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM22IOC.mxCampoObrigatorio = false
        Me.edM22IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao29.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao29.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao29.mxSimbolo = ""
        MxEditNumericBox_Exibicao29.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM22IOC.mxExibicao = MxEditNumericBox_Exibicao29
        Me.edM22IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM22IOC.mxMaxValue = 9999999999R
        Me.edM22IOC.mxReadOnly = false
        Me.edM22IOC.mxShowSeparador = true
        Me.edM22IOC.mxValue = 0R
        Me.edM22IOC.Name = "edM22IOC"
        Me.edM22IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM22IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM22IOC.TabIndex = 46
        '
        'edM21IOC
        '
        Me.edM21IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM21IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM21IOC.Location = New System.Drawing.Point(495, 268)
        Me.edM21IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM21IOC.mxAceitaNegativo = false
        Me.edM21IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM21IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM21IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM21IOC.mxCampoObrigatorio = false
        Me.edM21IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao30.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao30.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao30.mxSimbolo = ""
        MxEditNumericBox_Exibicao30.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM21IOC.mxExibicao = MxEditNumericBox_Exibicao30
        Me.edM21IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM21IOC.mxMaxValue = 9999999999R
        Me.edM21IOC.mxReadOnly = false
        Me.edM21IOC.mxShowSeparador = true
        Me.edM21IOC.mxValue = 0R
        Me.edM21IOC.Name = "edM21IOC"
        Me.edM21IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM21IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM21IOC.TabIndex = 44
        '
        'edM20IOC
        '
        Me.edM20IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM20IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM20IOC.Location = New System.Drawing.Point(495, 243)
        Me.edM20IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM20IOC.mxAceitaNegativo = false
        Me.edM20IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM20IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM20IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM20IOC.mxCampoObrigatorio = false
        Me.edM20IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao31.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao31.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao31.mxSimbolo = ""
        MxEditNumericBox_Exibicao31.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM20IOC.mxExibicao = MxEditNumericBox_Exibicao31
        Me.edM20IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM20IOC.mxMaxValue = 9999999999R
        Me.edM20IOC.mxReadOnly = false
        Me.edM20IOC.mxShowSeparador = true
        Me.edM20IOC.mxValue = 0R
        Me.edM20IOC.Name = "edM20IOC"
        Me.edM20IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM20IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM20IOC.TabIndex = 42
        '
        'edM19IOC
        '
        Me.edM19IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM19IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM19IOC.Location = New System.Drawing.Point(495, 218)
        Me.edM19IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM19IOC.mxAceitaNegativo = false
        Me.edM19IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM19IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM19IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM19IOC.mxCampoObrigatorio = false
        Me.edM19IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao32.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao32.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao32.mxSimbolo = ""
        MxEditNumericBox_Exibicao32.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM19IOC.mxExibicao = MxEditNumericBox_Exibicao32
        Me.edM19IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM19IOC.mxMaxValue = 9999999999R
        Me.edM19IOC.mxReadOnly = false
        Me.edM19IOC.mxShowSeparador = true
        Me.edM19IOC.mxValue = 0R
        Me.edM19IOC.Name = "edM19IOC"
        Me.edM19IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM19IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM19IOC.TabIndex = 40
        '
        'edM18IOC
        '
        Me.edM18IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM18IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM18IOC.Location = New System.Drawing.Point(495, 193)
        Me.edM18IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM18IOC.mxAceitaNegativo = false
        Me.edM18IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM18IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM18IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM18IOC.mxCampoObrigatorio = false
        Me.edM18IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao33.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao33.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao33.mxSimbolo = ""
        MxEditNumericBox_Exibicao33.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM18IOC.mxExibicao = MxEditNumericBox_Exibicao33
        Me.edM18IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM18IOC.mxMaxValue = 9999999999R
        Me.edM18IOC.mxReadOnly = false
        Me.edM18IOC.mxShowSeparador = true
        Me.edM18IOC.mxValue = 0R
        Me.edM18IOC.Name = "edM18IOC"
        Me.edM18IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM18IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM18IOC.TabIndex = 38
        '
        'edM17IOC
        '
        Me.edM17IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM17IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM17IOC.Location = New System.Drawing.Point(495, 168)
        Me.edM17IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM17IOC.mxAceitaNegativo = false
        Me.edM17IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM17IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM17IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM17IOC.mxCampoObrigatorio = false
        Me.edM17IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao34.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao34.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao34.mxSimbolo = ""
        MxEditNumericBox_Exibicao34.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM17IOC.mxExibicao = MxEditNumericBox_Exibicao34
        Me.edM17IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM17IOC.mxMaxValue = 9999999999R
        Me.edM17IOC.mxReadOnly = false
        Me.edM17IOC.mxShowSeparador = true
        Me.edM17IOC.mxValue = 0R
        Me.edM17IOC.Name = "edM17IOC"
        Me.edM17IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM17IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM17IOC.TabIndex = 36
        '
        'edM16IOC
        '
        Me.edM16IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM16IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM16IOC.Location = New System.Drawing.Point(495, 143)
        Me.edM16IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM16IOC.mxAceitaNegativo = false
        Me.edM16IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM16IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM16IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM16IOC.mxCampoObrigatorio = false
        Me.edM16IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao35.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao35.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao35.mxSimbolo = ""
        MxEditNumericBox_Exibicao35.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM16IOC.mxExibicao = MxEditNumericBox_Exibicao35
        Me.edM16IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM16IOC.mxMaxValue = 9999999999R
        Me.edM16IOC.mxReadOnly = false
        Me.edM16IOC.mxShowSeparador = true
        Me.edM16IOC.mxValue = 0R
        Me.edM16IOC.Name = "edM16IOC"
        Me.edM16IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM16IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM16IOC.TabIndex = 34
        '
        'edM15IOC
        '
        Me.edM15IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM15IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM15IOC.Location = New System.Drawing.Point(495, 118)
        Me.edM15IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM15IOC.mxAceitaNegativo = false
        Me.edM15IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM15IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM15IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM15IOC.mxCampoObrigatorio = false
        Me.edM15IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao36.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao36.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao36.mxSimbolo = ""
        MxEditNumericBox_Exibicao36.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM15IOC.mxExibicao = MxEditNumericBox_Exibicao36
        Me.edM15IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM15IOC.mxMaxValue = 9999999999R
        Me.edM15IOC.mxReadOnly = false
        Me.edM15IOC.mxShowSeparador = true
        Me.edM15IOC.mxValue = 0R
        Me.edM15IOC.Name = "edM15IOC"
        Me.edM15IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM15IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM15IOC.TabIndex = 32
        '
        'edM14IOC
        '
        Me.edM14IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM14IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM14IOC.Location = New System.Drawing.Point(495, 93)
        Me.edM14IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM14IOC.mxAceitaNegativo = false
        Me.edM14IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM14IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM14IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM14IOC.mxCampoObrigatorio = false
        Me.edM14IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao37.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao37.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao37.mxSimbolo = ""
        MxEditNumericBox_Exibicao37.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM14IOC.mxExibicao = MxEditNumericBox_Exibicao37
        Me.edM14IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM14IOC.mxMaxValue = 9999999999R
        Me.edM14IOC.mxReadOnly = false
        Me.edM14IOC.mxShowSeparador = true
        Me.edM14IOC.mxValue = 0R
        Me.edM14IOC.Name = "edM14IOC"
        Me.edM14IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM14IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM14IOC.TabIndex = 30
        '
        'edM13IOC
        '
        Me.edM13IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM13IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM13IOC.Location = New System.Drawing.Point(495, 68)
        Me.edM13IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM13IOC.mxAceitaNegativo = false
        Me.edM13IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM13IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM13IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM13IOC.mxCampoObrigatorio = false
        Me.edM13IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao38.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao38.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao38.mxSimbolo = ""
        MxEditNumericBox_Exibicao38.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM13IOC.mxExibicao = MxEditNumericBox_Exibicao38
        Me.edM13IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM13IOC.mxMaxValue = 9999999999R
        Me.edM13IOC.mxReadOnly = false
        Me.edM13IOC.mxShowSeparador = true
        Me.edM13IOC.mxValue = 0R
        Me.edM13IOC.Name = "edM13IOC"
        Me.edM13IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM13IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM13IOC.TabIndex = 28
        '
        'edM12IOC
        '
        Me.edM12IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM12IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM12IOC.Location = New System.Drawing.Point(191, 343)
        Me.edM12IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM12IOC.mxAceitaNegativo = false
        Me.edM12IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM12IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM12IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM12IOC.mxCampoObrigatorio = false
        Me.edM12IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao39.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao39.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao39.mxSimbolo = ""
        MxEditNumericBox_Exibicao39.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM12IOC.mxExibicao = MxEditNumericBox_Exibicao39
        Me.edM12IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM12IOC.mxMaxValue = 9999999999R
        Me.edM12IOC.mxReadOnly = false
        Me.edM12IOC.mxShowSeparador = true
        Me.edM12IOC.mxValue = 0R
        Me.edM12IOC.Name = "edM12IOC"
        Me.edM12IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM12IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM12IOC.TabIndex = 26
        '
        'edM11IOC
        '
        Me.edM11IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM11IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM11IOC.Location = New System.Drawing.Point(191, 318)
        Me.edM11IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM11IOC.mxAceitaNegativo = false
        Me.edM11IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM11IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM11IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM11IOC.mxCampoObrigatorio = false
        Me.edM11IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao40.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao40.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao40.mxSimbolo = ""
        MxEditNumericBox_Exibicao40.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM11IOC.mxExibicao = MxEditNumericBox_Exibicao40
        Me.edM11IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM11IOC.mxMaxValue = 9999999999R
        Me.edM11IOC.mxReadOnly = false
        Me.edM11IOC.mxShowSeparador = true
        Me.edM11IOC.mxValue = 0R
        Me.edM11IOC.Name = "edM11IOC"
        Me.edM11IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM11IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM11IOC.TabIndex = 24
        '
        'edM10IOC
        '
        Me.edM10IOC.BackColor = System.Drawing.Color.Transparent
        Me.edM10IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edM10IOC.Location = New System.Drawing.Point(191, 293)
        Me.edM10IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edM10IOC.mxAceitaNegativo = false
        Me.edM10IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edM10IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edM10IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edM10IOC.mxCampoObrigatorio = false
        Me.edM10IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao41.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao41.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao41.mxSimbolo = ""
        MxEditNumericBox_Exibicao41.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edM10IOC.mxExibicao = MxEditNumericBox_Exibicao41
        Me.edM10IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edM10IOC.mxMaxValue = 9999999999R
        Me.edM10IOC.mxReadOnly = false
        Me.edM10IOC.mxShowSeparador = true
        Me.edM10IOC.mxValue = 0R
        Me.edM10IOC.Name = "edM10IOC"
        Me.edM10IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edM10IOC.Size = New System.Drawing.Size(138, 22)
        Me.edM10IOC.TabIndex = 22
        '
        'edMI9IOC
        '
        Me.edMI9IOC.BackColor = System.Drawing.Color.Transparent
        Me.edMI9IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edMI9IOC.Location = New System.Drawing.Point(191, 268)
        Me.edMI9IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMI9IOC.mxAceitaNegativo = false
        Me.edMI9IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edMI9IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edMI9IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMI9IOC.mxCampoObrigatorio = false
        Me.edMI9IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao42.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao42.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao42.mxSimbolo = ""
        MxEditNumericBox_Exibicao42.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edMI9IOC.mxExibicao = MxEditNumericBox_Exibicao42
        Me.edMI9IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMI9IOC.mxMaxValue = 9999999999R
        Me.edMI9IOC.mxReadOnly = false
        Me.edMI9IOC.mxShowSeparador = true
        Me.edMI9IOC.mxValue = 0R
        Me.edMI9IOC.Name = "edMI9IOC"
        Me.edMI9IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edMI9IOC.Size = New System.Drawing.Size(138, 22)
        Me.edMI9IOC.TabIndex = 20
        '
        'edMI8IOC
        '
        Me.edMI8IOC.BackColor = System.Drawing.Color.Transparent
        Me.edMI8IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edMI8IOC.Location = New System.Drawing.Point(191, 242)
        Me.edMI8IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMI8IOC.mxAceitaNegativo = false
        Me.edMI8IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edMI8IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edMI8IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMI8IOC.mxCampoObrigatorio = false
        Me.edMI8IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao43.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao43.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao43.mxSimbolo = ""
        MxEditNumericBox_Exibicao43.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edMI8IOC.mxExibicao = MxEditNumericBox_Exibicao43
        Me.edMI8IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMI8IOC.mxMaxValue = 9999999999R
        Me.edMI8IOC.mxReadOnly = false
        Me.edMI8IOC.mxShowSeparador = true
        Me.edMI8IOC.mxValue = 0R
        Me.edMI8IOC.Name = "edMI8IOC"
        Me.edMI8IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edMI8IOC.Size = New System.Drawing.Size(138, 22)
        Me.edMI8IOC.TabIndex = 18
        '
        'edMI7IOC
        '
        Me.edMI7IOC.BackColor = System.Drawing.Color.Transparent
        Me.edMI7IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edMI7IOC.Location = New System.Drawing.Point(191, 217)
        Me.edMI7IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMI7IOC.mxAceitaNegativo = false
        Me.edMI7IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edMI7IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edMI7IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMI7IOC.mxCampoObrigatorio = false
        Me.edMI7IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao44.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao44.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao44.mxSimbolo = ""
        MxEditNumericBox_Exibicao44.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edMI7IOC.mxExibicao = MxEditNumericBox_Exibicao44
        Me.edMI7IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMI7IOC.mxMaxValue = 9999999999R
        Me.edMI7IOC.mxReadOnly = false
        Me.edMI7IOC.mxShowSeparador = true
        Me.edMI7IOC.mxValue = 0R
        Me.edMI7IOC.Name = "edMI7IOC"
        Me.edMI7IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edMI7IOC.Size = New System.Drawing.Size(138, 22)
        Me.edMI7IOC.TabIndex = 16
        '
        'edMI6IOC
        '
        Me.edMI6IOC.BackColor = System.Drawing.Color.Transparent
        Me.edMI6IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edMI6IOC.Location = New System.Drawing.Point(191, 192)
        Me.edMI6IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMI6IOC.mxAceitaNegativo = false
        Me.edMI6IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edMI6IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edMI6IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMI6IOC.mxCampoObrigatorio = false
        Me.edMI6IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao45.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao45.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao45.mxSimbolo = ""
        MxEditNumericBox_Exibicao45.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edMI6IOC.mxExibicao = MxEditNumericBox_Exibicao45
        Me.edMI6IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMI6IOC.mxMaxValue = 9999999999R
        Me.edMI6IOC.mxReadOnly = false
        Me.edMI6IOC.mxShowSeparador = true
        Me.edMI6IOC.mxValue = 0R
        Me.edMI6IOC.Name = "edMI6IOC"
        Me.edMI6IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edMI6IOC.Size = New System.Drawing.Size(138, 22)
        Me.edMI6IOC.TabIndex = 14
        '
        'edMI5IOC
        '
        Me.edMI5IOC.BackColor = System.Drawing.Color.Transparent
        Me.edMI5IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edMI5IOC.Location = New System.Drawing.Point(191, 167)
        Me.edMI5IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMI5IOC.mxAceitaNegativo = false
        Me.edMI5IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edMI5IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edMI5IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMI5IOC.mxCampoObrigatorio = false
        Me.edMI5IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao46.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao46.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao46.mxSimbolo = ""
        MxEditNumericBox_Exibicao46.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edMI5IOC.mxExibicao = MxEditNumericBox_Exibicao46
        Me.edMI5IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMI5IOC.mxMaxValue = 9999999999R
        Me.edMI5IOC.mxReadOnly = false
        Me.edMI5IOC.mxShowSeparador = true
        Me.edMI5IOC.mxValue = 0R
        Me.edMI5IOC.Name = "edMI5IOC"
        Me.edMI5IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edMI5IOC.Size = New System.Drawing.Size(138, 22)
        Me.edMI5IOC.TabIndex = 12
        '
        'edMI4IOC
        '
        Me.edMI4IOC.BackColor = System.Drawing.Color.Transparent
        Me.edMI4IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edMI4IOC.Location = New System.Drawing.Point(191, 142)
        Me.edMI4IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMI4IOC.mxAceitaNegativo = false
        Me.edMI4IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edMI4IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edMI4IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMI4IOC.mxCampoObrigatorio = false
        Me.edMI4IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao47.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao47.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao47.mxSimbolo = ""
        MxEditNumericBox_Exibicao47.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edMI4IOC.mxExibicao = MxEditNumericBox_Exibicao47
        Me.edMI4IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMI4IOC.mxMaxValue = 9999999999R
        Me.edMI4IOC.mxReadOnly = false
        Me.edMI4IOC.mxShowSeparador = true
        Me.edMI4IOC.mxValue = 0R
        Me.edMI4IOC.Name = "edMI4IOC"
        Me.edMI4IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edMI4IOC.Size = New System.Drawing.Size(138, 22)
        Me.edMI4IOC.TabIndex = 10
        '
        'edMI3IOC
        '
        Me.edMI3IOC.BackColor = System.Drawing.Color.Transparent
        Me.edMI3IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edMI3IOC.Location = New System.Drawing.Point(191, 117)
        Me.edMI3IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMI3IOC.mxAceitaNegativo = false
        Me.edMI3IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edMI3IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edMI3IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMI3IOC.mxCampoObrigatorio = false
        Me.edMI3IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao48.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao48.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao48.mxSimbolo = ""
        MxEditNumericBox_Exibicao48.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edMI3IOC.mxExibicao = MxEditNumericBox_Exibicao48
        Me.edMI3IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMI3IOC.mxMaxValue = 9999999999R
        Me.edMI3IOC.mxReadOnly = false
        Me.edMI3IOC.mxShowSeparador = true
        Me.edMI3IOC.mxValue = 0R
        Me.edMI3IOC.Name = "edMI3IOC"
        Me.edMI3IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edMI3IOC.Size = New System.Drawing.Size(138, 22)
        Me.edMI3IOC.TabIndex = 8
        '
        'edMI2IOC
        '
        Me.edMI2IOC.BackColor = System.Drawing.Color.Transparent
        Me.edMI2IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edMI2IOC.Location = New System.Drawing.Point(191, 92)
        Me.edMI2IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMI2IOC.mxAceitaNegativo = false
        Me.edMI2IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edMI2IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edMI2IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMI2IOC.mxCampoObrigatorio = false
        Me.edMI2IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao49.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao49.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao49.mxSimbolo = ""
        MxEditNumericBox_Exibicao49.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edMI2IOC.mxExibicao = MxEditNumericBox_Exibicao49
        Me.edMI2IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMI2IOC.mxMaxValue = 9999999999R
        Me.edMI2IOC.mxReadOnly = false
        Me.edMI2IOC.mxShowSeparador = true
        Me.edMI2IOC.mxValue = 0R
        Me.edMI2IOC.Name = "edMI2IOC"
        Me.edMI2IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edMI2IOC.Size = New System.Drawing.Size(138, 22)
        Me.edMI2IOC.TabIndex = 6
        '
        'edMI1IOC
        '
        Me.edMI1IOC.BackColor = System.Drawing.Color.Transparent
        Me.edMI1IOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.edMI1IOC.Location = New System.Drawing.Point(191, 67)
        Me.edMI1IOC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMI1IOC.mxAceitaNegativo = false
        Me.edMI1IOC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edMI1IOC.mxBorderColor = System.Drawing.Color.Empty
        Me.edMI1IOC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMI1IOC.mxCampoObrigatorio = false
        Me.edMI1IOC.mxCasasDecimais = 2
        MxEditNumericBox_Exibicao50.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        MxEditNumericBox_Exibicao50.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        MxEditNumericBox_Exibicao50.mxSimbolo = ""
        MxEditNumericBox_Exibicao50.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edMI1IOC.mxExibicao = MxEditNumericBox_Exibicao50
        Me.edMI1IOC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMI1IOC.mxMaxValue = 9999999999R
        Me.edMI1IOC.mxReadOnly = false
        Me.edMI1IOC.mxShowSeparador = true
        Me.edMI1IOC.mxValue = 0R
        Me.edMI1IOC.Name = "edMI1IOC"
        Me.edMI1IOC.Padding = New System.Windows.Forms.Padding(1)
        Me.edMI1IOC.Size = New System.Drawing.Size(138, 22)
        Me.edMI1IOC.TabIndex = 4
        '
        'lbTitCol1
        '
        Me.lbTitCol1.AutoSize = true
        Me.lbTitCol1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTitCol1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTitCol1.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!)
        Me.lbTitCol1.ForeColor = System.Drawing.Color.Black
        Me.lbTitCol1.Location = New System.Drawing.Point(135, 48)
        Me.lbTitCol1.mxDestaque = false
        Me.lbTitCol1.mxObrigatorio = false
        Me.lbTitCol1.mxText = "TAXA"
        Me.lbTitCol1.Name = "lbTitCol1"
        Me.lbTitCol1.Size = New System.Drawing.Size(30, 17)
        Me.lbTitCol1.TabIndex = 1715
        Me.lbTitCol1.Text = "TAXA"
        '
        'lbTitCol2
        '
        Me.lbTitCol2.AutoSize = true
        Me.lbTitCol2.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTitCol2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTitCol2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.25!)
        Me.lbTitCol2.ForeColor = System.Drawing.Color.Black
        Me.lbTitCol2.Location = New System.Drawing.Point(192, 46)
        Me.lbTitCol2.mxDestaque = false
        Me.lbTitCol2.mxObrigatorio = false
        Me.lbTitCol2.mxText = "Valor mínimo da parcela"
        Me.lbTitCol2.Name = "lbTitCol2"
        Me.lbTitCol2.Size = New System.Drawing.Size(139, 19)
        Me.lbTitCol2.TabIndex = 1716
        Me.lbTitCol2.Text = "Valor mínimo da parcela"
        '
        'epParcelas
        '
        Me.epParcelas.CanvasColor = System.Drawing.SystemColors.Control
        Me.epParcelas.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.epParcelas.Controls.Add(Me.lbTitCol4)
        Me.epParcelas.Controls.Add(Me.lbTitCol3)
        Me.epParcelas.Controls.Add(Me.lbTX1IOC)
        Me.epParcelas.Controls.Add(Me.edTX1IOC)
        Me.epParcelas.Controls.Add(Me.edTX2IOC)
        Me.epParcelas.Controls.Add(Me.lbTitCol2)
        Me.epParcelas.Controls.Add(Me.edTX3IOC)
        Me.epParcelas.Controls.Add(Me.lbTitCol1)
        Me.epParcelas.Controls.Add(Me.edTX4IOC)
        Me.epParcelas.Controls.Add(Me.edM12IOC)
        Me.epParcelas.Controls.Add(Me.edTX5IOC)
        Me.epParcelas.Controls.Add(Me.edM11IOC)
        Me.epParcelas.Controls.Add(Me.edTX6IOC)
        Me.epParcelas.Controls.Add(Me.edM10IOC)
        Me.epParcelas.Controls.Add(Me.edTX7IOC)
        Me.epParcelas.Controls.Add(Me.edMI9IOC)
        Me.epParcelas.Controls.Add(Me.edTX8IOC)
        Me.epParcelas.Controls.Add(Me.edMI8IOC)
        Me.epParcelas.Controls.Add(Me.edTX9IOC)
        Me.epParcelas.Controls.Add(Me.edMI7IOC)
        Me.epParcelas.Controls.Add(Me.edT10IOC)
        Me.epParcelas.Controls.Add(Me.edMI6IOC)
        Me.epParcelas.Controls.Add(Me.edT13IOC)
        Me.epParcelas.Controls.Add(Me.edMI5IOC)
        Me.epParcelas.Controls.Add(Me.edT14IOC)
        Me.epParcelas.Controls.Add(Me.edMI4IOC)
        Me.epParcelas.Controls.Add(Me.edT15IOC)
        Me.epParcelas.Controls.Add(Me.edMI3IOC)
        Me.epParcelas.Controls.Add(Me.edT16IOC)
        Me.epParcelas.Controls.Add(Me.edMI2IOC)
        Me.epParcelas.Controls.Add(Me.edT17IOC)
        Me.epParcelas.Controls.Add(Me.edMI1IOC)
        Me.epParcelas.Controls.Add(Me.edT18IOC)
        Me.epParcelas.Controls.Add(Me.edM24IOC)
        Me.epParcelas.Controls.Add(Me.edT19IOC)
        Me.epParcelas.Controls.Add(Me.edM23IOC)
        Me.epParcelas.Controls.Add(Me.edT20IOC)
        Me.epParcelas.Controls.Add(Me.edM22IOC)
        Me.epParcelas.Controls.Add(Me.edT21IOC)
        Me.epParcelas.Controls.Add(Me.edM21IOC)
        Me.epParcelas.Controls.Add(Me.edT22IOC)
        Me.epParcelas.Controls.Add(Me.edM20IOC)
        Me.epParcelas.Controls.Add(Me.lbTX2IOC)
        Me.epParcelas.Controls.Add(Me.edM19IOC)
        Me.epParcelas.Controls.Add(Me.lbTX3IOC)
        Me.epParcelas.Controls.Add(Me.edM18IOC)
        Me.epParcelas.Controls.Add(Me.lbTX4IOC)
        Me.epParcelas.Controls.Add(Me.edM17IOC)
        Me.epParcelas.Controls.Add(Me.lbTX5IOC)
        Me.epParcelas.Controls.Add(Me.edM16IOC)
        Me.epParcelas.Controls.Add(Me.lbTX6IOC)
        Me.epParcelas.Controls.Add(Me.edM15IOC)
        Me.epParcelas.Controls.Add(Me.lbTX7IOC)
        Me.epParcelas.Controls.Add(Me.edM14IOC)
        Me.epParcelas.Controls.Add(Me.lbTX8IOC)
        Me.epParcelas.Controls.Add(Me.edM13IOC)
        Me.epParcelas.Controls.Add(Me.lbTX9IOC)
        Me.epParcelas.Controls.Add(Me.edT24IOC)
        Me.epParcelas.Controls.Add(Me.lbT10IOC)
        Me.epParcelas.Controls.Add(Me.edT23IOC)
        Me.epParcelas.Controls.Add(Me.lbT11IOC)
        Me.epParcelas.Controls.Add(Me.edT12IOC)
        Me.epParcelas.Controls.Add(Me.lbT12IOC)
        Me.epParcelas.Controls.Add(Me.edT11IOC)
        Me.epParcelas.Controls.Add(Me.lbT13IOC)
        Me.epParcelas.Controls.Add(Me.lbT24IOC)
        Me.epParcelas.Controls.Add(Me.lbT14IOC)
        Me.epParcelas.Controls.Add(Me.lbT23IOC)
        Me.epParcelas.Controls.Add(Me.lbT15IOC)
        Me.epParcelas.Controls.Add(Me.lbT22IOC)
        Me.epParcelas.Controls.Add(Me.lbT16IOC)
        Me.epParcelas.Controls.Add(Me.lbT21IOC)
        Me.epParcelas.Controls.Add(Me.lbT17IOC)
        Me.epParcelas.Controls.Add(Me.lbT20IOC)
        Me.epParcelas.Controls.Add(Me.lbT18IOC)
        Me.epParcelas.Controls.Add(Me.lbT19IOC)
        Me.epParcelas.ExpandButtonVisible = false
        Me.epParcelas.Location = New System.Drawing.Point(14, 101)
        Me.epParcelas.Name = "epParcelas"
        Me.epParcelas.Size = New System.Drawing.Size(717, 379)
        Me.epParcelas.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.epParcelas.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        Me.epParcelas.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        Me.epParcelas.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.epParcelas.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.epParcelas.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.epParcelas.Style.GradientAngle = 90
        Me.epParcelas.TabIndex = 3
        Me.epParcelas.TitleHeight = 34
        Me.epParcelas.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.epParcelas.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.epParcelas.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.epParcelas.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.epParcelas.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.epParcelas.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.epParcelas.TitleStyle.GradientAngle = 90
        Me.epParcelas.TitleText = "Taxas de administração"
        '
        'lbTitCol4
        '
        Me.lbTitCol4.AutoSize = true
        Me.lbTitCol4.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTitCol4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTitCol4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.25!)
        Me.lbTitCol4.ForeColor = System.Drawing.Color.Black
        Me.lbTitCol4.Location = New System.Drawing.Point(495, 46)
        Me.lbTitCol4.mxDestaque = false
        Me.lbTitCol4.mxObrigatorio = false
        Me.lbTitCol4.mxText = "Valor mínimo da parcela"
        Me.lbTitCol4.Name = "lbTitCol4"
        Me.lbTitCol4.Size = New System.Drawing.Size(139, 19)
        Me.lbTitCol4.TabIndex = 1720
        Me.lbTitCol4.Text = "Valor mínimo da parcela"
        '
        'lbTitCol3
        '
        Me.lbTitCol3.AutoSize = true
        Me.lbTitCol3.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        '
        '
        '
        Me.lbTitCol3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTitCol3.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!)
        Me.lbTitCol3.ForeColor = System.Drawing.Color.Black
        Me.lbTitCol3.Location = New System.Drawing.Point(439, 48)
        Me.lbTitCol3.mxDestaque = false
        Me.lbTitCol3.mxObrigatorio = false
        Me.lbTitCol3.mxText = "TAXA"
        Me.lbTitCol3.Name = "lbTitCol3"
        Me.lbTitCol3.Size = New System.Drawing.Size(30, 17)
        Me.lbTitCol3.TabIndex = 1719
        Me.lbTitCol3.Text = "TAXA"
        '
        'lbPRVIOC_Aux
        '
        Me.lbPRVIOC_Aux.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.lbPRVIOC_Aux.AutoSize = true
        Me.lbPRVIOC_Aux.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbPRVIOC_Aux.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPRVIOC_Aux.Font = New System.Drawing.Font("Segoe UI", 8!)
        Me.lbPRVIOC_Aux.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41,Byte),Integer), CType(CType(62,Byte),Integer), CType(CType(91,Byte),Integer))
        Me.lbPRVIOC_Aux.Location = New System.Drawing.Point(280, 546)
        Me.lbPRVIOC_Aux.mxDestaque = false
        Me.lbPRVIOC_Aux.mxObrigatorio = false
        Me.lbPRVIOC_Aux.mxText = "(1ª parcela no caso de parcelado ou prazo para crédito a vista)"
        Me.lbPRVIOC_Aux.Name = "lbPRVIOC_Aux"
        Me.lbPRVIOC_Aux.Size = New System.Drawing.Size(296, 17)
        Me.lbPRVIOC_Aux.TabIndex = 1640
        Me.lbPRVIOC_Aux.Text = "(1ª parcela no caso de parcelado ou prazo para crédito a vista)"
        '
        'lbPRZIOC_Aux
        '
        Me.lbPRZIOC_Aux.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.lbPRZIOC_Aux.AutoSize = true
        Me.lbPRZIOC_Aux.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbPRZIOC_Aux.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPRZIOC_Aux.Font = New System.Drawing.Font("Segoe UI", 8!)
        Me.lbPRZIOC_Aux.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41,Byte),Integer), CType(CType(62,Byte),Integer), CType(CType(91,Byte),Integer))
        Me.lbPRZIOC_Aux.Location = New System.Drawing.Point(280, 571)
        Me.lbPRZIOC_Aux.mxDestaque = false
        Me.lbPRZIOC_Aux.mxObrigatorio = false
        Me.lbPRZIOC_Aux.mxText = "(Aplica-se apenas para cartões parcelados)"
        Me.lbPRZIOC_Aux.Name = "lbPRZIOC_Aux"
        Me.lbPRZIOC_Aux.Size = New System.Drawing.Size(203, 17)
        Me.lbPRZIOC_Aux.TabIndex = 1641
        Me.lbPRZIOC_Aux.Text = "(Aplica-se apenas para cartões parcelados)"
        '
        'csCadOperadorasCartaoAux
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.ClientSize = New System.Drawing.Size(749, 686)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.mxClickBtnCancela = true
        Me.mxTitle = "Detalhes do cartão (Operadora {0})"
        Me.mxVisibleButtons = true
        Me.mxVisibleTitle = true
        Me.Name = "csCadOperadorasCartaoAux"
        Me.pnlBody.ResumeLayout(false)
        Me.pnlBody.PerformLayout
        Me.pnlTitulo.ResumeLayout(false)
        Me.pnCopiaDados.ResumeLayout(false)
        Me.pnCopiaDados.PerformLayout
        Me.epParcelas.ResumeLayout(false)
        Me.epParcelas.PerformLayout
        Me.ResumeLayout(false)

End Sub
End Class
