<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class csPadrao
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.csPadraoNavigationPane1 = New DevComponents.DotNetBar.NavigationPane()
        Me.NavigationPanePanel1 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.NavigationPanePanel5 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.NavigationPanelFiltros = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.btIncluir = New DevComponents.DotNetBar.ButtonX()
        Me.btAlterar = New DevComponents.DotNetBar.ButtonX()
        Me.btConsultar = New DevComponents.DotNetBar.ButtonX()
        Me.btExcluir = New DevComponents.DotNetBar.ButtonX()
        Me.btMapa = New DevComponents.DotNetBar.ButtonX()
        Me.csPadraoPainelGrid = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.grPrincipal = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.csPadraoOpcoesGrid = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx11 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx13 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.pnlDados1 = New DevComponents.DotNetBar.PanelEx()
        Me.pnPadraoOpcoesCad = New DevComponents.DotNetBar.PanelEx()
        Me.btConfirmar = New DevComponents.DotNetBar.ButtonX()
        Me.btCancelar = New DevComponents.DotNetBar.ButtonX()
        Me.pnlRegOpcoesLivre = New DevComponents.DotNetBar.PanelEx()
        Me.btRegIncluir = New DevComponents.DotNetBar.ButtonX()
        Me.btRegExcluir = New DevComponents.DotNetBar.ButtonX()
        Me.btRegOpcoes = New DevComponents.DotNetBar.ButtonX()
        Me.pnlOpcoesLivre = New DevComponents.DotNetBar.PanelEx()
        Me.pnAuxiliar = New DevComponents.DotNetBar.PanelEx()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.TabsVisible = False
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Consulta"
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Dados"
        '
        'TabControlPanel1: the browse page
        '
        Me.TabControlPanel1.Controls.Add(Me.csPadraoPainelGrid)
        Me.TabControlPanel1.Controls.Add(Me.ExpandablePanel1)
        Me.TabControlPanel1.Controls.Add(Me.csPadraoNavigationPane1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'csPadraoNavigationPane1: the screen's options
        '
        Me.csPadraoNavigationPane1.Controls.Add(Me.NavigationPanelFiltros)
        Me.csPadraoNavigationPane1.Controls.Add(Me.NavigationPanePanel5)
        Me.csPadraoNavigationPane1.Controls.Add(Me.NavigationPanePanel1)
        Me.csPadraoNavigationPane1.Dock = System.Windows.Forms.DockStyle.Left
        Me.csPadraoNavigationPane1.Name = "csPadraoNavigationPane1"
        Me.csPadraoNavigationPane1.MinimumSize = New System.Drawing.Size(110, 0)
        Me.csPadraoNavigationPane1.Width = 150
        Me.csPadraoNavigationPane1.TitlePanel.Text = " OPÇÕES"
        Me.NavigationPanePanel1.Controls.Add(Me.btMapa)
        Me.NavigationPanePanel1.Controls.Add(Me.btExcluir)
        Me.NavigationPanePanel1.Controls.Add(Me.btConsultar)
        Me.NavigationPanePanel1.Controls.Add(Me.btAlterar)
        Me.NavigationPanePanel1.Controls.Add(Me.btIncluir)
        Me.NavigationPanePanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationPanePanel1.Height = 170
        Me.NavigationPanePanel1.Name = "NavigationPanePanel1"
        Me.NavigationPanePanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationPanePanel5.Height = 70
        Me.NavigationPanePanel5.Name = "NavigationPanePanel5"
        Me.NavigationPanelFiltros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanelFiltros.Name = "NavigationPanelFiltros"
        Me.btIncluir.Dock = System.Windows.Forms.DockStyle.Top
        Me.btIncluir.Name = "btIncluir"
        Me.btIncluir.Text = "Incluir"
        Me.btAlterar.Dock = System.Windows.Forms.DockStyle.Top
        Me.btAlterar.Name = "btAlterar"
        Me.btAlterar.Text = "Alterar"
        Me.btConsultar.Dock = System.Windows.Forms.DockStyle.Top
        Me.btConsultar.Name = "btConsultar"
        Me.btConsultar.Text = "Consultar"
        Me.btExcluir.Dock = System.Windows.Forms.DockStyle.Top
        Me.btExcluir.Name = "btExcluir"
        Me.btExcluir.Text = "Excluir"
        Me.btMapa.Dock = System.Windows.Forms.DockStyle.Top
        Me.btMapa.Name = "btMapa"
        Me.btMapa.Text = "Mapa"
        '
        'csPadraoPainelGrid: the grid of the records
        '
        Me.csPadraoPainelGrid.Controls.Add(Me.grPrincipal)
        Me.csPadraoPainelGrid.Controls.Add(Me.PanelEx5)
        Me.csPadraoPainelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.csPadraoPainelGrid.Name = "csPadraoPainelGrid"
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx5.Height = 28
        Me.PanelEx5.Visible = False
        Me.PanelEx5.Name = "PanelEx5"
        Me.grPrincipal.AllowUserToAddRows = False
        Me.grPrincipal.AllowUserToDeleteRows = False
        Me.grPrincipal.AutoGenerateColumns = False
        Me.grPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grPrincipal.MultiSelect = False
        Me.grPrincipal.Name = "grPrincipal"
        Me.grPrincipal.ReadOnly = True
        Me.grPrincipal.RowHeadersVisible = False
        Me.grPrincipal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ExpandablePanel1: the grid's options
        '
        Me.ExpandablePanel1.Controls.Add(Me.PanelEx13)
        Me.ExpandablePanel1.Controls.Add(Me.PanelEx12)
        Me.ExpandablePanel1.Controls.Add(Me.PanelEx11)
        Me.ExpandablePanel1.Controls.Add(Me.PanelEx10)
        Me.ExpandablePanel1.Controls.Add(Me.PanelEx9)
        Me.ExpandablePanel1.Controls.Add(Me.csPadraoOpcoesGrid)
        Me.ExpandablePanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.TitleText = "Opções"
        Me.ExpandablePanel1.Width = 150
        Me.ExpandablePanel1.Visible = False
        Me.csPadraoOpcoesGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.csPadraoOpcoesGrid.Name = "csPadraoOpcoesGrid"
        Me.PanelEx9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx11.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx11.Name = "PanelEx11"
        Me.PanelEx12.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx13.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx13.Name = "PanelEx13"
        '
        'TabControlPanel2: the record's page
        '
        Me.TabControlPanel2.Controls.Add(Me.PanelEx8)
        Me.TabControlPanel2.Controls.Add(Me.pnAuxiliar)
        Me.TabControlPanel2.Controls.Add(Me.pnPadraoOpcoesCad)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.TabItem = Me.TabItem2
        Me.PanelEx8.Controls.Add(Me.pnlDados1)
        Me.PanelEx8.Controls.Add(Me.ExpandablePanel2)
        Me.PanelEx8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx8.Name = "PanelEx8"
        Me.ExpandablePanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel2.ExpandButtonVisible = False
        Me.ExpandablePanel2.Height = 26
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.pnlDados1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDados1.Name = "pnlDados1"
        Me.pnAuxiliar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnAuxiliar.Name = "pnAuxiliar"
        Me.pnAuxiliar.Visible = False
        Me.pnPadraoOpcoesCad.Controls.Add(Me.pnlOpcoesLivre)
        Me.pnPadraoOpcoesCad.Controls.Add(Me.pnlRegOpcoesLivre)
        Me.pnPadraoOpcoesCad.Controls.Add(Me.btCancelar)
        Me.pnPadraoOpcoesCad.Controls.Add(Me.btConfirmar)
        Me.pnPadraoOpcoesCad.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnPadraoOpcoesCad.Height = 40
        Me.pnPadraoOpcoesCad.Name = "pnPadraoOpcoesCad"
        Me.btConfirmar.Dock = System.Windows.Forms.DockStyle.Right
        Me.btConfirmar.Name = "btConfirmar"
        Me.btConfirmar.Text = "Confirmar"
        Me.btConfirmar.Width = 100
        Me.btCancelar.Dock = System.Windows.Forms.DockStyle.Right
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Text = "Cancelar"
        Me.btCancelar.Width = 100
        Me.pnlRegOpcoesLivre.Controls.Add(Me.btRegOpcoes)
        Me.pnlRegOpcoesLivre.Controls.Add(Me.btRegExcluir)
        Me.pnlRegOpcoesLivre.Controls.Add(Me.btRegIncluir)
        Me.pnlRegOpcoesLivre.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlRegOpcoesLivre.Name = "pnlRegOpcoesLivre"
        Me.pnlRegOpcoesLivre.Visible = False
        Me.btRegIncluir.Name = "btRegIncluir"
        Me.btRegExcluir.Name = "btRegExcluir"
        Me.btRegOpcoes.Name = "btRegOpcoes"
        Me.pnlOpcoesLivre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOpcoesLivre.Name = "pnlOpcoesLivre"
        '
        'csPadrao
        '
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.TabControl1)
        Me.KeyPreview = True
        Me.Name = "csPadrao"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents csPadraoNavigationPane1 As DevComponents.DotNetBar.NavigationPane
    Friend WithEvents NavigationPanePanel1 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents NavigationPanePanel5 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents NavigationPanelFiltros As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents btIncluir As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btAlterar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btConsultar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btExcluir As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btMapa As DevComponents.DotNetBar.ButtonX
    Friend WithEvents csPadraoPainelGrid As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents grPrincipal As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents csPadraoOpcoesGrid As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx9 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx10 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx11 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx12 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx13 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandablePanel2 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents pnlDados1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnPadraoOpcoesCad As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btConfirmar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btCancelar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlRegOpcoesLivre As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btRegIncluir As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btRegExcluir As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btRegOpcoes As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlOpcoesLivre As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnAuxiliar As DevComponents.DotNetBar.PanelEx
End Class
