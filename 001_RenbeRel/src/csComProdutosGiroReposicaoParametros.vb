Imports maxLib.maxComercial.maxComprasFuncoes
Imports maxLib.maxPrincipal
Imports maxUtilitarios.Componentes.Configuracoes

' The parameters of a purchase suggestion (products, groups, manufacturers, stock, days, margin and options) for the
' wizard csComSugestoesReposicaoGiro; Processar computes the suggestion (oSugestao) and gives its items in mxDados.
Public Class csComProdutosGiroReposicaoParametros

    Private _oDS As maxDataSetRepository
    Private _eTipo As TipoSugestao
    Public oSugestao As csComSugestoesReposicaoGiro.SugestaoCompras
    Public mxDados As DataTable
    ' The store list of the wizard (marked in its SELECAO column).
    Public liDefLojas As mxListaItens

    Public Sub New()
        InitializeComponent()
        edTPCSGC.mxAddItens({"1|Preço de compra", "2|Preço de custo"})
        edTIPCAL.mxAddItens({"1|1-Diferença para estoque mínimo", "2|2-Diferença para estoque máximo", "3|3-Diferença para estoque médio"})
        edSITEST.mxAddItens({"Q|Qualquer situação", "A|Abaixo do mínimo"})
        edTPCSGC.mxValue = "1" : edTIPCAL.mxValue = "1" : edSITEST.mxValue = "Q"
        For Each oEd In {edUSAHOJ, edFORVPF, edFORVPF2, edEEDSGC, edCZNSGC, edCPISGC, edCLGPRO, edCONCOM}
            oEd.mxValue = "N"
        Next
        edACOSGC.mxValue = "S"
        edESTCOD.mxValue = 1
        ' The stock can be chosen only with several stocks (0: all of them).
        edESTCOD.mxReadOnly = Not maxSTD.MULTIPLOS_ESTOQUE
        setVisible({lbCONCOM, edCONCOM}, maxSTD.CNX_MASTER)
    End Sub

    ' The database the suggestion reads and writes (its own connection).
    Public ReadOnly Property oDS As maxDataSetRepository
        Get
            If _oDS Is Nothing Then _oDS = New maxDataSetRepository(New maxUtilitarios.Componentes.BancoDados.maxConexao(maxUtilitarios.Componentes.BancoDados.eConnection.MasterConnection))
            Return _oDS
        End Get
    End Property

    ' The kind of suggestion: the period of turnover (Giro), the use of today (Reposicao), the minimum stock fields (Minimo).
    Public Property mxTipoSugestao As TipoSugestao
        Get
            Return _eTipo
        End Get
        Set(value As TipoSugestao)
            _eTipo = value
            setVisible({lbDATBAS, edDATBAS}, value = TipoSugestao.Giro)
            setVisible({lbUSAHOJ, edUSAHOJ}, value = TipoSugestao.Reposicao)
            pnEstoqueMinimo.Visible = value = TipoSugestao.Minimo
        End Set
    End Property

    Private Sub edCONCOM_mxValueChanged(sender As Object, e As EventArgs) Handles edCONCOM.mxValueChanged
        setVisible({lbLOJCOM, edLOJCOM}, edCONCOM.mxText = "S")
        If edCONCOM.mxText = "N" Then edLOJCOM.mxValue = 0
    End Sub

    ' Checks the parameters; the first one refused shows its message on its field.
    Public Function VerificaParametros() As Boolean
        For Each oEd As mxEditBase In {edDIAPRE, edLOJCOM}
            oEd.SetErro()
        Next
        If CDec(edDIAPRE.mxValue) <= 0 Then Return Recusa(edDIAPRE, "Campo obrigatório.")
        If mxTipoSugestao = TipoSugestao.Minimo AndAlso maxSTD.CNX_MASTER AndAlso edCONCOM.mxText = "S" Then
            If {0, 999}.Contains(CInt(maxUtilitarios.Extensoes.maxConv.GetNoEmpty(edLOJCOM.mxValue, 0))) Then Return Recusa(edLOJCOM, "Campo obrigatório.")
            If edLOJCOM.mxValoresLista("CFIDEPLOJ") <> "S" Then Return Recusa(edLOJCOM, "A unidade de negócios selecionada não é um depósito.")
        End If
        Return True
    End Function

    Private Function Recusa(oEd As mxEditBase, cMensagem As String) As Boolean
        oEd.SetErro(cMensagem)
        oEd.Focus()
        Return False
    End Function

    ' Computes the suggestion for the marked stores (the installation's store outside the head office); a suggestion
    ' without items is refused with its message.
    Public Sub Processar()
        Dim aLojas As New List(Of Object)
        If maxSTD.CNX_MASTER Then
            For Each oRow As DataRow In liDefLojas.mxDados.Rows
                If CInt(oRow("SELECAO")) = 1 Then aLojas.Add(New Object() {CShort(oRow("CFICODLOJ"))})
            Next
            If aLojas.Count = 0 Then Throw New Exception("É necessário selecionar uma unidade de negócios!")
        Else
            aLojas.Add(New Object() {maxCFG.CFINLJCTR})
        End If
        getValores(Me)
        oSugestao = New csComSugestoesReposicaoGiro.SugestaoCompras(Me) With {.aDefLojas = aLojas}
        ExecOnThread(Sub(ByRef cMsgWait As String, lExecutar As Boolean) oSugestao.Processar(cMsgWait), "Processando sugestão de compras...", ParentForm)
        If Not String.IsNullOrEmpty(oSugestao.mxRetorno) Then Throw New Exception(oSugestao.mxRetorno)
        For Each cMensagem In {oSugestao.mxRetornoGrp, oSugestao.mxRetornoMsg}.Where(Function(c) Not String.IsNullOrEmpty(c))
            MsgDlg(cMensagem)
        Next
        mxDados = oSugestao.TempISG
    End Sub

    ' Keeps each field's value in its Tag, where the suggestion reads it (empty values as 0).
    Private Sub getValores(oContainer As Control)
        For Each oCtrl As Control In oContainer.Controls
            If TypeOf oCtrl Is mxEditBase Then
                oCtrl.Tag = maxUtilitarios.Extensoes.maxConv.GetNoEmpty(CType(oCtrl, mxEditBase).mxValue, 0)
            Else
                getValores(oCtrl)
            End If
        Next
    End Sub
End Class
