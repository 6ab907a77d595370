<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<Global.System.ComponentModel.ToolboxItem(False)>
Partial Class csComParcela
    Inherits mxPnlDlg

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
        Me.pnlPrincipal = New DevComponents.DotNetBar.PanelEx()
        Me.epDetalhes = New DevComponents.DotNetBar.ExpandablePanel()
        Me.lbNLJPCL = New mxLabelX()
        Me.pnGroupEd = New DevComponents.DotNetBar.PanelEx()
        Me.lbDOCPCL = New mxLabelX()
        Me.edDOCPCL = New mxEditTextBox()
        Me.lbTIPPCL = New mxLabelX()
        Me.edTIPPCL = New mxEditTextBox()
        Me.lbFPGPCL = New mxLabelX()
        Me.edFPGPCL = New mxEditComboBox()
        Me.lbVALPCL = New mxLabelX()
        Me.edVALPCL = New mxEditNumericBox2()
        Me.lbDTVPCL = New mxLabelX()
        Me.edDTVPCL = New mxEditDateTime()
        Me.lbDIATMP = New mxLabelX()
        Me.edDIATMP = New mxEditNumericBox2()
        Me.pnlContainerControlsDlg.SuspendLayout()
        Me.pnlPrincipal.SuspendLayout()
        Me.epDetalhes.SuspendLayout()
        Me.pnGroupEd.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlContainerControlsDlg
        '
        Me.pnlContainerControlsDlg.Controls.Add(Me.pnlPrincipal)
        '
        'pnlPrincipal
        '
        Me.pnlPrincipal.Controls.Add(Me.epDetalhes)
        Me.pnlPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPrincipal.Name = "pnlPrincipal"
        Me.pnlPrincipal.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlPrincipal.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlPrincipal.TabIndex = 0
        '
        'epDetalhes
        '
        Me.epDetalhes.Controls.Add(Me.lbNLJPCL)
        Me.epDetalhes.Controls.Add(Me.pnGroupEd)
        Me.epDetalhes.Dock = System.Windows.Forms.DockStyle.Top
        Me.epDetalhes.ExpandButtonVisible = False
        Me.epDetalhes.Name = "epDetalhes"
        Me.epDetalhes.Size = New System.Drawing.Size(867, 163)
        Me.epDetalhes.TabIndex = 0
        Me.epDetalhes.TitleHeight = 40
        Me.epDetalhes.TitleStyle.MarginLeft = 12
        Me.epDetalhes.TitleText = "Parcela"
        '
        'lbNLJPCL
        '
        Me.lbNLJPCL.Location = New System.Drawing.Point(500, 11)
        Me.lbNLJPCL.Name = "lbNLJPCL"
        Me.lbNLJPCL.Size = New System.Drawing.Size(150, 21)
        Me.lbNLJPCL.TabIndex = 1
        '
        'pnGroupEd
        '
        Me.pnGroupEd.Controls.Add(Me.lbDOCPCL)
        Me.pnGroupEd.Controls.Add(Me.edDOCPCL)
        Me.pnGroupEd.Controls.Add(Me.lbTIPPCL)
        Me.pnGroupEd.Controls.Add(Me.edTIPPCL)
        Me.pnGroupEd.Controls.Add(Me.lbFPGPCL)
        Me.pnGroupEd.Controls.Add(Me.edFPGPCL)
        Me.pnGroupEd.Controls.Add(Me.lbVALPCL)
        Me.pnGroupEd.Controls.Add(Me.edVALPCL)
        Me.pnGroupEd.Controls.Add(Me.lbDTVPCL)
        Me.pnGroupEd.Controls.Add(Me.edDTVPCL)
        Me.pnGroupEd.Controls.Add(Me.lbDIATMP)
        Me.pnGroupEd.Controls.Add(Me.edDIATMP)
        Me.pnGroupEd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGroupEd.Name = "pnGroupEd"
        Me.pnGroupEd.Size = New System.Drawing.Size(867, 123)
        Me.pnGroupEd.TabIndex = 0
        '
        'lbDOCPCL
        '
        Me.lbDOCPCL.Location = New System.Drawing.Point(12, 13)
        Me.lbDOCPCL.Name = "lbDOCPCL"
        Me.lbDOCPCL.Size = New System.Drawing.Size(140, 21)
        Me.lbDOCPCL.Text = "Documento"
        '
        'edDOCPCL
        '
        Me.edDOCPCL.Location = New System.Drawing.Point(162, 13)
        Me.edDOCPCL.Name = "edDOCPCL"
        Me.edDOCPCL.Size = New System.Drawing.Size(120, 22)
        Me.edDOCPCL.TabIndex = 0
        '
        'lbTIPPCL
        '
        Me.lbTIPPCL.Location = New System.Drawing.Point(12, 38)
        Me.lbTIPPCL.Name = "lbTIPPCL"
        Me.lbTIPPCL.Size = New System.Drawing.Size(140, 21)
        Me.lbTIPPCL.Text = "Tipo"
        '
        'edTIPPCL
        '
        Me.edTIPPCL.Location = New System.Drawing.Point(162, 38)
        Me.edTIPPCL.Name = "edTIPPCL"
        Me.edTIPPCL.Size = New System.Drawing.Size(60, 22)
        Me.edTIPPCL.TabIndex = 1
        '
        'lbFPGPCL
        '
        Me.lbFPGPCL.Location = New System.Drawing.Point(12, 63)
        Me.lbFPGPCL.Name = "lbFPGPCL"
        Me.lbFPGPCL.Size = New System.Drawing.Size(140, 21)
        Me.lbFPGPCL.Text = "Forma de pagamento"
        '
        'edFPGPCL
        '
        Me.edFPGPCL.Location = New System.Drawing.Point(162, 63)
        Me.edFPGPCL.mxItems = New Object() {"2|Cheque", "3|Cartão de crédito", "4|Cartão de débito", "V|Voucher"}
        Me.edFPGPCL.Name = "edFPGPCL"
        Me.edFPGPCL.Size = New System.Drawing.Size(200, 22)
        Me.edFPGPCL.TabIndex = 2
        '
        'lbVALPCL
        '
        Me.lbVALPCL.Location = New System.Drawing.Point(12, 88)
        Me.lbVALPCL.Name = "lbVALPCL"
        Me.lbVALPCL.Size = New System.Drawing.Size(140, 21)
        Me.lbVALPCL.Text = "Valor"
        '
        'edVALPCL
        '
        Me.edVALPCL.Location = New System.Drawing.Point(162, 88)
        Me.edVALPCL.Name = "edVALPCL"
        Me.edVALPCL.Size = New System.Drawing.Size(120, 22)
        Me.edVALPCL.TabIndex = 3
        '
        'lbDTVPCL
        '
        Me.lbDTVPCL.Location = New System.Drawing.Point(470, 13)
        Me.lbDTVPCL.Name = "lbDTVPCL"
        Me.lbDTVPCL.Size = New System.Drawing.Size(85, 21)
        Me.lbDTVPCL.Text = "Vencimento"
        '
        'edDTVPCL
        '
        Me.edDTVPCL.Location = New System.Drawing.Point(560, 13)
        Me.edDTVPCL.Name = "edDTVPCL"
        Me.edDTVPCL.Size = New System.Drawing.Size(100, 22)
        Me.edDTVPCL.TabIndex = 4
        '
        'lbDIATMP
        '
        Me.lbDIATMP.Location = New System.Drawing.Point(470, 38)
        Me.lbDIATMP.Name = "lbDIATMP"
        Me.lbDIATMP.Size = New System.Drawing.Size(37, 21)
        Me.lbDIATMP.Text = "Dias"
        '
        'edDIATMP
        '
        Me.edDIATMP.Location = New System.Drawing.Point(560, 38)
        Me.edDIATMP.mxAceitaNegativo = True
        Me.edDIATMP.mxCasasDecimais = 0
        Me.edDIATMP.Name = "edDIATMP"
        Me.edDIATMP.Size = New System.Drawing.Size(60, 22)
        Me.edDIATMP.TabIndex = 5
        '
        'csComParcela
        '
        Me.Name = "csComParcela"
        Me.Size = New System.Drawing.Size(887, 593)
        Me.pnlContainerControlsDlg.ResumeLayout(False)
        Me.pnlPrincipal.ResumeLayout(False)
        Me.epDetalhes.ResumeLayout(False)
        Me.pnGroupEd.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlPrincipal As DevComponents.DotNetBar.PanelEx
    Friend WithEvents epDetalhes As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents pnGroupEd As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbNLJPCL As mxLabelX
    Friend WithEvents lbDOCPCL As mxLabelX
    Friend WithEvents edDOCPCL As mxEditTextBox
    Friend WithEvents lbTIPPCL As mxLabelX
    Friend WithEvents edTIPPCL As mxEditTextBox
    Friend WithEvents lbFPGPCL As mxLabelX
    Friend WithEvents edFPGPCL As mxEditComboBox
    Friend WithEvents lbVALPCL As mxLabelX
    Friend WithEvents edVALPCL As mxEditNumericBox2
    Friend WithEvents lbDTVPCL As mxLabelX
    Friend WithEvents edDTVPCL As mxEditDateTime
    Friend WithEvents lbDIATMP As mxLabelX
    Friend WithEvents edDIATMP As mxEditNumericBox2
End Class
