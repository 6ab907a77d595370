' Edits one card installment row (pclCurrentRow) in a modal dialog. pclCcdDefinicoes configures
' the editors from the CCD dictionary, pclCcdIniVariaveis loads the row into them, and
' pclCcdConfirma validates the editors, writes them back and hides the dialog with OK. The
' operator, brand and installment editors are chained: an operator change refilters the brand
' list, a brand change sets card type, credit date and bearer, and validating either one rebuilds
' the installment combo, whose selection sets PAROCD. Card type letters D, C and V are kept in
' step with the payment code OPCFPG (4, 3, V) through defOpcFpg, and Option Compare Text makes
' these string comparisons case-insensitive.
Option Compare Text

Imports maxLib.maxFinanceiro.maxMovimentoCartoes

Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.Extensoes.maxKeys
Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Componentes.maxInput


Public Class csComParcelaCartao
    Inherits csComParcela

    ''' <summary>
    ''' Card lookup shared by the handlers; setCartao must be called with the current operator and
    ''' brand before Tipo, Portador or DataCredito are read from it.
    ''' </summary>
    Private oCartaoInfo As CartaoInfo

    ''' <summary>
    ''' Optional row supplied by the caller; on insert, or on duplicate with no card number, its
    ''' CFIOCACCD and CFICACCCD prefill the installment.
    ''' </summary>
    Public Property mxDadosTemp As DataRow
    Public Sub New()
        InitializeComponent()

        ' Starts with operator and brand 0; the real codes are set later through setCartao.
        oCartaoInfo = New CartaoInfo(0, 0, mxConn)
        ' The two routines are handed to the base class as delegates instead of being called here,
        ' so the base decides when definitions and initialization run.
        mxFormDefinicoes = AddressOf pclCcdDefinicoes
        mxInicializarVariaveis = AddressOf pclCcdIniVariaveis
        csMainControlPadrao.DefPadraoComponents(epCartoes, csMainControls.ePadraoComponentes.Normal)
    End Sub

    Protected Overrides Sub ButtonClick(sender As Object, e As EventArgs)
        mxExecButton(sender,
                     Sub()
                         ' Names are compared upper-cased, so only the confirm button saves; any
                         ' other sender cancels and hides the dialog.
                         If CType(sender, Control).Name.ToUpper.Equals(btnConfirma.Name.ToUpper) Then
                             pclCcdConfirma()
                         Else
                             mxDialogResult = DialogResult.Cancel
                             Me.Hide()
                         End If
                     End Sub, True, False)
    End Sub

    Private Sub pclCcdDefinicoes()
        Dim oCCDDic As New DataSet

        ' One copy of the CCD dictionary table is shared by every editor below.
        oCCDDic.Tables.Add( _
                    maxDIC.dicRetValores("CCD", _
                                                New Integer() {"2"}, _
                                                "CFINOMDIC", Nothing).Copy)

        With edNUMCCD
            .mxDicionario = oCCDDic
            .mxFormataCampo()
        End With

        With edNSUCCD
            .mxDicionario = oCCDDic
            .mxFormataCampo()
        End With

        With edOCACCD
            .mxDicionario = oCCDDic
            .mxModuloRelacionado = "OCA"
            .mxDescricaoCampo = "DESOCA"
            .mxCodigoRelacionado = True
            .mxCampoObrigatorio = True
            .mxFiltroLista = carFiltroOperadora(NLJPCL, True)
            .mxFormataCampo()
            .Enabled = Not maxSTD.lUsarCartoesHarbour
        End With

        csMainControls.setEnabled(New Object() {lbOCACCD, lbPAROCD, edPAROCD}.AsEnumerable, edOCACCD.Enabled)

        With edCACCCD
            .mxDicionario = oCCDDic
            .mxModuloRelacionado = "CAR"
            .mxDescricaoCampo = "ADMCAR"
            .mxCodigoRelacionado = True
            .mxCampoObrigatorio = True
            .mxFormataCampo()
        End With

        With edTIPCAR
            .mxDicionario = oCCDDic
            .mxAddItens(mxComboTipo)
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With

        With edDTPCCD
            .mxDicionario = oCCDDic
            .mxCampoObrigatorio = True
            .mxValidaDiaUtil = maxData.eTipoDia.qualquer
            .mxFormataCampo()
        End With

        With edVLPCCD
            .mxDicionario = oCCDDic
            .mxCampoObrigatorio = True
            .mxAceitaNegativo = False
            .mxFormataCampo()
        End With

        With edPORCCD
            .mxDicionario = oCCDDic
            .mxModuloRelacionado = "POR"
            .mxDescricaoCampo = "BANPOR"
            .mxCodigoRelacionado = True
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With
    End Sub

    Private Sub pclCcdIniVariaveis()
        RemoveHandler edOCACCD.mxValueChanged, AddressOf edOCACCD_mxValueChanged
        RemoveHandler edCACCCD.mxValueChanged, AddressOf edCACCCD_mxValueChanged
        csMainControls.setReadOnly(New Object() {edFPGPCL, edDIATMP, edDTVPCL, edVALPCL, edTIPCAR, edPORCCD}.AsEnumerable, True)
        With pclCurrentRow
            ' The value before editing is kept so pclCcdConfirma can take it out of VALGER.
            VALANT = .Item("CFIVALPCL")

            ' AndAlso binds tighter than OrElse, so this reads Insert OrElse (Duplicate AndAlso
            ' empty card number).
            If mxEvent = dbEvent.Insert OrElse mxEvent = dbEvent.Duplicate AndAlso
               maxValid.Empty(edNUMCCD.mxText) Then

                If ContemDados(mxDadosTemp) Then
                    .Item("CFIOCACCD") = mxDadosTemp.Item("CFIOCACCD")
                    .Item("CFICACCCD") = mxDadosTemp.Item("CFICACCCD")
                    oCartaoInfo.setCartao(.Item("CFIOCACCD"), .Item("CFICACCCD"), Nothing)
                    edTIPCAR.mxSelectedValue = oCartaoInfo.Tipo(False, True)

                    defOpcFpg(oCartaoInfo.Tipo(False, True))
                End If

                pclRetRegistroAnterior(New sFpg_Pcl_Cond With {.Modulo = "CCD",
                                                                .FPG_PCL = New String() {"3", "4", "V"},
                                                                .NotEmpty = "CFINUMCCD",
                                                                .Excecao = New String() {""}})


                ' If the card type and OPCFPG are not one of the pairs D/4, C/3 or V/V, the
                ' operator and brand are cleared and the type is taken from OPCFPG, so the type
                ' never contradicts the payment code.
                If Not (edTIPCAR.mxSelectedValue = "D" AndAlso OPCFPG = "4") AndAlso
                   Not (edTIPCAR.mxSelectedValue = "C" AndAlso OPCFPG = "3") AndAlso
                   Not (edTIPCAR.mxSelectedValue = "V" AndAlso OPCFPG = "V") Then
                    .Item("CFIOCACCD") = 0
                    .Item("CFICACCCD") = 0
                    edTIPCAR.mxSelectedValue = defOpcFpg()
                End If
            End If

            edDTPCCD.mxEdit = .Item("CFIDTVPCL")
            edVLPCCD.mxValue = .Item("CFIVALPCL")
        End With

        ' The amount can only be edited when lDigVal is set; otherwise it is read-only and skipped
        ' by Tab.
        edVLPCCD.mxReadOnly = Not lDigVal
        edVLPCCD.TabStop = lDigVal

        defComboParc()

        edOCACCD_mxValueChanged(Nothing, New EventArgs)

        If mxEvent = dbEvent.Edit Then
            btnCancela.Focus()
        Else
            ' When CFIDNCCTR is "N" the card number is locked and focus starts at the NSU field.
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
        Dim Valido = validaParcela()

        If Valido.mxValido Then
            ' The old value is swapped for the new one in the running total, e.g. VALGER 300,
            ' VALANT 100 and a new value of 120 give 320.
            VALGER = VALGER - VALANT
            VALGER += edVLPCCD.mxValue

            ' Called with the selected type, so OPCFPG is updated before it is stored in
            ' CFIFPGPCL.
            defOpcFpg(edTIPCAR.mxSelectedValue)

            With pclCurrentRow
                .Item("CFITIPPCL") = cTip
                .Item("CFIFPGPCL") = OPCFPG
                .Item("CFIVALPCL") = edVLPCCD.mxValue
                .Item("CFIDTVPCL") = edDTPCCD.mxEdit
                .Item("CFINACCCD") = edCACCCD.mxDescricao
                .Item("CFINPTCCD") = PAROCD
                ' Stores the day count between the two dates, e.g. a due date 30 days after
                ' CFIDTEPCL gives 30.
                edDIATMP.mxValue = DateTime.Parse(.Item("CFIDTVPCL")).Date.Subtract(DateTime.Parse(.Item("CFIDTEPCL")).Date).Days
            End With

            mxDialogResult = DialogResult.OK
            Me.Hide()
        Else
            oMsg.ShowMessage(MSG.ErroCadastro(Valido.mxMensagem))
        End If
    End Sub

    Private Sub defComboParc()
        ' Nothing is rebuilt while lConsistindo is set; otherwise the list is first emptied, so a
        ' failed lookup leaves it empty.
        If Not lConsistindo Then
            edPAROCD.mxItems = {}

            If mxEvent = dbEvent.Edit Then
                Dim CCD As DataRow = Nothing

                ' In edit mode the single choice comes from the stored installment and its
                ' operator terms, looked up by the row's code and store.
                mxConn.ExecuteSQL(String.Format("SELECT {0} FROM MXCCDCFI CCD LEFT JOIN MXOCDCFI OCD ON (OCD.CFICODOCD=CCD.CFIOCDCCD AND OCD.CFINLJOCD=CCD.CFINLJCCD) WHERE CCD.CFICODCCD={1} AND CCD.CFINLJCCD={2} LIMIT 1",
                                                  "CCD.CFITXCCCD, CCD.CFITXPCCD, CCD.CFINPCCCD, OCD.CFITXPOCD, OCD.CFITRCOCD, OCD.CFIPAROCD",
                                                  pclCurrentRow.Item("CFICODPCL"),
                                                  pclCurrentRow.Item("CFINLJPCL")), CCD)

                If ContemDados(CCD) Then
                    ' The text reads "{count} {parcela plural} - Taxa {rate}"; unless CFITRCOCD is
                    ' "A", the count is prefixed with "CFINPCCCD de ". The rate is picked through
                    ' GetNoEmpty from CFITXCCCD, then CFITXPCCD, then CFITXPOCD, shown as a
                    ' percentage with 2 decimals.
                    edPAROCD.mxItems = {String.Format("{0} {1} - Taxa {2}",
                                                           String.Concat(If(maxDataBase.mxFieldValue(CCD, "CFITRCOCD") = "A", "", String.Concat(maxConv.NumToStr(maxDataBase.mxFieldValue(CCD, "CFINPCCCD")), " de ")),
                                                                         maxConv.NumToStr(maxDataBase.mxFieldValue(CCD, "CFIPAROCD"))),
                                                           maxStr.Plural("parcela", maxDataBase.mxFieldValue(CCD, "CFIPAROCD"), AnchorStyles.None),
                                                           maxStr.FormataValor(CDec(maxConv.GetNoEmpty(maxConv.GetNoEmpty(maxDataBase.mxFieldValue(CCD, "CFITXCCCD"), maxDataBase.mxFieldValue(CCD, "CFITXPCCD")), maxDataBase.mxFieldValue(CCD, "CFITXPOCD"))), "P", 2, False))}
                End If
            Else
                ' New installments need both operator and brand before the plan list is built for
                ' the installment value in edVALPCL.
                If Not AnyEmpty(edOCACCD.mxValue,
                                edCACCCD.mxValue) Then

                    edPAROCD.mxItems = mxSelecionarCartao.defComboParcelas(edOCACCD.mxValue,
                                                                            edCACCCD.mxValue,
                                                                            edVALPCL.mxValue,
                                                                            mxConn).ToArray
                End If
            End If

            ' The first plan is preselected and any earlier error on the combo is cleared.
            If edPAROCD.mxItems.Count > 0 Then
                edPAROCD.mxSelectedIndex = 0
                edPAROCD.SetErro("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works both ways. Without an argument it maps OPCFPG to a type letter (4→D, 3→C, V→V). With a
    ''' type letter it sets OPCFPG from it. An unknown letter leaves OPCFPG unchanged, and an
    ''' unmatched OPCFPG is returned as is, or "" when it is empty.
    ''' </summary>
    Private Function defOpcFpg(Optional cTipo As String = Nothing) As String
        If cTipo Is Nothing Then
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

    Private Sub edOCACCD_mxValueChanged(sender As Object, e As EventArgs)
        oCartaoInfo.setCartao(edOCACCD.mxValue, edCACCCD.mxValue, Nothing)
        ' The brand filter depends on the operator and the current type; a brand that no longer
        ' fits it, checked with TRUE when there is no filter, is reset to 0.
        edCACCCD.mxFiltroLista = carFiltroBandeira(edOCACCD.mxValue, defOpcFpg())

        If Not mxConn.mxAcha("CAR", String.Format("CFICODCAR={0} AND {1}",
                                           edCACCCD.mxValue,
                                           GetNoEmpty(edCACCCD.mxFiltroLista, "TRUE"))) Then

            edCACCCD.mxValue = 0
        End If

        edPORCCD.mxValue = oCartaoInfo.Portador()
    End Sub

    Private Sub edOCACCD_mxValidate(sender As Object, e As EventArgs) Handles edOCACCD.mxValidate
        ' The existence check runs only when the field has no error and both the code and its
        ' filter are present; the installment combo is rebuilt in every case.
        If Not edOCACCD.mxError AndAlso
           Not AnyEmpty(edOCACCD.mxValue,
                        edOCACCD.mxFiltroLista) Then

            If Not mxConn.mxAcha("OCA", String.Format("CFICODOCA={0} AND {1}",
                                                      edOCACCD.mxValue,
                                                      edOCACCD.mxFiltroLista)) Then

                edOCACCD.SetErro("Código não cadastrado.")
            End If
        End If

        defComboParc()
    End Sub

    Private Sub edCACCCD_mxValueChanged(sender As Object, e As EventArgs)
        oCartaoInfo.setCartao(edOCACCD.mxValue, edCACCCD.mxValue, Nothing)
        edTIPCAR.mxSelectedValue = oCartaoInfo.Tipo(False, True)

        ' The credit date is computed from DTEPCL only while the day count is still empty, so a
        ' confirmed installment keeps its date.
        If maxValid.Empty(edDIATMP.mxValue) Then
            edDTPCCD.mxEdit = oCartaoInfo.DataCredito(DTEPCL, 1)
        End If

        edPORCCD.mxValue = oCartaoInfo.Portador()
    End Sub

    Private Sub edCACCCD_mxValidate(sender As Object, e As EventArgs) Handles edCACCCD.mxValidate
        If Not edCACCCD.mxError AndAlso
           Not AnyEmpty(edCACCCD.mxValue,
                        edCACCCD.mxFiltroLista) Then

            If Not mxConn.mxAcha("CAR", String.Format("CFICODCAR={0} AND {1}",
                                               edCACCCD.mxValue,
                                               edCACCCD.mxFiltroLista)) Then

                edCACCCD.SetErro("Código não cadastrado.")
            End If
        End If

        ' The type is refreshed from oCartaoInfo as last set by a value change, even if the code
        ' just failed validation.
        edTIPCAR.mxSelectedValue = oCartaoInfo.Tipo(False, True)

        defComboParc()
    End Sub

    Private Sub edPAROCD_mxSelectedIndexChanged(sender As Object, e As EventArgs) Handles edPAROCD.mxSelectedIndexChanged
        ' Defaults to 1 installment. It is replaced only when the slice taken by maxStr.Subs(text,
        ' 1, 2), trimmed, parses as a Short.
        PAROCD = 1
        Dim nParcelas As Short
        If Short.TryParse(maxStr.Subs(edPAROCD.mxSelectedText, 1, 2).Trim, nParcelas) Then PAROCD = nParcelas
    End Sub

End Class
