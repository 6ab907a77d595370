<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class csFinChequesRecebidosCMC7
    Inherits mxPnlDlg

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
        edCMC7 = New mxEditTextBox()
        lbCMC7 = New mxLabelX()
        pnlContainerDlg.SuspendLayout()
        pnlContainerControlsDlg.SuspendLayout()
        pnlTitulo.SuspendLayout()
        pnlDados.SuspendLayout()
        SuspendLayout()
        ' 
        ' pnlContainerDlg
        ' 
        pnlContainerDlg.Size = New Size(458, 145)
        pnlContainerDlg.Style.Alignment = StringAlignment.Center
        pnlContainerDlg.Style.BackColor1.Color = Color.White
        pnlContainerDlg.Style.BackColor2.Color = Color.White
        pnlContainerDlg.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        pnlContainerDlg.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        pnlContainerDlg.Style.BorderWidth = 3
        pnlContainerDlg.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        pnlContainerDlg.Style.GradientAngle = 90
        ' 
        ' pnlContainerControlsDlg
        ' 
        pnlContainerControlsDlg.Controls.Add(lbCMC7)
        pnlContainerControlsDlg.Controls.Add(edCMC7)
        pnlContainerControlsDlg.Size = New Size(454, 62)
        pnlContainerControlsDlg.Style.Alignment = StringAlignment.Center
        pnlContainerControlsDlg.Style.BackColor1.Color = Color.White
        pnlContainerControlsDlg.Style.BackColor2.Color = Color.White
        pnlContainerControlsDlg.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        pnlContainerControlsDlg.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        pnlContainerControlsDlg.Style.GradientAngle = 90
        pnlContainerControlsDlg.Controls.SetChildIndex(edCMC7, 0)
        pnlContainerControlsDlg.Controls.SetChildIndex(lbCMC7, 0)
        ' 
        ' btnCancelDlg
        ' 
        btnCancelDlg.Location = New Point(426, 4)
        ' 
        ' pnlTitulo
        ' 
        pnlTitulo.Size = New Size(454, 32)
        pnlTitulo.Style.Alignment = StringAlignment.Center
        pnlTitulo.Style.BackColor1.Color = Color.FromArgb(CByte(27), CByte(132), CByte(216))
        pnlTitulo.Style.BackColor2.Color = Color.FromArgb(CByte(33), CByte(150), CByte(243))
        pnlTitulo.Style.BorderColor.Color = Color.Silver
        pnlTitulo.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        pnlTitulo.Style.Font = New Font("Segoe UI Semibold", 10F)
        pnlTitulo.Style.ForeColor.Color = Color.White
        pnlTitulo.Style.GradientAngle = 90
        pnlTitulo.Style.MarginLeft = 10
        ' 
        ' pnlBotoes
        ' 
        pnlBotoes.Location = New Point(0, 94)
        pnlBotoes.Size = New Size(454, 47)
        pnlBotoes.Style.Alignment = StringAlignment.Center
        pnlBotoes.Style.BackColor1.Color = Color.FromArgb(CByte(230), CByte(238), CByte(246))
        pnlBotoes.Style.BackColor2.Color = Color.FromArgb(CByte(230), CByte(238), CByte(246))
        pnlBotoes.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        pnlBotoes.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        pnlBotoes.Style.GradientAngle = 90
        ' 
        ' pnlDados
        ' 
        pnlDados.Size = New Size(454, 141)
        pnlDados.Style.Alignment = StringAlignment.Center
        pnlDados.Style.BackColor1.Color = Color.White
        pnlDados.Style.BackColor2.Color = Color.White
        pnlDados.Style.BorderColor.Color = Color.FromArgb(CByte(40), CByte(128), CByte(186))
        pnlDados.Style.ForeColor.ColorSchemePart = CType(55, DevComponents.DotNetBar.eColorSchemePart)
        pnlDados.Style.GradientAngle = 90
        ' 
        ' edCMC7
        ' 
        edCMC7.BackColor = Color.White
        edCMC7.Location = New Point(67, 26)
        edCMC7.MinimumSize = New Size(0, 22)
        edCMC7.MultiLine = False
        edCMC7.mxBackColor = SystemColors.Window
        edCMC7.mxBorderVisible = True
        edCMC7.mxButtonListaVisible = False
        edCMC7.mxCampoObrigatorio = True
        edCMC7.mxCharCase = CharacterCasing.Normal
        edCMC7.mxForeColor = SystemColors.WindowText
        edCMC7.mxIsSenha = False
        edCMC7.mxLineWidth = 0
        edCMC7.mxMask = ""
        edCMC7.mxMaxLen = 34
        edCMC7.mxMaxLines = 0
        edCMC7.mxReadOnly = False
        edCMC7.mxText = ""
        edCMC7.mxTextAlign = HorizontalAlignment.Left
        edCMC7.mxTipoTexto = mxEditTextBox.TipoTexto.ttString
        edCMC7.mxWatermarkText = ""
        edCMC7.Name = "edCMC7"
        edCMC7.Padding = New Padding(1)
        edCMC7.Size = New Size(342, 22)
        edCMC7.TabIndex = 0
        ' 
        ' lbCMC7
        ' 
        lbCMC7.BackColor = Color.Transparent
        lbCMC7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lbCMC7.ForeColor = Color.FromArgb(CByte(85), CByte(90), CByte(111))
        lbCMC7.Location = New Point(21, 26)
        lbCMC7.mxDestaque = False
        lbCMC7.mxObrigatorio = False
        lbCMC7.mxText = "CMC7"
        lbCMC7.Name = "lbCMC7"
        lbCMC7.Size = New Size(40, 23)
        lbCMC7.TabIndex = 1344
        lbCMC7.Text = "CMC7"
        ' 
        ' csFinChequesRecebidosCMC7
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        mxClickBtnCancela = True
        Name = "csFinChequesRecebidosCMC7"
        Size = New Size(458, 145)
        pnlContainerDlg.ResumeLayout(False)
        pnlContainerControlsDlg.ResumeLayout(False)
        pnlTitulo.ResumeLayout(False)
        pnlDados.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Private WithEvents lbCMC7 As mxLabelX
    Private WithEvents edCMC7 As mxEditTextBox

End Class
