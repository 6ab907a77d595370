' Runs the cheque dialog for one installment. The constructor registers pclChqDefinicoes and
' pclChqIniVariaveis as the form's definition and initialization delegates. The first configures
' the cheque editors from the CHQ dictionary, and the second fills pclCurrentRow with defaults.
' Those defaults come from data passed in mxDadosTemp, from the previous cheque of the same
' client, from the client or consumer register, or from the order. The lazily built
' mxChequesRecebidos helper shares the form's editors and is initialized after the row is filled.
' Confirming validates the installment, writes the cheque value and deposit date back to the row,
' adjusts the VALGER total and hides the form with OK.
Option Compare Text

Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Extensoes
Imports maxLib.maxCadastros
Imports Cle = maxLib.maxCadastros.maxClientesConstantes
Imports Doc = maxLib.maxFinanceiro.maxFinanceiro

''' <summary>Classe para lançar os dados dos cheques.</summary>
<System.ComponentModel.ToolboxItem(False)>
Public Class csComParcelaCheque
    Inherits csComParcela

#Region " M E M B E R S "
    ''' <summary>
    ''' Built on first access and kept in oCheques, so every later call reuses the same helper wired
    ''' to this form's editors. The client code editor it receives is a fresh mxEditTextBox instead
    ''' of an editor of this form.
    ''' </summary>
    Private ReadOnly Property mxChequesRecebidos As csFinChequesRecebidos.maxChequesRecebidos
        Get
            If oCheques Is Nothing Then
                oCheques = New csFinChequesRecebidos.maxChequesRecebidos
                With oCheques
                    .mxParent = Me
                    .edCCLCHQ = New mxEditTextBox()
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
    Private oCheques As csFinChequesRecebidos.maxChequesRecebidos
#End Region

#Region " P R O P E R T I E S "
    ''' <summary>
    ''' Six-character name suffixes of the editors to lock in pclChqIniVariaveis, such as "VALCHQ".
    ''' The constructor sets it to an empty array, and a Nothing value skips the locking loop
    ''' entirely.
    ''' </summary>
    Public Property mxEditsReadOnly As String()
    ''' <summary>Define um datarow para atribuir valores aos campos do exercicio no momento da edição do cheque, para que possa ser definida a ordem das parcelas.</summary>
    Public Property mxDadosTemp As DataRow
#End Region

#Region " C O N S T R U T O R "
    ''' <summary>
    ''' Registers the definition and initialization routines as delegates of the base form. It
    ''' starts with an empty read-only list, so every listed editor is editable unless a caller
    ''' fills mxEditsReadOnly.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Me.mxUsaShowDlg = True
        Me.mxProcessaKey = False
        Me.mxEditsReadOnly = New String() {}
        Me.mxFormDefinicoes = AddressOf pclChqDefinicoes
        Me.mxInicializarVariaveis = AddressOf pclChqIniVariaveis

        csMainControlPadrao.DefPadraoComponents(epDadosChq, csMainControls.ePadraoComponentes.Normal)
    End Sub
    Private Sub csComParcelaCheque_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        ' Outside design mode and only while visible, each panel is collapsed and expanded again,
        ' so all of them end expanded whatever state they had before.
        If Not isDesignMode(Me.DesignMode) AndAlso Me.Visible Then
            Dim epList = {epDadosChq, epAgeDv, epContaDv, epBANCHQ, epNCHCHQ, epDTECHQ, epDTPCHQ, epVALCHQ}
            For Each epExp In epList
                epExp.Expanded = False
                epExp.Expanded = True
            Next
        End If
    End Sub

    Protected Overloads Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean

        Dim nkey As Keys = m.WParam
        Dim objeto = Me.ActiveControl

        ' &H101 is the Windows key-up message, so Enter and Escape act when the key is released.
        ' Enter moves focus forward through tab stops, wrapping at the end, and Escape clicks the
        ' cancel button.
        If m.Msg = &H101 Then
            Select Case nkey
                Case Keys.Enter
                    Me.SelectNextControl(objeto, True, True, True, True)
                Case Keys.Escape
                    btnCancelDlg.PerformClick()
            End Select
        End If

        ' Returning False does not mark the key as handled, so the focused control still receives
        ' it.
        Return False

    End Function

#End Region

