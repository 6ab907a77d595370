Imports System.Reflection
Imports RenbeRel

' The purchase order's products panel (csComPainelProdutos) and its item form (csComComprasItem2), from Compras > "Itens do
' pedido de compra".
Public Class ComprasItemTests

    ' Order 9101 of store 1 from supplier 9101 (SP, like the store), with an item of product T10A; product T10B has no item.
    Private Function AbrePainel(oMain As csPrincipal, Optional cAtividade As String = "1") As csComPainelProdutos
        Sql("DELETE FROM MXITCCFI WHERE CFIPEDITC = 9101; DELETE FROM MXCOMCFI WHERE CFICODCOM = 9101; DELETE FROM MXFORCFI WHERE CFICODFOR = 9101;
             DELETE FROM MXLISCFI WHERE CFICODLIS LIKE 'T10%'; DELETE FROM MXESTCFI WHERE CFIPROEST LIKE 'T10%'; DELETE FROM MXPRCCFI WHERE CFIPROPRC LIKE 'T10%';
             DELETE FROM MXNCMCFI WHERE CFICODNCM = '91019101'; DELETE FROM MXLOJCFI WHERE CFICODLOJ = 1")
        Sql("INSERT INTO MXLOJCFI (CFICODLOJ, CFIESTLOJ) VALUES (1, 'SP')")
        Sql("INSERT INTO MXFORCFI (CFICODFOR, CFIFANFOR, CFIESTFOR, CFIATVFOR) VALUES (9101, 'FORNECEDOR T10', 'SP', @p0)", cAtividade)
        Sql("INSERT INTO MXCOMCFI (CFICODCOM, CFINLJCOM, CFICFOCOM, CFIFORCOM, CFISTACOM) VALUES (9101, 1, 9101, 'FORNECEDOR T10', 'Digit')")
        Sql("INSERT INTO MXLISCFI (CFICODLIS, CFIDESLIS, CFIEMBLIS, CFIFABLIS, CFIGRPLIS, CFIBARLIS, CFINPRLIS, CFINDSLIS, CFIND1LIS, CFIND2LIS, CFINIPLIS, CFIICMLIS, CFITRILIS, CFINCMLIS, CFIISDLIS) VALUES
             ('T10A', 'PARAFUSO T10', 'CX', 'FAB T10', 'GRP', '7890000000011', 10, 10, 5, 0, 0, 18, '000', '', 0),
             ('T10B', 'PORCA T10', 'UN', 'FAB T10', 'GRP', '7890000000028', 20, 2, 1, 0.5, 4, 12, '060', '91019101', 30)")
        Sql("INSERT INTO MXNCMCFI (CFICODNCM, CFIESTNCM, CFIMVANCM) VALUES ('91019101', '', 35)")
        Sql("INSERT INTO MXPRCCFI (CFIPROPRC, CFITABPRC, CFIVALPRC) VALUES ('T10B', 2, 17.5)")
        Sql("INSERT INTO MXESTCFI (CFIPROEST, CFINLJEST, CFICODEST, CFIESTEST, CFIMINEST, CFIMAXEST) VALUES ('T10A', 1, 1, 25, 10, 20)")
        Sql("INSERT INTO MXITCCFI (CFIPEDITC, CFINLJITC, CFIPROITC, CFIDESITC, CFIEMBITC, CFITRIITC, CFIPRCITC, CFIDSCITC, CFIDS1ITC, CFIICMITC, CFIQTDITC)
             VALUES (9101, 1, 'T10A', 'PARAFUSO T10', 'CX', '000', 8, 10, 5, 18, 4)")
        Dim oPainel = AbreTela(Of csComPainelProdutos)(oMain, "Compras", "Itens do pedido de compra")
        oPainel.edCODCOM.mxValue = 9101
        Return oPainel
    End Function

    Private Function Linha(oPainel As csComPainelProdutos, cProduto As String) As Integer
        Return oPainel.grLIS.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("CFICODLIS").Value) = cProduto).Index
    End Function

    ' A click on a button cell of the panel's grid.
    Private Sub Clica(oPainel As csComPainelProdutos, oColuna As DataGridViewColumn, cProduto As String)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(oPainel.grLIS, {New DataGridViewCellEventArgs(oColuna.Index, Linha(oPainel, cProduto))})
    End Sub

    <Fact>
    Public Sub EditItemShowsProductStockAndFieldsRecalculatesAndChangesQuantity()
        Using oMain As New csPrincipal()
            Dim oPainel = AbrePainel(oMain)
            Assert.Equal("T10A", CStr(oPainel.grLIS.Rows(0).Cells("CFICODLIS").Value))
            AoMostrarForm(Of csComComprasItem2)(
                Sub(f)
                    Assert.Equal("Item de compra (ALTERAÇÃO)", f.Text)
                    Assert.Equal("PARAFUSO T10", Controle(f, "edDESLIS").mxText)
                    Assert.Equal("7890000000011", Controle(f, "edBARLIS").mxText)
                    Assert.Equal({25D, 10D, 20D, 15D, 5D}, {"edESTEST", "edMINEST", "edMAXEST", "edDiferencaMinEst", "edDiferencaMaxEst"}.Select(Function(c) CDec(Controle(f, c).mxValue)).ToArray())
                    Assert.Equal({4D, 8D, 10D, 5D, 18D}, {"edQTDITC", "edPRCITC", "edDSCITC", "edDS1ITC", "edBICITS"}.Select(Function(c) CDec(Controle(f, c).mxValue)).ToArray())
                    Digita(Controle(f, "edPRCITC"), "20")
                    Assert.Equal({" = R$ 18,0000", " = R$ 17,1000", " = R$ 17,1000"}, {"lbVlrDesc1", "lbVlrDesc2", "lbVlrDesc3"}.Select(Function(c) CStr(Controle(f, c).Text)).ToArray())
                    Digita(Controle(f, "edDS2ITC"), "10")
                    Assert.Equal(" = R$ 15,3900", Controle(f, "lbVlrDesc3").Text)
                    Controle(f, "btnQtdePlus").PerformClick()
                    Assert.Equal(5D, CDec(Controle(f, "edQTDITC").mxValue))
                    Controle(f, "btnQtdeMinus").PerformClick()
                    Controle(f, "btnQtdeMinus").PerformClick()
                    Assert.Equal(3D, CDec(Controle(f, "edQTDITC").mxValue))
                    Controle(f, "btnCancela").PerformClick()
                End Sub)
            Clica(oPainel, oPainel.colEdit, "T10A")
            ConfereForm()
        End Using
    End Sub
End Class
