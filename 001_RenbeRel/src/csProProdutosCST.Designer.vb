<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(False)> _
Partial Class csProProdutosCST
    Inherits RenbeRel.mxPnlDlg

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbOrigem = New RenbeRel.mxLabelX()
        Me.edOrigem = New RenbeRel.mxEditComboBox()
        Me.lbCST = New RenbeRel.mxLabelX()
        Me.edCST = New RenbeRel.mxEditComboBox()
        Me.pnlContainerControlsDlg.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlContainerControlsDlg
        '
        Me.pnlContainerControlsDlg.Controls.Add(Me.lbOrigem)
        Me.pnlContainerControlsDlg.Controls.Add(Me.edOrigem)
        Me.pnlContainerControlsDlg.Controls.Add(Me.lbCST)
        Me.pnlContainerControlsDlg.Controls.Add(Me.edCST)
        '
        'lbOrigem
        '
        Me.lbOrigem.Location = New System.Drawing.Point(12, 12)
        Me.lbOrigem.Name = "lbOrigem"
        Me.lbOrigem.Size = New System.Drawing.Size(70, 22)
        Me.lbOrigem.mxText = "Origem :"
        '
        'edOrigem
        '
        Me.edOrigem.Location = New System.Drawing.Point(88, 12)
        Me.edOrigem.mxCampoObrigatorio = True
        Me.edOrigem.Name = "edOrigem"
        Me.edOrigem.Size = New System.Drawing.Size(460, 22)
        Me.edOrigem.TabIndex = 0
        '
        'lbCST
        '
        Me.lbCST.Location = New System.Drawing.Point(12, 44)
        Me.lbCST.Name = "lbCST"
        Me.lbCST.Size = New System.Drawing.Size(70, 22)
        Me.lbCST.mxText = "CST ICMS :"
        '
        'edCST
        '
        Me.edCST.Location = New System.Drawing.Point(88, 44)
        Me.edCST.mxCampoObrigatorio = True
        Me.edCST.Name = "edCST"
        Me.edCST.Size = New System.Drawing.Size(460, 22)
        Me.edCST.TabIndex = 1
        '
        'csProProdutosCST
        '
        Me.Name = "csProProdutosCST"
        Me.Size = New System.Drawing.Size(564, 160)
        Me.pnlContainerControlsDlg.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbOrigem As RenbeRel.mxLabelX
    Friend WithEvents edOrigem As RenbeRel.mxEditComboBox
    Friend WithEvents lbCST As RenbeRel.mxLabelX
    Friend WithEvents edCST As RenbeRel.mxEditComboBox
End Class
