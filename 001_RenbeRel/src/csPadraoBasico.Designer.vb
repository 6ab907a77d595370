<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class csPadraoBasico
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.pnlDados1 = New DevComponents.DotNetBar.PanelEx()
        Me.csPadraoPanelEx14 = New DevComponents.DotNetBar.PanelEx()
        Me.csPadraoPanelTop = New DevComponents.DotNetBar.PanelEx()
        Me.csPadraoPanelBtn = New DevComponents.DotNetBar.PanelEx()
        Me.btFechar = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1.SuspendLayout()
        Me.csPadraoPanelTop.SuspendLayout()
        Me.csPadraoPanelBtn.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.Controls.Add(Me.pnlDados1)
        Me.PanelEx1.Controls.Add(Me.csPadraoPanelEx14)
        Me.PanelEx1.Controls.Add(Me.csPadraoPanelTop)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(800, 600)
        '
        'pnlDados1
        '
        Me.pnlDados1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDados1.Name = "pnlDados1"
        Me.pnlDados1.TabIndex = 0
        '
        'csPadraoPanelEx14
        '
        Me.csPadraoPanelEx14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.csPadraoPanelEx14.Name = "csPadraoPanelEx14"
        Me.csPadraoPanelEx14.Size = New System.Drawing.Size(800, 24)
        '
        'csPadraoPanelTop
        '
        Me.csPadraoPanelTop.Controls.Add(Me.csPadraoPanelBtn)
        Me.csPadraoPanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.csPadraoPanelTop.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!)
        Me.csPadraoPanelTop.Name = "csPadraoPanelTop"
        Me.csPadraoPanelTop.Size = New System.Drawing.Size(800, 38)
        Me.csPadraoPanelTop.Style.Alignment = System.Drawing.StringAlignment.Near
        Me.csPadraoPanelTop.Style.MarginLeft = 10
        '
        'csPadraoPanelBtn
        '
        Me.csPadraoPanelBtn.Controls.Add(Me.btFechar)
        Me.csPadraoPanelBtn.Dock = System.Windows.Forms.DockStyle.Right
        Me.csPadraoPanelBtn.Name = "csPadraoPanelBtn"
        Me.csPadraoPanelBtn.Size = New System.Drawing.Size(40, 38)
        '
        'btFechar
        '
        Me.btFechar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btFechar.Name = "btFechar"
        Me.btFechar.Text = "X"
        Me.btFechar.Tooltip = "Fechar"
        Me.btFechar.Visible = False
        '
        'csPadraoBasico
        '
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.PanelEx1)
        Me.Name = "csPadraoBasico"
        Me.PanelEx1.ResumeLayout(False)
        Me.csPadraoPanelTop.ResumeLayout(False)
        Me.csPadraoPanelBtn.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlDados1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents csPadraoPanelEx14 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents csPadraoPanelTop As DevComponents.DotNetBar.PanelEx
    Friend WithEvents csPadraoPanelBtn As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btFechar As DevComponents.DotNetBar.ButtonX
End Class
