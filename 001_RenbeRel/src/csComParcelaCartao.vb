' A dialog for one card installment: it reads and writes the operator, administrator, card type,
' due date, value and installment count on pclCurrentRow. The constructor registers
' pclCcdDefinicoes and pclCcdIniVariaveis as the base form's setup delegates. Operator and
' administrator changes refresh oCartaoInfo, which supplies the card type, credit date and bearer.
' defOpcFpg keeps the installment's OPCFPG code and the edTIPCAR letter in step. pclCcdConfirma
' writes the edited values back to the row. Option Compare Text makes the "=" and Select Case
' string tests case-insensitive.
Option Compare Text

Imports maxLib.maxFinanceiro.maxMovimentoCartoes
Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.Extensoes.maxKeys

Public Class csComParcelaCartao
    Inherits csComParcela

    ''' <summary>
    ''' Optional row with operator and administrator codes; pclCcdIniVariaveis copies them into a
    ''' new or number-less installment only when ContemDados holds.
    ''' </summary>
    Public Property mxDadosTemp As DataRow
    ''' <summary>
    ''' Holds one operator/administrator pair; each value-changed handler reloads it with setCartao
    ''' before it reads type, credit date or bearer.
    ''' </summary>
    Private oCartaoInfo As CartaoInfo

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        oCartaoInfo = New CartaoInfo(0, 0, mxConn)

        mxFormDefinicoes = AddressOf pclCcdDefinicoes
        mxInicializarVariaveis = AddressOf pclCcdIniVariaveis

        csMainControlPadrao.DefPadraoComponents(epCartoes, csMainControlPadrao.ePadraoComponentes.Normal)
    End Sub

    Protected Overrides Sub ButtonClick(sender As Object, e As EventArgs)

        mxExecButton(sender,
                     Sub()
                         ' Names are compared uppercased, and any button other than btnConfirma
                         ' cancels and hides the dialog.
                         If (DirectCast(sender, Control).Name.ToUpper().Equals(btnConfirma.Name.ToUpper)) Then

                             pclCcdConfirma()

                         Else

                             mxDialogResult = Windows.Forms.DialogResult.Cancel
                             Hide()

                         End If

                     End Sub, True, False)

    End Sub

    Private Sub edOCACCD_mxValueChanged(sender As Object, e As EventArgs)

        ' The administrator list is filtered by operator and by the card type that defOpcFpg
        ' derives from OPCFPG. If the current administrator fails that filter, it is reset to 0.
        ' An empty filter becomes "TRUE", so the check then only tests that the code exists.
        oCartaoInfo.setCartao(edOCACCD.mxValue, edCACCCD.mxValue, Nothing)
        edCACCCD.mxFiltroLista = carFiltroBandeira(edOCACCD.mxValue, defOpcFpg())
        If Not mxConn.mxAcha("CAR", $"CFICODCAR={edCACCCD.mxValue} AND {GetNoEmpty(edCACCCD.mxFiltroLista, "TRUE")}") Then
            edCACCCD.mxValue = 0
        End If
        edPORCCD.mxValue = oCartaoInfo.Portador()

    End Sub

    Private Sub edOCACCD_mxValidate(sender As Object, e As EventArgs) Handles edOCACCD.mxValidate
        ' The lookup is skipped when the editor already has an error or when either the code or
        ' the filter is empty. The installment combo is rebuilt either way.
        If Not edOCACCD.mxError AndAlso Not AnyEmpty(edOCACCD.mxValue, edOCACCD.mxFiltroLista) AndAlso
           Not mxConn.mxAcha("OCA", $"CFICODOCA={edOCACCD.mxValue} AND {edOCACCD.mxFiltroLista}") Then

            edOCACCD.SetErro("Código não cadastrado.")

        End If
        defComboParc()
    End Sub

    Private Sub edCACCCD_mxValueChanged(sender As Object, e As EventArgs)
        oCartaoInfo.setCartao(edOCACCD.mxValue, edCACCCD.mxValue, Nothing)
        edTIPCAR.mxSelectedValue = oCartaoInfo.Tipo(False, True)
        ' The credit date is recomputed only when no stored day offset is present. A kept offset
        ' leaves the date as loaded.
        If Empty(edDIATMP.mxValue) Then
            edDTPCCD.mxData(False) = oCartaoInfo.DataCredito(DTEPCL, 1)
        End If
        edPORCCD.mxValue = oCartaoInfo.Portador()
    End Sub

    Private Sub edCACCCD_mxValidate(sender As Object, e As EventArgs) Handles edCACCCD.mxValidate
        If Not edCACCCD.mxError AndAlso Not AnyEmpty(edCACCCD.mxValue, edCACCCD.mxFiltroLista) AndAlso
           Not mxConn.mxAcha("CAR", $"CFICODCAR={edCACCCD.mxValue} AND {edCACCCD.mxFiltroLista}") Then
            edCACCCD.SetErro("Código não cadastrado.")
        End If
        edTIPCAR.mxSelectedValue = oCartaoInfo.Tipo(False, True)
        defComboParc()
    End Sub

    Private Sub edPAROCD_mxSelectedIndexChanged(sender As Object, e As EventArgs) Handles edPAROCD.mxSelectedIndexChanged
        ' Falls back to 1 installment when the selected text's leading characters do not parse as
        ' a Short.
        PAROCD = 1
        Dim nParc As Short
        If Short.TryParse(edPAROCD.mxSelectedText.Subs(1, 2).Trim(), nParc) Then PAROCD = nParc
    End Sub

    Private Sub pclCcdDefinicoes()

        Dim oDic As DataSet = New DataSet()
        ' One dictionary DataSet, built once from the CCD definitions, is shared by every editor
        ' below.
        oDic.Tables.Add(maxDIC.dicRetValores("CCD", {"2"}, "CFINOMDIC", Nothing).Copy())

        With edNUMCCD
            .mxDicionario = oDic
            .mxFormataCampo()
        End With

        With edNSUCCD
            .mxDicionario = oDic
            .mxFormataCampo()
        End With

        With edOCACCD
            .mxDicionario = oDic
            .mxModuloRelacionado = "OCA"
            .mxDescricaoCampo = "DESOCA"
            .mxCodigoRelacionado = True
            .mxCampoObrigatorio = True
            .mxFiltroLista = carFiltroOperadora(NLJPCL, True)
            .mxFormataCampo()
            ' The operator editor is disabled when lUsarCartoesHarbour is set, and its labels and
            ' the installment combo follow its enabled state.
            .Enabled = Not maxSTD.lUsarCartoesHarbour
        End With
        csMainControls.setEnabled({lbOCACCD, lbPAROCD, edPAROCD}.AsEnumerable(), edOCACCD.Enabled)

        With edCACCCD
            .mxDicionario = oDic
            .mxModuloRelacionado = "CAR"
            .mxDescricaoCampo = "ADMCAR"
            .mxCodigoRelacionado = True
            .mxCampoObrigatorio = True
            .mxFormataCampo()
        End With

        With edTIPCAR
            .mxDicionario = oDic
            .mxAddItens(mxComboTipo)
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With

        With edDTPCCD
            .mxDicionario = oDic
            .mxCampoObrigatorio = True
            .mxValidaDiaUtil = maxData.eTipoDia.eEntrada
            .mxFormataCampo()
        End With

        With edVLPCCD
            .mxDicionario = oDic
            .mxCampoObrigatorio = True
            .mxAceitaNegativo = False
            .mxFormataCampo()
        End With

        With edPORCCD
            .mxDicionario = oDic
            .mxModuloRelacionado = "POR"
            .mxDescricaoCampo = "BANPOR"
            .mxCodigoRelacionado = True
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With

    End Sub

    Private Sub pclCcdIniVariaveis()

        ' Handlers are detached while the row is loaded, so programmatic value changes don't
        ' cascade. They are re-added at the end. Removing before adding also stops repeated calls
        ' from stacking handlers.
        RemoveHandler edOCACCD.mxValueChanged, AddressOf edOCACCD_mxValueChanged
        RemoveHandler edCACCCD.mxValueChanged, AddressOf edCACCCD_mxValueChanged

        Dim oReadOnly As IEnumerable(Of Object) = {
            edFPGPCL, edDIATMP, edDTVPCL, edVALPCL, edTIPCAR, edPORCCD
        }.AsEnumerable()
        csMainControls.setReadOnly(oReadOnly, True)

        ' The previous value is saved so that pclCcdConfirma can swap it out of VALGER.
        VALANT = pclCurrentRow("CFIVALPCL")

        If (mxEvent = dbEvent.Append OrElse (mxEvent = dbEvent.Edit AndAlso Empty(edNUMCCD.mxText))) Then
            If (ContemDados(mxDadosTemp)) Then
                pclCurrentRow("CFIOCACCD") = mxDadosTemp("CFIOCACCD")
                pclCurrentRow("CFICACCCD") = mxDadosTemp("CFICACCCD")
                oCartaoInfo.setCartao(pclCurrentRow("CFIOCACCD"), pclCurrentRow("CFICACCCD"), Nothing)
                edTIPCAR.mxSelectedValue = oCartaoInfo.Tipo(False, True)
                defOpcFpg(oCartaoInfo.Tipo(False, True))
            End If

            Dim cFPG_PCL As sFpg_Pcl_Cond = New sFpg_Pcl_Cond()
            cFPG_PCL.Modulo = "CCD"
            cFPG_PCL.FPG_PCL = {"3", "4", "V"}
            cFPG_PCL.NotEmpty = "CFINUMCCD"
            cFPG_PCL.Excecao = {""}
            pclRetRegistroAnterior(cFPG_PCL)

            ' The operator and administrator are cleared if the card type does not match OPCFPG
            ' under the pairs D/4, C/3 and V/V. For example, type "C" with OPCFPG "4" clears both,
            ' and edTIPCAR then becomes "D".
            If Not ((edTIPCAR.mxSelectedValue = "D" AndAlso OPCFPG = "4") OrElse
                (edTIPCAR.mxSelectedValue = "C" AndAlso OPCFPG = "3") OrElse
                edTIPCAR.mxSelectedValue = "V" AndAlso OPCFPG = "V") Then

                pclCurrentRow("CFIOCACCD") = 0
                pclCurrentRow("CFICACCCD") = 0
                edTIPCAR.mxSelectedValue = defOpcFpg()

            End If
        End If

        edDTPCCD.mxData(False) = pclCurrentRow("CFIDTVPCL")
        edVLPCCD.mxValue = pclCurrentRow("CFIVALPCL")
        edVLPCCD.mxReadOnly = Not lDigVal
        edVLPCCD.TabStop = lDigVal
        defComboParc()

        ' Called directly once because the handler is detached at this point. This applies the
        ' administrator filter and the bearer for the loaded row.
        edOCACCD_mxValueChanged(Nothing, New EventArgs())

        If (mxEvent = dbEvent.View) Then
            btnCancela.Focus()
        Else
            ' When CFIDNCCTR is "N", the card number is locked and focus starts on the NSU field.
            If maxCFG.CFIDNCCTR = "N" Then
                edNUMCCD.mxReadOnly = True
                edNSUCCD.Focus()
            Else
                edNUMCCD.Focus()
            End If
        End If

        AddHandler edOCACCD.mxValueChanged, AddressOf edOCACCD_mxValueChanged
        AddHandler edCACCCD.mxValueChanged, AddressOf edCACCCD_mxValueChanged
    End Sub

    Private Sub pclCcdConfirma()

        Dim oRet As maxInput.Retorno = validaParcela()
        If (oRet.mxValido) Then
            ' VALGER replaces the old value with the new one. For example, VALGER 300 with VALANT
            ' 100 and a new value of 120 gives 320.
            VALGER -= VALANT
            VALGER += edVLPCCD.mxValue
            ' OPCFPG is set from the chosen type before it is written to CFIFPGPCL.
            defOpcFpg(edTIPCAR.mxSelectedValue)

            pclCurrentRow("CFITIPPCL") = cTip
            pclCurrentRow("CFIFPGPCL") = OPCFPG
            pclCurrentRow("CFIVALPCL") = edVLPCCD.mxValue
            pclCurrentRow("CFIDTVPCL") = edDTPCCD.mxData(False)
            pclCurrentRow("CFINACCCD") = edCACCCD.mxDescricao
            pclCurrentRow("CFINPTCCD") = PAROCD
            pclCurrentRow("CFINUMCCD") = mxFieldValue(pclCurrentRow, "CFINUMCCD").ToString().Replace(" ", "")
            ' Stores the whole days between the due date and the emission date. A due date ten
            ' days after emission gives 10.
            edDIATMP.mxValue = DateTime.Parse(pclCurrentRow("CFIDTVPCL")).Date().Subtract(DateTime.Parse(pclCurrentRow("CFIDTEPCL")).Date()).Days()

            mxDialogResult = DialogResult.OK
            Hide()
        Else
            oMsg.ShowMessage(maxInput.MSG.ErroCadastro(oRet.mxMensagem))
        End If

    End Sub

    Private Sub defComboParc()

        ' While lConsistindo is set, the combo is left untouched.
        If Not lConsistindo Then
            edPAROCD.mxItems = {}

            If (mxEvent = dbEvent.View) Then
                Dim dRet As DataRow = Nothing
                ' In view mode, the single option comes from the saved card record joined to its
                ' operator setting, not recalculated. When CFITRCOCD is "A", the "n de " prefix is
                ' omitted. The rate falls back from CFITXCCCD to CFITXPCCD to CFITXPOCD.
                mxConn.ExecuteSQL($"SELECT {"CCD.CFITXCCCD, CCD.CFITXPCCD, CCD.CFINPCCCD, OCD.CFITXPOCD, OCD.CFITRCOCD, OCD.CFIPAROCD"} FROM MXCCDCFI CCD LEFT JOIN MXOCDCFI OCD ON (OCD.CFICODOCD=CCD.CFIOCDCCD AND OCD.CFINLJOCD=CCD.CFINLJCCD) WHERE CCD.CFICODCCD={pclCurrentRow("CFICODPCL")} AND CCD.CFINLJCCD={pclCurrentRow("CFINLJPCL")} LIMIT 1", dRet)

                If (dRet.ContemDados()) Then
                    edPAROCD.mxItems = {$"{String.Concat(If(dRet.mxFieldValue("CFITRCOCD") = "A", "", NumToStr(dRet.mxFieldValue("CFINPCCCD")) & " de "), NumToStr(dRet.mxFieldValue("CFIPAROCD")))} {"parcela".Plural(dRet.mxFieldValue("CFIPAROCD"), AnchorStyles.None)} - Taxa {FormataValor(GetNoEmpty(GetNoEmpty(dRet.mxFieldValue("CFITXCCCD"), dRet.mxFieldValue("CFITXPCCD")), dRet.mxFieldValue("CFITXPOCD")), "P", 2, False)}"}
                End If
            Else
                If Not AnyEmpty(edOCACCD.mxValue, edCACCCD.mxValue) Then
                    ' Options are listed only when both operator and administrator are filled;
                    ' otherwise the combo stays empty.
                    edPAROCD.mxItems = mxSelecionarCartao.defComboParcelas(edOCACCD.mxValue, edCACCCD.mxValue, edVALPCL.mxValue, mxConn).ToArray()
                End If
            End If

            ' The first option is selected and the error is cleared only when at least one option
            ' exists.
            If (edPAROCD.mxItems.Count > 0) Then
                edPAROCD.mxSelectedIndex = 0
                edPAROCD.SetErro("")
            End If
        End If

    End Sub

    ''' <summary>
    ''' With no argument this acts as a getter that maps OPCFPG to a type letter ("4" to D, "3" to
    ''' C, "V" to V). With a letter it sets OPCFPG the other way round. An unknown code or letter
    ''' leaves OPCFPG unchanged, and the function returns it through GetNoEmpty.
    ''' </summary>
    Private Function defOpcFpg(Optional ByVal cTipo As String = Nothing) As String

        If (cTipo Is Nothing) Then
            Select Case OPCFPG
                Case "4"
                    Return "D"
                Case "3"
                    Return "C"
                Case "V"
                    Return "V"
            End Select
        Else
            Select Case cTipo
                Case "D"
                    OPCFPG = "4"
                Case "C"
                    OPCFPG = "3"
                Case "V"
                    OPCFPG = "V"
            End Select
        End If

        Return GetNoEmpty(OPCFPG, "")

    End Function

End Class
