<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(False)> _
Partial Class csComMinimosMaximosParam
    Inherits RenbeRel.mxPnlDlg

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
        Me.edProdutos = New RenbeRel.mxEditCodigo_V2()
        Me.edGrupos = New RenbeRel.mxEditCodigo_V2()
        Me.edDesvioPadrao = New RenbeRel.mxEditComboBox()
        Me.edPeriodo = New RenbeRel.mxEditDate_V2()
        Me.lbProdutos = New RenbeRel.mxLabelX()
        Me.lbGrupos = New RenbeRel.mxLabelX()
        Me.lbPeriodo = New RenbeRel.mxLabelX()
        Me.lbDesvioPadrao = New RenbeRel.mxLabelX()
        Me.edEstoque = New RenbeRel.mxEditCodigo()
        Me.lbEstoque = New RenbeRel.mxLabelX()
        Me.pnlContainerDlg.SuspendLayout()
        Me.pnlContainerControlsDlg.SuspendLayout()
        Me.pnlTitulo.SuspendLayout()
        Me.pnlDados.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlContainerDlg
        '
        Me.pnlContainerDlg.Size = New System.Drawing.Size(575, 227)
        Me.pnlContainerDlg.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlContainerDlg.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlContainerDlg.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlContainerDlg.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlContainerDlg.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.pnlContainerDlg.Style.BorderWidth = 3
        Me.pnlContainerDlg.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlContainerDlg.Style.GradientAngle = 90
        '
        'pnlContainerControlsDlg
        '
        Me.pnlContainerControlsDlg.Controls.Add(Me.lbEstoque)
        Me.pnlContainerControlsDlg.Controls.Add(Me.edEstoque)
        Me.pnlContainerControlsDlg.Controls.Add(Me.lbDesvioPadrao)
        Me.pnlContainerControlsDlg.Controls.Add(Me.lbPeriodo)
        Me.pnlContainerControlsDlg.Controls.Add(Me.lbGrupos)
        Me.pnlContainerControlsDlg.Controls.Add(Me.lbProdutos)
        Me.pnlContainerControlsDlg.Controls.Add(Me.edPeriodo)
        Me.pnlContainerControlsDlg.Controls.Add(Me.edDesvioPadrao)
        Me.pnlContainerControlsDlg.Controls.Add(Me.edGrupos)
        Me.pnlContainerControlsDlg.Controls.Add(Me.edProdutos)
        Me.pnlContainerControlsDlg.Size = New System.Drawing.Size(571, 144)
        Me.pnlContainerControlsDlg.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlContainerControlsDlg.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlContainerControlsDlg.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlContainerControlsDlg.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnlContainerControlsDlg.Style.ForeColor.Color = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlContainerControlsDlg.Style.GradientAngle = 90
        Me.pnlContainerControlsDlg.Controls.SetChildIndex(Me.edProdutos, 0)
        Me.pnlContainerControlsDlg.Controls.SetChildIndex(Me.edGrupos, 0)
        Me.pnlContainerControlsDlg.Controls.SetChildIndex(Me.edDesvioPadrao, 0)
        Me.pnlContainerControlsDlg.Controls.SetChildIndex(Me.edPeriodo, 0)
        Me.pnlContainerControlsDlg.Controls.SetChildIndex(Me.lbProdutos, 0)
        Me.pnlContainerControlsDlg.Controls.SetChildIndex(Me.lbGrupos, 0)
        Me.pnlContainerControlsDlg.Controls.SetChildIndex(Me.lbPeriodo, 0)
        Me.pnlContainerControlsDlg.Controls.SetChildIndex(Me.lbDesvioPadrao, 0)
        Me.pnlContainerControlsDlg.Controls.SetChildIndex(Me.edEstoque, 0)
        Me.pnlContainerControlsDlg.Controls.SetChildIndex(Me.lbEstoque, 0)
        '
        'btnCancelDlg
        '
        Me.btnCancelDlg.Location = New System.Drawing.Point(543, 4)
        '
        'pnlTitulo
        '
        Me.pnlTitulo.Size = New System.Drawing.Size(571, 32)
        Me.pnlTitulo.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTitulo.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.pnlTitulo.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.pnlTitulo.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnlTitulo.Style.BorderSide = CType((DevComponents.DotNetBar.eBorderSide.Top Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnlTitulo.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.pnlTitulo.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlTitulo.Style.GradientAngle = 180
        Me.pnlTitulo.Style.MarginLeft = 10
        Me.pnlTitulo.Text = "Calcular estoque mínimos"
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Location = New System.Drawing.Point(0, 176)
        Me.pnlBotoes.Size = New System.Drawing.Size(571, 47)
        Me.pnlBotoes.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBotoes.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlBotoes.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlBotoes.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.pnlBotoes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBotoes.Style.GradientAngle = 90
        '
        'pnlDados
        '
        Me.pnlDados.Size = New System.Drawing.Size(571, 223)
        Me.pnlDados.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlDados.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlDados.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlDados.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.pnlDados.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlDados.Style.GradientAngle = 90
        '
        'edProdutos
        '
        Me.edProdutos.BackColor = System.Drawing.Color.Transparent
        Me.edProdutos.Location = New System.Drawing.Point(252, 32)
        Me.edProdutos.mxBackColor = System.Drawing.SystemColors.Window
        Me.edProdutos.mxButtonCustomVisible = False
        Me.edProdutos.mxCampoObrigatorio = False
        Me.edProdutos.mxCampoRetornoLista = Nothing
        Me.edProdutos.mxEnabledIntervalo = True
        Me.edProdutos.mxEnabledSelecao = True
        Me.edProdutos.mxFiltro = Nothing
        Me.edProdutos.mxForeColor = System.Drawing.SystemColors.ControlText
        Me.edProdutos.mxMascara = ""
        Me.edProdutos.mxModulo = "LIS"
        Me.edProdutos.mxOrderLista = Nothing
        Me.edProdutos.mxOwner = Nothing
        Me.edProdutos.mxPermiteEdicao = False
        Me.edProdutos.mxPromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.edProdutos.mxReadOnly = False
        Me.edProdutos.mxText = "Todos"
        Me.edProdutos.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edProdutos.mxValue = "Todos"
        Me.edProdutos.mxVisivelIntervalo = True
        Me.edProdutos.mxVisivelSelecao = True
        Me.edProdutos.Name = "edProdutos"
        Me.edProdutos.Padding = New System.Windows.Forms.Padding(1)
        Me.edProdutos.Size = New System.Drawing.Size(180, 22)
        Me.edProdutos.TabIndex = 1343
        Me.edProdutos.Tag = ""
        '
        'edGrupos
        '
        Me.edGrupos.BackColor = System.Drawing.Color.Transparent
        Me.edGrupos.Location = New System.Drawing.Point(252, 58)
        Me.edGrupos.mxBackColor = System.Drawing.SystemColors.Window
        Me.edGrupos.mxButtonCustomVisible = False
        Me.edGrupos.mxCampoObrigatorio = False
        Me.edGrupos.mxCampoRetornoLista = Nothing
        Me.edGrupos.mxEnabledIntervalo = True
        Me.edGrupos.mxEnabledSelecao = True
        Me.edGrupos.mxFiltro = Nothing
        Me.edGrupos.mxForeColor = System.Drawing.SystemColors.ControlText
        Me.edGrupos.mxMascara = ""
        Me.edGrupos.mxModulo = "GRP"
        Me.edGrupos.mxOrderLista = Nothing
        Me.edGrupos.mxOwner = Nothing
        Me.edGrupos.mxPermiteEdicao = False
        Me.edGrupos.mxPromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.edGrupos.mxReadOnly = False
        Me.edGrupos.mxText = "Todos"
        Me.edGrupos.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edGrupos.mxValue = "Todos"
        Me.edGrupos.mxVisivelIntervalo = True
        Me.edGrupos.mxVisivelSelecao = True
        Me.edGrupos.Name = "edGrupos"
        Me.edGrupos.Padding = New System.Windows.Forms.Padding(1)
        Me.edGrupos.Size = New System.Drawing.Size(180, 22)
        Me.edGrupos.TabIndex = 1344
        Me.edGrupos.Tag = ""
        '
        'edDesvioPadrao
        '
        Me.edDesvioPadrao.AutoSize = True
        Me.edDesvioPadrao.BackColor = System.Drawing.Color.White
        Me.edDesvioPadrao.Location = New System.Drawing.Point(252, 110)
        Me.edDesvioPadrao.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edDesvioPadrao.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edDesvioPadrao.mxCampoObrigatorio = False
        Me.edDesvioPadrao.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edDesvioPadrao.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edDesvioPadrao.mxDropDownWidth = 124
        Me.edDesvioPadrao.mxDroppedDown = False
        Me.edDesvioPadrao.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDesvioPadrao.mxItemHeight = 14
        Me.edDesvioPadrao.mxItems = Nothing
        Me.edDesvioPadrao.mxLines = New String() {""}
        Me.edDesvioPadrao.mxMaxLen = 0
        Me.edDesvioPadrao.mxNumeraItens = False
        Me.edDesvioPadrao.mxReadOnly = False
        Me.edDesvioPadrao.mxSendTab = False
        Me.edDesvioPadrao.mxSorted = False
        Me.edDesvioPadrao.mxText = ""
        Me.edDesvioPadrao.Name = "edDesvioPadrao"
        Me.edDesvioPadrao.Padding = New System.Windows.Forms.Padding(1)
        Me.edDesvioPadrao.Size = New System.Drawing.Size(126, 22)
        Me.edDesvioPadrao.TabIndex = 1345
        '
        'edPeriodo
        '
        Me.edPeriodo.BackColor = System.Drawing.Color.Transparent
        Me.edPeriodo.Location = New System.Drawing.Point(252, 84)
        Me.edPeriodo.mxExibeButton = True
        Me.edPeriodo.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edPeriodo.mxIncluiMesAtual = True
        Me.edPeriodo.mxItemDefault = CType(0, Short)
        Me.edPeriodo.mxReadOnly = False
        Me.edPeriodo.mxSelectedIndex = 2
        Me.edPeriodo.mxText = "01/03/2017|31/03/2017"
        Me.edPeriodo.Name = "edPeriodo"
        Me.edPeriodo.Padding = New System.Windows.Forms.Padding(1)
        Me.edPeriodo.Size = New System.Drawing.Size(180, 22)
        Me.edPeriodo.TabIndex = 1346
        Me.edPeriodo.Tag = ""
        '
        'lbProdutos
        '
        Me.lbProdutos.AutoSize = True
        Me.lbProdutos.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbProdutos.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.lbProdutos.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbProdutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbProdutos.Location = New System.Drawing.Point(188, 33)
        Me.lbProdutos.mxDestaque = False
        Me.lbProdutos.mxObrigatorio = False
        Me.lbProdutos.mxText = "Produtos"
        Me.lbProdutos.Name = "lbProdutos"
        Me.lbProdutos.Size = New System.Drawing.Size(55, 20)
        Me.lbProdutos.TabIndex = 1447
        Me.lbProdutos.Text = "Produtos"
        '
        'lbGrupos
        '
        Me.lbGrupos.AutoSize = True
        Me.lbGrupos.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbGrupos.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.lbGrupos.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbGrupos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbGrupos.Location = New System.Drawing.Point(130, 59)
        Me.lbGrupos.mxDestaque = False
        Me.lbGrupos.mxObrigatorio = False
        Me.lbGrupos.mxText = "Grupo de produtos"
        Me.lbGrupos.Name = "lbGrupos"
        Me.lbGrupos.Size = New System.Drawing.Size(113, 20)
        Me.lbGrupos.TabIndex = 1448
        Me.lbGrupos.Text = "Grupo de produtos"
        '
        'lbPeriodo
        '
        Me.lbPeriodo.AutoSize = True
        Me.lbPeriodo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbPeriodo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.lbPeriodo.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbPeriodo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbPeriodo.Location = New System.Drawing.Point(31, 85)
        Me.lbPeriodo.mxDestaque = False
        Me.lbPeriodo.mxObrigatorio = False
        Me.lbPeriodo.mxText = "Pérido análise das vendas (mês/ano)"
        Me.lbPeriodo.Name = "lbPeriodo"
        Me.lbPeriodo.Size = New System.Drawing.Size(212, 20)
        Me.lbPeriodo.TabIndex = 1449
        Me.lbPeriodo.Text = "Pérido análise das vendas (mês/ano)"
        '
        'lbDesvioPadrao
        '
        Me.lbDesvioPadrao.AutoSize = True
        Me.lbDesvioPadrao.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbDesvioPadrao.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.lbDesvioPadrao.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbDesvioPadrao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbDesvioPadrao.Location = New System.Drawing.Point(6, 111)
        Me.lbDesvioPadrao.mxDestaque = False
        Me.lbDesvioPadrao.mxObrigatorio = False
        Me.lbDesvioPadrao.mxText = "N° de vezes para aplicar o desvio padrão"
        Me.lbDesvioPadrao.Name = "lbDesvioPadrao"
        Me.lbDesvioPadrao.Size = New System.Drawing.Size(237, 20)
        Me.lbDesvioPadrao.TabIndex = 1450
        Me.lbDesvioPadrao.Text = "N° de vezes para aplicar o desvio padrão"
        '
        'edEstoque
        '
        Me.edEstoque.BackColor = System.Drawing.Color.White
        Me.edEstoque.Location = New System.Drawing.Point(252, 6)
        Me.edEstoque.mxBackColor = System.Drawing.Color.Empty
        Me.edEstoque.mxCampoObrigatorio = False
        Me.edEstoque.mxCampoRetornoLista = Nothing
        Me.edEstoque.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edEstoque.mxCodigoRelacionado = True
        Me.edEstoque.mxDescricao = ""
        Me.edEstoque.mxDescricaoAux = Nothing
        Me.edEstoque.mxDescricaoBackColor = System.Drawing.Color.White
        Me.edEstoque.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edEstoque.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edEstoque.mxDescricaoCampo = ""
        Me.edEstoque.mxDescricaoColorScheme = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.edEstoque.mxDescricaoFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edEstoque.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edEstoque.mxDescricaoVisible = True
        Me.edEstoque.mxEditType = RenbeRel.mxEditCodigo.editType.etNumeric
        Me.edEstoque.mxForeColor = System.Drawing.SystemColors.ControlText
        Me.edEstoque.mxGridRelacionado = Nothing
        Me.edEstoque.mxIncluiMascara = False
        Me.edEstoque.mxLenEdit = 85
        Me.edEstoque.mxModuloRelacionado = "TES"
        Me.edEstoque.mxOrderLista = Nothing
        Me.edEstoque.mxOwner = Nothing
        Me.edEstoque.mxReadOnly = False
        Me.edEstoque.mxSendTab = True
        Me.edEstoque.mxShowBotaoLista = True
        Me.edEstoque.mxShowBotaoMapa = True
        Me.edEstoque.mxTipoMascara = RenbeRel.mxEditCodigo.tipoMascara.tmNenhum
        Me.edEstoque.mxValue = CType(0R, Object)
        Me.edEstoque.Name = "edEstoque"
        Me.edEstoque.Size = New System.Drawing.Size(308, 22)
        Me.edEstoque.TabIndex = 1451
        '
        'lbEstoque
        '
        Me.lbEstoque.AutoSize = True
        Me.lbEstoque.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbEstoque.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.lbEstoque.Font = New System.Drawing.Font("Segoe UI", 9.8!)
        Me.lbEstoque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbEstoque.Location = New System.Drawing.Point(191, 7)
        Me.lbEstoque.mxDestaque = False
        Me.lbEstoque.mxObrigatorio = False
        Me.lbEstoque.mxText = "Estoque"
        Me.lbEstoque.Name = "lbEstoque"
        Me.lbEstoque.Size = New System.Drawing.Size(49, 20)
        Me.lbEstoque.TabIndex = 1452
        Me.lbEstoque.Text = "Estoque"
        '
        'csComMinimosMaximosParam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.mxClickBtnCancela = True
        Me.mxTitle = "Calcular estoque mínimos"
        Me.Name = "csComMinimosMaximosParam"
        Me.Size = New System.Drawing.Size(575, 227)
        Me.pnlContainerDlg.ResumeLayout(False)
        Me.pnlContainerControlsDlg.ResumeLayout(False)
        Me.pnlContainerControlsDlg.PerformLayout()
        Me.pnlTitulo.ResumeLayout(False)
        Me.pnlDados.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents edPeriodo As RenbeRel.mxEditDate_V2
    Friend WithEvents edDesvioPadrao As RenbeRel.mxEditComboBox
    Friend WithEvents edGrupos As RenbeRel.mxEditCodigo_V2
    Friend WithEvents edProdutos As RenbeRel.mxEditCodigo_V2
    Friend WithEvents lbDesvioPadrao As RenbeRel.mxLabelX
    Friend WithEvents lbPeriodo As RenbeRel.mxLabelX
    Friend WithEvents lbGrupos As RenbeRel.mxLabelX
    Friend WithEvents lbProdutos As RenbeRel.mxLabelX
    Friend WithEvents lbEstoque As RenbeRel.mxLabelX
    Friend WithEvents edEstoque As RenbeRel.mxEditCodigo
End Class
