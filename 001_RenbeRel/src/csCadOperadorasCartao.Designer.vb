<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class csCadOperadorasCartao
    Inherits RenbeRel.csPadrao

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
        Me.lbCODOCA = New RenbeRel.mxLabelX()
        Me.edCODOCA = New RenbeRel.mxEditNumericBox2()
        Me.lbDESOCA = New RenbeRel.mxLabelX()
        Me.edDESOCA = New RenbeRel.mxEditTextBox()
        Me.lbNLJOCA = New RenbeRel.mxLabelX()
        Me.edNLJOCA = New RenbeRel.mxEditCodigo()
        Me.lbTRCOCA = New RenbeRel.mxLabelX()
        Me.edTRCOCA = New RenbeRel.mxEditComboBox()
        Me.liItensBandeira = New RenbeRel.mxListaItens()
        Me.pnlDados1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDados1
        '
        Me.pnlDados1.Controls.Add(Me.lbCODOCA)
        Me.pnlDados1.Controls.Add(Me.edCODOCA)
        Me.pnlDados1.Controls.Add(Me.lbDESOCA)
        Me.pnlDados1.Controls.Add(Me.edDESOCA)
        Me.pnlDados1.Controls.Add(Me.lbNLJOCA)
        Me.pnlDados1.Controls.Add(Me.edNLJOCA)
        Me.pnlDados1.Controls.Add(Me.lbTRCOCA)
        Me.pnlDados1.Controls.Add(Me.edTRCOCA)
        Me.pnlDados1.Controls.Add(Me.liItensBandeira)
        Me.pnlDados1.Padding = New System.Windows.Forms.Padding(8)
        '
        'lbCODOCA
        '
        Me.lbCODOCA.Location = New System.Drawing.Point(15, 15)
        Me.lbCODOCA.Name = "lbCODOCA"
        Me.lbCODOCA.Size = New System.Drawing.Size(150, 21)
        Me.lbCODOCA.Text = "Código"
        '
        'edCODOCA
        '
        Me.edCODOCA.Location = New System.Drawing.Point(170, 14)
        Me.edCODOCA.mxCasasDecimais = 0
        Me.edCODOCA.mxReadOnly = True
        Me.edCODOCA.mxShowSeparador = False
        Me.edCODOCA.Name = "edCODOCA"
        Me.edCODOCA.Size = New System.Drawing.Size(80, 22)
        Me.edCODOCA.TabIndex = 0
        '
        'lbDESOCA
        '
        Me.lbDESOCA.Location = New System.Drawing.Point(15, 41)
        Me.lbDESOCA.mxText = "Operadora<font color='#BA1419'> *</font>"
        Me.lbDESOCA.Name = "lbDESOCA"
        Me.lbDESOCA.Size = New System.Drawing.Size(150, 21)
        '
        'edDESOCA
        '
        Me.edDESOCA.Location = New System.Drawing.Point(170, 40)
        Me.edDESOCA.mxCharCase = System.Windows.Forms.CharacterCasing.Upper
        Me.edDESOCA.mxMaxLen = 40
        Me.edDESOCA.Name = "edDESOCA"
        Me.edDESOCA.Size = New System.Drawing.Size(350, 22)
        Me.edDESOCA.TabIndex = 1
        '
        'lbNLJOCA
        '
        Me.lbNLJOCA.Location = New System.Drawing.Point(15, 67)
        Me.lbNLJOCA.mxText = "Loja<font color='#BA1419'> *</font>"
        Me.lbNLJOCA.Name = "lbNLJOCA"
        Me.lbNLJOCA.Size = New System.Drawing.Size(150, 21)
        '
        'edNLJOCA
        '
        Me.edNLJOCA.Location = New System.Drawing.Point(170, 66)
        Me.edNLJOCA.mxDescricaoCampo = "NOMLOJ"
        Me.edNLJOCA.mxEditType = RenbeRel.mxEditCodigo.editType.etNumeric
        Me.edNLJOCA.mxModuloRelacionado = "LOJ"
        Me.edNLJOCA.Name = "edNLJOCA"
        Me.edNLJOCA.Size = New System.Drawing.Size(350, 22)
        Me.edNLJOCA.TabIndex = 2
        '
        'lbTRCOCA
        '
        Me.lbTRCOCA.Location = New System.Drawing.Point(15, 93)
        Me.lbTRCOCA.Name = "lbTRCOCA"
        Me.lbTRCOCA.Size = New System.Drawing.Size(150, 21)
        Me.lbTRCOCA.Text = "Recebimento"
        '
        'edTRCOCA
        '
        Me.edTRCOCA.Location = New System.Drawing.Point(170, 92)
        Me.edTRCOCA.mxItems = New Object() {"P|Parcela a parcela", "A|Antecipado (todas as parcelas de uma vez)"}
        Me.edTRCOCA.Name = "edTRCOCA"
        Me.edTRCOCA.Size = New System.Drawing.Size(350, 22)
        Me.edTRCOCA.TabIndex = 3
        '
        'liItensBandeira
        '
        Me.liItensBandeira.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.liItensBandeira.Location = New System.Drawing.Point(15, 125)
        Me.liItensBandeira.mxShowButtons = New RenbeRel.mxListaItens.ShowButtons() {RenbeRel.mxListaItens.ShowButtons.btIncluir, RenbeRel.mxListaItens.ShowButtons.btAlterar, RenbeRel.mxListaItens.ShowButtons.btExcluir, RenbeRel.mxListaItens.ShowButtons.btConsultar}
        Me.liItensBandeira.mxShowToolBar = True
        Me.liItensBandeira.mxTitle = "Bandeiras"
        Me.liItensBandeira.Name = "liItensBandeira"
        Me.liItensBandeira.Size = New System.Drawing.Size(660, 280)
        Me.liItensBandeira.TabIndex = 4
        '
        'csCadOperadorasCartao
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Name = "csCadOperadorasCartao"
        Me.pnlDados1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lbCODOCA As mxLabelX
    Friend WithEvents edCODOCA As mxEditNumericBox2
    Friend WithEvents lbDESOCA As mxLabelX
    Friend WithEvents edDESOCA As mxEditTextBox
    Friend WithEvents lbNLJOCA As mxLabelX
    Friend WithEvents edNLJOCA As mxEditCodigo
    Friend WithEvents lbTRCOCA As mxLabelX
    Friend WithEvents edTRCOCA As mxEditComboBox
    Friend WithEvents liItensBandeira As mxListaItens
End Class
