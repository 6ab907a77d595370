<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<Global.System.ComponentModel.ToolboxItem(False)>
Partial Class mxPnlDlg
    Inherits System.Windows.Forms.UserControl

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
        Me.pnlContainerDlg = New DevComponents.DotNetBar.PanelEx()
        Me.pnlDados = New DevComponents.DotNetBar.PanelEx()
        Me.pnlContainerControlsDlg = New DevComponents.DotNetBar.PanelEx()
        Me.pnlBotoes = New DevComponents.DotNetBar.PanelEx()
        Me.btnConfirma = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancela = New DevComponents.DotNetBar.ButtonX()
        Me.pnlTitulo = New DevComponents.DotNetBar.PanelEx()
        Me.btnCancelDlg = New DevComponents.DotNetBar.ButtonX()
        Me.pnlContainerDlg.SuspendLayout()
        Me.pnlDados.SuspendLayout()
        Me.pnlBotoes.SuspendLayout()
        Me.pnlTitulo.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlContainerDlg
        '
        Me.pnlContainerDlg.Controls.Add(Me.pnlDados)
        Me.pnlContainerDlg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainerDlg.Name = "pnlContainerDlg"
        Me.pnlContainerDlg.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlContainerDlg.Size = New System.Drawing.Size(458, 145)
        Me.pnlContainerDlg.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlContainerDlg.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.pnlContainerDlg.Style.BorderWidth = 2
        Me.pnlContainerDlg.TabIndex = 0
        '
        'pnlDados
        '
        Me.pnlDados.Controls.Add(Me.pnlContainerControlsDlg)
        Me.pnlDados.Controls.Add(Me.pnlBotoes)
        Me.pnlDados.Controls.Add(Me.pnlTitulo)
        Me.pnlDados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDados.Name = "pnlDados"
        Me.pnlDados.Size = New System.Drawing.Size(454, 141)
        Me.pnlDados.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlDados.TabIndex = 0
        '
        'pnlContainerControlsDlg
        '
        Me.pnlContainerControlsDlg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainerControlsDlg.Name = "pnlContainerControlsDlg"
        Me.pnlContainerControlsDlg.Size = New System.Drawing.Size(454, 62)
        Me.pnlContainerControlsDlg.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlContainerControlsDlg.TabIndex = 0
        '
        'pnlBotoes
        '
        Me.pnlBotoes.Controls.Add(Me.btnConfirma)
        Me.pnlBotoes.Controls.Add(Me.btnCancela)
        Me.pnlBotoes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBotoes.Name = "pnlBotoes"
        Me.pnlBotoes.Size = New System.Drawing.Size(454, 47)
        Me.pnlBotoes.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.pnlBotoes.TabIndex = 1
        '
        'btnConfirma
        '
        Me.btnConfirma.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfirma.Location = New System.Drawing.Point(236, 9)
        Me.btnConfirma.Name = "btnConfirma"
        Me.btnConfirma.Size = New System.Drawing.Size(100, 30)
        Me.btnConfirma.TabIndex = 0
        Me.btnConfirma.Text = "Confirmar"
        '
        'btnCancela
        '
        Me.btnCancela.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancela.Location = New System.Drawing.Point(344, 9)
        Me.btnCancela.Name = "btnCancela"
        Me.btnCancela.Size = New System.Drawing.Size(100, 30)
        Me.btnCancela.TabIndex = 1
        Me.btnCancela.Text = "Cancelar"
        '
        'pnlTitulo
        '
        Me.pnlTitulo.Controls.Add(Me.btnCancelDlg)
        Me.pnlTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitulo.Name = "pnlTitulo"
        Me.pnlTitulo.Size = New System.Drawing.Size(454, 32)
        Me.pnlTitulo.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.pnlTitulo.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlTitulo.Style.MarginLeft = 10
        Me.pnlTitulo.TabIndex = 2
        '
        'btnCancelDlg
        '
        Me.btnCancelDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelDlg.Location = New System.Drawing.Point(426, 4)
        Me.btnCancelDlg.Name = "btnCancelDlg"
        Me.btnCancelDlg.Size = New System.Drawing.Size(24, 24)
        Me.btnCancelDlg.TabIndex = 0
        Me.btnCancelDlg.TabStop = False
        Me.btnCancelDlg.Text = "X"
        '
        'mxPnlDlg
        '
        Me.Controls.Add(Me.pnlContainerDlg)
        Me.Name = "mxPnlDlg"
        Me.Size = New System.Drawing.Size(458, 145)
        Me.pnlContainerDlg.ResumeLayout(False)
        Me.pnlDados.ResumeLayout(False)
        Me.pnlBotoes.ResumeLayout(False)
        Me.pnlTitulo.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlContainerDlg As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlDados As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlContainerControlsDlg As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlBotoes As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlTitulo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnConfirma As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancela As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancelDlg As DevComponents.DotNetBar.ButtonX
End Class
