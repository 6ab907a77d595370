<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class csMenuAlfredOut
    Inherits csMenuPadrao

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(csMenuAlfredOut))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnBackup = New DevComponents.DotNetBar.ButtonX()
        Me.btnRPL = New DevComponents.DotNetBar.ButtonX()
        Me.btTraducoesSistema = New DevComponents.DotNetBar.ButtonX()
        Me.btConfiguracoes = New DevComponents.DotNetBar.ButtonX()
        Me.btBaixarAPK = New DevComponents.DotNetBar.ButtonX()
        Me.btnCFGLicenca = New DevComponents.DotNetBar.ButtonX()
        Me.btAtualizaViews = New DevComponents.DotNetBar.ButtonX()
        Me.btnConfigRobo = New DevComponents.DotNetBar.ButtonX()
        Me.btConfigSenhas = New DevComponents.DotNetBar.ButtonX()
        Me.btConfigSenhasTodos = New DevComponents.DotNetBar.ButtonItem()
        Me.btConfigSenhasBI = New DevComponents.DotNetBar.ButtonItem()
        Me.btConfigSenhasCom = New DevComponents.DotNetBar.ButtonItem()
        Me.btConfigSenhasFin = New DevComponents.DotNetBar.ButtonItem()
        Me.btConfigSenhasPro = New DevComponents.DotNetBar.ButtonItem()
        Me.btConfigSenhasCad = New DevComponents.DotNetBar.ButtonItem()
        Me.btConfigSenhasGer = New DevComponents.DotNetBar.ButtonItem()
        Me.btConfigSenhasOut = New DevComponents.DotNetBar.ButtonItem()
        Me.btSobre = New DevComponents.DotNetBar.ButtonX()
        Me.btMonSenhas = New DevComponents.DotNetBar.ButtonX()
        Me.btUsuarios = New DevComponents.DotNetBar.ButtonX()
        Me.btMonitorSugestoes = New DevComponents.DotNetBar.ButtonX()
        Me.btGrupoUsuarios = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 734.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(800, 730)
        Me.TableLayoutPanel1.TabIndex = 1514
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControl1.ColorScheme.TabBackground2 = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControl1.ColorScheme.TabBorder = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemSelectedBorder = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControl1.ColorScheme.TabPanelBackground = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControl1.ColorScheme.TabPanelBackground2 = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControl1.ColorScheme.TabPanelBorder = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.FixedTabSize = New System.Drawing.Size(200, 32)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.TabControl1.ForeColor = System.Drawing.Color.White
        Me.TabControl1.Location = New System.Drawing.Point(36, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(728, 724)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005DockSite
        Me.TabControl1.TabIndex = 4
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControlPanel1.Controls.Add(Me.btnBackup)
        Me.TabControlPanel1.Controls.Add(Me.btnRPL)
        Me.TabControlPanel1.Controls.Add(Me.btTraducoesSistema)
        Me.TabControlPanel1.Controls.Add(Me.btConfiguracoes)
        Me.TabControlPanel1.Controls.Add(Me.btBaixarAPK)
        Me.TabControlPanel1.Controls.Add(Me.btnCFGLicenca)
        Me.TabControlPanel1.Controls.Add(Me.btAtualizaViews)
        Me.TabControlPanel1.Controls.Add(Me.btnConfigRobo)
        Me.TabControlPanel1.Controls.Add(Me.btConfigSenhas)
        Me.TabControlPanel1.Controls.Add(Me.btSobre)
        Me.TabControlPanel1.Controls.Add(Me.btMonSenhas)
        Me.TabControlPanel1.Controls.Add(Me.btUsuarios)
        Me.TabControlPanel1.Controls.Add(Me.btMonitorSugestoes)
        Me.TabControlPanel1.Controls.Add(Me.btGrupoUsuarios)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 37)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(728, 687)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'btnBackup
        '
        Me.btnBackup.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBackup.BackColor = System.Drawing.Color.White
        Me.btnBackup.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBackup.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.btnBackup.Image = CType(resources.GetObject("btnBackup.Image"), System.Drawing.Image)
        Me.btnBackup.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btnBackup.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnBackup.ImageTextSpacing = 8
        Me.btnBackup.Location = New System.Drawing.Point(293, 302)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(138, 140)
        Me.btnBackup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnBackup.TabIndex = 14
        Me.btnBackup.Text = "Backup " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "do banco de dados"
        Me.btnBackup.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btnRPL
        '
        Me.btnRPL.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRPL.BackColor = System.Drawing.Color.White
        Me.btnRPL.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnRPL.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnRPL.Image = CType(resources.GetObject("btnRPL.Image"), System.Drawing.Image)
        Me.btnRPL.ImageFixedSize = New System.Drawing.Size(80, 34)
        Me.btnRPL.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnRPL.ImageTextSpacing = 8
        Me.btnRPL.Location = New System.Drawing.Point(149, 302)
        Me.btnRPL.Name = "btnRPL"
        Me.btnRPL.Size = New System.Drawing.Size(138, 140)
        Me.btnRPL.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnRPL.TabIndex = 13
        Me.btnRPL.Text = "Monitor " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de replicação"
        Me.btnRPL.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btTraducoesSistema
        '
        Me.btTraducoesSistema.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btTraducoesSistema.BackColor = System.Drawing.Color.White
        Me.btTraducoesSistema.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btTraducoesSistema.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btTraducoesSistema.Image = CType(resources.GetObject("btTraducoesSistema.Image"), System.Drawing.Image)
        Me.btTraducoesSistema.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btTraducoesSistema.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btTraducoesSistema.ImageTextSpacing = 8
        Me.btTraducoesSistema.Location = New System.Drawing.Point(437, 156)
        Me.btTraducoesSistema.Name = "btTraducoesSistema"
        Me.btTraducoesSistema.Size = New System.Drawing.Size(138, 140)
        Me.btTraducoesSistema.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btTraducoesSistema.TabIndex = 8
        Me.btTraducoesSistema.Text = "Traduções do sistema"
        Me.btTraducoesSistema.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btConfiguracoes
        '
        Me.btConfiguracoes.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btConfiguracoes.BackColor = System.Drawing.Color.White
        Me.btConfiguracoes.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btConfiguracoes.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btConfiguracoes.Image = CType(resources.GetObject("btConfiguracoes.Image"), System.Drawing.Image)
        Me.btConfiguracoes.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btConfiguracoes.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btConfiguracoes.Location = New System.Drawing.Point(5, 10)
        Me.btConfiguracoes.Name = "btConfiguracoes"
        Me.btConfiguracoes.Size = New System.Drawing.Size(138, 140)
        Me.btConfiguracoes.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btConfiguracoes.TabIndex = 0
        Me.btConfiguracoes.Text = "Configurações " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "do sistema"
        Me.btConfiguracoes.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btBaixarAPK
        '
        Me.btBaixarAPK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btBaixarAPK.BackColor = System.Drawing.Color.White
        Me.btBaixarAPK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btBaixarAPK.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btBaixarAPK.Image = CType(resources.GetObject("btBaixarAPK.Image"), System.Drawing.Image)
        Me.btBaixarAPK.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btBaixarAPK.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btBaixarAPK.ImageTextSpacing = 8
        Me.btBaixarAPK.Location = New System.Drawing.Point(293, 10)
        Me.btBaixarAPK.Name = "btBaixarAPK"
        Me.btBaixarAPK.Size = New System.Drawing.Size(138, 140)
        Me.btBaixarAPK.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btBaixarAPK.TabIndex = 2
        Me.btBaixarAPK.Text = "Baixa de APKs " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de atualização"
        Me.btBaixarAPK.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btnCFGLicenca
        '
        Me.btnCFGLicenca.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCFGLicenca.BackColor = System.Drawing.Color.White
        Me.btnCFGLicenca.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCFGLicenca.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnCFGLicenca.Image = CType(resources.GetObject("btnCFGLicenca.Image"), System.Drawing.Image)
        Me.btnCFGLicenca.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btnCFGLicenca.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnCFGLicenca.Location = New System.Drawing.Point(149, 10)
        Me.btnCFGLicenca.Name = "btnCFGLicenca"
        Me.btnCFGLicenca.Size = New System.Drawing.Size(138, 140)
        Me.btnCFGLicenca.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnCFGLicenca.TabIndex = 1
        Me.btnCFGLicenca.Text = "Licença " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "do aplicativo"
        Me.btnCFGLicenca.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btAtualizaViews
        '
        Me.btAtualizaViews.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btAtualizaViews.BackColor = System.Drawing.Color.White
        Me.btAtualizaViews.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btAtualizaViews.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btAtualizaViews.Image = CType(resources.GetObject("btAtualizaViews.Image"), System.Drawing.Image)
        Me.btAtualizaViews.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btAtualizaViews.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btAtualizaViews.ImageTextSpacing = 8
        Me.btAtualizaViews.Location = New System.Drawing.Point(437, 10)
        Me.btAtualizaViews.Name = "btAtualizaViews"
        Me.btAtualizaViews.Size = New System.Drawing.Size(138, 140)
        Me.btAtualizaViews.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btAtualizaViews.TabIndex = 3
        Me.btAtualizaViews.Tag = ""
        Me.btAtualizaViews.Text = "Atualizar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "procedures e views"
        Me.btAtualizaViews.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btnConfigRobo
        '
        Me.btnConfigRobo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnConfigRobo.BackColor = System.Drawing.Color.White
        Me.btnConfigRobo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnConfigRobo.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnConfigRobo.Image = CType(resources.GetObject("btnConfigRobo.Image"), System.Drawing.Image)
        Me.btnConfigRobo.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btnConfigRobo.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnConfigRobo.Location = New System.Drawing.Point(5, 302)
        Me.btnConfigRobo.Name = "btnConfigRobo"
        Me.btnConfigRobo.Size = New System.Drawing.Size(138, 140)
        Me.btnConfigRobo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnConfigRobo.TabIndex = 10
        Me.btnConfigRobo.Text = "Automatizador de processos " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Robot CSUtility)"
        Me.btnConfigRobo.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btConfigSenhas
        '
        Me.btConfigSenhas.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btConfigSenhas.AutoExpandOnClick = True
        Me.btConfigSenhas.BackColor = System.Drawing.Color.White
        Me.btConfigSenhas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btConfigSenhas.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btConfigSenhas.Image = CType(resources.GetObject("btConfigSenhas.Image"), System.Drawing.Image)
        Me.btConfigSenhas.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btConfigSenhas.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btConfigSenhas.ImageTextSpacing = 8
        Me.btConfigSenhas.Location = New System.Drawing.Point(581, 10)
        Me.btConfigSenhas.Name = "btConfigSenhas"
        Me.btConfigSenhas.ShowSubItems = False
        Me.btConfigSenhas.Size = New System.Drawing.Size(138, 140)
        Me.btConfigSenhas.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btConfigSenhas.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btConfigSenhasTodos, Me.btConfigSenhasBI, Me.btConfigSenhasCom, Me.btConfigSenhasFin, Me.btConfigSenhasPro, Me.btConfigSenhasCad, Me.btConfigSenhasGer, Me.btConfigSenhasOut})
        Me.btConfigSenhas.TabIndex = 4
        Me.btConfigSenhas.Text = "Ativar senhas"
        Me.btConfigSenhas.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btConfigSenhasTodos
        '
        Me.btConfigSenhasTodos.Name = "btConfigSenhasTodos"
        Me.btConfigSenhasTodos.Text = "Todos os módulos"
        '
        'btConfigSenhasBI
        '
        Me.btConfigSenhasBI.Name = "btConfigSenhasBI"
        Me.btConfigSenhasBI.Text = "Business Inteligence"
        '
        'btConfigSenhasCom
        '
        Me.btConfigSenhasCom.Name = "btConfigSenhasCom"
        Me.btConfigSenhasCom.Text = "Comercial"
        '
        'btConfigSenhasFin
        '
        Me.btConfigSenhasFin.Name = "btConfigSenhasFin"
        Me.btConfigSenhasFin.Text = "Financeiro"
        '
        'btConfigSenhasPro
        '
        Me.btConfigSenhasPro.Name = "btConfigSenhasPro"
        Me.btConfigSenhasPro.Text = "Produtos"
        '
        'btConfigSenhasCad
        '
        Me.btConfigSenhasCad.Name = "btConfigSenhasCad"
        Me.btConfigSenhasCad.Text = "Cadastros"
        '
        'btConfigSenhasGer
        '
        Me.btConfigSenhasGer.Name = "btConfigSenhasGer"
        Me.btConfigSenhasGer.Text = "Gerencial"
        '
        'btConfigSenhasOut
        '
        Me.btConfigSenhasOut.Name = "btConfigSenhasOut"
        Me.btConfigSenhasOut.Text = "Outros"
        '
        'btSobre
        '
        Me.btSobre.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btSobre.BackColor = System.Drawing.Color.White
        Me.btSobre.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btSobre.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btSobre.Image = CType(resources.GetObject("btSobre.Image"), System.Drawing.Image)
        Me.btSobre.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btSobre.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btSobre.Location = New System.Drawing.Point(437, 302)
        Me.btSobre.Name = "btSobre"
        Me.btSobre.Size = New System.Drawing.Size(138, 140)
        Me.btSobre.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btSobre.TabIndex = 11
        Me.btSobre.Text = "Sobre o " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Control Shop"
        Me.btSobre.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btMonSenhas
        '
        Me.btMonSenhas.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btMonSenhas.BackColor = System.Drawing.Color.White
        Me.btMonSenhas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btMonSenhas.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btMonSenhas.Image = CType(resources.GetObject("btMonSenhas.Image"), System.Drawing.Image)
        Me.btMonSenhas.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btMonSenhas.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btMonSenhas.ImageTextSpacing = 8
        Me.btMonSenhas.Location = New System.Drawing.Point(293, 156)
        Me.btMonSenhas.Name = "btMonSenhas"
        Me.btMonSenhas.Size = New System.Drawing.Size(138, 140)
        Me.btMonSenhas.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btMonSenhas.TabIndex = 7
        Me.btMonSenhas.Text = "Monitorar acessos"
        Me.btMonSenhas.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btUsuarios
        '
        Me.btUsuarios.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btUsuarios.BackColor = System.Drawing.Color.White
        Me.btUsuarios.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btUsuarios.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btUsuarios.Image = CType(resources.GetObject("btUsuarios.Image"), System.Drawing.Image)
        Me.btUsuarios.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btUsuarios.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btUsuarios.ImageTextSpacing = 8
        Me.btUsuarios.Location = New System.Drawing.Point(149, 156)
        Me.btUsuarios.Name = "btUsuarios"
        Me.btUsuarios.Size = New System.Drawing.Size(138, 140)
        Me.btUsuarios.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btUsuarios.TabIndex = 6
        Me.btUsuarios.Text = "Usuários do sistema"
        Me.btUsuarios.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btMonitorSugestoes
        '
        Me.btMonitorSugestoes.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btMonitorSugestoes.BackColor = System.Drawing.Color.White
        Me.btMonitorSugestoes.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btMonitorSugestoes.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btMonitorSugestoes.Image = CType(resources.GetObject("btMonitorSugestoes.Image"), System.Drawing.Image)
        Me.btMonitorSugestoes.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btMonitorSugestoes.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btMonitorSugestoes.ImageTextSpacing = 8
        Me.btMonitorSugestoes.Location = New System.Drawing.Point(581, 156)
        Me.btMonitorSugestoes.Name = "btMonitorSugestoes"
        Me.btMonitorSugestoes.Size = New System.Drawing.Size(138, 140)
        Me.btMonitorSugestoes.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btMonitorSugestoes.TabIndex = 9
        Me.btMonitorSugestoes.Text = "Monitor de sugestões " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de clientes"
        Me.btMonitorSugestoes.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'btGrupoUsuarios
        '
        Me.btGrupoUsuarios.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btGrupoUsuarios.BackColor = System.Drawing.Color.White
        Me.btGrupoUsuarios.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btGrupoUsuarios.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btGrupoUsuarios.Image = CType(resources.GetObject("btGrupoUsuarios.Image"), System.Drawing.Image)
        Me.btGrupoUsuarios.ImageFixedSize = New System.Drawing.Size(60, 60)
        Me.btGrupoUsuarios.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btGrupoUsuarios.ImageTextSpacing = 8
        Me.btGrupoUsuarios.Location = New System.Drawing.Point(5, 156)
        Me.btGrupoUsuarios.Name = "btGrupoUsuarios"
        Me.btGrupoUsuarios.Size = New System.Drawing.Size(138, 140)
        Me.btGrupoUsuarios.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btGrupoUsuarios.TabIndex = 5
        Me.btGrupoUsuarios.Text = "Grupo de usuários"
        Me.btGrupoUsuarios.TextColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Opções do módulo"
        '
        'csMenuAlfredOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(0, 475)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "csMenuAlfredOut"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btTraducoesSistema As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btBaixarAPK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btAtualizaViews As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btConfigSenhas As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btConfigSenhasTodos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btConfigSenhasBI As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btConfigSenhasCom As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btConfigSenhasFin As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btConfigSenhasPro As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btConfigSenhasCad As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btConfigSenhasGer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btConfigSenhasOut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btMonSenhas As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btMonitorSugestoes As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btGrupoUsuarios As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btUsuarios As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btSobre As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnConfigRobo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCFGLicenca As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btConfiguracoes As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnRPL As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBackup As DevComponents.DotNetBar.ButtonX
End Class
