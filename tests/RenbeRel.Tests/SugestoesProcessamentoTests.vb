' Tests drive the purchase-suggestion list screen through its buttons and check what it writes.
' Each test reseeds the tables with Dados, opens a new csPrincipal, and picks a suggestion by its
' code with AbreLista or Seleciona. It then compares flattened database rows from Linhas, and the
' messages collected by Mensagens, whose Boolean decides whether confirmations are accepted. The
' Excel and print tests also catch the modal dialog the button opens, so the click can return.
Imports ClosedXML.Excel
Imports RenbeRel

' From the suggestions list (Compras > "Sugestões de compras"): processing a suggestion into purchase orders and
' transfers, deleting it, its sheet and its printed report.
Public Class SugestoesProcessamentoTests

    ' Suggestion 7 (typed, 5 delivery days, purchase price) buys P1 from supplier 50 (an industry of the store's state) and P2
    ' from supplier 60 (of another state), and brings P3 from store 2; 8 is processed, 9 cancelled; 10 has an item with no split.
    Private Sub Dados()
        ' Every table that processing reads or writes is emptied, so results and generated codes
        ' do not depend on earlier tests.
        Sql("DELETE FROM MXSGCCFI; DELETE FROM MXISGCFI; DELETE FROM MXESGCFI; DELETE FROM MXLOJCFI; DELETE FROM MXFORCFI; DELETE FROM MXIFOCFI; " &
            "DELETE FROM MXLISCFI; DELETE FROM MXEMBCFI; DELETE FROM MXPRCCFI; DELETE FROM MXCOMCFI; DELETE FROM MXITCCFI; DELETE FROM MXTRFCFI; DELETE FROM MXITFCFI")
        Sql("INSERT INTO MXLOJCFI (CFICODLOJ, CFINOMLOJ, CFIFANLOJ, CFIESTLOJ) VALUES (1, 'LOJA UM', 'UM', 'SP'), (2, 'LOJA DOIS', 'DOIS', 'SP')")
        Sql("INSERT INTO MXFORCFI (CFICODFOR, CFINOMFOR, CFIFANFOR, CFIESTFOR, CFIATVFOR) VALUES (50, 'FORNECEDOR A LTDA', 'FORN A', 'SP', '3'), (60, 'FORNECEDOR B LTDA', 'FORN B', 'BA', '1')")
        ' The list prices here (2.5 for P1, 6 for P2) are the prices the purchase items are
        ' expected to carry, not the suggestion's own CFIPCUISG.
        Sql("INSERT INTO MXLISCFI (CFICODLIS, CFIDESLIS, CFIEMBLIS, CFITRILIS, CFINPRLIS, CFIPCULIS, CFINICLIS, CFIICMLIS, CFILIQLIS, CFIBRULIS, CFILTRLIS) VALUES " &
            "('P1', 'ARROZ', 'UN', '060', 2.5, 2, 18, 18, 1, 1.1, 0.5), ('P2', 'FEIJAO', 'UN', '000', 6, 5, 25, 25, 0.5, 0.6, 0), ('P3', 'SAL', 'UN', '000', 1, 0.8, 18, 7, 1, 1, 0)")
        ' P3's price of 1.25 in table 1 prices the transfer: 6 units × 1.25 = 7.5, the expected
        ' transfer value.
        Sql("INSERT INTO MXPRCCFI (CFIPROPRC, CFITABPRC, CFIVALPRC) VALUES ('P3', 1, 1.25)")
        ' CFIDIESGC 5 is the delivery term the processing test adds to today's date. The statuses
        ' Proce and Cance are the ones ProcessarRecusas expects to be refused.
        Sql("INSERT INTO MXSGCCFI (CFICODSGC, CFINLJSGC, CFIDATSGC, CFISTASGC, CFIMODSGC, CFITPCSGC, CFIDIESGC, CFICLASGC, CFIVFRSGC, CFICCGSGC, CFITESSGC) VALUES " &
            "(7, 1, '2024-05-01', 'Digit', 'R', '1', 5, 'N', 'N', 'N', 1), (8, 1, '2024-05-02', 'Proce', 'R', '1', 5, 'N', 'N', 'N', 1), " &
            "(9, 1, '2024-05-03', 'Cance', 'R', '1', 5, 'N', 'N', 'N', 1), (10, 1, '2024-05-04', 'Digit', 'R', '1', 5, 'N', 'N', 'N', 1)")
        ' The purchase order totals follow from these quantities: P1 is 10 × 2.5 = 25 and P2 is 4
        ' × 6 = 24.
        Sql("INSERT INTO MXISGCFI (CFISGCISG, CFINLJISG, CFILOJISG, CFIPROISG, CFIDESISG, CFIEMBISG, CFIFORISG, CFIQTDISG, CFIPCUISG, CFIQTVISG, CFIPRCISG) VALUES " &
            "(7, 1, 1, 'P1', 'ARROZ', 'UN', 50, 10, 2, 20, 4), (7, 1, 1, 'P2', 'FEIJAO', 'UN', 60, 4, 5, 8, 9), (7, 1, 1, 'P3', 'SAL', 'UN', 0, 6, 0.8, 3, 2), " &
            "(8, 1, 1, 'P1', 'ARROZ', 'UN', 50, 1, 2, 0, 0), (10, 1, 1, 'P1', 'ARROZ', 'UN', 50, 3, 2, 0, 0)")
        ' 'C' rows name the supplier in CFICFOESG. The 'T' row moves P3 from store 2 (CFILJOESG)
        ' to store 1 (CFILJDESG), so the transfer is created under store 2.
        Sql("INSERT INTO MXESGCFI (CFISGCESG, CFINLJESG, CFIPROESG, CFITIPESG, CFICFOESG, CFILJOESG, CFILJDESG, CFIQTDESG) VALUES " &
            "(7, 1, 'P1', 'C', 50, 0, 1, 10), (7, 1, 'P2', 'C', 60, 0, 1, 4), (7, 1, 'P3', 'T', 0, 2, 1, 6)")
    End Sub

    Private Function AbreLista(oMain As csPrincipal, nCodigo As Integer) As csComAnalisarSugestoesGiro
        Dim oTela = AbreTela(Of csComAnalisarSugestoesGiro)(oMain, "Compras", "Sugestões de compras")
        Seleciona(oTela, nCodigo)
        Return oTela
    End Function

    ''' <summary>
    ''' First throws when no grid row has the code, so selecting a suggestion no longer listed fails
    ''' the test.
    ''' </summary>
    Private Sub Seleciona(oTela As csComAnalisarSugestoesGiro, nCodigo As Integer)
        oTela.grPrincipal.CurrentCell = oTela.grPrincipal.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("CFICODSGC").Value) = nCodigo).Cells("CFICODSGC")
    End Sub

    ''' <summary>
    ''' Rows are flattened into strings so fixed-width text compares without padding. Dates become
    ''' yyyy-MM-dd and decimals use the invariant culture with at most two places: 2.50 becomes
    ''' "2.5" and 7.50 becomes "7.5".
    ''' </summary>
    Private Function Linhas(cSql As String) As String()
        Return Sql(cSql).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(o) If(TypeOf o Is Date, CDate(o).ToString("yyyy-MM-dd"), If(TypeOf o Is Decimal, CDec(o).ToString("0.##", Globalization.CultureInfo.InvariantCulture), CStr(o).Trim))))).ToArray()
    End Function

    ''' <summary>
    ''' Accepting the prompt yields one order per supplier (50 and 60) and one transfer for P3.
    ''' Every item of suggestion 7 is marked P, and the header becomes Proce with today's date.
    ''' </summary>
    <Fact>
    Public Sub ProcessarGeraPedidosETransferencias()
        Dados()
        Using oMain As New csPrincipal()
            Dim aMensagens = Mensagens(True)
            Dim oTela = AbreLista(oMain, 7)
            oTela.btProcessar.PerformClick()
            Assert.Equal({"Confirma processamento da sugestão de compras?"}, aMensagens)
            ' The dates are computed from today rather than fixed, so the test passes on any day.
            ' The delivery date is today plus the suggestion's 5 days.
            Dim cHoje = Date.Today.ToString("yyyy-MM-dd"), cEntrega = Date.Today.AddDays(5).ToString("yyyy-MM-dd")
            Assert.Equal({$"50 1 FORN A SP {cEntrega} {cHoje} Digit 25 GERADO PELA SUGESTAO DE COMPRAS 7 / REPOSICAO VENDAS", $"60 1 FORN B BA {cEntrega} {cHoje} Digit 24 GERADO PELA SUGESTAO DE COMPRAS 7 / REPOSICAO VENDAS"},
                         Linhas("SELECT CFICFOCOM, CFINLJCOM, CFIFORCOM, CFIESTCOM, CFIDTECOM, CFIDTPCOM, CFISTACOM, CFIVLTCOM, CFIOBSCOM FROM MXCOMCFI ORDER BY CFICFOCOM"))
            Assert.Equal({"50 P1 ARROZ 010 2.5 18 10", "60 P2 FEIJAO 000 6 12 4"},
                         Linhas("SELECT C.CFICFOCOM, CFIPROITC, CFIDESITC, CFITRIITC, CFIPRCITC, CFIICMITC, CFIQTDITC FROM MXITCCFI I JOIN MXCOMCFI C ON C.CFICODCOM = I.CFIPEDITC AND C.CFINLJCOM = I.CFINLJITC ORDER BY 1"))
            Assert.Equal({$"1 2 Solic {cHoje} 1 1 7.5 GERADO PELA SUGESTAO DE COMPRAS 7 / REPOSICAO VENDAS"},
                         Linhas("SELECT CFICODTRF, CFINLJTRF, CFISTATRF, CFIDATTRF, CFILOJTRF, CFILISTRF, CFIVALTRF, CFIOB1TRF FROM MXTRFCFI"))
            Assert.Equal({"1 2 P3 SAL 7 6 1.25 N"}, Linhas("SELECT CFICODITF, CFINLJITF, CFIPROITF, CFIDESITF, CFIICMITF, CFIQTDITF, CFIPRCITF, CFIMAQITF FROM MXITFCFI"))
            Assert.Equal({"P1 P", "P2 P", "P3 P"}, Linhas("SELECT CFIPROISG, CFISTAISG FROM MXISGCFI WHERE CFISGCISG = 7 ORDER BY 1"))
            Assert.Equal({$"Proce {cHoje}"}, Linhas("SELECT CFISTASGC, CFIDTPSGC FROM MXSGCCFI WHERE CFICODSGC = 7"))
            ' The selected grid row shows the new status without reopening the screen.
            Assert.Equal("Proce", CStr(oTela.FieldValueGrid("CFISTASGC")).Trim)
        End Using
    End Sub

    ' A processed or cancelled suggestion is refused with its message; items with no purchase or transfer are told, and
    ' declining stops the processing.
    <Fact>
    Public Sub ProcessarRecusas()
        Dados()
        Using oMain As New csPrincipal()
            ' With False, the third prompt (items with no split) is declined. Suggestions 8 and 9
            ' are refused before any prompt appears.
            Dim aMensagens = Mensagens(False)
            Dim oTela = AbreLista(oMain, 8)
            oTela.btProcessar.PerformClick()
            Seleciona(oTela, 9)
            oTela.btProcessar.PerformClick()
            Seleciona(oTela, 10)
            oTela.btProcessar.PerformClick()
            Assert.Equal({"Opção inválida: Sugestão de compras processada.", "Opção inválida: Sugestão de compras cancelada.",
                          "Esta sugestão de compra contém itens;sem definição para compra ou transferência.;;Deseja processar mesmo assim ?".Replace(";", vbCrLf)}, aMensagens)
            ' The declined suggestion keeps its status and no order is written.
            Assert.Equal({"Digit"}, Linhas("SELECT CFISTASGC FROM MXSGCCFI WHERE CFICODSGC = 10"))
            Assert.Empty(Linhas("SELECT * FROM MXCOMCFI"))
        End Using
    End Sub

    ' Excluir asks for confirmation and removes the suggestion with its items; declined, or on a processed suggestion, it keeps them.
    <Fact>
    Public Sub ExcluirConfirmaERemove()
        Dados()
        Using oMain As New csPrincipal()
            Dim aMensagens = Mensagens(False)
            Dim oTela = AbreLista(oMain, 7)
            ' The deletion is carried out by btConfirmar. Declining its question brings up a
            ' second question about discarding changes, and declining that too leaves all three
            ' items in place.
            oTela.btExcluir.PerformClick()
            oTela.btConfirmar.PerformClick()
            Assert.Equal({"Tem certeza que deseja cancelar/excluir a sugestão de compras?", "Confirma o cancelamento das alterações efetuadas?"}, aMensagens)
            Assert.Equal(3, Sql("SELECT * FROM MXISGCFI WHERE CFISGCISG = 7").Rows.Count)

            ' Replacing the collector switches the answers to accept, so the pending deletion now
            ' goes through.
            aMensagens = Mensagens(True)
            oTela.btConfirmar.PerformClick()
            Assert.Equal({"Tem certeza que deseja cancelar/excluir a sugestão de compras?"}, aMensagens)
            Assert.Empty(Linhas("SELECT * FROM MXSGCCFI WHERE CFICODSGC = 7"))
            Assert.Empty(Linhas("SELECT * FROM MXISGCFI WHERE CFISGCISG = 7"))
            ' The grid is reloaded and lists only the remaining suggestions.
            Assert.Equal({8, 9, 10}, oTela.grPrincipal.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("CFICODSGC").Value)).ToArray())

            ' A processed suggestion is refused on confirm, and its item stays.
            Seleciona(oTela, 8)
            oTela.btExcluir.PerformClick()
            oTela.btConfirmar.PerformClick()
            Assert.Equal("Opção inválida: Sugestão de compras processada.", aMensagens.Last())
            Assert.Equal(1, Sql("SELECT * FROM MXISGCFI WHERE CFISGCISG = 8").Rows.Count)
        End Using
    End Sub

    ' Answers the next save dialog with the file cArquivo, giving the name it proposed.
    Private Function SalvarComo(cArquivo As String) As Func(Of String)
        Dim cProposto As String = Nothing
        ' This is a Windows Forms timer, so it ticks on the UI thread while the modal save dialog
        ' runs its message loop.
        Dim oTimer As New Timer With {.Interval = 50}
        AddHandler oTimer.Tick, Sub()
                                    ' The dialog is recognised as the visible form that has a Save
                                    ' button.
                                    Dim oDlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.Controls.OfType(Of Button).Any(Function(b) b.Text = "Save"))
                                    If oDlg Is Nothing Then Return
                                    ' The timer is disposed on the first match, so only one dialog
                                    ' is answered.
                                    oTimer.Dispose()
                                    ' The file-type box shows a pattern starting with "*", so the
                                    ' first other combo box is taken to be the file-name box.
                                    Dim cbNome = oDlg.Controls.OfType(Of ComboBox).First(Function(c) Not c.Text.StartsWith("*"))
                                    cProposto = cbNome.Text
                                    cbNome.Text = cArquivo
                                    oDlg.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                End Sub
        oTimer.Start()
        ' A function is returned because the proposed name is known only once the dialog has
        ' appeared, after the button click.
        Return Function() cProposto
    End Function

    ' The sheet: the 12 columns, the quantity to buy (the split's purchases) times the purchase price in column L, and the sums.
    <Fact>
    Public Sub ExcelGravaPlanilha()
        Dados()
        Dim cArquivo = IO.Path.Combine(IO.Path.GetTempPath(), "SugestaoTeste.xlsx")
        ' Deleting beforehand stops a workbook left by an earlier run from passing the checks.
        IO.File.Delete(cArquivo)
        Using oMain As New csPrincipal()
            Mensagens(True)
            Dim oTela = AbreLista(oMain, 7)
            Dim fProposto = SalvarComo(cArquivo)
            oTela.btExcel.PerformClick()
            ' The proposed name is the fixed prefix followed by the suggestion's code.
            Assert.Equal("SugestaoCompras7.xlsx", fProposto())
        End Using
        ' The file is read only after the screen is disposed.
        Using oPasta As New XLWorkbook(cArquivo)
            Dim oFolha = oPasta.Worksheet(1)
            Assert.Equal("Sugestão de compras7", oFolha.Name)
            Assert.Equal({"Produto", "Descrição", "Embalagem", "Estoque mínimo", "Estoque atual", "Qtde. vendida", "Preço de venda médio", "Total de venda médio",
                          "Qtde. sugerida", "Qtde. a comprar", "Preço de compra", "Total de compra"}, Enumerable.Range(1, 12).Select(Function(c) oFolha.Cell(1, c).GetString()).ToArray())
            ' Replace makes the decimal separator culture-independent. For P1, 10 to buy × 2.5 =
            ' 25.
            Assert.Equal({"P1", "ARROZ", "20", "4", "80", "10", "10", "2.5", "25"}, {1, 2, 6, 7, 8, 9, 10, 11, 12}.Select(Function(c) oFolha.Cell(2, c).Value.ToString.Replace(",", ".")).ToArray())
            Assert.Equal({"P2", "72", "4", "4", "6", "24"}, {1, 8, 9, 10, 11, 12}.Select(Function(c) oFolha.Cell(3, c).Value.ToString.Replace(",", ".")).ToArray())
            ' Column L is a formula, J × K per row. Row 5 sums the three item rows 2 to 4.
            Assert.Equal({"J2*K2", "SUM(L2:L4)", "SUM(H2:H4)"}, {oFolha.Cell(2, 12).FormulaA1, oFolha.Cell(5, 12).FormulaA1, oFolha.Cell(5, 8).FormulaA1})
            ' 49 = 25 + 24 + 0. P3 is only transferred, so its quantity to buy is 0.
            Assert.Equal({49D, 158D}, {CDec(oFolha.Cell(5, 12).Value), CDec(oFolha.Cell(5, 8).Value)})
        End Using
    End Sub

    ' The print preview of the suggestion: its header, items (with the purchase price) and the totals of the screen.
    <Fact>
    Public Sub ImprimirMostraVisualizacao()
        Dados()
        Using oMain As New csPrincipal()
            Mensagens(True)
            Dim oTela = AbreLista(oMain, 7)
            Dim oRelatorio As csMainRelatorio = Nothing
            ' The handler refreshes the preview so the pages are rendered and filled, keeps the
            ' document, and closes the dialog so btImp returns.
            AoMostrarForm(Of PrintPreviewDialog)(Sub(oDlg)
                                                     oDlg.PrintPreviewControl.Refresh()
                                                     oRelatorio = oDlg.Document
                                                     oDlg.Close()
                                                 End Sub)
            oTela.btImp.PerformClick()
            ConfereForm()
            ' Assert.Single also proves the report fits on exactly one page.
            Dim aTextos = Assert.Single(oRelatorio.mxPaginas)
            Assert.Equal({"Sugestão de compras 7", "Página 1", "Data: 01/05/2024    Unidade de negócios: 1    Situação: Digit", "Modo: Reposição de vendas    Entrega em 5 dias"}, aTextos.Take(4))
            Assert.Equal({"P1", "ARROZ", "UN", "FORN A", "10,000", "2,5000", "25,00"}, aTextos.SkipWhile(Function(c) c <> "P1").Take(7))
            ' Unlike the sheet, these totals cover all three items, transfers included. Net weight
            ' is 10×1 + 4×0.5 + 6×1 = 18, gross weight is 11 + 2.4 + 6 = 19.4, and the purchase
            ' total is 25 + 24 + 6×1 = 55.
            Assert.Equal({"Itens: 3    Litragem: 5,000    Peso bruto: 19,400    Peso líquido: 18,000", "Total de compra: 55,00"}, aTextos.Skip(aTextos.Count - 2))
        End Using
    End Sub
End Class
