' Exercises the card-operator register: the constructor wipes and reseeds three brands (two
' credit, one debit) and record 7 of MXPORCFI, then each test drives the operator screen and its
' brand dialog from the main menu. Brand dialogs are handled by actions registered just before the
' items button is clicked. Values seen inside a dialog are captured into locals and asserted after
' the main form is disposed, and the saved rows are then read back from the database.
Imports RenbeRel

' Financeiro > "Operadoras de cartão": the card operators with the fees of each brand (csCadOperadorasCartaoAux).
Public Class OperadorasCartaoTests

    Public Sub New()
        Sql("DELETE FROM MXOCACFI; DELETE FROM MXIOCCFI; DELETE FROM MXCARCFI WHERE CFICODCAR IN (1, 2, 4); DELETE FROM MXPORCFI WHERE CFICODPOR = 7")
        Sql("INSERT INTO MXCARCFI (CFICODCAR, CFIADMCAR, CFITIPCAR) VALUES (1, 'VISA', 'C'), (2, 'ELECTRON', 'D'), (4, 'MASTERCARD', 'C')")
        Sql("INSERT INTO MXPORCFI (CFICODPOR, CFIBANPOR, CFINLJPOR, CFIMOVPOR, CFIATVPOR) VALUES (7, 'ITAU CC 1234', 1, 'R', 'S')")
    End Sub

    ' Includes a brand in the operator's list: oAcao runs on its dialog.
    Private Shared Sub IncluiBandeira(oTela As csCadOperadorasCartao, oAcao As Action(Of csCadOperadorasCartaoAux))
        ' The action is registered before the click that opens the dialog.
        AoMostrarForm(oAcao)
        oTela.liItensBandeira.btItensINC.PerformClick()
        ConfereForm()
    End Sub

    <Fact>
    Public Sub OperatorWithBrandsWhoseTypeSetsTheDefaultsIsSavedWithItsBrands()
        Dim aMensagens = Mensagens()
        Dim aCredito As Object() = Nothing, aDebito As Object() = Nothing, nCopiada As Decimal, aErros As New List(Of String)
        Using oMain As New csPrincipal()
            Dim oTela = AbreTela(Of csCadOperadorasCartao)(oMain, "Financeiro", "Operadoras de cartão")
            oTela.btIncluir.PerformClick()
            oTela.edDESOCA.mxValue = "REDE"
            ' Brand 1 is credit. Its defaults are captured straight after the code is typed and
            ' before any field is set, so they show what the brand's type filled in.
            IncluiBandeira(oTela, Sub(d)
                                      Digita(d.edCARIOC, "1")
                                      aCredito = {d.edTIPIOC.mxText, d.edPRVIOC.mxValue, d.edPRZIOC.mxValue, d.edCORIOC.mxReadOnly, d.edTX2IOC.mxReadOnly}
                                      d.edPORIOC.mxValue = 7
                                      d.edTX1IOC.mxValue = 2.5
                                      d.edTX2IOC.mxValue = 3.1
                                      d.btnConfirma.PerformClick()
                                  End Sub)
            ' Debit brand 2 is given only record 7. Its rate and term fields stay as the type set
            ' them, so its second rate is saved as 0.00.
            IncluiBandeira(oTela, Sub(d)
                                      Digita(d.edCARIOC, "2")
                                      aDebito = {d.edTIPIOC.mxText, d.edPRVIOC.mxValue, d.edPRZIOC.mxValue, d.edCORIOC.mxReadOnly, d.edTX2IOC.mxReadOnly, d.pnCopiaDados.Visible}
                                      d.edPORIOC.mxValue = 7
                                      d.btnConfirma.PerformClick()
                                  End Sub)
            ' Brand 4 sets no record and no rate. Copying from the first entry of edCopiarBandeira
            ' brings over brand 1's second rate, 3.1, and, as the saved row shows, its record 7.
            IncluiBandeira(oTela, Sub(d)
                                      Digita(d.edCARIOC, "4")
                                      d.edCopiarBandeira.SelectedIndex = 0
                                      Clica(d.lbCopiaDados)
                                      nCopiada = d.edTX2IOC.mxValue
                                      d.btnConfirma.PerformClick()
                                  End Sub)
            ' A repeated brand and an unknown code are both refused and the dialog stays open. The
            ' error is therefore read from the code field and the dialog is cancelled; an empty
            ' string would mean the dialog had closed.
            For Each cBandeira In {"1", "99"}
                IncluiBandeira(oTela, Sub(d)
                                          Digita(d.edCARIOC, cBandeira)
                                          d.btnConfirma.PerformClick()
                                          aErros.Add(If(d.Visible, d.edCARIOC.mxMsgError, ""))
                                          d.btnCancela.PerformClick()
                                      End Sub)
            Next
            oTela.btConfirmar.PerformClick()
        End Using
        Assert.Equal({"C", 30D, 30D, False, False}, aCredito)
        Assert.Equal({"D", 1D, 0D, True, True, False}, aDebito)
        Assert.Equal(3.1D, nCopiada)
        Assert.Equal({"Bandeira já cadastrada.", "Código não cadastrado."}, aErros)
        ' Code 1 is expected because the constructor leaves MXOCACFI empty; the operator's store
        ' is 1.
        Dim dtOperadora = Sql("SELECT CFICODOCA, CFINLJOCA FROM MXOCACFI WHERE CFIDESOCA = 'REDE'")
        Assert.Equal({1, CShort(1)}, dtOperadora.Rows(0).ItemArray)
        Dim dtBandeiras = Sql("SELECT CFICARIOC, CFITIPIOC, CFIPORIOC, CFIATVIOC, CFITX2IOC FROM MXIOCCFI WHERE CFIOCAIOC = 1 ORDER BY CFICARIOC")
        ' Rows are ordered by brand, each joined as brand, type, record, active flag and second
        ' rate. The invariant culture makes decimals read as 3.10.
        Assert.Equal({"1 C 7 S 3.10", "2 D 7 S 0.00", "4 C 7 S 3.10"}, dtBandeiras.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))))
    End Sub

    <Fact>
    Public Sub AlteringAnOperatorEditsTheChosenBrandAndDropsARemovedOne()
        ' Operator 5 starts with brands 1 and 4; brand 4 has its own term, 28, and first rate,
        ' 2.9.
        Sql("INSERT INTO MXOCACFI (CFICODOCA, CFIDESOCA, CFINLJOCA, CFITRCOCA) VALUES (5, 'CIELO', 1, 'P')")
        Sql("INSERT INTO MXIOCCFI (CFIOCAIOC, CFICARIOC, CFITIPIOC, CFIPORIOC, CFIATVIOC, CFIPRVIOC, CFIPRZIOC, CFITX1IOC) VALUES (5, 1, 'C', 7, 'S', 30, 30, 2.5), (5, 4, 'C', 7, 'S', 28, 30, 2.9)")
        Dim aCarregada As Object() = Nothing
        Using oMain As New csPrincipal()
            Dim oTela = AbreTela(Of csCadOperadorasCartao)(oMain, "Financeiro", "Operadoras de cartão")
            oTela.btAlterar.PerformClick()
            Dim oGrid = oTela.liItensBandeira.mxGrid
            ' Row 1 is expected to hold brand 4, as the captured values assert.
            oGrid.CurrentCell = oGrid.Rows(1).Cells("DESBAN")
            AoMostrarForm(Of csCadOperadorasCartaoAux)(Sub(d)
                                                           aCarregada = {d.edCARIOC.mxValue, d.edPRVIOC.mxValue, d.edTX1IOC.mxValue, d.edCARIOC.mxDescricao}
                                                           d.edTX1IOC.mxValue = 3.2
                                                           d.btnConfirma.PerformClick()
                                                       End Sub)
            oTela.liItensBandeira.btItensALT.PerformClick()
            ConfereForm()
            ' Row 0, brand 1, is then removed, so only brand 4 with its edited rate of 3.20
            ' remains after confirming.
            oGrid.CurrentCell = oGrid.Rows(0).Cells("DESBAN")
            oTela.liItensBandeira.btItensEXC.PerformClick()
            oTela.btConfirmar.PerformClick()
        End Using
        Assert.Equal({4D, 28D, 2.9D, "MASTERCARD"}, aCarregada)
        Assert.Equal({"4 3.20"}, Sql("SELECT CFICARIOC, CFITX1IOC FROM MXIOCCFI WHERE CFIOCAIOC = 5").Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)} {CDec(r(1)).ToString(Globalization.CultureInfo.InvariantCulture)}"))
    End Sub
End Class
