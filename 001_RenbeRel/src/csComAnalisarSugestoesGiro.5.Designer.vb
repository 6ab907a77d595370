Partial Class csComAnalisarSugestoesGiro
    Inherits csPadrao

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer. 
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()

        '
        'pnAlteraFor
        '
        Me.pnAlteraFor.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnAlteraFor.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnAlteraFor.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnAlteraFor.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnAlteraFor.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.pnAlteraFor.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.pnAlteraFor.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnAlteraFor.Style.GradientAngle = 90
        Me.pnAlteraFor.Style.MarginLeft = 5
        Me.pnAlteraFor.Style.MarginTop = 10
        Me.pnAlteraFor.TabIndex = 103
        '
        'btAlteraFor
        '
        Me.btAlteraFor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btAlteraFor.BackColor = System.Drawing.Color.White
        Me.btAlteraFor.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btAlteraFor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btAlteraFor.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btAlteraFor.ImageTextSpacing = 2
        Me.btAlteraFor.Location = New System.Drawing.Point(1, 1)
        Me.btAlteraFor.Name = "btAlteraFor"
        Me.btAlteraFor.Size = New System.Drawing.Size(50, 50)
        Me.btAlteraFor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btAlteraFor.Symbol = Global.Microsoft.VisualBasic.ChrW(61545) & "F"
        Me.btAlteraFor.SymbolSize = 14.0!
        Me.btAlteraFor.TabIndex = 92
        Me.btAlteraFor.TabStop = False
        Me.btAlteraFor.Tag = ""
        Me.btAlteraFor.TextColor = System.Drawing.Color.Black
        Me.btAlteraFor.Tooltip = "Altera fornecedores"
        '
        'pnParametros
        '
        Me.pnParametros.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnParametros.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnParametros.Controls.Add(Me.btParametriza)
        Me.pnParametros.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnParametros.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnParametros.Location = New System.Drawing.Point(1092, 0)
        Me.pnParametros.Name = "pnParametros"
        Me.pnParametros.Padding = New System.Windows.Forms.Padding(1)
        Me.pnParametros.Size = New System.Drawing.Size(52, 52)
        Me.pnParametros.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnParametros.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnParametros.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnParametros.Style.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.pnParametros.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left
        Me.pnParametros.Style.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.pnParametros.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pnParametros.Style.GradientAngle = 90
        Me.pnParametros.Style.MarginLeft = 5
        Me.pnParametros.Style.MarginTop = 10
        Me.pnParametros.TabIndex = 71
        '
        'btParametriza
        '
        Me.btParametriza.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btParametriza.BackColor = System.Drawing.Color.White
        Me.btParametriza.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btParametriza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btParametriza.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btParametriza.ImageTextSpacing = 2
        Me.btParametriza.Location = New System.Drawing.Point(1, 1)
        Me.btParametriza.Name = "btParametriza"
        Me.btParametriza.Size = New System.Drawing.Size(50, 50)
        Me.btParametriza.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btParametriza.Symbol = Global.Microsoft.VisualBasic.ChrW(61459) & Global.Microsoft.VisualBasic.ChrW(80)
        Me.btParametriza.SymbolSize = 14.0!
        Me.btParametriza.TabIndex = 92
        Me.btParametriza.TabStop = False
        Me.btParametriza.TextColor = System.Drawing.Color.Black
        Me.btParametriza.Tooltip = "Altera parâmetros da sugestão"
        '
        'lbTipoSugestao
        '
        Me.lbTipoSugestao.AutoSize = True
        Me.lbTipoSugestao.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.lbTipoSugestao.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTipoSugestao.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lbTipoSugestao.ForeColor = System.Drawing.Color.White
        Me.lbTipoSugestao.Location = New System.Drawing.Point(280, 7)
        Me.lbTipoSugestao.MinimumSize = New System.Drawing.Size(0, 26)
        Me.lbTipoSugestao.mxDestaque = False
        Me.lbTipoSugestao.mxObrigatorio = False
        Me.lbTipoSugestao.mxText = "lbTipoSugestao"
        Me.lbTipoSugestao.Name = "lbTipoSugestao"
        Me.lbTipoSugestao.PaddingLeft = 8
        Me.lbTipoSugestao.PaddingRight = 8
        Me.lbTipoSugestao.Size = New System.Drawing.Size(110, 20)
        Me.lbTipoSugestao.TabIndex = 95
        Me.lbTipoSugestao.Text = "lbTipoSugestao"
        Me.lbTipoSugestao.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbTipoSugestao.Visible = False
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX4.BackColor = System.Drawing.Color.White
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonX4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonX4.ImageTextSpacing = 2
        Me.ButtonX4.Location = New System.Drawing.Point(1, 1)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(50, 50)
        Me.ButtonX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX4.Symbol = Global.Microsoft.VisualBasic.ChrW(61545) & "F"
        Me.ButtonX4.SymbolSize = 14.0!
        Me.ButtonX4.TabIndex = 92
        Me.ButtonX4.TabStop = False
        Me.ButtonX4.Tag = ""
        Me.ButtonX4.TextColor = System.Drawing.Color.Black
        '
        'btExcel
        '
        Me.btExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btExcel.BackColor = System.Drawing.Color.White
        Me.btExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btExcel.Dock = System.Windows.Forms.DockStyle.Top
        Me.btExcel.Location = New System.Drawing.Point(6, 74)
        Me.btExcel.Name = "btExcel"
        Me.btExcel.Size = New System.Drawing.Size(203, 26)
        Me.btExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btExcel.Symbol = Global.Microsoft.VisualBasic.ChrW(61587)
        Me.btExcel.SymbolSize = 13.0!
        Me.btExcel.TabIndex = 14
        Me.btExcel.Text = "Planilha para liberação de compras"
        Me.btExcel.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'csComAnalisarSugestoesGiro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1176, 734)
        Me.mxFocoAlteracao = "edNLJTRF"
        Me.mxFocoInclusao = ""
        Me.mxTituloCampoOpcional = "CFICODSGC"
        Me.mxTituloTextoOpcional = "SUGESTÃO DE COMPRAS # "
        Me.Name = "csComAnalisarSugestoesGiro"
        Me.Text = "Sugestões de compras"
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.NavigationPanePanel1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.NavigationPanePanel5.ResumeLayout(False)
        Me.csPadraoNavigationPane1.ResumeLayout(False)
        Me.pnlDados1.ResumeLayout(False)
        Me.PanelEx8.ResumeLayout(False)
        Me.PanelEx8.PerformLayout()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        CType(Me.grPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPadraoOpcoesCad.ResumeLayout(False)
        Me.pnPadraoOpcoesCad.PerformLayout()
        Me.csPadraoPainelGrid.ResumeLayout(False)
        Me.PanelEx13.ResumeLayout(False)
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.csPadraoOpcoesGrid.ResumeLayout(False)
        Me.epParametrizacao.ResumeLayout(False)
        Me.epParametrizacao.PerformLayout()
        CType(Me.imgLateral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.epDetalhes.ResumeLayout(False)
        Me.tlpTotais1.ResumeLayout(False)
        Me.pnEstoqueRede.ResumeLayout(False)
        Me.pnEstoqueRede.PerformLayout()
        Me.pnProduto.ResumeLayout(False)
        Me.pnProduto.PerformLayout()
        Me.pnSaldoRede.ResumeLayout(False)
        Me.pnSaldoRede.PerformLayout()
        Me.pnReposicaoRede.ResumeLayout(False)
        Me.pnReposicaoRede.PerformLayout()
        Me.pnTransferencias.ResumeLayout(False)
        Me.pnTransferencias.PerformLayout()
        Me.epTotalizadores.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnLitragem.ResumeLayout(False)
        Me.pnLitragem.PerformLayout()
        Me.pnPesoLiq.ResumeLayout(False)
        Me.pnPesoLiq.PerformLayout()
        Me.pnPesoBru.ResumeLayout(False)
        Me.pnPesoBru.PerformLayout()
        Me.pnTotItens.ResumeLayout(False)
        Me.pnTotItens.PerformLayout()
        Me.epDadosPedido.ResumeLayout(False)
        Me.epDadosPedido.PerformLayout()
        Me.epProcTransf.ResumeLayout(False)
        Me.gbOrigem.ResumeLayout(False)
        Me.gbOrigem.PerformLayout()
        Me.gbDestino.ResumeLayout(False)
        Me.gbDestino.PerformLayout()
        CType(Me.edSeta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSeta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabSugestao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSugestao.ResumeLayout(False)
        Me.TabItens.ResumeLayout(False)
        Me.TabDetalhes.ResumeLayout(False)
        Me.pnIdentificacao.ResumeLayout(False)
        Me.pnTipoSugestao.ResumeLayout(False)
        Me.pnTipoSugestao.PerformLayout()
        Me.pnDIESGC.ResumeLayout(False)
        Me.pnDATSGC.ResumeLayout(False)
        Me.pnDATSGC.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.pnAgrupaItens.ResumeLayout(False)
        Me.pnEstMinimo.ResumeLayout(False)
        Me.pnIncluirItem.ResumeLayout(False)
        Me.pnZeraEstoque.ResumeLayout(False)
        Me.pnAlteraFor.ResumeLayout(False)
        Me.pnParametros.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
