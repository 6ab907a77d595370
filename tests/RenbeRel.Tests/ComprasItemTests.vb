Imports System.Reflection
Imports RenbeRel

' The purchase order's products panel (csComPainelProdutos) and its item form (csComComprasItem2), from Compras > "Itens do
' pedido de compra".
Public Class ComprasItemTests

    ' Order 9101 of store 1 from supplier 9101 (SP, like the store), with an item of product T10A; product T10B has no item.
    Private Function AbrePainel(oMain As csPrincipal, Optional cAtividade As String = "1") As csComPainelProdutos
        ' Clears every row the setup inserts, children first (order items, then the order, then
        ' the supplier), so each test starts from the same data even after an earlier run left
        ' rows behind.
        Sql("DELETE FROM MXITCCFI WHERE CFIPEDITC = 9101; DELETE FROM MXCOMCFI WHERE CFICODCOM = 9101; DELETE FROM MXFORCFI WHERE CFICODFOR = 9101;
             DELETE FROM MXLISCFI WHERE CFICODLIS LIKE 'T10%'; DELETE FROM MXESTCFI WHERE CFIPROEST LIKE 'T10%'; DELETE FROM MXPRCCFI WHERE CFIPROPRC LIKE 'T10%';
             DELETE FROM MXNCMCFI WHERE CFICODNCM = '91019101'; DELETE FROM MXLOJCFI WHERE CFICODLOJ = 1")
        Sql("INSERT INTO MXLOJCFI (CFICODLOJ, CFIESTLOJ) VALUES (1, 'SP')")
        ' The supplier's activity comes from cAtividade; the tax test passes "3", which its own
        ' comments treat as an industry, while the other tests keep "1".
        Sql("INSERT INTO MXFORCFI (CFICODFOR, CFIFANFOR, CFIESTFOR, CFIATVFOR) VALUES (9101, 'FORNECEDOR T10', 'SP', @p0)", cAtividade)
        Sql("INSERT INTO MXCOMCFI (CFICODCOM, CFINLJCOM, CFICFOCOM, CFIFORCOM, CFISTACOM) VALUES (9101, 1, 9101, 'FORNECEDOR T10', 'Digit')")
        ' T10B's list values are what a new item starts from: price 20, discounts 2, 1 and 0.5,
        ' IPI 4, ICMS base 12 and CST 060. NCM 91019101 links it to the MVA row below.
        Sql("INSERT INTO MXLISCFI (CFICODLIS, CFIDESLIS, CFIEMBLIS, CFIFABLIS, CFIGRPLIS, CFIBARLIS, CFINPRLIS, CFINDSLIS, CFIND1LIS, CFIND2LIS, CFINIPLIS, CFINICLIS, CFITRILIS, CFINCMLIS, CFIISDLIS) VALUES
             ('T10A', 'PARAFUSO T10', 'CX', 'FAB T10', 'GRP', '7890000000011', 10, 10, 5, 0, 0, 18, '000', '', 0),
             ('T10B', 'PORCA T10', 'UN', 'FAB T10', 'GRP', '7890000000028', 20, 2, 1, 0.5, 4, 12, '060', '91019101', 30)")
        ' MVA 35 for T10B's NCM is what the new item's edMVAITS shows, and what is saved as
        ' CFIMVAITC.
        Sql("INSERT INTO MXNCMCFI (CFICODNCM, CFIESTNCM, CFIMVANCM) VALUES ('91019101', '', 35)")
        ' Price table 2 gives T10B a price of 17.5; the test that switches the panel's edTIPLIS to
        ' 2 expects this price with zero discounts and zero IPI.
        Sql("INSERT INTO MXPRCCFI (CFIPROPRC, CFITABPRC, CFIVALPRC) VALUES ('T10B', 2, 17.5)")
        ' Stock 15 against minimum 10 and maximum 20 gives the form's differences 15 - 10 = 5 and
        ' 15 - 20 = -5.
        Sql("INSERT INTO MXESTCFI (CFIPROEST, CFINLJEST, CFICODEST, CFIESTEST, CFIMINEST, CFIMAXEST) VALUES ('T10A', 1, 1, 15, 10, 20)")
        ' The existing item for T10A has quantity 4, price 8, discounts 10 and 5 and ICMS 18;
        ' these are the values the edit form shows first.
        Sql("INSERT INTO MXITCCFI (CFIPEDITC, CFINLJITC, CFIPROITC, CFIDESITC, CFIEMBITC, CFITRIITC, CFIPRCITC, CFIDSCITC, CFIDS1ITC, CFIICMITC, CFIQTDITC)
             VALUES (9101, 1, 'T10A', 'PARAFUSO T10', 'CX', '000', 8, 10, 5, 18, 4)")
        Dim oPainel = AbreTela(Of csComPainelProdutos)(oMain, "Compras", "Itens do pedido de compra")
        ' Setting the order code is what fills the panel's grid with this order's products.
        oPainel.edCODCOM.mxValue = 9101
        Return oPainel
    End Function

    Private Function Linha(oPainel As csComPainelProdutos, cProduto As String) As Integer
        ' Maps a product code to its grid row index; First throws when the product is not listed,
        ' which fails the test.
        Return oPainel.grLIS.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("CFICODLIS").Value) = cProduto).Index
    End Function

    ' A click on a button cell of the panel's grid.
    Private Sub Clica(oPainel As csComPainelProdutos, oColuna As DataGridViewColumn, cProduto As String)
        ' Runs DataGridView's non-public OnCellContentClick directly, so the panel's cell-click
        ' handling runs as if the button cell in that column and product row were clicked, without
        ' mouse input.
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(oPainel.grLIS, {New DataGridViewCellEventArgs(oColuna.Index, Linha(oPainel, cProduto))})
    End Sub

    <Fact>
    Public Sub EditItemShowsProductStockAndFieldsRecalculatesAndChangesQuantity()
        Using oMain As New csPrincipal()
            Dim oPainel = AbrePainel(oMain)
            Assert.Equal("T10A", CStr(oPainel.grLIS.Rows(0).Cells("CFICODLIS").Value))
            ' The form handler is set up here, before the click further down opens the form, so
            ' the checks run while the form is showing.
            AoMostrarForm(Of csComComprasItem2)(
                Sub(f)
                    Assert.Equal("Item de compra (ALTERAÇÃO)", f.Text)
                    Assert.Equal("PARAFUSO T10", Controle(f, "edDESLIS").mxText)
                    Assert.Equal("7890000000011", Controle(f, "edBARLIS").mxText)
                    Assert.Equal({15D, 10D, 20D, 5D, -5D}, {"edESTEST", "edMINEST", "edMAXEST", "edDiferencaMinEst", "edDiferencaMaxEst"}.Select(Function(c) CDec(Controle(f, c).mxValue)).ToArray())
                    Assert.Equal({4D, 8D, 10D, 5D, 18D}, {"edQTDITC", "edPRCITC", "edDSCITC", "edDS1ITC", "edBICITS"}.Select(Function(c) CDec(Controle(f, c).mxValue)).ToArray())
                    ' Price 20 with discount 10 gives 18.0000, and discount 5 on that gives
                    ' 17.1000. The third discount is empty, so the last label repeats 17.1000.
                    Digita(Controle(f, "edPRCITC"), "20")
                    Assert.Equal({" = R$ 18,0000", " = R$ 17,1000", " = R$ 17,1000"}, {"lbVlrDesc1", "lbVlrDesc2", "lbVlrDesc3"}.Select(Function(c) CStr(Controle(f, c).Text)).ToArray())
                    Digita(Controle(f, "edDS2ITC"), "10")
                    ' Discount 10 on 17.10 gives 17.10 × 0.9 = 15.39.
                    Assert.Equal(" = R$ 15,3900", Controle(f, "lbVlrDesc3").Text)
                    ' The plus button raises the quantity from 4 to 5; the two minus clicks then
                    ' bring it to 3.
                    Controle(f, "btnQtdePlus").PerformClick()
                    Assert.Equal(5D, CDec(Controle(f, "edQTDITC").mxValue))
                    Controle(f, "btnQtdeMinus").PerformClick()
                    Controle(f, "btnQtdeMinus").PerformClick()
                    Assert.Equal(3D, CDec(Controle(f, "edQTDITC").mxValue))
                    ' Cancelling keeps the edits above out of the database.
                    Controle(f, "btnCancela").PerformClick()
                End Sub)
            Clica(oPainel, oPainel.colEdit, "T10A")
            ConfereForm()
        End Using
    End Sub

    ' Runs oAcao on the item form that editing the product opens, then cancels it where it is still open.
    Private Sub EditaItem(oPainel As csComPainelProdutos, cProduto As String, oAcao As Action(Of csComComprasItem2), Optional oColuna As DataGridViewColumn = Nothing)
        AoMostrarForm(Of csComComprasItem2)(Sub(f)
                                                oAcao(f)
                                                ' The action may already have closed the form by
                                                ' confirming or pressing Esc, so Cancel is only
                                                ' pressed on a form that is still visible.
                                                If f.Visible Then Controle(f, "btnCancela").PerformClick()
                                            End Sub)
        ' The edit column is the default; callers can pass another column, as the add-column test
        ' does.
        Clica(oPainel, If(oColuna, oPainel.colEdit), cProduto)
        ConfereForm()
    End Sub

    Private Function Valores(f As csComComprasItem2, ParamArray aCampos() As String) As Decimal()
        ' Returns the controls' values as Decimal, in the order the names are given, so they can
        ' be compared with one array.
        Return aCampos.Select(Function(c) CDec(Controle(f, c).mxValue)).ToArray()
    End Function

    <Fact>
    Public Sub NewItemTakesProductListOrPriceTableValues()
        Using oMain As New csPrincipal()
            Dim oPainel = AbrePainel(oMain)
            EditaItem(oPainel, "T10B", Sub(f)
                                           Assert.Equal("Item de compra (INCLUSÃO)", f.Text)
                                           ' Each value traces to the setup: quantity 0 for a new
                                           ' item, the list's price and discounts, IPI 4, ICMS
                                           ' base 12 and MVA 35 from the NCM row.
                                           Assert.Equal({0D, 20D, 2D, 1D, 0.5D, 4D, 12D, 35D}, Valores(f, "edQTDITC", "edPRCITC", "edDSCITC", "edDS1ITC", "edDS2ITC", "edIPIITC", "edBICITS", "edMVAITS"))
                                           Assert.Equal("060", Controle(f, "edTRIITC").mxText)
                                       End Sub)
            ' With price table 2 the price comes from MXPRCCFI (17.5), and the discounts and IPI
            ' are 0 instead of the list's values.
            oPainel.edTIPLIS.mxValue = 2
            EditaItem(oPainel, "T10B", Sub(f) Assert.Equal({17.5D, 0D, 0D, 0D, 0D}, Valores(f, "edPRCITC", "edDSCITC", "edDS1ITC", "edDS2ITC", "edIPIITC")))
        End Using
    End Sub

    ' The tax code dialog the item form shows.
    Private Function DialogoCST() As csProProdutosCST
        ' Looks only at the direct child controls of each open form; Single fails unless exactly
        ' one visible tax code dialog is found.
        Return Application.OpenForms.Cast(Of Form).SelectMany(Function(x) x.Controls.OfType(Of csProProdutosCST)).Single(Function(d) d.Visible)
    End Function

    <Fact>
    Public Sub WrongTaxCodeOrIpiIsRefusedWithItsMessage()
        Using oMain As New csPrincipal()
            Dim oPainel = AbrePainel(oMain, cAtividade:="3")
            Dim aMensagens = Mensagens(False)
            EditaItem(oPainel, "T10B", Sub(f)
                                           Dim edTRIITC As mxEditBase = Controle(f, "edTRIITC")
                                           ' With the industry supplier, T10B's list CST 060 is
                                           ' not kept, and the form starts from 010.
                                           Assert.Equal("010", edTRIITC.mxText)   ' CST 60 from an industry
                                           ' An unknown code opens the tax code dialog; cancelling it refuses the code, and Confirm too.
                                           Digita(edTRIITC, "099")
                                           Dim oDlg = DialogoCST()
                                           oDlg.btnCancela.PerformClick()
                                           Assert.Equal("CST inválido, verifique.", edTRIITC.mxMsgError)
                                           Controle(f, "btnConfirma").PerformClick()
                                           ' Retry as the form's result shows that Confirm was
                                           ' refused while the CST error stands.
                                           Assert.Equal(DialogResult.Retry, f.mxDialogResult)
                                           ' Esc on the dialog closes it without a message.
                                           Digita(edTRIITC, "098")
                                           oDlg = DialogoCST()
                                           ' Sends Escape through Control's non-public
                                           ' ProcessCmdKey on the dialog, as a key press would.
                                           GetType(Control).GetMethod("ProcessCmdKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oDlg, {New Message(), Keys.Escape})
                                           Assert.False(edTRIITC.mxError)
                                           ' The dialog picks a code; CST 60 from an industry is asked about, and refused where the user declines.
                                           Digita(edTRIITC, "199")
                                           oDlg = DialogoCST()
                                           oDlg.edCST.mxValue = "41"
                                           oDlg.btnConfirma.PerformClick()
                                           ' The dialog's 41 replaces the last two digits of the
                                           ' typed 199, so the field keeps the leading 1 and reads
                                           ' 141.
                                           Assert.Equal("141", edTRIITC.mxText)
                                           Assert.False(edTRIITC.mxError)
                                           Digita(edTRIITC, "060")
                                           Assert.StartsWith("O fornecedor é indústria", edTRIITC.mxMsgError)
                                           ' IPI on an item not taxed is asked about, and put back where the user declines.
                                           Digita(edTRIITC, "141")
                                           Digita(Controle(f, "edIPIITC"), "5")
                                           Assert.Contains("não tributada", aMensagens.Last())
                                           ' The control and the item row (mxRowItem) both keep 4,
                                           ' so the declined 5 never reached the row.
                                           Assert.Equal(4D, CDec(Controle(f, "edIPIITC").mxValue))
                                           Assert.Equal(4D, CDec(f.mxRowItem("CFIIPIITC")))
                                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ConfirmSavesTheItemCancelAndEscLeaveIt()
        Using oMain As New csPrincipal()
            Dim oPainel = AbrePainel(oMain)
            EditaItem(oPainel, "T10A", Sub(f)
                                           Digita(Controle(f, "edQTDITC"), "6")
                                           Digita(Controle(f, "edPRCITC"), "9")
                                           Controle(f, "btnConfirma").PerformClick()
                                       End Sub)
            ' Quantity and price hold the typed 6 and 9, while discounts 10 and 5 stay as they
            ' were.
            Assert.Equal({6D, 9D, 10D, 5D}, Sql("SELECT CFIQTDITC, CFIPRCITC, CFIDSCITC, CFIDS1ITC FROM MXITCCFI WHERE CFIPEDITC = 9101 AND CFIPROITC = 'T10A'").Rows(0).ItemArray.Select(Function(v) CDec(v)).ToArray())
            ' The grid shows the new quantity once the form is confirmed.
            Assert.Equal(6D, CDec(oPainel.grLIS.Rows(Linha(oPainel, "T10A")).Cells("CFIQTDITC").Value))
            ' Closing the item form leaves the panel and the main window usable.
            Assert.True(oMain.Enabled AndAlso oPainel.Enabled)
            ' A new item needs its quantity.
            EditaItem(oPainel, "T10B", Sub(f)
                                           Controle(f, "btnConfirma").PerformClick()
                                           ' Confirm without a quantity leaves the form open and
                                           ' marks the field as required.
                                           Assert.True(f.Visible)
                                           Assert.Equal("Campo obrigatório.", Controle(f, "edQTDITC").mxMsgError)
                                           Digita(Controle(f, "edQTDITC"), "3")
                                           Controle(f, "btnConfirma").PerformClick()
                                       End Sub)
            Dim drNovo = Sql("SELECT * FROM MXITCCFI WHERE CFIPEDITC = 9101 AND CFINLJITC = 1 AND CFIPROITC = 'T10B'").Rows(0)
            ' The new row copies the product's description, unit, maker and CST from the product
            ' list.
            Assert.Equal({"PORCA T10", "UN", "FAB T10", "060"}, {"CFIDESITC", "CFIEMBITC", "CFIFABITC", "CFITRIITC"}.Select(Function(c) CStr(drNovo(c))).ToArray())
            Assert.Equal({3D, 20D, 2D, 1D, 0.5D, 4D, 12D, 35D}, {"QTD", "PRC", "DSC", "DS1", "DS2", "IPI", "ICM", "MVA"}.Select(Function(c) CDec(drNovo("CFI" & c & "ITC"))).ToArray())
            Assert.True(oMain.Enabled AndAlso oPainel.Enabled)
            ' Cancel and Esc leave the item as it was.
            EditaItem(oPainel, "T10A", Sub(f)
                                           Digita(Controle(f, "edQTDITC"), "7")
                                           Controle(f, "btnCancela").PerformClick()
                                       End Sub)
            EditaItem(oPainel, "T10A", Sub(f)
                                           Digita(Controle(f, "edQTDITC"), "8")
                                           ' Sends Escape through the form's non-public OnKeyUp;
                                           ' the form must then be hidden.
                                           GetType(Control).GetMethod("OnKeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {New KeyEventArgs(Keys.Escape)})
                                           Assert.False(f.Visible)
                                       End Sub)
            ' Still 6 from the earlier confirm: neither the cancelled 7 nor the Esc-closed 8 was
            ' saved.
            Assert.Equal(6D, CDec(Sql("SELECT CFIQTDITC FROM MXITCCFI WHERE CFIPEDITC = 9101 AND CFIPROITC = 'T10A'").Rows(0)(0)))
            Assert.True(oPainel.colEdit.Visible AndAlso oPainel.colAdd.Visible AndAlso oPainel.colSub.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AddAndSubtractColumnsChangeTheQuantityByOne()
        Using oMain As New csPrincipal()
            Dim oPainel = AbrePainel(oMain)
            ' Reads the quantity from the database on each call, so each check sees what the
            ' column clicks saved.
            Dim Quantidade = Function() CDec(Sql("SELECT CFIQTDITC FROM MXITCCFI WHERE CFIPEDITC = 9101 AND CFIPROITC = 'T10A'").Rows(0)(0))
            Clica(oPainel, oPainel.colAdd, "T10A")
            ' The add column raises the stored 4 by one, to 5.
            Assert.Equal(5D, Quantidade())
            For i = 1 To 6
                Clica(oPainel, oPainel.colSub, "T10A")
            Next
            ' Six subtractions from 5 would give -1, but the quantity ends at 0.
            Assert.Equal(0D, Quantidade())
            ' + on a product without an item opens the item form on a new one.
            EditaItem(oPainel, "T10B", Sub(f) Assert.Equal("Item de compra (INCLUSÃO)", f.Text), oPainel.colAdd)
            ' The form opened by + on T10B was cancelled, so no item row was created.
            Assert.Equal(0, Sql("SELECT * FROM MXITCCFI WHERE CFIPEDITC = 9101 AND CFIPROITC = 'T10B'").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub StorePasswordPassesOnlyTheStoresOwn()
        Dim SenLoj = Function(cDigitada As String)
                         ' Replaces the password prompt with a function that returns the given
                         ' text, so SenLoj runs without user input.
                         csMainFuncoesDlg.mxLerSenha = Function(c) cDigitada
                         Return maxUtilitarios.Componentes.maxInput.SenLoj("NOE", 11)
                     End Function
        Dim aMensagens = Mensagens()
        Sql("DELETE FROM MXLOJCFI WHERE CFICODLOJ = 1; INSERT INTO MXLOJCFI (CFICODLOJ, CFISENLOJ) VALUES (1, '')")
        ' Store 1's password is empty, so any input is refused with the "not registered" message.
        Assert.False(SenLoj(""))
        Assert.Equal("Senha da loja não cadastrada.", aMensagens.Last())
        Sql("UPDATE MXLOJCFI SET CFISENLOJ = 'x9' WHERE CFICODLOJ = 1")
        ' Once the store has password x9, a different input is refused and only x9 passes.
        Assert.False(SenLoj("x8"))
        Assert.Equal("Senha inválida.", aMensagens.Last())
        Assert.True(SenLoj("x9"))
    End Sub
End Class
