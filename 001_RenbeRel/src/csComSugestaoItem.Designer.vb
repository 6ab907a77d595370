<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class csComSugestaoItem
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
        Me.lbProduto = New RenbeRel.mxLabelX()
        Me.grDados = New System.Windows.Forms.DataGridView()
        Me.colCampo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnBotoes = New System.Windows.Forms.Panel()
        Me.btFechar = New DevComponents.DotNetBar.ButtonX()
        CType(Me.grDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBotoes.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbProduto
        '
        Me.lbProduto.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbProduto.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lbProduto.Name = "lbProduto"
        Me.lbProduto.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.lbProduto.Size = New System.Drawing.Size(464, 34)
        Me.lbProduto.TabIndex = 0
        '
        'grDados
        '
        Me.grDados.AllowUserToAddRows = False
        Me.grDados.AllowUserToDeleteRows = False
        Me.grDados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grDados.BackgroundColor = System.Drawing.Color.White
        Me.grDados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCampo, Me.colValor})
        Me.grDados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grDados.Name = "grDados"
        Me.grDados.ReadOnly = True
        Me.grDados.RowHeadersVisible = False
        Me.grDados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grDados.TabIndex = 1
        '
        'colCampo
        '
        Me.colCampo.HeaderText = "Campo"
        Me.colCampo.Name = "colCampo"
        '
        'colValor
        '
        Me.colValor.HeaderText = "Valor"
        Me.colValor.Name = "colValor"
        '
        'pnBotoes
        '
        Me.pnBotoes.Controls.Add(Me.btFechar)
        Me.pnBotoes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBotoes.Name = "pnBotoes"
        Me.pnBotoes.Size = New System.Drawing.Size(464, 44)
        Me.pnBotoes.TabIndex = 2
        '
        'btFechar
        '
        Me.btFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btFechar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btFechar.Location = New System.Drawing.Point(356, 8)
        Me.btFechar.Name = "btFechar"
        Me.btFechar.Size = New System.Drawing.Size(100, 28)
        Me.btFechar.TabIndex = 0
        Me.btFechar.Text = "Fechar"
        '
        'csComSugestaoItem
        '
        Me.CancelButton = Me.btFechar
        Me.ClientSize = New System.Drawing.Size(464, 480)
        Me.Controls.Add(Me.grDados)
        Me.Controls.Add(Me.pnBotoes)
        Me.Controls.Add(Me.lbProduto)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "csComSugestaoItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.grDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBotoes.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lbProduto As mxLabelX
    Friend WithEvents grDados As System.Windows.Forms.DataGridView
    Friend WithEvents colCampo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnBotoes As System.Windows.Forms.Panel
    Friend WithEvents btFechar As DevComponents.DotNetBar.ButtonX
End Class
