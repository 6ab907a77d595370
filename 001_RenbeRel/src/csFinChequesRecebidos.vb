Imports maxUtilitarios.Extensoes

' The received cheques: reading a cheque's CMC7 line, and the holder's data shared by the dialogs that take cheques.
Public Class csFinChequesRecebidos

    ' Reads a cheque's CMC7 line in its dialog over oOwner: the line read, or Nothing where cancelled.
    Public Shared Function LerCMC7(oOwner As Control) As csFinChequesRecebidosCMC7.CMC7
        Dim oDlg As New csFinChequesRecebidosCMC7
        Return If(ShowDlg(oOwner, oDlg) = DialogResult.OK, oDlg.mxCMC7, Nothing)
    End Function

    ' A cheque dialog's holder and account fields: a CPF typed that an earlier cheque of ARQTEMP has brings that
    ' cheque's holder, account and next cheque number.
    Public Class maxChequesRecebidos
        Public mxParent As Control
        Public ARQTEMP As DataTable
        ' Set while the dialog checks its fields: the CPF brings nothing then.
        Public lFormConsistindo As Boolean
        Public edCCLCHQ, edNCLCHQ, edNOMCHQ, edENDCHQ, edNENCHQ, edBAICHQ, edCIDCHQ, edTELCHQ, edTE2CHQ, edREGCHQ, edAGECHQ, edDAGCHQ, edCONCHQ, edVCOCHQ, edNCHCHQ As mxEditTextBox
        Public edCPFCHQ As mxEditCNPJCPF
        Public edESTCHQ As mxEditUF
        Public edCEPCHQ As mxEditCEP
        Public edBANCHQ As mxEditBancos
        Private cCPF As String

        ' Starts from the fields as loaded.
        Public Sub IniVars()
            cCPF = edCPFCHQ.mxText
            RemoveHandler edCPFCHQ.mxValidate, AddressOf CPF_Validate
            AddHandler edCPFCHQ.mxValidate, AddressOf CPF_Validate
        End Sub

        Private Sub CPF_Validate(sender As Object, e As EventArgs)
            If lFormConsistindo OrElse edCPFCHQ.mxText = cCPF Then Return
            cCPF = edCPFCHQ.mxText
            Dim oCheque = ARQTEMP?.Rows.Cast(Of DataRow).LastOrDefault(Function(r) cCPF <> "" AndAlso Convert.ToString(r.mxFieldValue("CFICPFCHQ")).Trim = cCPF)
            If oCheque Is Nothing Then Return
            For Each oCampo As mxEditBase In {edNOMCHQ, edREGCHQ, edENDCHQ, edNENCHQ, edBAICHQ, edCIDCHQ, edESTCHQ, edCEPCHQ, edTELCHQ, edTE2CHQ, edBANCHQ, edAGECHQ, edDAGCHQ, edCONCHQ, edVCOCHQ}
                oCampo.mxValue = oCheque.mxFieldValue("CFI" & oCampo.Name.Substring(2))
            Next
            edNCHCHQ.mxText = maxLib.maxFinanceiro.maxFinanceiro.NewCod_Doc(oCheque.mxFieldValue("CFINCHCHQ"))
        End Sub
    End Class
End Class
