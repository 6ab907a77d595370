' Edits the cheque data of one payment installment as a dialog built on csComParcela. The
' constructor hands two routines to the base class through delegates: pclChqDefinicoes sets up
' every edit field from the "CHQ" dictionary, and pclChqIniVariaveis fills pclCurrentRow and the
' edits. That row is filled from mxDadosTemp, a previous cheque of the same client, the client
' register or the order, and the routine then locks fields and picks the starting focus. On
' confirm, pclChqConfirma validates through a lazily built maxChequesRecebidos helper that holds
' references to this form's edit boxes, writes the result back to the installment row and adjusts
' the running total VALGER. mxEditsReadOnly and mxDadosTemp are read during initialization, so
' they must be assigned before it runs. Option Compare Text makes the = string tests below, such
' as cTip = "DUP", ignore case.
Option Compare Text

Imports System.ComponentModel

Imports maxLib.csMainFuncoes
Imports maxLib.csMainControls
Imports maxLib.csMainDialogs
Imports maxLib.maxCadastros.maxClientesConstantes
Imports maxLib.maxCadastros
Imports maxLib.AcessoHTML

Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Extensoes

Public Class csComParcelaCheque
    Inherits csComParcela

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        mxUsaShowDlg = True
        mxProcessaKey = False

        ' An empty array still runs the locking loop in pclChqIniVariaveis but locks nothing;
        ' setting the property to Nothing skips that loop entirely.
        mxEditsReadOnly = New String() {}
        ' These delegates are how the base class reaches this form's field setup and value
        ' loading.
        mxFormDefinicoes = AddressOf pclChqDefinicoes
        mxInicializarVariaveis = AddressOf pclChqIniVariaveis

        DefPadraoComponents(epDadosChq, ePadraoComponentes.Normal)
    End Sub

    Private Sub csComParcelaCheque_ParentChanged(sender As Object, e As EventArgs) Handles MyBase.ParentChanged
        ' Only at run time and while visible, collapsing and then re-expanding the panel makes it
        ' go through its expand step again each time the control is re-parented.
        If Not isDesignMode(DesignMode) AndAlso Visible Then
            With epDadosChq
                .Expanded = False
                .Expanded = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Handles only the key-up message (257, WM_KEYUP), whose WParam carries the key code. Enter
    ''' moves to the next tab stop, wrapping and entering nested containers, and Escape clicks the
    ''' cancel button. It always returns False, so the key still reaches the focused control.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        Dim oActiveControl As Control
        Dim c As Keys

        c = m.WParam

        oActiveControl = Me.ActiveControl
        If m.Msg = 257 Then
            Select Case c
                Case Keys.Enter
                    Me.SelectNextControl(oActiveControl, True, True, True, True)
                Case Keys.Escape
                    btnCancelDlg.PerformClick()
            End Select
        End If

        Return False
    End Function

    ''' <summary>
    ''' Buttons are told apart by name, compared in upper case. Only btnConfirma runs the confirm
    ''' routine; every other button routed here closes the dialog with Cancel.
    ''' </summary>
    Protected Overrides Sub ButtonClick(ByVal sender As Object, e As EventArgs)
        mxExecButton(sender, Sub()
                                 If CType(sender, Control).Name.ToUpper.Equals(CType(btnConfirma, Control).Name.ToUpper) Then
                                     pclChqConfirma()
                                 Else
                                     mxDialogResult = DialogResult.Cancel
                                     Hide()
                                 End If
                             End Sub, True, False)
    End Sub
    ''' <summary>
    ''' The six bank fields change only when the CMC7 read returns an object; a failed or cancelled
    ''' read (Nothing) leaves what the user typed.
    ''' </summary>
    Private Sub btLerCMC7_Click(sender As Object, e As EventArgs) Handles btLerCMC7.Click
        mxExecButton(sender, Sub()
                                 Dim cmc7 = csFinChequesRecebidos.LerCMC7(Me)

                                 If cmc7 IsNot Nothing Then
                                     edBANCHQ.mxText = cmc7.Banco
                                     edNCHCHQ.mxText = cmc7.Cheque
                                     edAGECHQ.mxText = cmc7.Agencia
                                     edDAGCHQ.mxText = cmc7.DigitoAgencia
                                     edCONCHQ.mxText = cmc7.Conta
                                     edVCOCHQ.mxText = cmc7.DigitoConta
                                 End If
                             End Sub, True, False)
    End Sub

    Private Sub edDTPCHQ_mxValidate(sender As Object, e As EventArgs) Handles edDTPCHQ.mxValidate
        ' The error is cleared first, so a corrected value drops a stale message before the two
        ' checks run again.
        edDTPCHQ.SetErro("")
        If maxValid.Empty(edDTPCHQ(False)) Then
            edDTPCHQ.SetErro("Campo obrigatório.")
        Else
            ' The deposit date is compared with the issue date in edDTECHQ, so editing the issue
            ' date alone does not re-run this check.
            If maxCompara.Menor(edDTPCHQ(False), edDTECHQ(False)) Then
                edDTPCHQ.SetErro("Data para depósito não pode ser inferior que a data de emissão.")
            End If
        End If
    End Sub

    Private Sub edCEPCHQ_mxValidate(sender As Object, e As EventArgs) Handles edCEPCHQ.mxValidate
        ' Outside the form-wide consistency pass, the End key is sent to the street field. The
        ' street is the address target of the CEP edit, so the caret lands after its text.
        If Not lConsistindo Then
            mxSendKeys("{END}", edENDCHQ, True)
        End If
    End Sub

    Private Sub pclChqDefinicoes()
        Dim loDicionarios As New DataSet

        ' The dictionary rows are copied because a DataTable that already belongs to another
        ' DataSet cannot be added to this one. All edits below share this one table.
        loDicionarios.Tables.Add(
            Configuracoes.maxDIC.dicRetValores(
                "CHQ",
                {"2"},
                "CFINOMDIC",
                Nothing
            ).Copy
        )

        With edNCLCHQ
            .mxDicionario = loDicionarios
            .mxCharCase = CharacterCasing.Upper
            ' In restaurant mode the client name becomes optional and its label changes to
            ' "CLIENTE"; otherwise it is required.
            If Configuracoes.maxSTD.lRestaurante Then
                edNCLCHQ.mxCampoObrigatorio = False
                lbNCLCHQ.mxText = "CLIENTE"
            Else
                .mxCampoObrigatorio = True
            End If
            ' mxFormataCampo is called after the other properties, so it formats with the final
            ' dictionary, case and required settings.
            .mxFormataCampo()
        End With

        With edCPFCHQ
            .mxDicionario = loDicionarios
            .mxTipoValidacao = 0
            .mxCampoObrigatorio = True
            .mxFormataCampo()
        End With

        With edREGCHQ
            .mxDicionario = loDicionarios
            .mxCampoObrigatorio = False
            .mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttNumeric
            .mxFormataCampo()
        End With

        With edNOMCHQ
            .mxDicionario = loDicionarios
            .mxCharCase = CharacterCasing.Upper
            .mxCampoObrigatorio = True
            .mxFormataCampo()
        End With

        With edENDCHQ
            .mxDicionario = loDicionarios
            .mxCharCase = CharacterCasing.Upper
            .mxWatermarkText = "Rua"
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With

        With edNENCHQ
            .mxDicionario = loDicionarios
            .mxWatermarkText = "Nº"
            .mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttNumeric
            .mxFormataCampo()
        End With

        With edBAICHQ
            .mxDicionario = loDicionarios
            .mxCharCase = CharacterCasing.Upper
            .mxWatermarkText = "Bairro"
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With

        With edCIDCHQ
            .mxDicionario = loDicionarios
            .mxCharCase = CharacterCasing.Upper
            .mxWatermarkText = "Cidade"
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With

        With edESTCHQ
            .mxDicionario = loDicionarios
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With

        ' The CEP edit is given the street, district, city and state edits as its address targets.
        With edCEPCHQ
            .mxDicionario = loDicionarios
            .mxWatermarkText = "Cep"
            .mxCampoObrigatorio = False
            .mxEndereco = edENDCHQ
            .mxBairro = edBAICHQ
            .mxCidade = edCIDCHQ
            .mxEstado = edESTCHQ
            .mxFormataCampo()
        End With

        ' The two phone fields and the observation field are never passed through mxFormataCampo;
        ' the observation field is capped at 80 characters and uses no dictionary.
        With edTELCHQ
            .mxDicionario = loDicionarios
            .mxCampoObrigatorio = False
        End With

        With edTE2CHQ
            .mxDicionario = loDicionarios
            .mxCampoObrigatorio = False
        End With

        With edOBSCHQ
            .mxMaxLen = 80
            .mxCampoObrigatorio = False
            .mxCharCase = CharacterCasing.Upper
        End With

        With edAGECHQ
            .mxDicionario = loDicionarios
            .mxCampoObrigatorio = False
            .mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttNumeric
            .mxFormataCampo()
        End With

        With edDAGCHQ
            .mxDicionario = loDicionarios
            .mxCampoObrigatorio = False
            .mxCharCase = CharacterCasing.Upper
            .mxFormataCampo()
        End With

        With edCONCHQ
            .mxDicionario = loDicionarios
            .mxTipoTexto = RenbeRel.mxEditTextBox.TipoTexto.ttNumeric
            .mxCampoObrigatorio = False
            .mxFormataCampo()
            ' mxMaxLen is assigned after mxFormataCampo, so 10 is the last value written, whatever
            ' formatting set before.
            .mxMaxLen = 10
        End With

        With edVCOCHQ
            .mxDicionario = loDicionarios
            .mxCampoObrigatorio = False
            .mxCharCase = CharacterCasing.Upper
            .mxFormataCampo()
        End With

        With edNCHCHQ
            .mxDicionario = loDicionarios
            .mxCampoObrigatorio = True
            .mxFormataCampo()
        End With

        With edVALCHQ
            .mxDicionario = loDicionarios
            .mxCampoObrigatorio = True
            .mxFormataCampo()
        End With

        With edDTECHQ
            .mxDicionario = loDicionarios
            .mxCampoObrigatorio = True
            .mxValidaDiaUtil = eTipoDia.Anterior
            .mxFormataCampo()
        End With

        With edDTPCHQ
            .mxDicionario = loDicionarios
            .mxCampoObrigatorio = True
            .mxValidaDiaUtil = eTipoDia.Anterior
            .mxFormataCampo()
        End With

        edBANCHQ.mxFormataCampo()
    End Sub

    ''' <summary>
    ''' Loads pclCurrentRow and the edits in order: temp data, installment defaults, then, only when
    ''' editing, a previous cheque or client data, field locking and focus. Every value written to
    ''' the row before the end is shown through data binding or the two direct assignments near the
    ''' end.
    ''' </summary>
    Private Sub pclChqIniVariaveis()
        Dim dtRegAnterior As DataRow = Nothing
        Dim odtCliSelect As DataRow = Nothing
        Dim oInpRet As maxInput.Retorno
        Dim lBuscaParcel As Boolean = False
        Dim cCPF = CPFPCL

        ' The installment's own payment, days, due date and value fields are locked while cheque
        ' data is edited.
        Call {edFPGPCL,
              edDIATMP,
              edDTVPCL,
              edVALPCL}.AsEnumerable.setReadOnly(True)

        If cTip = "DUP" Then
            edNCLCHQ.mxReadOnly = True
        End If

        ' Temp data overwrites the row, and its CFICPLCHQ becomes the observation. A non-empty
        ' cheque number marks the row as already filled, which skips all defaulting below. The
        ' "NAO DEF." placeholder is stripped from that number.
        If mxDadosTemp.ContemDados Then
            mxDadosTemp.Repl_Field(pclCurrentRow, Nothing)
            pclCurrentRow.Item("CFIOBSPCL") = mxDadosTemp.Item("CFICPLCHQ")

            lBuscaParcel = Not maxValid.Empty(pclCurrentRow.Item("CFINCHCHQ"))
            pclCurrentRow.Item("CFINCHCHQ") = pclCurrentRow.Item("CFINCHCHQ").ToString.Replace("NAO DEF.", "")
        End If

        ' Defaults for a fresh cheque: client name from the installment, deposit date equal to the
        ' due date and cheque value equal to the installment value.
        If Not lBuscaParcel Then
            pclCurrentRow.Item("CFINCLCHQ") = NCLPCL
            pclCurrentRow.Item("CFIDTPCHQ") = pclCurrentRow.Item("CFIDTVPCL")
            pclCurrentRow.Item("CFIVALCHQ") = pclCurrentRow.Item("CFIVALPCL")
        End If

        ' VALANT keeps the value before editing, so confirm can swap it out of VALGER instead of
        ' adding twice.
        VALANT = pclCurrentRow.Item("CFIVALCHQ")
        edOBSCHQ.mxText = pclCurrentRow.Item("CFIOBSPCL")

        ' Inclusion events skip all defaulting, locking and the value-field rule below.
        If Not {dbEvent.dbIncluir, dbEvent.dbInclusao}.Contains(mxEvent) Then
            If Not lBuscaParcel Then
                ' The previous cheque is sought only for a duplicated code, or for a duplicate
                ' whose bank is still blank. It must have the same trimmed client name and a
                ' non-empty bank, and its deposit date and value are left out.
                If mxEvent = dbEvent.dbCodigoDuplicado OrElse (mxEvent = dbEvent.dbDuplicar AndAlso maxValid.Empty(edBANCHQ.mxText)) Then
                    dtRegAnterior = pclRetRegistroAnterior(New sFpg_Pcl_Cond With {
                        .Modulo = "CHQ",
                        .FPG_PCL = {"2"},
                        .NotEmpty = "CFIBANCHQ",
                        .Excecao = {"CFIDTPCHQ", "CFIVALCHQ"},
                        .Condicao = Function(rPcl As DataRow) (rPcl.mxFieldValue("CFINCLCHQ")).ToString.TrimEnd = NCLPCL.TrimEnd
                    })
                End If

                If dtRegAnterior.ContemDados Then
                    pclCurrentRow.Item("CFIDTECHQ") = maxConv.GetNoEmpty(dtRegAnterior.Item("CFIDTECHQ"), DTEPCL)
                    ' The new cheque number is derived from the previous one by NewCod_Doc, and an
                    ' empty previous issue date falls back to the installment's DTEPCL.
                    pclCurrentRow.Item("CFINCHCHQ") = maxLib.maxFinanceiro.maxFinanceiro.NewCod_Doc(dtRegAnterior.Item("CFINCHCHQ"))
                ElseIf (mxEvent = dbEvent.dbCodigoDuplicado) OrElse (mxEvent = dbEvent.dbDuplicar AndAlso maxValid.Empty(edNOMCHQ.mxText)) Then
                    ' For non-consumer clients, one MXCLICFI row is read by trimmed upper-case
                    ' trade name. The CASE columns pick the company field when CFIPESCLI is 'J'
                    ' and the person field otherwise, under one alias, so the copy below works for
                    ' both.
                    If Not isConsumidor(CCLPCL) Then
                        Using oSql As New Componentes.maxSql
                            With oSql
                                .From = "MXCLICFI"
                                .Limit = 1

                                .AddFields(String.Format("(CASE WHEN CFIPESCLI='{0}' THEN CFICGCCLI ELSE CFICPFCLF END)", "J"), "CFICGCCLI", Nothing)
                                .AddFields(String.Format("(CASE WHEN CFIPESCLI='{0}' THEN CFIINECLI ELSE CFINRGCLF END)", "J"), "CFIINECLI", Nothing)
                                .AddFields("CFICODCLI", "", Nothing)
                                .AddFields("CFINOMCLI", "", Nothing)
                                .AddFields("CFIEN1CLI", "", Nothing)
                                .AddFields("CFINE1CLI", "", Nothing)
                                .AddFields("CFIBA1CLI", "", Nothing)
                                .AddFields("CFICI1CLI", "", Nothing)
                                .AddFields("CFIUF1CLI", "", Nothing)
                                .AddFields("CFICE1CLI", "", Nothing)
                                .AddFields("CFIFO1CLI", "", Nothing)

                                .AddFields(String.Format("(CASE WHEN CFIPESCLI='{0}' THEN CFIFO2CLI ELSE CFICELCLI END)", "J"), "CFIFO2CLI", Nothing)
                                .AddFields("CFIBANCLI", "", Nothing)
                                .AddFields("CFIAGECLI", "", Nothing)
                                .AddFields("CFIDAGCLI", "", Nothing)
                                .AddFields("CFICONCLI", "", Nothing)
                                .AddFields("CFIVCOCLI", "", Nothing)

                                .AddWhere("RTRIM(UPPER(CFIFANCLI))", {FCLPCL.ToUpper.TrimEnd}, maxSql.eTipo.Igual, Nothing)
                                maxNet.ExecuteSQL(eConnection.dbLoja, .Result(False), odtCliSelect, Nothing)
                            End With
                        End Using

                        If odtCliSelect.ContemDados Then
                            pclCurrentRow.Item("CFICPFCHQ") = odtCliSelect.Item("CFICGCCLI")
                            pclCurrentRow.Item("CFIREGCHQ") = odtCliSelect.Item("CFIINECLI")
                            pclCurrentRow.Item("CFINOMCHQ") = odtCliSelect.Item("CFINOMCLI")
                            pclCurrentRow.Item("CFIENDCHQ") = odtCliSelect.Item("CFIEN1CLI")
                            pclCurrentRow.Item("CFINENCHQ") = odtCliSelect.Item("CFINE1CLI")
                            pclCurrentRow.Item("CFIBAICHQ") = odtCliSelect.Item("CFIBA1CLI")
                            pclCurrentRow.Item("CFICIDCHQ") = odtCliSelect.Item("CFICI1CLI")
                            pclCurrentRow.Item("CFIESTCHQ") = odtCliSelect.Item("CFIUF1CLI")
                            pclCurrentRow.Item("CFICEPCHQ") = odtCliSelect.Item("CFICE1CLI")
                            pclCurrentRow.Item("CFITELCHQ") = odtCliSelect.Item("CFIFO1CLI")
                            pclCurrentRow.Item("CFITE2CHQ") = odtCliSelect.Item("CFIFO2CLI")

                            ' The stored bank goes through getNumeroBanco; all other fields are
                            ' copied as read.
                            pclCurrentRow.Item("CFIBANCHQ") = getNumeroBanco(odtCliSelect("CFIBANCLI"))
                            pclCurrentRow.Item("CFIAGECHQ") = odtCliSelect.Item("CFIAGECLI")
                            pclCurrentRow.Item("CFIDAGCHQ") = odtCliSelect.Item("CFIDAGCLI")
                            pclCurrentRow.Item("CFICONCHQ") = odtCliSelect.Item("CFICONCLI")
                            pclCurrentRow.Item("CFIVCOCHQ") = odtCliSelect.Item("CFIVCOCLI")
                        End If
                    Else
                        ' An empty CPF builds an invalid result, so the lookup is skipped and the
                        ' order fallback is tried.
                        If maxValid.Empty(cCPF) Then
                            oInpRet = New maxInput.Retorno With {.mxValido = False}
                        Else
                            oInpRet = CliAchaCnp(cCPF, "CLE", Nothing, Nothing)
                        End If

                        If oInpRet.mxValido Then
                            pclCurrentRow.Item("CFICPFCHQ") = oInpRet.mxRow.Item("CFICPFCLE")
                            pclCurrentRow.Item("CFIREGCHQ") = oInpRet.mxRow.Item("CFINRGCLE")
                            pclCurrentRow.Item("CFINOMCHQ") = oInpRet.mxRow.Item("CFINOMCLE")
                            pclCurrentRow.Item("CFIENDCHQ") = oInpRet.mxRow.Item("CFIENDCLE")
                            pclCurrentRow.Item("CFINENCHQ") = oInpRet.mxRow.Item("CFINENCLE")
                            pclCurrentRow.Item("CFIBAICHQ") = oInpRet.mxRow.Item("CFIBAICLE")
                            pclCurrentRow.Item("CFICIDCHQ") = oInpRet.mxRow.Item("CFICIDCLE")
                            pclCurrentRow.Item("CFIESTCHQ") = oInpRet.mxRow.Item("CFIESTCLE")
                            pclCurrentRow.Item("CFICEPCHQ") = oInpRet.mxRow.Item("CFICEPCLE")
                            pclCurrentRow.Item("CFITELCHQ") = oInpRet.mxRow.Item("CFITELCLE")
                            pclCurrentRow.Item("CFITE2CHQ") = oInpRet.mxRow.Item("CFICELCLE")
                            pclCurrentRow.Item("CFICONCHQ") = oInpRet.mxRow.Item("CFICONCLE")
                            pclCurrentRow.Item("CFIVCOCHQ") = oInpRet.mxRow.Item("CFIVCOCLE")

                            pclCurrentRow.Item("CFIBANCHQ") = getNumeroBanco(oInpRet.mxRow("CFIBANCLE"))
                            pclCurrentRow.Item("CFIAGECHQ") = oInpRet.mxRow.Item("CFIAGECLE")
                            pclCurrentRow.Item("CFIDAGCHQ") = oInpRet.mxRow.Item("CFIDAGCLE")
                        Else
                            ' Achar dados...
                            If cTip = "PED" Then
                                If mxConn.ExecuteSQL(String.Format(
                                    "SELECT CFICLIPED,CFICPFPED,CFINRGPED,CFIENDPED,CFINENPED,CFIBAIPED,CFICIDPED,CFIESTPED,CFICEPPED,CFINCLPED,CFIFONPED" +
                                    " FROM MXPEDCFI" +
                                    " WHERE CFICODPED={0} AND CFINLJPED={1}" +
                                    " LIMIT 1",
                                    DOCPCL, NLJPCL), oInpRet.mxRow) Then
                                    pclCurrentRow.Item("CFICPFCHQ") = oInpRet.mxRow.Item("CFICPFPED")
                                    pclCurrentRow.Item("CFIREGCHQ") = oInpRet.mxRow.Item("CFINRGPED")
                                    pclCurrentRow.Item("CFINOMCHQ") = oInpRet.mxRow.Item("CFINCLPED")
                                    pclCurrentRow.Item("CFIENDCHQ") = oInpRet.mxRow.Item("CFIENDPED")
                                    pclCurrentRow.Item("CFINENCHQ") = oInpRet.mxRow.Item("CFINENPED")
                                    pclCurrentRow.Item("CFIBAICHQ") = oInpRet.mxRow.Item("CFIBAIPED")
                                    pclCurrentRow.Item("CFICIDCHQ") = oInpRet.mxRow.Item("CFICIDPED")
                                    pclCurrentRow.Item("CFIESTCHQ") = oInpRet.mxRow.Item("CFIESTPED")
                                    pclCurrentRow.Item("CFICEPCHQ") = oInpRet.mxRow.Item("CFICEPPED")
                                    pclCurrentRow.Item("CFITELCHQ") = oInpRet.mxRow.Item("CFIFONPED")
                                    pclCurrentRow.Item("CFITE2CHQ") = Space(18)

                                    pclCurrentRow.Item("CFIBANCHQ") = Space(15)
                                    pclCurrentRow.Item("CFICONCHQ") = Space(12)
                                    pclCurrentRow.Item("CFIAGECHQ") = Space(8)
                                    pclCurrentRow.Item("CFIDAGCHQ") = Space(2)
                                    pclCurrentRow.Item("CFIVCOCHQ") = Space(2)
                                End If
                            End If
                        End If
                    End If

                    ' Whichever source filled the client data, the cheque number is blanked to 8
                    ' spaces and the issue date is reset to the installment's issue date.
                    pclCurrentRow.Item("CFINCHCHQ") = Space(8)
                    pclCurrentRow.Item("CFIDTECHQ") = DTEPCL
                    edDTECHQ.mxValue = DTEPCL
                End If
            End If

            'Bloqueando
            If mxEditsReadOnly IsNot Nothing Then
                ' Each listed edit is locked when the last six characters of its name, e.g.
                ' "NOMCHQ" from edNOMCHQ, appear in mxEditsReadOnly. Array Contains compares with
                ' case, unlike the = tests in this file.
                For Each oControle As Control In {edNCLCHQ,
                                                  edCPFCHQ, edREGCHQ, edNOMCHQ, edENDCHQ, edNENCHQ, edBAICHQ, edCIDCHQ, edESTCHQ, edCEPCHQ, edTELCHQ, edTE2CHQ,
                                                  edBANCHQ, edAGECHQ, edDAGCHQ, edCONCHQ, edVCOCHQ, edNCHCHQ, edDTECHQ, edDTPCHQ,
                                                  edVALCHQ, edOBSCHQ}
                    ' The type test is exact, so subclasses of mxEditTextBox keep their own
                    ' AutoValidate.
                    If oControle.GetType Is GetType(mxEditTextBox) Then
                        CType(oControle, mxEditTextBox).AutoValidate = AutoValidate.EnableAllowFocusChange
                    End If
                    CType(oControle, ImxEdit).mxReadOnly = mxEditsReadOnly.Contains(Strings.Right(oControle.Name, 6))
                Next
                ' The loop may have unlocked the client name, so the "DUP" lock is applied again.
                If cTip = "DUP" Then edNCLCHQ.mxReadOnly = True
            End If

            'Adicionado pra não iniciar control como ReadOnly quando não há digitação (ex: Real dinamico)
            If Not edVALCHQ.mxReadOnly Then
                edVALCHQ.mxReadOnly = Not lDigVal
                edVALCHQ.TabStop = lDigVal
            End If
        End If

        ' CPF and street are pushed into their edits directly after all row changes.
        edCPFCHQ.mxText = pclCurrentRow.Item("CFICPFCHQ")
        edENDCHQ.mxText = pclCurrentRow.Item("CFIENDCHQ")

        ' First use here builds the helper and hands it this form's edits.
        mxChequesRecebidos.IniVars()

        If Not Enabled Then Enabled = True

        ' Inclusion focuses a button; otherwise focus goes to CPF when a previous cheque was found
        ' or the client name is locked, else to the client name.
        If mxEvent = dbEvent.dbIncluir Then
            btnCancela.Focus()
        ElseIf mxEvent = dbEvent.dbInclusao Then
            btnConfirma.Focus()
        Else
            If dtRegAnterior.ContemDados Then
                edCPFCHQ.Focus()
            Else
                If edNCLCHQ.mxReadOnly Then
                    edCPFCHQ.Focus()
                Else
                    edNCLCHQ.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates through validaParcela. On success it writes the cheque back as the installment's
    ''' value, due date, observation and type, then closes with OK; on failure it shows the message
    ''' and stays open.
    ''' </summary>
    Private Sub pclChqConfirma()
        Dim obj As maxInput.Retorno

        ' Focus is moved to the CEP field first, so the field being edited is left before
        ' validation runs.
        edCEPCHQ.Focus()

        ' The helper's consistency flag is raised only around validaParcela.
        mxChequesRecebidos.lFormConsistindo = True

        obj = validaParcela()

        mxChequesRecebidos.lFormConsistindo = False

        If obj.mxValido Then
            ' The old value is removed before the new one is added. For example, VALGER 500 with
            ' VALANT 200 and a new value of 250 becomes 550.
            VALGER -= VALANT
            VALGER += CDbl(edVALCHQ.mxValue)

            pclCurrentRow.Item("CFITIPPCL") = cTip
            pclCurrentRow.Item("CFIFPGPCL") = "2"
            pclCurrentRow.Item("CFIVALPCL") = edVALCHQ.mxValue
            pclCurrentRow.Item("CFIDTVPCL") = edDTPCHQ(False)
            pclCurrentRow.Item("CFIOBSPCL") = edOBSCHQ.mxText

            ' Days from issue to due date, with time of day dropped by .Date; a due date 30 days
            ' after issue gives 30.
            edDIATMP.mxValue = DateTime.Parse(pclCurrentRow.Item("CFIDTVPCL")).Date.Subtract(
                DateTime.Parse(pclCurrentRow.Item("CFIDTEPCL")).Date
            ).Days

            mxDialogResult = DialogResult.OK
            Hide()
        Else
            oMsg.ShowMessage(maxInput.MSG.ErroCadastro(obj.mxMensagem))
        End If
    End Sub

    ''' <summary>
    ''' Backing field for mxChequesRecebidos; it stays Nothing until the property is first read.
    ''' </summary>
    Private oCheques As csFinChequesRecebidos.maxChequesRecebidos

    ''' <summary>
    ''' Builds the helper once, on first read. It shares the form's own edit boxes, so its reads and
    ''' writes act on what the user sees. Its ARQTEMP is a copy, or Nothing when this form has none.
    ''' edCCLCHQ is a new box that is not on this form.
    ''' </summary>
    Private ReadOnly Property mxChequesRecebidos As csFinChequesRecebidos.maxChequesRecebidos
        Get
            If oCheques Is Nothing Then
                oCheques = New csFinChequesRecebidos.maxChequesRecebidos

                With oCheques
                    .mxParent = Me

                    .ARQTEMP = ARQTEMP?.Copy

                    .edCCLCHQ = New mxEditTextBox

                    .edCPFCHQ = edCPFCHQ

                    .edNCLCHQ = edNCLCHQ
                    .edNOMCHQ = edNOMCHQ
                    .edENDCHQ = edENDCHQ
                    .edNENCHQ = edNENCHQ

                    .edBAICHQ = edBAICHQ
                    .edCIDCHQ = edCIDCHQ
                    .edESTCHQ = edESTCHQ

                    .edTELCHQ = edTELCHQ
                    .edTE2CHQ = edTE2CHQ
                    .edCEPCHQ = edCEPCHQ

                    .edREGCHQ = edREGCHQ

                    .edBANCHQ = edBANCHQ
                    .edAGECHQ = edAGECHQ
                    .edDAGCHQ = edDAGCHQ

                    .edCONCHQ = edCONCHQ
                    .edVCOCHQ = edVCOCHQ
                    .edNCHCHQ = edNCHCHQ

                End With
            End If

            Return oCheques
        End Get
    End Property

    ''' <summary>
    ''' List of six-character field suffixes to lock, read in pclChqIniVariaveis.
    ''' </summary>
    Public Property mxEditsReadOnly() As String()
    ''' <summary>
    ''' Row whose fields are copied into pclCurrentRow when it has data, before any defaulting.
    ''' </summary>
    Public Property mxDadosTemp() As DataRow

End Class
