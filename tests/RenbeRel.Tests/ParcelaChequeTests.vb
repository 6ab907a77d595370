' Tests the cheque installment dialog for a regular customer and for the final consumer. The
' constructor seeds customer 9001 with bank data, plus customer 0 and a consumer record that
' shares customer 0's CPF. Each test opens the dialog through AbreCheque and collects field texts,
' flags and messages inside its action, asserting them after the main form is disposed. One test
' also drives the nested CMC7 reader dialog from within the cheque dialog.
Imports RenbeRel

' Financeiro > "Parcela em cheque": the cheque installment, with its CMC7 reading.
Public Class ParcelaChequeTests

    Private Const CMC7 As String = "<34101230<0010001235>800000123455:"

    Public Sub New()
        ' Customers 0 and 9001 are deleted and reinserted, so each test starts from the same
        ' records.
        Sql("DELETE FROM MXCLICFI WHERE CFICODCLI IN (0, 9001)")
        Sql("DELETE FROM MXCLECFI WHERE CFICPFCLE = '11122233344'")
        ' Customer 0 has the CPF of the MXCLECFI record below, which is where the consumer test's
        ' name, address, bank and agency come from.
        Sql("INSERT INTO MXCLICFI (CFICODCLI, CFINOMCLI, CFICPFCLF) VALUES (0, 'CONSUMIDOR FINAL', '11122233344')")
        Sql("INSERT INTO MXCLECFI (CFICPFCLE, CFINOMCLE, CFIENDCLE, CFIBANCLE, CFIAGECLE) VALUES ('11122233344', 'MARIA SOUZA', 'RUA B', '237', '0808')")
        Sql("INSERT INTO MXCLICFI (CFICODCLI, CFINOMCLI, CFIFANCLI, CFIPESCLI, CFICPFCLF, CFINRGCLF, CFIEN1CLI, CFICI1CLI, CFIBANCLI, CFIAGECLI, CFICONCLI) " &
            "VALUES (9001, 'JOAO DA SILVA', 'SILVA MERCEARIA', 'F', '12345678909', '998877', 'RUA A', 'CURITIBA', '1 - BANCO DO BRASIL', '4321', '55555')")
    End Sub

    ' Opens a cheque installment from the menu for a customer and runs oAcao on its dialog.
    Private Shared Sub AbreCheque(oMain As csPrincipal, oAcao As Action(Of csComParcelaCheque), Optional nCliente As Integer = 9001)
        ' The action is registered first, because AbreParcela is what shows the dialog; every test
        ' here opens with a value of 120.
        AoMostrar(Of csComParcelaCheque)(oAcao)
        AbreParcela(oMain, "Parcela em cheque", nCliente, "120")
    End Sub

    <Fact>
    Public Sub LerCMC7FillsBankAgencyAccountAndChequeAndRefusesAShortLineOrAWrongCheckDigit()
        Dim aMensagens = Mensagens()
        Dim lAbertoComErro As Boolean, aLido As String() = Nothing
        Using oMain As New csPrincipal()
            AbreCheque(oMain, Sub(d)
                                  ' The reader's own action is registered inside the cheque
                                  ' action, before btLerCMC7 is clicked.
                                  AoMostrar(Of csFinChequesRecebidosCMC7)(Sub(c)
                                                                              Dim edCMC7 = Campo(Of mxEditTextBox)(c, "edCMC7")
                                                                              ' The short line and the line with a changed ending
                                                                              ' are each expected to be refused with one of the
                                                                              ' two messages asserted below, leaving the reader
                                                                              ' open. Only the full line closes it.
                                                                              edCMC7.mxText = CMC7.Substring(0, 8)
                                                                              c.btnConfirma.PerformClick()
                                                                              edCMC7.mxText = CMC7.Substring(0, 32) & "4:"
                                                                              c.btnConfirma.PerformClick()
                                                                              lAbertoComErro = c.Visible AndAlso Not c.IsDisposed
                                                                              edCMC7.mxText = CMC7
                                                                              c.btnConfirma.PerformClick()
                                                                          End Sub)
                                  d.btLerCMC7.PerformClick()
                                  ' These are read right after the reader closes, so they are the
                                  ' values it put in the cheque fields.
                                  aLido = {"edBANCHQ", "edAGECHQ", "edCONCHQ", "edVCOCHQ", "edNCHCHQ"}.Select(Function(c) Campo(Of mxEditBase)(d, c).mxText).ToArray
                                  d.btnCancela.PerformClick()
                              End Sub)
        End Using
        Assert.True(lAbertoComErro)
        Assert.Equal({"Não foi possível capturar este cheque.", "Banco não conveniado."}, aMensagens)
        Assert.Equal({"341", "0123", "01234", "5", "000123"}, aLido)
    End Sub

    <Fact>
    Public Sub ChequeIsPrefilledNeedsAValidDepositDateAndIsConfirmedIntoTheInstallment()
        Dim aMensagens = Mensagens()
        Dim aDoCliente As String() = Nothing, aDoAnterior As String() = Nothing, lRecusado As Boolean, oRow As DataRow = Nothing
        Dim nDias As Object = Nothing, aValGer As New List(Of Double)
        Dim cDias = Function(n As Integer) Date.Today.AddDays(n).ToString("ddMMyyyy")
        Using oMain As New csPrincipal()
            AbreCheque(oMain, Sub(d)
                                  ' These are prefilled from customer 9001; its bank text "1 -
                                  ' BANCO DO BRASIL" appears as "001".
                                  aDoCliente = {"edNOMCHQ", "edCPFCHQ", "edREGCHQ", "edENDCHQ", "edBANCHQ", "edAGECHQ", "edCONCHQ"}.Select(Function(c) Campo(Of mxEditBase)(d, c).mxText).ToArray
                                  Campo(Of mxEditNumericBox2)(d, "edVALCHQ").mxValue = 100
                                  Campo(Of mxEditTextBox)(d, "edNCHCHQ").mxText = "000123"
                                  Campo(Of mxEditTextBox)(d, "edOBSCHQ").mxText = "PRIMEIRO"
                                  ' Yesterday is before the issue date and is refused with the
                                  ' dialog left open; ten days ahead is then accepted.
                                  Digita(Campo(Of mxEditDateTime)(d, "edDTPCHQ"), cDias(-1))
                                  d.btnConfirma.PerformClick()
                                  lRecusado = d.Visible
                                  Digita(Campo(Of mxEditDateTime)(d, "edDTPCHQ"), cDias(10))
                                  d.btnConfirma.PerformClick()
                                  ' Read after confirming: the row has payment form 2 and the
                                  ' observation, and edDIATMP holds the 10 days.
                                  oRow = d.pclCurrentRow
                                  nDias = d.edDIATMP.mxValue
                                  aValGer.Add(d.VALGER)
                              End Sub)
            ' The second cheque is prefilled from the first: same name and bank, with the cheque
            ' number one higher, 000123 to 000124. VALGER accumulates the amounts: 100, then 100 +
            ' 50 = 150.
            AbreCheque(oMain, Sub(d)
                                  aDoAnterior = {"edNOMCHQ", "edBANCHQ", "edNCHCHQ"}.Select(Function(c) Campo(Of mxEditBase)(d, c).mxText).ToArray
                                  Campo(Of mxEditNumericBox2)(d, "edVALCHQ").mxValue = 50
                                  d.btnConfirma.PerformClick()
                                  aValGer.Add(d.VALGER)
                                  ' The dialog is cancelled only if it did not close on
                                  ' confirming.
                                  If d.Visible Then d.btnCancela.PerformClick()
                              End Sub)
        End Using
        Assert.Equal({"JOAO DA SILVA", "12345678909", "998877", "RUA A", "001", "4321", "55555"}, aDoCliente)
        Assert.True(lRecusado)
        Assert.Contains("Data para depósito não pode ser inferior que a data de emissão.", aMensagens.Single())
        Assert.Equal({"REC", "2", 100D, Date.Today.AddDays(10), "PRIMEIRO"}, {oRow("CFITIPPCL"), oRow("CFIFPGPCL"), oRow("CFIVALPCL"), oRow("CFIDTVPCL"), oRow("CFIOBSPCL")})
        Assert.Equal(10D, nDias)
        Assert.Equal({"JOAO DA SILVA", "001", "000124"}, aDoAnterior)
        Assert.Equal({100.0, 150.0}, aValGer)
    End Sub

    <Fact>
    Public Sub ConsumersChequeComesFromTheConsumersRecordAndNeedsTheDepositDateAndACancelledOneIsNotKept()
        Dim aMensagens = Mensagens()
        Dim aDoConsumidor As String() = Nothing, cDocumento As String = Nothing
        Using oMain As New csPrincipal()
            AbreCheque(oMain, Sub(d)
                                  aDoConsumidor = {"edNCLCHQ", "edNOMCHQ", "edENDCHQ", "edBANCHQ", "edAGECHQ"}.Select(Function(c) Campo(Of mxEditBase)(d, c).mxText).ToArray
                                  Campo(Of mxEditNumericBox2)(d, "edVALCHQ").mxValue = 30
                                  Campo(Of mxEditTextBox)(d, "edNCHCHQ").mxText = "000010"
                                  ' An empty deposit date is refused as required; cancelling then
                                  ' discards the cheque.
                                  Digita(Campo(Of mxEditDateTime)(d, "edDTPCHQ"), "")
                                  d.btnConfirma.PerformClick()
                                  d.btnCancela.PerformClick()
                              End Sub, 0)
            AbreCheque(oMain, Sub(d)
                                  ' A second dialog still shows document "1"; as the test's name
                                  ' says, the cancelled cheque is not kept.
                                  cDocumento = d.edDOCPCL.mxText
                                  d.btnCancela.PerformClick()
                              End Sub, 0)
        End Using
        Assert.Equal({"CONSUMIDOR FINAL", "MARIA SOUZA", "RUA B", "237", "0808"}, aDoConsumidor)
        Assert.EndsWith("DATA P/ DEPÓSITO: Campo obrigatório.", aMensagens.Single())
        Assert.Equal("1", cDocumento)
    End Sub
End Class
