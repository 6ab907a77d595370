<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class csComAnalisarSugestoesAlteraParametros
    Inherits RenbeRel.mxFrmDlg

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
        Dim mxEditNumericBox_Exibicao1 As renbeRel.mxEditNumericBox_Exibicao = New renbeRel.mxEditNumericBox_Exibicao()
        Dim mxEditNumericBox_Exibicao2 As renbeRel.mxEditNumericBox_Exibicao = New renbeRel.mxEditNumericBox_Exibicao()
        Dim mxEditNumericBox_Exibicao3 As renbeRel.mxEditNumericBox_Exibicao = New renbeRel.mxEditNumericBox_Exibicao()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.edFORVPF = New RenbeRel.mxEditComboBox()
        Me.lbDIAPRE = New RenbeRel.mxLabelX()
        Me.edDIAPRE = New RenbeRel.mxEditNumericBox2()
        Me.lbMRGSEG = New RenbeRel.mxLabelX()
        Me.edMGSSGC = New RenbeRel.mxEditNumericBox2()
        Me.lbACOSGC = New RenbeRel.mxLabelX()
        Me.edACOSGC = New RenbeRel.mxEditSimNao()
        Me.lbTit1Etapa1 = New RenbeRel.mxLabelX()
        Me.lbFORVPF = New RenbeRel.mxLabelX()
        Me.lbDIAENT = New RenbeRel.mxLabelX()
        Me.edDIAENT = New RenbeRel.mxEditNumericBox2()
        Me.pnlBody.SuspendLayout()
        Me.pnlTitulo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.Panel1)
        Me.pnlBody.Size = New System.Drawing.Size(563, 195)
        Me.pnlBody.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlBody.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlBody.Style.Font = New System.Drawing.Font("Segoe UI", 10.75!)
        Me.pnlBody.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Location = New System.Drawing.Point(2, 227)
        Me.pnlBotoes.Size = New System.Drawing.Size(563, 47)
        Me.pnlBotoes.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.pnlBotoes.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(253, Byte), Integer))
        '
        'pnlTitulo
        '
        Me.pnlTitulo.Size = New System.Drawing.Size(563, 32)
        Me.pnlTitulo.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTitulo.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.pnlTitulo.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.pnlTitulo.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 10.75!)
        Me.pnlTitulo.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlTitulo.Style.GradientAngle = 90
        '
        'btnCancelDlg
        '
        Me.btnCancelDlg.Location = New System.Drawing.Point(538, 1)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.edFORVPF)
        Me.Panel1.Controls.Add(Me.lbDIAPRE)
        Me.Panel1.Controls.Add(Me.edDIAPRE)
        Me.Panel1.Controls.Add(Me.lbMRGSEG)
        Me.Panel1.Controls.Add(Me.edMGSSGC)
        Me.Panel1.Controls.Add(Me.lbACOSGC)
        Me.Panel1.Controls.Add(Me.edACOSGC)
        Me.Panel1.Controls.Add(Me.lbTit1Etapa1)
        Me.Panel1.Controls.Add(Me.lbFORVPF)
        Me.Panel1.Controls.Add(Me.lbDIAENT)
        Me.Panel1.Controls.Add(Me.edDIAENT)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(563, 195)
        Me.Panel1.TabIndex = 1628
        '
        'edFORVPF
        '
        Me.edFORVPF.BackColor = System.Drawing.Color.White
        Me.edFORVPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edFORVPF.Location = New System.Drawing.Point(330, 54)
        Me.edFORVPF.MinimumSize = New System.Drawing.Size(0, 22)
        Me.edFORVPF.mxBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.edFORVPF.mxCampoObrigatorio = False
        Me.edFORVPF.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edFORVPF.mxDropDownHeight = 106
        Me.edFORVPF.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edFORVPF.mxDropDownWidth = 100
        Me.edFORVPF.mxDroppedDown = False
        Me.edFORVPF.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edFORVPF.mxItemHeight = 14
        Me.edFORVPF.mxItems = New String(-1) {}
        Me.edFORVPF.mxLines = New String() {""}
        Me.edFORVPF.mxMaxLen = 0
        Me.edFORVPF.mxNumeraItens = False
        Me.edFORVPF.mxReadOnly = False
        Me.edFORVPF.mxSendTab = True
        Me.edFORVPF.mxSorted = False
        Me.edFORVPF.mxText = ""
        Me.edFORVPF.Name = "edFORVPF"
        Me.edFORVPF.Padding = New System.Windows.Forms.Padding(1)
        Me.edFORVPF.Size = New System.Drawing.Size(220, 22)
        Me.edFORVPF.TabIndex = 4
        '
        'lbDIAPRE
        '
        Me.lbDIAPRE.AutoSize = True
        Me.lbDIAPRE.BackColor = System.Drawing.Color.Transparent
        Me.lbDIAPRE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIAPRE.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbDIAPRE.ForeColor = System.Drawing.Color.Black
        Me.lbDIAPRE.Location = New System.Drawing.Point(16, 80)
        Me.lbDIAPRE.mxDestaque = False
        Me.lbDIAPRE.mxObrigatorio = True
        Me.lbDIAPRE.mxText = "Dias para reabastecimento de estoque<font color='#BA1419'> *</font>"
        Me.lbDIAPRE.Name = "lbDIAPRE"
        Me.lbDIAPRE.Size = New System.Drawing.Size(247, 21)
        Me.lbDIAPRE.TabIndex = 1634
        Me.lbDIAPRE.Text = "Dias para reabastecimento de estoque<font color='#BA1419'> *</font>"
        '
        'edDIAPRE
        '
        Me.edDIAPRE.BackColor = System.Drawing.Color.White
        Me.edDIAPRE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDIAPRE.Location = New System.Drawing.Point(330, 79)
        Me.edDIAPRE.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDIAPRE.mxAceitaNegativo = False
        Me.edDIAPRE.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIAPRE.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIAPRE.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDIAPRE.mxCampoObrigatorio = False
        Me.edDIAPRE.mxCasasDecimais = 0
        mxEditNumericBox_Exibicao1.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        mxEditNumericBox_Exibicao1.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        mxEditNumericBox_Exibicao1.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        mxEditNumericBox_Exibicao1.mxSimbolo = ""
        mxEditNumericBox_Exibicao1.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edDIAPRE.mxExibicao = mxEditNumericBox_Exibicao1
        Me.edDIAPRE.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIAPRE.mxMaxValue = 999.0R
        Me.edDIAPRE.mxReadOnly = False
        Me.edDIAPRE.mxShowSeparador = True
        Me.edDIAPRE.mxValue = 0.0R
        Me.edDIAPRE.Name = "edDIAPRE"
        Me.edDIAPRE.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIAPRE.Size = New System.Drawing.Size(60, 22)
        Me.edDIAPRE.TabIndex = 6
        '
        'lbMRGSEG
        '
        Me.lbMRGSEG.AutoSize = True
        Me.lbMRGSEG.BackColor = System.Drawing.Color.Transparent
        Me.lbMRGSEG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbMRGSEG.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbMRGSEG.ForeColor = System.Drawing.Color.Black
        Me.lbMRGSEG.Location = New System.Drawing.Point(16, 130)
        Me.lbMRGSEG.mxDestaque = False
        Me.lbMRGSEG.mxObrigatorio = False
        Me.lbMRGSEG.mxText = "Margem de segurança para compra"
        Me.lbMRGSEG.Name = "lbMRGSEG"
        Me.lbMRGSEG.Size = New System.Drawing.Size(223, 21)
        Me.lbMRGSEG.TabIndex = 1631
        Me.lbMRGSEG.Text = "Margem de segurança para compra"
        '
        'edMGSSGC
        '
        Me.edMGSSGC.BackColor = System.Drawing.Color.White
        Me.edMGSSGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edMGSSGC.Location = New System.Drawing.Point(330, 129)
        Me.edMGSSGC.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edMGSSGC.mxAceitaNegativo = False
        Me.edMGSSGC.mxBackColor = System.Drawing.SystemColors.Window
        Me.edMGSSGC.mxBorderColor = System.Drawing.Color.Empty
        Me.edMGSSGC.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edMGSSGC.mxCampoObrigatorio = False
        Me.edMGSSGC.mxCasasDecimais = 0
        mxEditNumericBox_Exibicao2.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Fim
        mxEditNumericBox_Exibicao2.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        mxEditNumericBox_Exibicao2.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        mxEditNumericBox_Exibicao2.mxSimbolo = ""
        mxEditNumericBox_Exibicao2.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Percentual
        Me.edMGSSGC.mxExibicao = mxEditNumericBox_Exibicao2
        Me.edMGSSGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edMGSSGC.mxMaxValue = 999.0R
        Me.edMGSSGC.mxReadOnly = False
        Me.edMGSSGC.mxShowSeparador = True
        Me.edMGSSGC.mxValue = 0.0R
        Me.edMGSSGC.Name = "edMGSSGC"
        Me.edMGSSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edMGSSGC.Size = New System.Drawing.Size(60, 22)
        Me.edMGSSGC.TabIndex = 8
        '
        'lbACOSGC
        '
        Me.lbACOSGC.AutoSize = True
        Me.lbACOSGC.BackColor = System.Drawing.Color.Transparent
        Me.lbACOSGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbACOSGC.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbACOSGC.ForeColor = System.Drawing.Color.Black
        Me.lbACOSGC.Location = New System.Drawing.Point(16, 155)
        Me.lbACOSGC.mxDestaque = False
        Me.lbACOSGC.mxObrigatorio = False
        Me.lbACOSGC.mxText = "Abater compras em aberto da sugestão"
        Me.lbACOSGC.Name = "lbACOSGC"
        Me.lbACOSGC.Size = New System.Drawing.Size(247, 21)
        Me.lbACOSGC.TabIndex = 1629
        Me.lbACOSGC.Text = "Abater compras em aberto da sugestão"
        '
        'edACOSGC
        '
        Me.edACOSGC.BackColor = System.Drawing.Color.Transparent
        Me.edACOSGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.edACOSGC.Location = New System.Drawing.Point(330, 154)
        Me.edACOSGC.mxBackColor = System.Drawing.SystemColors.Control
        Me.edACOSGC.mxCampoObrigatorio = True
        Me.edACOSGC.mxDisabledBackColor = System.Drawing.Color.Empty
        Me.edACOSGC.mxDropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.edACOSGC.mxDropDownWidth = 58
        Me.edACOSGC.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edACOSGC.mxItemHeight = 14
        Me.edACOSGC.mxOrder = RenbeRel.mxEditSimNao.eOrder.Nao_Sim
        Me.edACOSGC.mxReadOnly = True
        Me.edACOSGC.mxText = "S"
        Me.edACOSGC.Name = "edACOSGC"
        Me.edACOSGC.Padding = New System.Windows.Forms.Padding(1)
        Me.edACOSGC.Size = New System.Drawing.Size(60, 22)
        Me.edACOSGC.TabIndex = 9
        Me.edACOSGC.TabStop = False
        '
        'lbTit1Etapa1
        '
        Me.lbTit1Etapa1.AutoSize = True
        Me.lbTit1Etapa1.BackColor = System.Drawing.Color.Transparent
        Me.lbTit1Etapa1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTit1Etapa1.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbTit1Etapa1.ForeColor = System.Drawing.Color.Black
        Me.lbTit1Etapa1.Location = New System.Drawing.Point(16, 11)
        Me.lbTit1Etapa1.mxDestaque = False
        Me.lbTit1Etapa1.mxObrigatorio = False
        Me.lbTit1Etapa1.mxText = "Parâmetros para a realização dos filtros"
        Me.lbTit1Etapa1.Name = "lbTit1Etapa1"
        Me.lbTit1Etapa1.Size = New System.Drawing.Size(266, 24)
        Me.lbTit1Etapa1.TabIndex = 1
        Me.lbTit1Etapa1.Text = "Parâmetros para a realização dos filtros"
        '
        'lbFORVPF
        '
        Me.lbFORVPF.AutoSize = True
        Me.lbFORVPF.BackColor = System.Drawing.Color.Transparent
        Me.lbFORVPF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbFORVPF.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbFORVPF.ForeColor = System.Drawing.Color.Black
        Me.lbFORVPF.Location = New System.Drawing.Point(16, 55)
        Me.lbFORVPF.mxDestaque = False
        Me.lbFORVPF.mxObrigatorio = False
        Me.lbFORVPF.mxText = "Arredondar quantidades sugeridas de reposição"
        Me.lbFORVPF.Name = "lbFORVPF"
        Me.lbFORVPF.Size = New System.Drawing.Size(299, 21)
        Me.lbFORVPF.TabIndex = 1614
        Me.lbFORVPF.Text = "Arredondar quantidades sugeridas de reposição"
        '
        'lbDIAENT
        '
        Me.lbDIAENT.AutoSize = True
        Me.lbDIAENT.BackColor = System.Drawing.Color.Transparent
        Me.lbDIAENT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDIAENT.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.lbDIAENT.ForeColor = System.Drawing.Color.Black
        Me.lbDIAENT.Location = New System.Drawing.Point(16, 105)
        Me.lbDIAENT.mxDestaque = False
        Me.lbDIAENT.mxObrigatorio = False
        Me.lbDIAENT.mxText = "Dias para entrega dos produtos"
        Me.lbDIAENT.Name = "lbDIAENT"
        Me.lbDIAENT.Size = New System.Drawing.Size(198, 21)
        Me.lbDIAENT.TabIndex = 1615
        Me.lbDIAENT.Text = "Dias para entrega dos produtos"
        '
        'edDIAENT
        '
        Me.edDIAENT.BackColor = System.Drawing.Color.White
        Me.edDIAENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDIAENT.Location = New System.Drawing.Point(330, 104)
        Me.edDIAENT.MaximumSize = New System.Drawing.Size(143, 22)
        Me.edDIAENT.mxAceitaNegativo = False
        Me.edDIAENT.mxBackColor = System.Drawing.SystemColors.Window
        Me.edDIAENT.mxBorderColor = System.Drawing.Color.Empty
        Me.edDIAENT.mxBorderStyle = DevComponents.DotNetBar.eStyleBorderType.None
        Me.edDIAENT.mxCampoObrigatorio = False
        Me.edDIAENT.mxCasasDecimais = 0
        mxEditNumericBox_Exibicao3.mxAlinhamento = RenbeRel.mxEditNumericBox_Exibicao.eAlinha.Inicio
        mxEditNumericBox_Exibicao3.mxAlinhamentoTexto = System.Drawing.StringAlignment.Near
        mxEditNumericBox_Exibicao3.mxFonteTexto = New System.Drawing.Font("Courier New", 9.25!)
        mxEditNumericBox_Exibicao3.mxSimbolo = ""
        mxEditNumericBox_Exibicao3.mxTipo = RenbeRel.mxEditNumericBox_Exibicao.eTipo.Normal
        Me.edDIAENT.mxExibicao = mxEditNumericBox_Exibicao3
        Me.edDIAENT.mxForeColor = System.Drawing.SystemColors.WindowText
        Me.edDIAENT.mxMaxValue = 999.0R
        Me.edDIAENT.mxReadOnly = False
        Me.edDIAENT.mxShowSeparador = True
        Me.edDIAENT.mxValue = 0.0R
        Me.edDIAENT.Name = "edDIAENT"
        Me.edDIAENT.Padding = New System.Windows.Forms.Padding(1)
        Me.edDIAENT.Size = New System.Drawing.Size(60, 22)
        Me.edDIAENT.TabIndex = 7
        '
        'csComAnalisarSugestoesAlteraParametros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 276)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.mxClickBtnCancela = True
        Me.mxClickBtnConfirma = True
        Me.mxVisibleButtons = True
        Me.mxVisibleTitle = True
        Me.Name = "csComAnalisarSugestoesAlteraParametros"
        Me.Text = "csComAnalisarSugestoesAlteraParametros"
        Me.pnlBody.ResumeLayout(False)
        Me.pnlTitulo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents edFORVPF As mxEditComboBox
    Private WithEvents lbDIAPRE As mxLabelX
    Friend WithEvents edDIAPRE As mxEditNumericBox2
    Private WithEvents lbMRGSEG As mxLabelX
    Friend WithEvents edMGSSGC As mxEditNumericBox2
    Private WithEvents lbACOSGC As mxLabelX
    Friend WithEvents edACOSGC As mxEditSimNao
    Private WithEvents lbTit1Etapa1 As mxLabelX
    Private WithEvents lbFORVPF As mxLabelX
    Private WithEvents lbDIAENT As mxLabelX
    Friend WithEvents edDIAENT As mxEditNumericBox2
End Class
