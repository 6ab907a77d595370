<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class csComGetTipoOperacao
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lbTitulo = New RenbeRel.mxLabelX()
        Me.pnOpcoes = New System.Windows.Forms.Panel()
        Me.btConfirmar = New DevComponents.DotNetBar.ButtonX()
        Me.btCancelar = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'lbTitulo
        '
        Me.lbTitulo.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!)
        Me.lbTitulo.Location = New System.Drawing.Point(12, 9)
        Me.lbTitulo.Name = "lbTitulo"
        Me.lbTitulo.Size = New System.Drawing.Size(296, 24)
        '
        'pnOpcoes
        '
        Me.pnOpcoes.Location = New System.Drawing.Point(20, 40)
        Me.pnOpcoes.Name = "pnOpcoes"
        Me.pnOpcoes.Size = New System.Drawing.Size(288, 90)
        '
        'btConfirmar
        '
        Me.btConfirmar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btConfirmar.Location = New System.Drawing.Point(132, 140)
        Me.btConfirmar.Name = "btConfirmar"
        Me.btConfirmar.Size = New System.Drawing.Size(85, 28)
        Me.btConfirmar.Text = "&Confirmar"
        '
        'btCancelar
        '
        Me.btCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btCancelar.Location = New System.Drawing.Point(223, 140)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(85, 28)
        Me.btCancelar.Text = "C&ancelar"
        '
        'csComGetTipoOperacao
        '
        Me.AcceptButton = Me.btConfirmar
        Me.CancelButton = Me.btCancelar
        Me.ClientSize = New System.Drawing.Size(320, 180)
        Me.Controls.Add(Me.lbTitulo)
        Me.Controls.Add(Me.pnOpcoes)
        Me.Controls.Add(Me.btConfirmar)
        Me.Controls.Add(Me.btCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "csComGetTipoOperacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo de operação"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lbTitulo As RenbeRel.mxLabelX
    Friend WithEvents pnOpcoes As System.Windows.Forms.Panel
    Friend WithEvents btConfirmar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btCancelar As DevComponents.DotNetBar.ButtonX
End Class
