' Tests the card installment dialog opened for customer 9001 with a value of 300. The constructor
' seeds operators 5 and 6 with their brands and rates. The tests type operator and brand codes,
' check the plans and dates the brand produces, confirm, and read the installment row the dialog
' leaves in pclCurrentRow.
Imports RenbeRel

' Financeiro > "Parcela em cartão": the card installment, for a customer, over the operators' brands.
Public Class ParcelaCartaoTests

    Public Sub New()
        ' MXOCACFI and MXIOCCFI are emptied completely, so only the operators seeded here exist.
        Sql("DELETE FROM MXOCACFI; DELETE FROM MXIOCCFI; DELETE FROM MXCARCFI WHERE CFICODCAR IN (1, 2, 4); DELETE FROM MXCLICFI WHERE CFICODCLI = 9001")
        Sql("INSERT INTO MXCLICFI (CFICODCLI, CFINOMCLI, CFICPFCLF) VALUES (9001, 'JOAO DA SILVA', '12345678909')")
        Sql("INSERT INTO MXCARCFI (CFICODCAR, CFIADMCAR, CFITIPCAR) VALUES (1, 'VISA', 'C'), (2, 'ELECTRON', 'D'), (4, 'MASTERCARD', 'C')")
        Sql("INSERT INTO MXOCACFI (CFICODOCA, CFIDESOCA, CFINLJOCA, CFITRCOCA) VALUES (5, 'CIELO', 1, 'P'), (6, 'REDE', 1, 'P')")
        ' Operator 5 takes VISA (credit, rates 2.5, 3.1 and 3.5) and ELECTRON (debit, term 0);
        ' MASTERCARD belongs only to operator 6.
        Sql("INSERT INTO MXIOCCFI (CFIOCAIOC, CFICARIOC, CFITIPIOC, CFIPORIOC, CFIATVIOC, CFIPRVIOC, CFIPRZIOC, CFITX1IOC, CFITX2IOC, CFITX3IOC) VALUES " &
            "(5, 1, 'C', 7, 'S', 30, 30, 2.5, 3.1, 3.5), (5, 2, 'D', 7, 'S', 1, 0, 1.2, 0, 0), (6, 4, 'C', 7, 'S', 30, 30, 2, 0, 0)")
        ' VISA at CIELO: 3 installments of at least 60.00, 4 of at least 80.00.
        Sql("UPDATE MXIOCCFI SET CFIMI3IOC = 60, CFITX4IOC = 4, CFIMI4IOC = 80 WHERE CFIOCAIOC = 5 AND CFICARIOC = 1")
    End Sub

    <Fact>
    Public Sub CardInstallmentTakesTheOperatorsBrandsAndPlansAndIsConfirmedIntoTheInstallment()
        Dim aMensagens = Mensagens()
        Using oMain As New csPrincipal()
            AbreParcela(oMain, "Parcela em cartão", 9001, "300")
            Dim d = Dialogo(Of csComParcelaCartao)()
            Dim edOperadora = Campo(Of mxEditCodigo)(d, "edOCACCD"), edBandeira = Campo(Of mxEditCodigo)(d, "edCACCCD")
            ' The unknown operator 99 only surfaces on confirming, as the last message.
            Digita(edOperadora, "99")
            d.btnConfirma.PerformClick()
            Assert.EndsWith("Código não cadastrado.", aMensagens.Last())
            Digita(edOperadora, "5")
            ' Brand 4 exists but is not under operator 5, so it is refused as unregistered.
            Digita(edBandeira, "4")
            Assert.Equal("Código não cadastrado.", edBandeira.mxMsgError)
            Digita(edBandeira, "1")
            ' Type, due date and record come from VISA's row at operator 5: credit, 30 days ahead,
            ' and 7.
            Assert.Equal({"C", Date.Today.AddDays(30), 7D}, {Campo(Of mxEditComboBox)(d, "edTIPCAR").mxValue, Campo(Of mxEditDateTime)(d, "edDTPCCD").mxValue, Campo(Of mxEditCodigo)(d, "edPORCCD").mxValue})
            ' Of 300.00, 3 installments (100.00) reach their minimum, 4 (75.00) don't.
            Dim edPlano = Campo(Of mxEditComboBox)(d, "edPAROCD")
            Assert.Equal({"1 parcela - Taxa 2,50", "2 parcelas - Taxa 3,10", "3 parcelas - Taxa 3,50"}, edPlano.mxItems)
            Assert.Equal(300D, Campo(Of mxEditNumericBox2)(d, "edVLPCCD").mxValue)
            ' Index 1 is the two-installment plan, saved as CFINPTCCD 2. The value is lowered to
            ' 200, and the card number's space is dropped when it is stored.
            edPlano.mxSelectedIndex = 1
            Campo(Of mxEditNumericBox2)(d, "edVLPCCD").mxValue = 200
            Campo(Of mxEditTextBox)(d, "edNUMCCD").mxText = "4111 1111"
            d.btnConfirma.PerformClick()
            Assert.False(d.Visible)
            Dim oRow = d.pclCurrentRow
            Assert.Equal({"REC", "3", 200D, Date.Today.AddDays(30), 5, 1, "VISA", CShort(2), "41111111", 7},
                         {"CFITIPPCL", "CFIFPGPCL", "CFIVALPCL", "CFIDTVPCL", "CFIOCACCD", "CFICACCCD", "CFINACCCD", "CFINPTCCD", "CFINUMCCD", "CFIPORCCD"}.Select(Function(c) oRow(c)))
            ' VALGER and edDIATMP follow the confirmed installment: its value of 200 and its 30
            ' days.
            Assert.Equal(200.0, d.VALGER)
            Assert.Equal(30D, d.edDIATMP.mxValue)
        End Using
    End Sub

    <Fact>
    Public Sub DebitCardIsCreditedTheNextDayAtOnceAsPaymentForm4()
        Using oMain As New csPrincipal()
            AbreParcela(oMain, "Parcela em cartão", 9001, "300")
            Dim d = Dialogo(Of csComParcelaCartao)()
            Digita(Campo(Of mxEditCodigo)(d, "edOCACCD"), "5")
            Digita(Campo(Of mxEditCodigo)(d, "edCACCCD"), "2")
            ' The debit brand has term 0 and offers a single plan, at its first rate of 1.20.
            Assert.Equal({"1 parcela - Taxa 1,20"}, Campo(Of mxEditComboBox)(d, "edPAROCD").mxItems)
            Campo(Of mxEditNumericBox2)(d, "edVLPCCD").mxValue = 80
            d.btnConfirma.PerformClick()
            Assert.Equal({"4", Date.Today.AddDays(1), CShort(1)}, {"CFIFPGPCL", "CFIDTVPCL", "CFINPTCCD"}.Select(Function(c) d.pclCurrentRow(c)))
        End Using
    End Sub
End Class
