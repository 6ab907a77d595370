<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class mxFrmDlg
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
        Me.pnlTitulo = New DevComponents.DotNetBar.PanelEx()
        Me.btnCancelDlg = New DevComponents.DotNetBar.ButtonX()
        Me.pnlBotoes = New DevComponents.DotNetBar.PanelEx()
        Me.btnConfirma = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancela = New DevComponents.DotNetBar.ButtonX()
        Me.pnlBody = New DevComponents.DotNetBar.PanelEx()
        Me.pnlTitulo.SuspendLayout()
        Me.pnlBotoes.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTitulo
        '
        Me.pnlTitulo.Controls.Add(Me.btnCancelDlg)
        Me.pnlTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitulo.Name = "pnlTitulo"
        Me.pnlTitulo.Size = New System.Drawing.Size(445, 32)
        Me.pnlTitulo.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.pnlTitulo.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlTitulo.Style.MarginLeft = 10
        Me.pnlTitulo.TabIndex = 2
        '
        'btnCancelDlg
        '
        Me.btnCancelDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelDlg.Location = New System.Drawing.Point(416, 4)
        Me.btnCancelDlg.Name = "btnCancelDlg"
        Me.btnCancelDlg.Size = New System.Drawing.Size(24, 24)
        Me.btnCancelDlg.TabIndex = 0
        Me.btnCancelDlg.TabStop = False
        Me.btnCancelDlg.Text = "X"
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Controls.Add(Me.btnConfirma)
        Me.pnlBotoes.Controls.Add(Me.btnCancela)
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Size = New System.Drawing.Size(445, 47)
        Me.pnlBotoes.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlBotoes.TabIndex = 1
        '
        'btnConfirma
        '
        Me.btnConfirma.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfirma.Location = New System.Drawing.Point(227, 9)
        Me.btnConfirma.Name = "btnConfirma"
        Me.btnConfirma.Size = New System.Drawing.Size(100, 30)
        Me.btnConfirma.TabIndex = 0
        Me.btnConfirma.Text = "Confirmar"
        '
        'btnCancela
        '
        Me.btnCancela.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancela.Location = New System.Drawing.Point(335, 9)
        Me.btnCancela.Name = "btnCancela"
        Me.btnCancela.Size = New System.Drawing.Size(100, 30)
        Me.btnCancela.TabIndex = 1
        Me.btnCancela.Text = "Cancelar"
        '
        'pnlBody
        '
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlBody.TabIndex = 0
        '
        'mxFrmDlg
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(449, 286)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlBotoes)
        Me.Controls.Add(Me.pnlTitulo)
        Me.Name = "mxFrmDlg"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlTitulo.ResumeLayout(False)
        Me.pnlBotoes.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlTitulo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlBotoes As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlBody As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnConfirma As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancela As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancelDlg As DevComponents.DotNetBar.ButtonX
End Class