#Region " R O T I N A S "
    Protected Overloads Overrides Sub ButtonClick(sender As Object, e As EventArgs)
        mxExecButton(sender, Sub()
                                 ' Button names are compared case-insensitively. Only the confirm
                                 ' button runs pclChqConfirma; any other button routed here
                                 ' cancels and hides the dialog.
                                 If CType(sender, Control).Name.ToUpper.Equals(btnConfirma.Name.ToUpper) Then
                                     pclChqConfirma()
                                 Else
                                     mxDialogResult = DialogResult.Cancel
                                     Me.Hide()
                                 End If
                             End Sub, True, False)
    End Sub

    Private Sub btLerCMC7_Click(sender As Object, e As EventArgs) Handles btLerCMC7.Click
        mxExecButton(sender, Sub()
                                 Using frm As New csFinChequesRecebidosCMC7
                                     ShowDlg(Me, frm, "CMC7", True, Nothing, False, True, Nothing, Nothing, True)
                                     ' The fields are copied only when the CMC7 dialog closes with
                                     ' OK. Cancelling leaves the bank, agency, account and cheque
                                     ' number editors unchanged.
                                     If frm.mxDialogResult = DialogResult.OK Then
                                         With frm.mxCMC7
                                             edBANCHQ.mxText = .Banco
                                             edAGECHQ.mxText = .Agencia
                                             edCONCHQ.mxText = .Conta
                                             edNCHCHQ.mxText = .Cheque
                                             edDAGCHQ.mxText = .DigitoAgencia
                                             edVCOCHQ.mxText = .DigitoConta
                                         End With
                                     End If
                                 End Using
                             End Sub, True, False)
    End Sub

    Private Sub edDTPCHQ_mxValidate(sender As Object, e As EventArgs) Handles edDTPCHQ.mxValidate
        ' The error is cleared first so a corrected date drops the earlier message. An empty
        ' deposit date is reported as required before any comparison with the issue date.
        edDTPCHQ.SetErro("")
        If Empty(edDTPCHQ(False)) Then
            edDTPCHQ.SetErro("Campo obrigatório.")
        ElseIf Menor(edDTPCHQ(False), edDTECHQ(False)) Then
            edDTPCHQ.SetErro("Data para depósito não pode ser inferior que a data de emissão.")
        End If
    End Sub
    Private Sub edCEPCHQ_mxValidate(sender As Object, e As EventArgs) Handles edCEPCHQ.mxValidate
        ' Outside the consistency pass, the END key is sent to the street editor, which is linked
        ' to the postal code editor through mxEndereco.
        If Not lConsistindo Then
            mxSendKeys("{END}", edENDCHQ, True)
        End If
    End Sub

    Private Sub pclChqDefinicoes()
        Dim dsCfg As New DataSet
        ' Loads the CHQ dictionary for payment form "2". The copy is a table owned by no DataSet,
        ' as Tables.Add requires, and this single dataset is shared by the editors below.
        Dim objDc = maxDIC.dicRetValores("CHQ", {"2"}, "CFINOMDIC", Nothing)

        dsCfg.Tables.Add(objDc.Copy)

        With Me.edNCLCHQ
            .mxDicionario = dsCfg
            .mxCharCase = CharacterCasing.Upper

            ' In restaurant mode the client name is optional and its label reads CLIENTE;
            ' otherwise the client name is required.
            If maxSTD.lRestaurante Then
                edNCLCHQ.mxCampoObrigatorio = False
                lbNCLCHQ.mxText = "CLIENTE"
            Else
                .mxCampoObrigatorio = True
            End If

            .mxFormataCampo()
        End With

        With Me.edCPFCHQ
            .mxDicionario = dsCfg
            .mxTipoValidacao = maxDig.eTipoDocumento.MsCPF
            .mxCampoObrigatorio = True
            .mxFormataCampo()
        End With

        With Me.edREGCHQ
            .mxDicionario = dsCfg
            .mxCampoObrigatorio = False
            .mxTipoTexto = mxEditTextBox.TipoTexto.ttNumeric
            .mxFormataCampo()
        End With

        With Me.edNOMCHQ
            .mxDicionario = dsCfg
            .mxCharCase = CharacterCasing.Upper
            .mxCampoObrigatorio = True
            .mxFormataCampo()
        End With

        With Me.edENDCHQ
            .mxDicionario = dsCfg
            .mxCharCase = CharacterCasing.Upper
            .mxWatermarkText = "Logradouro"
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With

        With Me.edNENCHQ
            .mxDicionario = dsCfg
            .mxWatermarkText = "Nº"
            .mxTipoTexto = mxEditTextBox.TipoTexto.ttNumeric
            .mxFormataCampo()
        End With

        With Me.edBAICHQ
            .mxDicionario = dsCfg
            .mxCharCase = CharacterCasing.Upper
            .mxWatermarkText = "Bairro"
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With

        With Me.edCIDCHQ
            .mxDicionario = dsCfg
            .mxCharCase = CharacterCasing.Upper
            .mxWatermarkText = "Cidade"
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With

        With Me.edESTCHQ
            .mxDicionario = dsCfg
            .mxCampoObrigatorio = False
            .mxFormataCampo()
        End With

        ' Linking the street, district, city and state editors lets the postal code editor work
        ' with them as one address.
        With Me.edCEPCHQ
            .mxDicionario = dsCfg
            .mxWatermarkText = "Cep"
            .mxCampoObrigatorio = False
            .mxEndereco = edENDCHQ
            .mxBairro = edBAICHQ
            .mxCidade = edCIDCHQ
            .mxEstado = edESTCHQ
            .mxFormataCampo()
        End With

        With Me.edTELCHQ
            .mxDicionario = dsCfg
            .mxCampoObrigatorio = False
        End With

        With Me.edTE2CHQ
            .mxDicionario = dsCfg
            .mxCampoObrigatorio = False
        End With

        ' The observation editor gets no dictionary and no formatting call; its 80-character limit
        ' and upper case are set directly.
        With Me.edOBSCHQ
            .mxMaxLen = 80
            .mxCampoObrigatorio = False
            .mxCharCase = CharacterCasing.Upper
        End With

        With Me.edAGECHQ
            .mxDicionario = dsCfg
            .mxCampoObrigatorio = False
            .mxTipoTexto = mxEditTextBox.TipoTexto.ttNumeric
            .mxFormataCampo()
        End With

        With Me.edDAGCHQ
            .mxDicionario = dsCfg
            .mxCampoObrigatorio = False
            .mxCharCase = CharacterCasing.Upper
            .mxFormataCampo()
        End With

        With Me.edCONCHQ
            .mxDicionario = dsCfg
            .mxTipoTexto = mxEditTextBox.TipoTexto.ttNumeric
            .mxCampoObrigatorio = False
            .mxFormataCampo()
            ' Assigned after mxFormataCampo, so 10 is the last limit given to the account editor.
            .mxMaxLen = 10
        End With

        With Me.edVCOCHQ
            .mxDicionario = dsCfg
            .mxCampoObrigatorio = False
            .mxCharCase = CharacterCasing.Upper
            .mxFormataCampo()
        End With

        With Me.edNCHCHQ
            .mxDicionario = dsCfg
            .mxCampoObrigatorio = True
            .mxFormataCampo()
        End With

        With Me.edVALCHQ
            .mxDicionario = dsCfg
            .mxCampoObrigatorio = True
            .mxFormataCampo()
        End With

        With Me.edDTECHQ
            .mxDicionario = dsCfg
            .mxCampoObrigatorio = True
            .mxValidaDiaUtil = maxData.eTipoDia.DiaUtilAnterior
            .mxFormataCampo()
        End With

        With Me.edDTPCHQ
            .mxDicionario = dsCfg
            .mxCampoObrigatorio = True
            .mxValidaDiaUtil = maxData.eTipoDia.DiaUtilAnterior
            .mxFormataCampo()
        End With

        With Me.edBANCHQ
            .mxFormataCampo()
        End With

    End Sub

    ''' <summary>
    ''' Fills pclCurrentRow with the cheque defaults and decides which editors are locked and where
    ''' focus starts. For F2 and DELETE events only the first block runs; the previous-cheque and
    ''' register lookups, the read-only list and the value lock are skipped.
    ''' </summary>
    Private Sub pclChqIniVariaveis()
        Dim rPclAnt As DataRow = Nothing
        Dim retCfiNCliCle As DataRow = Nothing
        Dim lPrenchido As Boolean = False
        ' CPFPCL is captured before any field is written; it feeds the consumer lookup below.
        Dim cCPFCLE As String = Me.CPFPCL

        ' The installment's payment form, days, due date and value editors are always read-only
        ' here, because pclChqConfirma writes the cheque's value and deposit date into those
        ' installment fields.
        setReadOnly(New Object() {edFPGPCL, edDIATMP, edDTVPCL, edVALPCL}.AsEnumerable, True)

        If cTip = "DUP" Then edNCLCHQ.mxReadOnly = True

        With pclCurrentRow
            ' Data passed from the exercise screen overrides the row, and the observation comes
            ' from its CFICPLCHQ field.
            If ContemDados(Me.mxDadosTemp) Then
                Repl_Field(Me.mxDadosTemp, pclCurrentRow, Nothing)
                .Item("CFIOBSPCL") = Me.mxDadosTemp("CFICPLCHQ")
                '-- Verificar se já foi informado um cheque diferente para a parcela na tela de Exercicios
                lPrenchido = Not Empty(.Item("CFINCHCHQ"))
                ' lPrenchido is taken before the placeholder is removed, so a cheque number of
                ' "NAO DEF." still counts as filled and ends as an empty string. A filled number
                ' blocks all the defaults below.
                .Item("CFINCHCHQ") = .Item("CFINCHCHQ").ToString.Replace("NAO DEF.", "")
            End If
            ' Without a number from the exercise screen, the cheque takes the installment's client
            ' name, its due date as deposit date, and its value.
            If Not lPrenchido Then
                .Item("CFINCLCHQ") = NCLPCL
                .Item("CFIDTPCHQ") = .Item("CFIDTVPCL")
                .Item("CFIVALCHQ") = .Item("CFIVALPCL")
            End If
            ' VALANT keeps the value before editing, so pclChqConfirma can swap it out of VALGER
            ' for the new value.
            VALANT = .Item("CFIVALCHQ")
            edOBSCHQ.mxText = .Item("CFIOBSPCL")

            If {maxKeys.dbEvent.F2, maxKeys.dbEvent.DELETE}.Contains(mxEvent) Then
                'Não faz nada, pois não é um novo lançamento de parcela.

            Else
                If Not lPrenchido Then
                    ' The previous cheque is searched only on ADD, or on EDIT while the bank is
                    ' still empty.
                    If mxEvent = maxKeys.dbEvent.ADD OrElse (mxEvent = maxKeys.dbEvent.EDIT AndAlso Empty(edBANCHQ.mxText)) Then
                        ' Matches earlier payment-form "2" installments of the CHQ module that
                        ' have a bank and the same client name, ignoring trailing spaces. Deposit
                        ' date and value are listed in Excecao.
                        Dim objFpgPcl As New sFpg_Pcl_Cond With {.Modulo = "CHQ", .FPG_PCL = {"2"},
                                .NotEmpty = "CFIBANCHQ", .Excecao = {"CFIDTPCHQ", "CFIVALCHQ"},
                                .Condicao = Function(rPcl As DataRow)
                                                Return rPcl.mxFieldValue("CFINCLCHQ").ToString.TrimEnd = NCLPCL.TrimEnd
                                            End Function}

                        rPclAnt = pclRetRegistroAnterior(objFpgPcl)
                    End If
                    ' A previous cheque supplies the issue date, falling back to DTEPCL when it is
                    ' empty. Its cheque number is the base for the new number through
                    ' Doc.NewCod_Doc.
                    If ContemDados(rPclAnt) Then
                        .Item("CFIDTECHQ") = GetNoEmpty(rPclAnt("CFIDTECHQ"), DTEPCL)
                        .Item("CFINCHCHQ") = Doc.NewCod_Doc(rPclAnt("CFINCHCHQ"))
                    ElseIf mxEvent = maxKeys.dbEvent.ADD OrElse (mxEvent = maxKeys.dbEvent.EDIT AndAlso Empty(edNOMCHQ.mxText)) Then
                        ' Without a previous cheque, on ADD or on EDIT with an empty name, holder
                        ' data come from the client register for regular clients. For consumers
                        ' they come from the consumer register, and then from the order.
                        If Not Cle.isConsumidor(CCLPCL) Then
                            Using sql As New maxSql
                                sql.From = "MXCLICFI"
                                sql.Limit = 1
                                ' Each CASE returns company columns when CFIPESCLI is J and person
                                ' columns otherwise, under one alias. This lets the copy below
                                ' read the same names for both: CGC or CPF, state registration or
                                ' RG, second phone or mobile.
                                sql.AddFields(String.Format("(CASE WHEN CFIPESCLI='{0}' THEN CFICGCCLI ELSE CFICPFCLF END)", "J"), "CFICGCCLI", Nothing) '--- O Retorno das colunas abaixo será diferente, dependendo se será feita a consulta de uma Pessoa Jurídica ou Física.
                                sql.AddFields(String.Format("(CASE WHEN CFIPESCLI='{0}' THEN CFIINECLI ELSE CFINRGCLF END)", "J"), "CFIINECLI", Nothing)
                                sql.AddFields("CFICODCLI", "", Nothing)
                                sql.AddFields("CFINOMCLI", "", Nothing)
                                sql.AddFields("CFIEN1CLI", "", Nothing)
                                sql.AddFields("CFINE1CLI", "", Nothing)
                                sql.AddFields("CFIBA1CLI", "", Nothing)
                                sql.AddFields("CFICI1CLI", "", Nothing)
                                sql.AddFields("CFIUF1CLI", "", Nothing)
                                sql.AddFields("CFICE1CLI", "", Nothing)
                                sql.AddFields("CFIFO1CLI", "", Nothing)
                                sql.AddFields(String.Format("(CASE WHEN CFIPESCLI='{0}' THEN CFIFO2CLI ELSE CFICELCLI END)", "J"), "CFIFO2CLI", Nothing) '--- O Retorno destas colunas será diferente, dependendo se será feita a consulta de uma Pessoa Jurídica ou Física.
                                sql.AddFields("CFIBANCLI", "", Nothing)
                                sql.AddFields("CFIAGECLI", "", Nothing)
                                sql.AddFields("CFIDAGCLI", "", Nothing)
                                sql.AddFields("CFICONCLI", "", Nothing)
                                sql.AddFields("CFIVCOCLI", "", Nothing)
                                ' The client is found by trade name FCLPCL, upper-cased and
                                ' right-trimmed on both sides, and only the first match is taken.
                                sql.AddWhere("RTRIM(UPPER(CFIFANCLI))", {FCLPCL.ToUpper.TrimEnd}, maxSql.eTipo.CHAR, Nothing)
                                BancoDados.maxNet.ExecuteSQL(BancoDados.eConnection.Principal, sql.Result(False), retCfiNCliCle, Nothing)
                            End Using
                            If ContemDados(retCfiNCliCle) Then
                                .Item("CFICPFCHQ") = retCfiNCliCle("CFICGCCLI")
                                .Item("CFIREGCHQ") = retCfiNCliCle("CFIINECLI")
                                .Item("CFINOMCHQ") = retCfiNCliCle("CFINOMCLI")
                                .Item("CFIENDCHQ") = retCfiNCliCle("CFIEN1CLI")
                                .Item("CFINENCHQ") = retCfiNCliCle("CFINE1CLI")
                                .Item("CFIBAICHQ") = retCfiNCliCle("CFIBA1CLI")
                                .Item("CFICIDCHQ") = retCfiNCliCle("CFICI1CLI")
                                .Item("CFIESTCHQ") = retCfiNCliCle("CFIUF1CLI")
                                .Item("CFICEPCHQ") = retCfiNCliCle("CFICE1CLI")
                                .Item("CFITELCHQ") = retCfiNCliCle("CFIFO1CLI")
                                .Item("CFITE2CHQ") = retCfiNCliCle("CFIFO2CLI")
                                ' The register's bank is converted with
                                ' maxPortadores.getNumeroBanco before it fills the cheque bank.
                                .Item("CFIBANCHQ") = maxPortadores.getNumeroBanco(retCfiNCliCle("CFIBANCLI"))
                                .Item("CFIAGECHQ") = retCfiNCliCle("CFIAGECLI")
                                .Item("CFIDAGCHQ") = retCfiNCliCle("CFIDAGCLI")
                                .Item("CFICONCHQ") = retCfiNCliCle("CFICONCLI")
                                .Item("CFIVCOCHQ") = retCfiNCliCle("CFIVCOCLI")
                            End If
                        Else
                            Dim retCliCnp As maxInput.Retorno

                            ' An empty CPF skips the consumer search and leads straight to the
                            ' order fallback.
                            If Empty(cCPFCLE) Then
                                retCliCnp = New maxInput.Retorno With {.mxValido = False}
                            Else
                                retCliCnp = Cle.CliAchaCnp(cCPFCLE, "CLE")
                            End If

                            If retCliCnp.mxValido Then
                                .Item("CFICPFCHQ") = retCliCnp.mxRow("CFICPFCLE")
                                .Item("CFIREGCHQ") = retCliCnp.mxRow("CFINRGCLE")
                                .Item("CFINOMCHQ") = retCliCnp.mxRow("CFINOMCLE")
                                .Item("CFIENDCHQ") = retCliCnp.mxRow("CFIENDCLE")
                                .Item("CFINENCHQ") = retCliCnp.mxRow("CFINENCLE")
                                .Item("CFIBAICHQ") = retCliCnp.mxRow("CFIBAICLE")
                                .Item("CFICIDCHQ") = retCliCnp.mxRow("CFICIDCLE")
                                .Item("CFIESTCHQ") = retCliCnp.mxRow("CFIESTCLE")
                                .Item("CFICEPCHQ") = retCliCnp.mxRow("CFICEPCLE")
                                .Item("CFITELCHQ") = retCliCnp.mxRow("CFITELCLE")
                                .Item("CFITE2CHQ") = retCliCnp.mxRow("CFICELCLE")
                                .Item("CFICONCHQ") = retCliCnp.mxRow("CFICONCLE")
                                .Item("CFIVCOCHQ") = retCliCnp.mxRow("CFIVCOCLE")
                                .Item("CFIBANCHQ") = maxPortadores.getNumeroBanco(retCliCnp.mxRow("CFIBANCLE"))
                                .Item("CFIAGECHQ") = retCliCnp.mxRow("CFIAGECLE")
                                .Item("CFIDAGCHQ") = retCliCnp.mxRow("CFIDAGCLE")
                            ElseIf cTip = "PED" Then
                                ' Only "PED" installments fall back to the order header, keyed by
                                ' DOCPCL and NLJPCL. The bank fields are set to spaces because
                                ' this query selects no bank data.
                                If mxConn.ExecuteSQL($"SELECT CFICLIPED,CFICPFPED,CFINRGPED,CFIENDPED,CFINENPED,CFIBAIPED,CFICIDPED,CFIESTPED,CFICEPPED,CFINCLPED,CFIFONPED FROM MXPEDCFI WHERE CFICODPED={DOCPCL} AND CFINLJPED={NLJPCL} LIMIT 1", retCliCnp.mxRow) Then
                                    .Item("CFICPFCHQ") = retCliCnp.mxRow("CFICPFPED")
                                    .Item("CFIREGCHQ") = retCliCnp.mxRow("CFINRGPED")
                                    .Item("CFINOMCHQ") = retCliCnp.mxRow("CFINCLPED")
                                    .Item("CFIENDCHQ") = retCliCnp.mxRow("CFIENDPED")
                                    .Item("CFINENCHQ") = retCliCnp.mxRow("CFINENPED")
                                    .Item("CFIBAICHQ") = retCliCnp.mxRow("CFIBAIPED")
                                    .Item("CFICIDCHQ") = retCliCnp.mxRow("CFICIDPED")
                                    .Item("CFIESTCHQ") = retCliCnp.mxRow("CFIESTPED")
                                    .Item("CFICEPCHQ") = retCliCnp.mxRow("CFICEPPED")
                                    .Item("CFITELCHQ") = retCliCnp.mxRow("CFIFONPED")
                                    .Item("CFITE2CHQ") = Space(18)
                                    .Item("CFIBANCHQ") = Space(15)
                                    .Item("CFICONCHQ") = Space(12)
                                    .Item("CFIAGECHQ") = Space(8)
                                    .Item("CFIDAGCHQ") = Space(2)
                                    .Item("CFIVCOCHQ") = Space(2)
                                End If
                            End If
                        End If
                        ' The cheque number is blanked to 8 spaces and the issue date set to
                        ' DTEPCL even when no register or order data was found.
                        .Item("CFINCHCHQ") = Space(8)

                        .Item("CFIDTECHQ") = DTEPCL
                        edDTECHQ(False) = DTEPCL
                    End If
                End If

                If Not mxEditsReadOnly Is Nothing Then
                    For Each objControl As Control In {edNCLCHQ, edCPFCHQ, edREGCHQ, edNOMCHQ, edENDCHQ, edNENCHQ, edBAICHQ, edCIDCHQ, edESTCHQ,
                                                edCEPCHQ, edTELCHQ, edTE2CHQ, edBANCHQ, edAGECHQ, edDAGCHQ, edCONCHQ, edVCOCHQ, edNCHCHQ,
                                                edDTECHQ, edDTPCHQ, edVALCHQ, edOBSCHQ}
                        ' Each editor's read-only state follows its name's last six characters.
                        ' "edVALCHQ" is read-only when the list holds "VALCHQ". With the empty
                        ' list from the constructor, every editor here becomes editable, apart from
                        ' the "DUP" client name lock applied again below.
                        CType(objControl, ImxEdit).mxReadOnly = mxEditsReadOnly.Contains(Microsoft.VisualBasic.Right(objControl.Name, 6))
                    Next
                    ' Reapplied because the loop above sets the client name editor from the list
                    ' alone and would unlock it.
                    If cTip = "DUP" Then edNCLCHQ.mxReadOnly = True

                End If
                ' A value editor not locked by the list stays editable only when lDigVal is set,
                ' and it leaves the tab order otherwise.
                If Not edVALCHQ.mxReadOnly Then
                    edVALCHQ.mxReadOnly = Not lDigVal
                    edVALCHQ.TabStop = lDigVal
                End If
            End If

            ' CPF and street are pushed to their editors directly from the row after all defaults
            ' are set.
            edCPFCHQ.mxText = .Item("CFICPFCHQ")
            edENDCHQ.mxText = .Item("CFIENDCHQ")
        End With
        ' The first access here builds the helper with this form's editors before IniVars runs.
        mxChequesRecebidos.IniVars()

        If Not Me.Enabled Then
            '   ainda não sei porque, mas as vezes os dados estão sendo passados ao objeto antes mesmo da tela ser visualizada.
            Me.Enabled = True
        End If

        ' Viewing focuses Cancel and deleting focuses Confirm. Otherwise focus starts at the CPF
        ' when a previous cheque was found or the name is locked, and at the client name in all
        ' other cases.
        If mxEvent = maxKeys.dbEvent.F2 Then
            btnCancela.Focus()
        ElseIf mxEvent = maxKeys.dbEvent.DELETE Then
            btnConfirma.Focus()
        Else
            If ContemDados(rPclAnt) Then
                edCPFCHQ.Focus()
            ElseIf edNCLCHQ.mxReadOnly Then
                edCPFCHQ.Focus()
            Else
                edNCLCHQ.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Validates the cheque and writes it into pclCurrentRow. On failure the message is shown, and
    ''' the dialog stays open with the row and totals unchanged.
    ''' </summary>
    Private Sub pclChqConfirma()
        Dim retFct As maxInput.Retorno

        ' Moving focus makes the editor being left go through its leave handling before
        ' validaParcela reads the fields.
        edCEPCHQ.Focus()

        retFct = validaParcela()
        If retFct.mxValido Then
            ' VALGER swaps the old cheque value for the new one. With VALGER 300, VALANT 100 and a
            ' new value of 120, VALGER becomes 320.
            VALGER -= VALANT
            VALGER += edVALCHQ.mxValue

            With pclCurrentRow
                .Item("CFITIPPCL") = cTip
                ' The installment is marked as payment form "2" and takes the cheque's value and
                ' deposit date as its value and due date.
                .Item("CFIFPGPCL") = "2"
                .Item("CFIVALPCL") = edVALCHQ.mxValue
                .Item("CFIDTVPCL") = edDTPCHQ(False)
                .Item("CFIOBSPCL") = edOBSCHQ.mxText

                ' Days from the installment issue date to the new due date, ignoring the time of
                ' day. A deposit 30 days after issue stores 30, and a deposit on the issue date
                ' stores 0.
                edDIATMP.mxValue = Date.Parse(.Item("CFIDTVPCL")).Date.Subtract(Date.Parse(.Item("CFIDTEPCL")).Date).Days
            End With


            ' Hiding instead of closing keeps the form alive, so the caller can still read
            ' mxDialogResult.
            mxDialogResult = DialogResult.OK
            Me.Hide()

        Else
            oMsg.ShowMessage(maxInput.MSG.ErroCadastro(retFct.mxMensagem))
        End If
    End Sub

#End Region

End Class
