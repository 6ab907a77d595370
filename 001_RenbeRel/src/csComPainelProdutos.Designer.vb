<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class csComPainelProdutos
    Inherits DevComponents.DotNetBar.Office2007Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnTopo = New DevComponents.DotNetBar.PanelEx()
        Me.lbCODCOM = New RenbeRel.mxLabelX()
        Me.edCODCOM = New RenbeRel.mxEditCodigo()
        Me.lbTIPLIS = New RenbeRel.mxLabelX()
        Me.edTIPLIS = New RenbeRel.mxEditNumericBox2()
        Me.grLIS = New RenbeRel.mxDataGridViewX()
        Me.colEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colAdd = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colSub = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CFICODLIS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFIDESLIS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFIEMBLIS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFIQTDITC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFIPRCITC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnTopo.SuspendLayout()
        CType(Me.grLIS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnTopo
        '
        Me.pnTopo.Controls.Add(Me.lbCODCOM)
        Me.pnTopo.Controls.Add(Me.edCODCOM)
        Me.pnTopo.Controls.Add(Me.lbTIPLIS)
        Me.pnTopo.Controls.Add(Me.edTIPLIS)
        Me.pnTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTopo.Name = "pnTopo"
        Me.pnTopo.Size = New System.Drawing.Size(900, 44)
        Me.pnTopo.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnTopo.TabIndex = 0
        '
        'lbCODCOM
        '
        Me.lbCODCOM.Location = New System.Drawing.Point(10, 11)
        Me.lbCODCOM.Name = "lbCODCOM"
        Me.lbCODCOM.Size = New System.Drawing.Size(120, 22)
        Me.lbCODCOM.mxText = "Pedido de compra :"
        '
        'edCODCOM
        '
        Me.edCODCOM.Location = New System.Drawing.Point(134, 11)
        Me.edCODCOM.mxDescricaoCampo = "FORCOM"
        Me.edCODCOM.mxEditType = RenbeRel.mxEditCodigo.editType.etNumeric
        Me.edCODCOM.mxModuloRelacionado = "COM"
        Me.edCODCOM.mxOrderLista = "CFICODCOM DESC"
        Me.edCODCOM.Name = "edCODCOM"
        Me.edCODCOM.Size = New System.Drawing.Size(420, 22)
        Me.edCODCOM.TabIndex = 0
        '
        'lbTIPLIS
        '
        Me.lbTIPLIS.Location = New System.Drawing.Point(580, 11)
        Me.lbTIPLIS.Name = "lbTIPLIS"
        Me.lbTIPLIS.Size = New System.Drawing.Size(110, 22)
        Me.lbTIPLIS.mxText = "Tabela de preço :"
        '
        'edTIPLIS
        '
        Me.edTIPLIS.Location = New System.Drawing.Point(694, 11)
        Me.edTIPLIS.mxCasasDecimais = 0
        Me.edTIPLIS.mxMaxValue = 999.0R
        Me.edTIPLIS.Name = "edTIPLIS"
        Me.edTIPLIS.Size = New System.Drawing.Size(60, 22)
        Me.edTIPLIS.TabIndex = 1
        '
        'grLIS
        '
        Me.grLIS.AllowUserToAddRows = False
        Me.grLIS.AllowUserToDeleteRows = False
        Me.grLIS.AutoGenerateColumns = False
        Me.grLIS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colEdit, Me.colAdd, Me.colSub, Me.CFICODLIS, Me.CFIDESLIS, Me.CFIEMBLIS, Me.CFIQTDITC, Me.CFIPRCITC})
        Me.grLIS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grLIS.mxLastColFill = False
        Me.grLIS.Name = "grLIS"
        Me.grLIS.ReadOnly = True
        Me.grLIS.RowHeadersVisible = False
        Me.grLIS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grLIS.TabIndex = 1
        '
        'colEdit
        '
        Me.colEdit.HeaderText = ""
        Me.colEdit.Name = "colEdit"
        Me.colEdit.Text = "Editar"
        Me.colEdit.UseColumnTextForButtonValue = True
        Me.colEdit.Width = 60
        '
        'colAdd
        '
        Me.colAdd.HeaderText = ""
        Me.colAdd.Name = "colAdd"
        Me.colAdd.Text = "+"
        Me.colAdd.UseColumnTextForButtonValue = True
        Me.colAdd.Width = 30
        '
        'colSub
        '
        Me.colSub.HeaderText = ""
        Me.colSub.Name = "colSub"
        Me.colSub.Text = "-"
        Me.colSub.UseColumnTextForButtonValue = True
        Me.colSub.Width = 30
        '
        'CFICODLIS
        '
        Me.CFICODLIS.DataPropertyName = "CFICODLIS"
        Me.CFICODLIS.HeaderText = "Código"
        Me.CFICODLIS.Name = "CFICODLIS"
        Me.CFICODLIS.Width = 110
        '
        'CFIDESLIS
        '
        Me.CFIDESLIS.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CFIDESLIS.DataPropertyName = "CFIDESLIS"
        Me.CFIDESLIS.HeaderText = "Descrição"
        Me.CFIDESLIS.Name = "CFIDESLIS"
        '
        'CFIEMBLIS
        '
        Me.CFIEMBLIS.DataPropertyName = "CFIEMBLIS"
        Me.CFIEMBLIS.HeaderText = "Embalagem"
        Me.CFIEMBLIS.Name = "CFIEMBLIS"
        Me.CFIEMBLIS.Width = 90
        '
        'CFIQTDITC
        '
        Me.CFIQTDITC.DataPropertyName = "CFIQTDITC"
        Me.CFIQTDITC.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CFIQTDITC.DefaultCellStyle.Format = "N4"
        Me.CFIQTDITC.HeaderText = "Quantidade"
        Me.CFIQTDITC.Name = "CFIQTDITC"
        Me.CFIQTDITC.Width = 100
        '
        'CFIPRCITC
        '
        Me.CFIPRCITC.DataPropertyName = "CFIPRCITC"
        Me.CFIPRCITC.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CFIPRCITC.DefaultCellStyle.Format = "N4"
        Me.CFIPRCITC.HeaderText = "Preço unitário"
        Me.CFIPRCITC.Name = "CFIPRCITC"
        Me.CFIPRCITC.Width = 110
        '
        'csComPainelProdutos
        '
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.grLIS)
        Me.Controls.Add(Me.pnTopo)
        Me.Name = "csComPainelProdutos"
        Me.Text = "Itens do pedido de compra"
        Me.pnTopo.ResumeLayout(False)
        CType(Me.grLIS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnTopo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbCODCOM As RenbeRel.mxLabelX
    Friend WithEvents edCODCOM As RenbeRel.mxEditCodigo
    Friend WithEvents lbTIPLIS As RenbeRel.mxLabelX
    Friend WithEvents edTIPLIS As RenbeRel.mxEditNumericBox2
    Friend WithEvents grLIS As RenbeRel.mxDataGridViewX
    Friend WithEvents colEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colAdd As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colSub As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents CFICODLIS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CFIDESLIS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CFIEMBLIS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CFIQTDITC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CFIPRCITC As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
