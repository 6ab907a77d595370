' Drives the minimum-stock parameters dialog twice from the main menu and gathers what it shows
' into one list, which is asserted in order at the end. The first opening runs with the
' multiple-stocks setting off and is cancelled. The second turns the setting on, fills the fields
' and confirms, and the setting is put back off afterwards.
Imports RenbeRel
Imports maxUtilitarios.Componentes.Configuracoes

Public Class MinimosMaximosTests

    ' Compras > "Calcular estoques mínimos": with one stock the stock is fixed at 1 (cancelled there); with several
    ' it is asked for, and OK closes the dialog holding the values entered.
    <Fact>
    Public Sub CalcularEstoquesMinimosAbreDoMenuEFechaNoOkComOsValores()
        ' Two stock records exist so that the confirmed stock 2 can be checked against its
        ' description, Depósito.
        Sql("DELETE FROM MXTESCFI") : Sql("INSERT INTO MXTESCFI (CFICODTES, CFIDESTES) VALUES (1, 'Loja'), (2, 'Depósito')")
        Dim aVisto As New List(Of Object)
        Using oMain As New csPrincipal()
            oMain.Show()
            Dim oOpcao = oMain.MainMenuStrip.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Compras").DropDownItems.OfType(Of ToolStripItem).First(Function(i) i.Text = "Calcular estoques mínimos")
            Try
                ' The handler is registered before the click that opens the dialog. Reading
                ' Visible and mxDialogResult after the button shows how the dialog closed.
                AoMostrar(Of csComMinimosMaximosParam)(Sub(d)
                                                           aVisto.AddRange({d.edEstoque.Enabled, d.edEstoque.mxValue, String.Join("/", d.edDesvioPadrao.mxItems.Select(Function(i) CStr(i).Trim))})
                                                           d.btnCancela.PerformClick()
                                                           aVisto.AddRange({d.Visible, d.mxDialogResult})
                                                       End Sub)
                oOpcao.PerformClick()
                maxSTD.MULTIPLOS_ESTOQUE = True
                AoMostrar(Of csComMinimosMaximosParam)(Sub(d)
                                                           aVisto.Add(d.edEstoque.Enabled)
                                                           d.edEstoque.mxValue = 2 : d.edProdutos.mxText = "100|200" : d.edPeriodo.mxSelectedIndex = 3 : d.edDesvioPadrao.mxValue = "2"
                                                           d.btnConfirma.PerformClick()
                                                           aVisto.AddRange({d.Visible, d.mxDialogResult, d.edEstoque.mxValue, d.edEstoque.mxDescricao, d.edProdutos.mxText, d.edGrupos.mxText, d.edPeriodo.mxSelectedIndex, d.edDesvioPadrao.mxValue})
                                                       End Sub)
                oOpcao.PerformClick()
            Finally
                ' This runs even when a click throws, so later tests see the setting off, as this
                ' test's first opening expects.
                maxSTD.MULTIPLOS_ESTOQUE = False
            End Try
        End Using
        ' Groups are never touched and read back as the bare separator "|".
        Assert.Equal({False, 1D, "Nenhuma vez/Uma vez/Duas Vezes", False, DialogResult.Cancel,
                      True, False, DialogResult.OK, 2D, "Depósito", "100|200", "|", 3, "2"}, aVisto.ToArray())
    End Sub
End Class
