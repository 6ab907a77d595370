' Checks that building the main window makes it the MDI container registered in csMainControls,
' with "Outras opções" as its first menu item. Clicking that item opens the csMenuAlfredOut child,
' whose password button lists the modules.
Imports RenbeRel

Public Class MenuTests

    <Fact>
    Public Sub ProgramStartsWithMainWindowAndMenu()
        Using oMain As New csPrincipal()
            Assert.True(oMain.IsMdiContainer)
            Assert.Same(oMain, csMainControls.mxMdiParent)
            Assert.Equal("Outras opções", oMain.MainMenuStrip.Items(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub OutrasOpcoesShowsMenuPanelWithTilesAndSenhasDropDown()
        Using oMain As New csPrincipal()
            oMain.Show()
            oMain.mnuOutrasOpcoes.PerformClick()
            Dim oMenu = oMain.MdiChildren.OfType(Of csMenuAlfredOut).Single()
            Assert.Equal("Outras opções", oMenu.Text)
            ' Counts only the tiles placed directly on the panel.
            Assert.Equal(14, oMenu.TabControlPanel1.Controls.OfType(Of DevComponents.DotNetBar.ButtonX).Count())
            oMenu.btConfigSenhas.PerformClick()
            Dim aItens = oMenu.btConfigSenhas.SubItems.Cast(Of DevComponents.DotNetBar.ButtonItem).Select(Function(i) i.Text).ToArray()
            Assert.Equal({"Todos os módulos", "Business Inteligence", "Comercial", "Financeiro", "Produtos", "Cadastros", "Gerencial", "Outros"}, aItens)
        End Using
    End Sub
End Class
