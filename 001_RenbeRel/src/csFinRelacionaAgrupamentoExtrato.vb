' Maintains rows of MXRABCFI that link a bank, a transaction description and a grouping code. The
' form-definitions handler sets the caption, query, ordering, module, grid columns, button rules
' and required fields. It also hooks Consiste and Gravacao in as the validation and save
' delegates. The bank field is editable only while including.
Imports System.Windows.Forms
Imports maxUtilitarios.Extensoes
Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Componentes.maxInput
Public Class csFinRelacionaAgrupamentoExtrato
    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Inclua quaisquer inicializações após a chamada InitializeComponent().

    End Sub
    Private Sub csFinAgrupamentoExtrato_mxFormDefinicoes(sender As Object, e As EventArgs) Handles Me.mxFormDefinicoes
        oFormVars.cCaption = "Relacionamento de lançamentos com agrupamentos bancários"
        oFormVars.cSQL = "SELECT * FROM MXRABCFI"
        oFormVars.cOrder = "CFINBARAB"
        oFormVars.cModulo = "RAB"

        IncCampoGrid({
           New csMainControls.sParamCampo With {.mxCampo = "CFINBARAB", .mxTitulo = "Banco", .mxWidth = 140},
           New csMainControls.sParamCampo With {.mxCampo = "CFIDESRAB", .mxTitulo = "Descrição do lançamento", .mxMinimumWidth = 100, .mxSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.Fill},
           New csMainControls.sParamCampo With {.mxCampo = "CFIALBRAB", .mxTitulo = "Código do agrupamento", .mxMinimumWidth = 100}
                     })

        ' Include, alter and delete are enabled only when maxSTD.CNX_ONLINE is False, while
        ' consult is always enabled.
        AddKeyModulo(btIncluir, Not maxSTD.CNX_ONLINE, True, False, False, False)
        AddKeyModulo(btAlterar, Not maxSTD.CNX_ONLINE, True, False, False, False)
        AddKeyModulo(btConsultar, True, True, False, False, False)
        AddKeyModulo(btExcluir, Not maxSTD.CNX_ONLINE, True, False, False, False)
        AddKeyModulo(btMapa, False, True, False, False, False)
        DefConfirmaClick()
        ' These three fields are what CampoObrigatorio checks inside Consiste.
        csMainControls.setCampoObrigatorio({edNBARAB, edDESRAB, edALBRAB}, True)
        mxExecuteConsiste = AddressOf Consiste
        mxExecuteGravacao = AddressOf Gravacao

        ' Focus targets are given as control names in strings, so renaming a control requires
        ' updating these.
        mxFocoInclusao = "edNBARAB"
        mxFocoAlteracao = "edDESRAB"
        mxFocoConclusao = "edALBRAB"
    End Sub
    Private Sub csCadPaises_mxInicializarVariaveis(sender As Object, e As EventArgs) Handles Me.mxInicializarVariaveis
        ' Read-only for every event except Incluir, so an existing row's bank cannot be changed.
        Me.edNBARAB.mxReadOnly = nEvent <> maxKeys.dbEvent.Incluir
    End Sub
    Private Function Consiste(oConsiste As maxOperacao) As Retorno
        ' The checks run only when OperacaoLojaOnLine returns False for "+*-", and only on a save
        ' that has passed the required-field check.
        If Not oConsiste.OperacaoLojaOnLine("+*-") Then
            If oConsiste.mxGravacao AndAlso
                    Not oConsiste.CampoObrigatorio(Nothing) Then
                ' Rejects a save whose combination of all three columns already exists; text
                ' values are escaped, and the grouping code goes in unquoted as a number.
                oConsiste.ChaveDuplicada(String.Format("CFINBARAB='{0}' AND CFIDESRAB='{1}' AND CFIALBRAB={2}",
                    TextoSql(oConsiste.mxFieldUpd("CFINBARAB")),
              TextoSql(oConsiste.mxFieldUpd("CFIDESRAB")),
              oConsiste.mxFieldUpd("CFIALBRAB")))

            End If
        End If
        ' The operation counts as valid only if no check left a message.
        oConsiste.mxRetorno.mxValido = maxValid.Empty(oConsiste.mxRetorno.mxMensagem)
        Return oConsiste.mxRetorno
    End Function
    Private Shared Function TextoSql(valor As Object) As String
        ' Doubles single quotes, so D'água becomes D''água; Nothing becomes an empty string.
        Return Convert.ToString(valor).Replace("'", "''")
    End Function
    Private Function Gravacao(oOperacao As maxOperacao) As Retorno
        ' Forwards the operation's module, alias, changed data, event and connection, leaving the
        ' last two arguments as Nothing.
        Return BancoDados.maxNet.UpdCadastro(oOperacao.mxModulo,
                                             oOperacao.mxAlias,
                                             oOperacao.mxDadosUpd,
                                             oOperacao.mxEvent,
                                             oOperacao.mxConexao,
                                             Nothing,
                                             Nothing)
    End Function

End Class
