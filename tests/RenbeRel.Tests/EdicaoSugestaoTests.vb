' Drives the suggestion editing screen through the main menu, using data the constructor writes
' fresh for each test. It checks the lists, totals and split rows, and what Confirmar saves. Each
' test opens the screen with Abre and answers the modal dialogs by registering them with
' AoMostrarDialogos before the click that shows them. ConfereForm then fails the test if an
' assertion failed inside a dialog. Mensagens answers the program's questions with yes and
' collects its messages.
Imports RenbeRel

' Editing a saved suggestion in csComAnalisarSugestoesGiro (Alterar), from Compras > "Sugestões de compras", on the head
' office: suggestion 7 of store 1 with P1 for store 1 (stores 2 and 3 hold it without need) and P2, P1 bought from supplier 50.
Public Class EdicaoSugestaoTests
    Implements IDisposable

    ''' <summary>
    ''' Field initialisers run before the constructor body, so this holds the setting as found,
    ''' before the constructor forces it to True; Dispose puts it back.
    ''' </summary>
    Private ReadOnly lMaster As Boolean = maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from the same rows: the
    ''' tables the screen reads are emptied and refilled.
    ''' </summary>
    Public Sub New()
        maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER = True
        Sql("DELETE FROM MXSGCCFI; DELETE FROM MXISGCFI; DELETE FROM MXESGCFI; DELETE FROM MXLOJCFI; DELETE FROM MXFORCFI; DELETE FROM MXIFOCFI; DELETE FROM MXLISCFI; " &
            "DELETE FROM MXESTCFI; DELETE FROM MXPEDCFI; DELETE FROM MXITECFI; DELETE FROM MXCOMCFI; DELETE FROM MXITCCFI")
        Sql("INSERT INTO MXLOJCFI (CFICODLOJ, CFINOMLOJ, CFIFANLOJ, CFIONLLOJ) VALUES (1, 'LOJA UM', 'UM', 'S'), (2, 'LOJA DOIS', 'DOIS', 'S'), (3, 'LOJA TRES', 'TRES', 'S')")
        Sql("INSERT INTO MXFORCFI (CFICODFOR, CFINOMFOR, CFIFANFOR) VALUES (50, 'FORNECEDOR A LTDA', 'FORN A'), (60, 'FORNECEDOR B LTDA', 'FORN B'), (70, 'FORNECEDOR C LTDA', 'FORN C')")
        ' P1 is linked to suppliers 50 and 60 only; supplier 70 exists but is not linked, and the
        ' supplier edit refuses it with "Código não cadastrado.".
        Sql("INSERT INTO MXIFOCFI (CFICPRIFO, CFICFOIFO) VALUES ('P1', 50), ('P1', 60)")
        Sql("INSERT INTO MXLISCFI (CFICODLIS, CFIDESLIS, CFIEMBLIS, CFIFORLIS, CFINPRLIS, CFIPCULIS, CFILIQLIS, CFIBRULIS, CFILTRLIS) VALUES " &
            "('P1', 'ARROZ', 'UN', 50, 2.5, 2, 0.5, 0.6, 1), ('P2', 'FEIJAO', 'UN', 0, 6, 5, 1, 1.2, 0), ('P3', 'OLEO', 'UN', 0, 8, 7, 0.9, 1, 0.9)")
        ' The period from CURRENT_DATE - 29 to CURRENT_DATE is 30 days, matching CFIDVESGC 30; the
        ' 10, 5 and 10 are the days and percentage of the sales rule given below for P3.
        Sql("INSERT INTO MXSGCCFI (CFICODSGC, CFINLJSGC, CFIDATSGC, CFISTASGC, CFIMODSGC, CFITPCSGC, CFIEEDSGC, CFISLJSGC, CFIDVESGC, CFIDIPSGC, CFIDIESGC, CFIMGSSGC, " &
            "CFIDTISGC, CFIDTBSGC, CFIACOSGC, CFIVFRSGC) VALUES (7, 1, CURRENT_DATE, 'Digit', 'G', '1', 'S', '1', 30, 10, 5, 10, CURRENT_DATE - 29, CURRENT_DATE, 'N', 'S')")
        ' Store 1 sold 30 P1 and 6 P2 and holds 2 P1; stores 2 and 3 sold no P1 but hold 20 and 5,
        ' which make up the network stock list.
        Sql("INSERT INTO MXISGCFI (CFISGCISG, CFINLJISG, CFILOJISG, CFIPROISG, CFIDESISG, CFIEMBISG, CFIQTVISG, CFIQTDISG, CFIESTISG, CFIFORISG, CFIPCUISG) VALUES " &
            "(7, 1, 1, 'P1', 'ARROZ', 'UN', 30, 12, 2, 50, 2.5), (7, 1, 2, 'P1', 'ARROZ', 'UN', 0, 0, 20, 60, 2.5), (7, 1, 3, 'P1', 'ARROZ', 'UN', 0, 0, 5, 60, 2.5), " &
            "(7, 1, 1, 'P2', 'FEIJAO', 'UN', 6, 4, 0, 0, 6)")
        Sql("INSERT INTO MXESGCFI (CFISGCESG, CFINLJESG, CFIPROESG, CFITIPESG, CFICFOESG, CFILJDESG, CFIQTDESG) VALUES (7, 1, 'P1', 'C', 50, 1, 12)")
        ' P3 sold 60 in the period at store 1: 2 a day for 10 + 5 days plus 10%.
        Sql("INSERT INTO MXPEDCFI (CFICODPED, CFINLJPED, CFIDTEPED, CFISTAPED) VALUES (200, 1, CURRENT_DATE - 2, 'Venda')")
        Sql("INSERT INTO MXITECFI (CFIPEDITE, CFINLJITE, CFIPROITE, CFIQTDITE, CFIPRCITE) VALUES (200, 1, 'P3', 60, 10)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER = lMaster
    End Sub

    Private Function Abre(oMain As csPrincipal) As csComAnalisarSugestoesGiro
        Dim oTela = AbreTela(Of csComAnalisarSugestoesGiro)(oMain, "Compras", "Sugestões de compras")
        oTela.btAlterar.PerformClick()
        Return oTela
    End Function

    ' The rows of a list as shown, their fields joined.
    Private Function Linhas(oLista As mxListaItens, ParamArray aCampos() As String) As String()
        ' Decimal cells show at most two decimals, so 16.5 stays 16.5 and 12 shows as 12; other
        ' cells are trimmed text, so an empty field leaves two spaces, as in P2's "0  0".
        Return oLista.mxGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", aCampos.Select(Function(c) If(TypeOf r.Cells(c).Value Is Decimal, CDec(r.Cells(c).Value).ToString("0.##"), Convert.ToString(r.Cells(c).Value).Trim)))).ToArray()
    End Function

    ' A click on a cell, as the user's.
    Private Sub Clica(oLista As mxListaItens, nLinha As Integer, cColuna As String)
        ' The current cell is set first, as a click would set it, so the handler finds the clicked
        ' row current.
        oLista.mxGrid.CurrentCell = oLista.mxGrid.Rows(nLinha).Cells(cColuna)
        ' A grid cell has no PerformClick, so the protected OnCellClick is invoked by reflection
        ' with the column's index and the row, raising CellClick.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oLista.mxGrid, {New DataGridViewCellEventArgs(oLista.mxGrid.Columns(cColuna).Index, nLinha)})
    End Sub

    Private Function Botao(oDlg As Control, cTexto As String) As Button
        ' Searches depth first through nested containers for the first Button with that text; with
        ' none it gives Nothing, and the PerformClick then fails inside the dialog action, which
        ' ConfereForm reports.
        Return oDlg.Controls.Cast(Of Control).Select(Function(c) If(TypeOf c Is Button AndAlso c.Text = cTexto, CType(c, Button), Botao(c, cTexto))).FirstOrDefault(Function(b) b IsNot Nothing)
    End Function

    ' Edits the current item: quantity to buy and supplier.
    Private Sub EditaItem(liItens As mxListaItens, nQtde As Decimal, cFornecedor As String)
        ' Registered before the click because the edit dialog is modal and PerformClick returns
        ' only once it closes.
        AoMostrarDialogos(Sub(f)
                              Campo(Of mxEditNumericBox2)(f, "edQTDISG").mxValue = nQtde
                              ' Digita leaves the field, so the supplier code check runs before
                              ' OK.
                              Digita(Campo(Of mxEditCodigo)(f, "edFORISG"), cFornecedor)
                              f.AcceptButton.PerformClick()
                          End Sub)
        liItens.btItensALT.PerformClick()
        ConfereForm()
    End Sub

    ' Takes a transfer from the first store of the network stock, each quantity typed in turn.
    Private Sub Transfere(oTela As csComAnalisarSugestoesGiro, ParamArray aQtdes() As String)
        ' One answer per input box: a quantity the program refuses, such as 25 against store 2's
        ' 20, brings up another box, which takes the next answer.
        AoMostrarDialogos(aQtdes.Select(AddressOf Responde).ToArray())
        oTela.grEstoqueRede.mxGrid.CurrentCell = oTela.grEstoqueRede.mxGrid.Rows(0).Cells("CFIESTISG")
        oTela.grEstoqueRede.btItensALT.PerformClick()
        ConfereForm()
    End Sub

    ' Adds a product through the list of the products not in the suggestion.
    Private Sub IncluiProduto(oTela As csComAnalisarSugestoesGiro, cProduto As String)
        AoMostrarDialogos(Sub(f)
                              Dim gr = f.Controls.OfType(Of DataGridView).First()
                              gr.CurrentCell = gr.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value).Trim = cProduto).Cells(1)
                              Botao(f, "OK").PerformClick()
                          End Sub)
        oTela.btIncluirItem.PerformClick()
        ConfereForm()
    End Sub

    <Fact>
    Public Sub AlterarMostraItensEstoqueDaRedeDivisaoETotais()
        Using oMain As New csPrincipal()
            Mensagens(True)
            Dim oTela = Abre(oMain)
            Dim liItens As mxListaItens = Controle(oTela, "liItens")
            ' P1's 16.5 follows the rule given for P3: 30 sold over 30 days is 1 a day, times 10 +
            ' 5 days is 15, plus 10% is 16.5; P2 gives 0.2 × 15 × 1.1 = 3.3.
            Assert.Equal({"P1 1 12 16.5 50 FORN A 12", "P2 1 4 3.3 0  0"}, Linhas(liItens, "CFIPROISG", "CFILOJISG", "CFIQTDISG", "CFINCOISG", "CFIFORISG", "CFIFFOISG", "CFIQACISG"))
            Assert.Equal({"2 DOIS 20 0 20", "3 TRES 5 0 5"}, Linhas(oTela.grEstoqueRede, "CFILOJISG", "CFIFANLOJ", "CFIESTISG", "CFITRFISG", "CFISALISG"))
            Assert.Equal({"C 50 12 FORNECEDOR A LTDA"}, Linhas(oTela.grESG, "CFITIPESG", "CFICFOESG", "CFIQTDESG", "CFINLOESG"))
            ' Weights come from MXLISCFI: net 12 × 0.5 + 4 × 1 = 10, gross 12 × 0.6 + 4 × 1.2 =
            ' 12, litres 12 × 1 + 4 × 0 = 12.
            Assert.Equal({"2", "10,000", "12,000", "12,000"}, {oTela.edTotItens.mxText, oTela.edPesoLiq.mxText, oTela.edPesoBru.mxText, oTela.edLitragem.mxText})
            ' Network stock 27 counts store 1's 2 with the 20 and 5 of stores 2 and 3; 27 - 16.5
            ' leaves 10.5.
            Assert.Equal({27D, 16.5D, 10.5D}, {oTela.lbEstoqueRede, oTela.lbReposicaoRede, oTela.lbSaldoRede}.Select(Function(l) CDec(l.mxText)).ToArray())
            ' Consultar on an item shows it with its product.
            AoMostrarDialogos(Sub(f)
                                  Dim gr = Campo(Of DataGridView)(f, "grDados")
                                  Dim aDados = gr.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells(0).Value), Function(r) Convert.ToString(r.Cells(1).Value))
                                  Assert.Equal("P1 - ARROZ (UN)", Campo(Of mxLabelX)(f, "lbProduto").Text)
                                  Assert.Equal({"50 - FORN A", "12", "0.6"}, {aDados("Fornecedor"), CDec(aDados("Quantidade sugerida")).ToString("0"), CDec(aDados("Peso bruto")).ToString("0.0", Globalization.CultureInfo.InvariantCulture)})
                                  f.CancelButton.PerformClick()
                              End Sub)
            liItens.btItensCON.PerformClick()
            ConfereForm()
        End Using
    End Sub

    ' The supplier must be linked to the product and a transfer fit the store's stock; the split follows each edit, and
    ' a product's edits stay while another is looked at.
    <Fact>
    Public Sub EditaQuantidadeEFornecedorTransfereEExcluiDivisao()
        Using oMain As New csPrincipal()
            Dim aMensagens = Mensagens(True)
            Dim oTela = Abre(oMain)
            Dim liItens As mxListaItens = Controle(oTela, "liItens")
            AoMostrarDialogos(Sub(f)
                                  Dim edFor = Campo(Of mxEditCodigo)(f, "edFORISG")
                                  Assert.Equal(50D, CDec(edFor.mxValue))
                                  Assert.True(f.ClientSize.Width > edFor.Right)   ' the box shows its fields whole
                                  Campo(Of mxEditNumericBox2)(f, "edQTDISG").mxValue = 10
                                  Digita(edFor, "70")
                                  f.AcceptButton.PerformClick()
                                  ' The box still being open after OK means supplier 70 was
                                  ' refused; the error stays on the field and no message is shown,
                                  ' which the Single below relies on.
                                  Assert.True(f.Visible)
                                  Assert.Equal("Código não cadastrado.", edFor.mxMsgError)
                                  Digita(edFor, "60")
                                  f.AcceptButton.PerformClick()
                              End Sub)
            liItens.btItensALT.PerformClick()
            ConfereForm()
            ' The purchase split follows the edit: one row, supplier 60, 10 units.
            Assert.Equal({"C 60 10"}, Linhas(oTela.grESG, "CFITIPESG", "CFICFOESG", "CFIQTDESG"))
            Assert.Equal("P1 60 FORN B 10", Linhas(liItens, "CFIPROISG", "CFIFORISG", "CFIFFOISG", "CFIQACISG")(0))
            Assert.Equal("Pedidos de compra: 10", oTela.lbPedidosCompra.mxText)

            Transfere(oTela, "25", "8")
            ' 25 exceeds store 2's stock of 20 and is refused with the test's only message; the
            ' second box takes 8.
            Assert.Equal("Quantidade informada está acima do estoque disponível.", aMensagens.Single())
            ' The transfer adds a T row from store 2 and leaves the purchase row at 10.
            Assert.Equal({"C 60 0 10", "T 0 2 8"}, Linhas(oTela.grESG, "CFITIPESG", "CFICFOESG", "CFILJOESG", "CFIQTDESG"))
            ' Store 2's balance drops to 20 - 8 = 12.
            Assert.Equal({"2 20 8 12", "3 5 0 5"}, Linhas(oTela.grEstoqueRede, "CFILOJISG", "CFIESTISG", "CFITRFISG", "CFISALISG"))
            Assert.Equal("Transferências: 8", oTela.lbTransferencias.mxText)

            Clica(oTela.grESG, 0, "colExclusao")
            Assert.Equal({"T 2 8"}, Linhas(oTela.grESG, "CFITIPESG", "CFILJOESG", "CFIQTDESG"))
            Assert.Equal("Pedidos de compra: 0", oTela.lbPedidosCompra.mxText)

            ' The split list follows the current product: P2 has no split rows, and back on P1 its
            ' transfer is still there.
            liItens.mxGrid.CurrentCell = liItens.mxGrid.Rows(1).Cells("CFIPROISG")
            Assert.Empty(Linhas(oTela.grESG, "CFITIPESG"))
            liItens.mxGrid.CurrentCell = liItens.mxGrid.Rows(0).Cells("CFIPROISG")
            Assert.Equal({"T 2 8"}, Linhas(oTela.grESG, "CFITIPESG", "CFILJOESG", "CFIQTDESG"))
            Assert.Equal("2 8", Linhas(oTela.grEstoqueRede, "CFILOJISG", "CFITRFISG")(0))
        End Using
    End Sub

    ' Opened again after a cancel, the network stock list has its window, and its Transferir takes a transfer.
    <Fact>
    Public Sub EstoqueDaRedeAbertoDeNovoTransfere()
        Using oMain As New csPrincipal()
            Mensagens(True)
            Dim oTela = Abre(oMain)
            ' Cancel drops the edit, and opening Alterar again must rebuild the network stock list
            ' with its window.
            oTela.btCancelar.PerformClick()
            oTela.btAlterar.PerformClick()
            Assert.True(oTela.grEstoqueRede.IsHandleCreated)
            AoMostrarDialogos(Responde("8"))
            Clica(oTela.grEstoqueRede, 0, "colEdicao")
            ConfereForm()
            ' The purchase row is the saved one, supplier 50 and 12 units, next to the new
            ' transfer.
            Assert.Equal({"C 50 0 12", "T 0 2 8"}, Linhas(oTela.grESG, "CFITIPESG", "CFICFOESG", "CFILJOESG", "CFIQTDESG"))
        End Using
    End Sub

    ' A product added is computed for the suggestion's stores and period; the parameters are only shown; the columns of
    ' the sales figures hide and show; grouping shows the current product only, and ungrouping returns to it.
    <Fact>
    Public Sub IncluiProdutoParametrosColunasEAgrupamento()
        Using oMain As New csPrincipal()
            Mensagens(True)
            Dim oTela = Abre(oMain)
            Dim liItens As mxListaItens = Controle(oTela, "liItens")
            IncluiProduto(oTela, "P3")
            ' P3 gets a row for store 1 only, with 33 from the sales rule.
            Assert.Equal({"P1 1 12", "P2 1 4", "P3 1 33"}, Linhas(liItens, "CFIPROISG", "CFILOJISG", "CFIQTDISG"))
            ' For P3: 33 needed, 2 sold a day, suggestion code still 0 before saving, and 264 = 33
            ' × 8, its CFINPRLIS.
            Assert.Equal({"33 2 0 264"}, liItens.mxDados.Select("CFIPROISG = 'P3'").Select(Function(r) $"{CDec(r("CFINCOISG")):0} {CDec(r("CFIMVDISG")):0} {r("CFISGCISG")} {CDec(r("CFITPCISG")):0}").ToArray())
            ' The product list field ends with the new product marked by +; removing the existing
            ' P1,P1,P1,P2 leaves ,+P3.
            Assert.Equal({"3", "", ",+P3"}, {oTela.edTotItens.mxText, CStr(oTela.tbEdit.Rows(0)("CFIPRISGC")), CStr(oTela.tbEdit.Rows(0)("CFIPRSSGC")).Replace("P1,P1,P1,P2", "")})

            AoMostrarDialogos(Sub(f)
                                  Dim oDlg = CType(f, csComAnalisarSugestoesAlteraParametros)
                                  Assert.Equal({False, False}, {oDlg.pnlBody.Enabled, oDlg.btnConfirma.Visible})
                                  ' 10 and 5 are the suggestion's CFIDIPSGC and CFIDIESGC.
                                  Assert.Equal({"10", "5", "S"}, {CDec(oDlg.edDIAPRE.mxValue).ToString("0"), CDec(oDlg.edDIAENT.mxValue).ToString("0"), oDlg.edFORVPF.mxText})
                                  oDlg.btnCancela.PerformClick()
                              End Sub)
            oTela.btParametriza.PerformClick()
            ConfereForm()

            liItens.mxGrid.CurrentCell = liItens.mxGrid.Rows(1).Cells("CFIPROISG")
            oTela.btAgrupaItens.PerformClick()
            Assert.Equal({"P2"}, Linhas(liItens, "CFIPROISG"))
            Assert.Equal("1", oTela.edTotItens.mxText)
            oTela.btAgrupaItens.PerformClick()
            Assert.Equal({"P1", "P2", "P3"}, Linhas(liItens, "CFIPROISG"))
            Assert.Equal("P2", CStr(liItens.mxGrid.CurrentRow.Cells("CFIPROISG").Value))
            Dim aColunas = {"CFICLGISG", "CFIMINISG", "CFIMVDISG", "CFIDVEISG", "CFIQTRISG", "CFIMGSISG"}
            oTela.btExibeMenos.PerformClick()
            Assert.DoesNotContain(aColunas, Function(c) liItens.mxGrid.Columns(c).Visible)
            oTela.btExibeTudo.PerformClick()
            Assert.All(aColunas, Sub(c) Assert.True(liItens.mxGrid.Columns(c).Visible))
        End Using
    End Sub

    ' Confirmar writes the items kept, dropped and added, the split again, and the supplier chosen into the product.
    <Fact>
    Public Sub ConfirmarGravaAsEdicoes()
        Using oMain As New csPrincipal()
            Mensagens(True)
            Dim oTela = Abre(oMain)
            Dim liItens As mxListaItens = Controle(oTela, "liItens")
            ' P1 becomes 10 units from supplier 60, then store 2 transfers 8.
            EditaItem(liItens, 10, "60")
            Transfere(oTela, "8")
            liItens.mxGrid.CurrentCell = liItens.mxGrid.Rows(1).Cells("CFIPROISG")
            liItens.btItensEXC.PerformClick()
            Assert.Equal({"P1"}, Linhas(liItens, "CFIPROISG"))
            Assert.Equal("1", oTela.edTotItens.mxText)
            IncluiProduto(oTela, "P3")
            oTela.btConfirmar.PerformClick()

            ' P1 keeps its saved quantity of 12 on all three stores while its supplier becomes 60
            ' on each; P2 is gone and P3 is written for store 1 with 33 and supplier 0.
            Assert.Equal({"P1 1 12 60", "P1 2 0 60", "P1 3 0 60", "P3 1 33 0"}, Sql("SELECT * FROM MXISGCFI WHERE CFISGCISG = 7 AND CFINLJISG = 1 ORDER BY CFIPROISG, CFILOJISG").Rows.Cast(Of DataRow).Select(Function(r) $"{CStr(r("CFIPROISG")).Trim} {r("CFILOJISG")} {CDec(r("CFIQTDISG")):0} {r("CFIFORISG")}").ToArray())
            ' The split is written again: a purchase of 10 from supplier 60 and a transfer of 8
            ' from store 2, both to store 1.
            Assert.Equal({"C 60 0 1 10", "T 0 2 1 8"}, Sql("SELECT * FROM MXESGCFI WHERE CFISGCESG = 7 ORDER BY CFITIPESG").Rows.Cast(Of DataRow).Select(Function(r) $"{r("CFITIPESG")} {r("CFICFOESG")} {r("CFILJOESG")} {r("CFILJDESG")} {CDec(r("CFIQTDESG")):0}").ToArray())
            Assert.Equal(60, CInt(Sql("SELECT CFIFORLIS FROM MXLISCFI WHERE CFICODLIS = 'P1'").Rows(0)(0)))
            ' P2 leaves the product list field and P3 enters it marked with +.
            Assert.Equal("P1,P1,P1,+P3", CStr(Sql("SELECT CFIPRSSGC FROM MXSGCCFI WHERE CFICODSGC = 7").Rows(0)(0)))
            Assert.Equal(oTela.TabItem1, oTela.TabControl1.SelectedTab)
        End Using
    End Sub

    ' Consiste refuses to save a processed suggestion: nothing is written and the record stays open.
    <Fact>
    Public Sub SugestaoProcessadaNaoGrava()
        ' Runs after the constructor's inserts and before the screen opens, so the suggestion
        ' loads as processed.
        Sql("UPDATE MXSGCCFI SET CFISTASGC = 'Proce'")
        Using oMain As New csPrincipal()
            Dim aMensagens = Mensagens(True)
            Dim oTela = Abre(oMain)
            EditaItem(Controle(oTela, "liItens"), 10, "60")
            oTela.btConfirmar.PerformClick()
            Assert.Equal("Opção inválida: Sugestão de compras processada.", aMensagens.Last())
            ' The split row keeps supplier 50 and 12 units, although the edit changed them to 60
            ' and 10.
            Assert.Equal("C 50 12", Sql("SELECT * FROM MXESGCFI").Rows.Cast(Of DataRow).Select(Function(r) $"{r("CFITIPESG")} {r("CFICFOESG")} {CDec(r("CFIQTDESG")):0}").Single())
            Assert.Equal(oTela.TabItem2, oTela.TabControl1.SelectedTab)
        End Using
    End Sub
End Class
