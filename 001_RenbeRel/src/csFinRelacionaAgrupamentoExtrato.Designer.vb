<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class csFinRelacionaAgrupamentoExtrato
    Inherits RenbeRel.csPadrao

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.edDESRAB = New RenbeRel.mxEditTextBox()
        Me.lbCODCPA = New RenbeRel.mxLabelX()
        Me.lbNOMCPA = New RenbeRel.mxLabelX()
        Me.MxLabelX1 = New RenbeRel.mxLabelX()
        Me.edALBRAB = New RenbeRel.mxEditCodigo()
        Me.edNBARAB = New RenbeRel.mxEditBancos()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.csPadraoNavigationPane1.SuspendLayout()
        Me.pnlDados1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        CType(Me.grPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExpandablePanel2.SuspendLayout()
        Me.pnPadraoOpcoesCad.SuspendLayout()
        Me.csPadraoPainelGrid.SuspendLayout()
        Me.PanelEx13.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.csPadraoOpcoesGrid.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.ColorScheme.TabBorder = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControl1.Size = New System.Drawing.Size(800, 450)
        Me.TabControl1.Controls.SetChildIndex(Me.TabControlPanel2, 0)
        Me.TabControl1.Controls.SetChildIndex(Me.TabControlPanel1, 0)
        '
        'NavigationPanePanel1
        '
        Me.NavigationPanePanel1.Size = New System.Drawing.Size(34, 261)
        Me.NavigationPanePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.NavigationPanePanel1.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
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
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Size = New System.Drawing.Size(800, 422)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(11, DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.BorderWidth = 0
        Me.TabControlPanel1.Style.CornerDiameter = 0
        Me.TabControlPanel1.Style.GradientAngle = 90
        '
        'NavigationPanePanel5
        '
        Me.NavigationPanePanel5.Location = New System.Drawing.Point(0, 24)
        Me.NavigationPanePanel5.Size = New System.Drawing.Size(34, 261)
        Me.NavigationPanePanel5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.NavigationPanePanel5.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.NavigationPanePanel5.Style.GradientAngle = 90
        Me.NavigationPanePanel5.StyleMouseDown.BackColor1.Color = System.Drawing.Color.White
        Me.NavigationPanePanel5.StyleMouseDown.BackColor2.Color = System.Drawing.Color.White
        Me.NavigationPanePanel5.StyleMouseOver.BackColor1.Color = System.Drawing.Color.White
        Me.NavigationPanePanel5.StyleMouseOver.BackColor2.Color = System.Drawing.Color.White
        '
        'csPadraoNavigationPane1
        '
        Me.csPadraoNavigationPane1.Size = New System.Drawing.Size(34, 406)
        '
        'csPadraoNavigationPane1.TitlePanel
        '
        Me.csPadraoNavigationPane1.TitlePanel.ColorSchemeStyle = CType(5, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.csPadraoNavigationPane1.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.csPadraoNavigationPane1.TitlePanel.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.csPadraoNavigationPane1.TitlePanel.Location = New System.Drawing.Point(0, 0)
        Me.csPadraoNavigationPane1.TitlePanel.Margin = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.csPadraoNavigationPane1.TitlePanel.Name = "panelTitle"
        Me.csPadraoNavigationPane1.TitlePanel.Size = New System.Drawing.Size(34, 24)
        Me.csPadraoNavigationPane1.TitlePanel.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.csPadraoNavigationPane1.TitlePanel.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.csPadraoNavigationPane1.TitlePanel.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.csPadraoNavigationPane1.TitlePanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.csPadraoNavigationPane1.TitlePanel.Style.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.csPadraoNavigationPane1.TitlePanel.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.csPadraoNavigationPane1.TitlePanel.Style.GradientAngle = 90
        Me.csPadraoNavigationPane1.TitlePanel.Style.MarginLeft = 8
        Me.csPadraoNavigationPane1.TitlePanel.TabIndex = 0
        Me.csPadraoNavigationPane1.TitlePanel.Text = " OPÇÕES"
        Me.csPadraoNavigationPane1.Controls.SetChildIndex(Me.NavigationPanelFiltros, 0)
        Me.csPadraoNavigationPane1.Controls.SetChildIndex(Me.NavigationPanePanel5, 0)
        Me.csPadraoNavigationPane1.Controls.SetChildIndex(Me.NavigationPanePanel1, 0)
        '
        'pnlDados1
        '
        Me.pnlDados1.Controls.Add(Me.edALBRAB)
        Me.pnlDados1.Controls.Add(Me.MxLabelX1)
        Me.pnlDados1.Controls.Add(Me.edDESRAB)
        Me.pnlDados1.Controls.Add(Me.lbCODCPA)
        Me.pnlDados1.Controls.Add(Me.lbNOMCPA)
        Me.pnlDados1.Controls.Add(Me.edNBARAB)
        Me.pnlDados1.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlDados1.Size = New System.Drawing.Size(702, 180)
        Me.pnlDados1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlDados1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlDados1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlDados1.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnlDados1.Style.BorderSide = CType(2, DevComponents.DotNetBar.eBorderSide)
        Me.pnlDados1.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnlDados1.Style.GradientAngle = 90
        '
        'PanelEx8
        '
        Me.PanelEx8.Size = New System.Drawing.Size(784, 406)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.SystemColors.Control
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.SystemColors.Control
        Me.PanelEx8.Style.Border = CType(7, DevComponents.DotNetBar.eBorderType)
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx8.Style.GradientAngle = 90
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Size = New System.Drawing.Size(800, 422)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(11, DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.BorderWidth = 0
        Me.TabControlPanel2.Style.CornerDiameter = 0
        Me.TabControlPanel2.Style.GradientAngle = 90
        '
        'PanelEx5
        '
        Me.PanelEx5.Location = New System.Drawing.Point(90, 8)
        Me.PanelEx5.Size = New System.Drawing.Size(702, 176)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx5.Style.GradientAngle = 90
        '
        'grPrincipal
        '
        Me.grPrincipal.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.grPrincipal.RowTemplate.Height = 26
        Me.grPrincipal.Size = New System.Drawing.Size(686, 11)
        '
        'btRegExcluir
        '
        Me.btRegExcluir.Location = New System.Drawing.Point(212, 4)
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.Controls.Add(Me.pnlDados1)
        Me.ExpandablePanel2.ExpandButtonVisible = False
        Me.ExpandablePanel2.Expanded = True
        Me.ExpandablePanel2.ExpandedBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.ExpandablePanel2.Location = New System.Drawing.Point(90, 194)
        Me.ExpandablePanel2.Size = New System.Drawing.Size(702, 220)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ExpandablePanel2.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ExpandablePanel2.TitleStyle.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.ExpandablePanel2.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.ExpandablePanel2.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleStyle.MarginLeft = 10
        Me.ExpandablePanel2.TitleText = "DETALHES"
        Me.ExpandablePanel2.Controls.SetChildIndex(Me.pnlDados1, 0)
        '
        'pnlOpcoesLivre
        '
        Me.pnlOpcoesLivre.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlOpcoesLivre.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.pnlOpcoesLivre.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.pnlOpcoesLivre.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnlOpcoesLivre.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.pnlOpcoesLivre.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnlOpcoesLivre.Style.GradientAngle = 90
        '
        'NavigationPanelFiltros
        '
        Me.NavigationPanelFiltros.Location = New System.Drawing.Point(0, 24)
        Me.NavigationPanelFiltros.Size = New System.Drawing.Size(34, 261)
        Me.NavigationPanelFiltros.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanelFiltros.Style.BackColor1.ColorSchemePart = CType(0, DevComponents.DotNetBar.eColorSchemePart)
        Me.NavigationPanelFiltros.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.NavigationPanelFiltros.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.NavigationPanelFiltros.Style.GradientAngle = 90
        Me.NavigationPanelFiltros.StyleMouseDown.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.NavigationPanelFiltros.StyleMouseOver.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        '
        'pnlRegOpcoesLivre
        '
        Me.pnlRegOpcoesLivre.Location = New System.Drawing.Point(415, 0)
        Me.pnlRegOpcoesLivre.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRegOpcoesLivre.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlRegOpcoesLivre.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.pnlRegOpcoesLivre.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnlRegOpcoesLivre.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.pnlRegOpcoesLivre.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnlRegOpcoesLivre.Style.GradientAngle = 90
        '
        'pnAuxiliar
        '
        Me.pnAuxiliar.Location = New System.Drawing.Point(42, 8)
        Me.pnAuxiliar.Size = New System.Drawing.Size(40, 406)
        Me.pnAuxiliar.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnAuxiliar.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnAuxiliar.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnAuxiliar.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.pnAuxiliar.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnAuxiliar.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnAuxiliar.Style.GradientAngle = 90
        '
        'pnPadraoOpcoesCad
        '
        Me.pnPadraoOpcoesCad.Location = New System.Drawing.Point(433, 0)
        Me.pnPadraoOpcoesCad.Size = New System.Drawing.Size(350, 40)
        Me.pnPadraoOpcoesCad.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnPadraoOpcoesCad.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnPadraoOpcoesCad.Style.Font = New System.Drawing.Font("Segoe UI", 9.25!)
        Me.pnPadraoOpcoesCad.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnPadraoOpcoesCad.Style.GradientAngle = 90
        '
        'csPadraoPainelGrid
        '
        Me.csPadraoPainelGrid.Size = New System.Drawing.Size(702, 21)
        Me.csPadraoPainelGrid.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.csPadraoPainelGrid.Style.BackColor1.Color = System.Drawing.Color.White
        Me.csPadraoPainelGrid.Style.BackColor2.Color = System.Drawing.Color.White
        Me.csPadraoPainelGrid.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.csPadraoPainelGrid.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.csPadraoPainelGrid.Style.GradientAngle = 90
        '
        'PanelEx9
        '
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.PanelEx9.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.PanelEx9.Style.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanelEx9.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx9.Style.MarginLeft = 8
        Me.PanelEx9.Style.MarginTop = 4
        '
        'PanelEx12
        '
        Me.PanelEx12.Size = New System.Drawing.Size(146, 56)
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.PanelEx12.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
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
        Me.PanelEx11.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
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
        Me.PanelEx10.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.PanelEx10.Style.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.PanelEx10.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx10.Style.MarginLeft = 8
        Me.PanelEx10.Style.MarginTop = 4
        '
        'PanelEx13
        '
        Me.PanelEx13.Location = New System.Drawing.Point(632, 40)
        Me.PanelEx13.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx13.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx13.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx13.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.PanelEx13.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.PanelEx13.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.PanelEx13.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx13.Style.GradientAngle = 90
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.Size = New System.Drawing.Size(702, 96)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExpandablePanel1.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExpandablePanel1.TitleStyle.Border = CType(7, DevComponents.DotNetBar.eBorderType)
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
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
        Me.csPadraoOpcoesGrid.Location = New System.Drawing.Point(-125, 0)
        Me.csPadraoOpcoesGrid.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.csPadraoOpcoesGrid.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.csPadraoOpcoesGrid.Style.Border = CType(1, DevComponents.DotNetBar.eBorderType)
        Me.csPadraoOpcoesGrid.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.csPadraoOpcoesGrid.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.csPadraoOpcoesGrid.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.csPadraoOpcoesGrid.Style.GradientAngle = 90
        '
        'edDESRAB
        '
        Me.edDESRAB.BackColor = System.Drawing.Color.Transparent
        Me.edDESRAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edDESRAB.Location = New System.Drawing.Point(125, 40)
        Me.edDESRAB.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edDESRAB.MultiLine = False
        Me.edDESRAB.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDESRAB.mxBorderColor = System.Drawing.Color.Empty
        Me.edDESRAB.mxBorderVisible = True
        Me.edDESRAB.mxButtonListaVisible = False
        Me.edDESRAB.mxCampoObrigatorio = False
        Me.edDESRAB.mxCharCase = System.Windows.Forms.CharacterCasing.Normal
        Me.edDESRAB.mxForeColor = System.Drawing.Color.Black
        Me.edDESRAB.mxIsSenha = False
        Me.edDESRAB.mxLineWidth = 0
        Me.edDESRAB.mxMask = ""
        Me.edDESRAB.mxMaxLen = 0
        Me.edDESRAB.mxMaxLines = 0
        Me.edDESRAB.mxReadOnly = False
        Me.edDESRAB.mxText = ""
        Me.edDESRAB.mxTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.edDESRAB.mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttString
        Me.edDESRAB.mxUsaAspasSimples = False
        Me.edDESRAB.mxWatermarkText = ""
        Me.edDESRAB.Name = "edDESRAB"
        Me.edDESRAB.Padding = New System.Windows.Forms.Padding(1)
        Me.edDESRAB.Size = New System.Drawing.Size(409, 22)
        Me.edDESRAB.TabIndex = 1
        '
        'lbCODCPA
        '
        Me.lbCODCPA.AutoSize = True
        Me.lbCODCPA.BackColor = System.Drawing.Color.White
        Me.lbCODCPA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbCODCPA.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbCODCPA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbCODCPA.Location = New System.Drawing.Point(15, 15)
        Me.lbCODCPA.mxDestaque = False
        Me.lbCODCPA.mxObrigatorio = True
        Me.lbCODCPA.mxText = "Banco<font color='#BA1419'> *</font>"
        Me.lbCODCPA.Name = "lbCODCPA"
        Me.lbCODCPA.Size = New System.Drawing.Size(48, 21)
        Me.lbCODCPA.TabIndex = 10
        Me.lbCODCPA.Text = "Banco<font color='#BA1419'> *</font>"
        '
        'lbNOMCPA
        '
        Me.lbNOMCPA.AutoSize = True
        Me.lbNOMCPA.BackColor = System.Drawing.Color.White
        Me.lbNOMCPA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbNOMCPA.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbNOMCPA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lbNOMCPA.Location = New System.Drawing.Point(15, 41)
        Me.lbNOMCPA.mxDestaque = False
        Me.lbNOMCPA.mxObrigatorio = True
        Me.lbNOMCPA.mxText = "Descrição<font color='#BA1419'> *</font>"
        Me.lbNOMCPA.Name = "lbNOMCPA"
        Me.lbNOMCPA.Size = New System.Drawing.Size(70, 21)
        Me.lbNOMCPA.TabIndex = 11
        Me.lbNOMCPA.Text = "Descrição<font color='#BA1419'> *</font>"
        '
        'MxLabelX1
        '
        Me.MxLabelX1.AutoSize = True
        Me.MxLabelX1.BackColor = System.Drawing.Color.White
        Me.MxLabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MxLabelX1.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.MxLabelX1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.MxLabelX1.Location = New System.Drawing.Point(15, 66)
        Me.MxLabelX1.mxDestaque = False
        Me.MxLabelX1.mxObrigatorio = True
        Me.MxLabelX1.mxText = "Agrupamento<font color='#BA1419'> *</font>"
        Me.MxLabelX1.Name = "MxLabelX1"
        Me.MxLabelX1.Size = New System.Drawing.Size(96, 21)
        Me.MxLabelX1.TabIndex = 12
        Me.MxLabelX1.Text = "Agrupamento<font color='#BA1419'> *</font>"
        '
        'edALBRAB
        '
        Me.edALBRAB.BackColor = System.Drawing.Color.White
        Me.edALBRAB.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.edALBRAB.Location = New System.Drawing.Point(125, 65)
        Me.edALBRAB.mxBackColor = System.Drawing.Color.Empty
        Me.edALBRAB.mxCampoObrigatorio = False
        Me.edALBRAB.mxCampoRetornoLista = "CFICODALB"
        Me.edALBRAB.mxCharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.edALBRAB.mxCodigoRelacionado = True
        Me.edALBRAB.mxDescricao = ""
        Me.edALBRAB.mxDescricaoAux = Nothing
        Me.edALBRAB.mxDescricaoBackColor = System.Drawing.Color.White
        Me.edALBRAB.mxDescricaoBorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.edALBRAB.mxDescricaoBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edALBRAB.mxDescricaoCampo = "CFIDESALB"
        Me.edALBRAB.mxDescricaoColorScheme = CType(61, DevComponents.DotNetBar.eColorSchemePart)
        Me.edALBRAB.mxDescricaoFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.edALBRAB.mxDescricaoForeColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.edALBRAB.mxDescricaoVisible = True
        Me.edALBRAB.mxEditType = RenbeRel.mxEditCodigo.editType.etNumeric
        Me.edALBRAB.mxForeColor = System.Drawing.Color.Black
        Me.edALBRAB.mxGridRelacionado = Nothing
        Me.edALBRAB.mxIncluiMascara = False
        Me.edALBRAB.mxLenEdit = 85
        Me.edALBRAB.mxModuloRelacionado = "ALB"
        Me.edALBRAB.mxOrderLista = Nothing
        Me.edALBRAB.mxOwner = Nothing
        Me.edALBRAB.mxReadOnly = False
        Me.edALBRAB.mxSendTab = True
        Me.edALBRAB.mxShowBotaoLista = True
        Me.edALBRAB.mxShowBotaoMapa = False
        Me.edALBRAB.mxTipoMascara = RenbeRel.mxEditCodigo.tipoMascara.tmNenhum
        Me.edALBRAB.mxValue = CType(0.0R, Object)
        Me.edALBRAB.Name = "edALBRAB"
        Me.edALBRAB.Size = New System.Drawing.Size(408, 22)
        Me.edALBRAB.TabIndex = 2
        '
        'edNBARAB
        '
        Me.edNBARAB.BackColor = System.Drawing.Color.White
        Me.edNBARAB.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.edNBARAB.Location = New System.Drawing.Point(125, 14)
        Me.edNBARAB.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edNBARAB.mxCampoObrigatorio = False
        Me.edNBARAB.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edNBARAB.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.edNBARAB.mxDropDownWidth = 172
        Me.edNBARAB.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edNBARAB.mxItemHeight = 15
        Me.edNBARAB.mxMaxLen = 0
        Me.edNBARAB.mxReadOnly = False
        Me.edNBARAB.mxSorted = False
        Me.edNBARAB.mxText = "   "
        Me.edNBARAB.Name = "edNBARAB"
        Me.edNBARAB.Padding = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.edNBARAB.Size = New System.Drawing.Size(174, 22)
        Me.edNBARAB.TabIndex = 0
        '
        'csFinRelacionaAgrupamentoExtrato
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.mxCadastros = True
        Me.Name = "csFinRelacionaAgrupamentoExtrato"
        Me.Text = "csFinRelacionaAgrupamentoExtrato"
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.csPadraoNavigationPane1.ResumeLayout(False)
        Me.pnlDados1.ResumeLayout(False)
        Me.pnlDados1.PerformLayout()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        CType(Me.grPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExpandablePanel2.ResumeLayout(False)
        Me.ExpandablePanel2.PerformLayout()
        Me.pnPadraoOpcoesCad.ResumeLayout(False)
        Me.csPadraoPainelGrid.ResumeLayout(False)
        Me.PanelEx13.ResumeLayout(False)
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.csPadraoOpcoesGrid.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents edDESRAB As mxEditTextBox
    Private WithEvents lbCODCPA As mxLabelX
    Private WithEvents lbNOMCPA As mxLabelX
    Friend WithEvents edALBRAB As mxEditCodigo
    Private WithEvents MxLabelX1 As mxLabelX
    Friend WithEvents edNBARAB As mxEditBancos

End Class
