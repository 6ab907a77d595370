' Windows form for editing one item line, used as "ITC" for purchase items and "ITS" otherwise,
' which shows or hides fields by that alias and by the current mxEvent. The constructor binds the
' connection and alias, and Load then adjusts the visible controls and the parent panel's grid.
' The order, price and stock helpers are created lazily from mxConexao and MXLISCFI on first read.
' Confirm validates every collected edit control, sets mxDialogResult and hides the form so the
' caller can still read its values. The quantity buttons and the CST dialog callback write into
' the edit controls and then trigger cost recalculation or tax-code validation.
Option Compare Text

Imports maxLib.maxComercial.maxPedidosCompras
Imports System.Reflection
Imports maxLib.maxProdutos
Imports RenbeRel.csVendas.csVendasFuncoes
Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Extensoes.maxKeys

Partial Public Class csComComprasItem2
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Controles"

#End Region

#Region "Variáveis"

    ''' <summary>
    ''' Last tax code accepted from the CST dialog in CallBackComVldTrib.
    ''' </summary>
    Dim TRIANT As String = ""
    Private nModo As ST_Preco = ST_Preco.Despesa

#End Region


#Region "Propriedades"

    Public Property mxDialogResult As DialogResult
    Public Property mxCODFOR As Integer
    Public Property mxIsBalanca As Boolean
    Public Property mxConexao As maxConexao
    Public Property mxParent As csComPainelProdutos
    Public Property mxParentTab As DevComponents.DotNetBar.TabControlPanel
    Public Property MXLISCFI As maxDataSet
    Public Property mxTIPLIS As Short
    Public Property mxRowItem As DataRow
    Public Property mxAlias As String
    Public ReadOnly Property mxPedidoCompra As maxLib.maxComercial.maxPedidosCompras
        Get
            ' Built on first read with the connection and MXLISCFI current at that moment, so set
            ' both before first use; reassigning them later does not reach an existing instance.
            If _oCompra Is Nothing Then
                _oCompra = New maxLib.maxComercial.maxPedidosCompras
                _oCompra.mxConexao = Me.mxConexao
                _oCompra.MXLISCFI = Me.MXLISCFI
                _oCompra.setFORCFI(0)
            End If
            Return _oCompra
        End Get
    End Property
    Private ReadOnly Property mxPreco As maxLib.maxProdutos.maxPrecos
        Get
            If _oPrc Is Nothing Then
                _oPrc = New maxLib.maxProdutos.maxPrecos
                _oPrc.mxConexao = Me.mxConexao
                _oPrc.MXLISCFI = Me.MXLISCFI
            End If
            Return _oPrc
        End Get
    End Property
    Private ReadOnly Property mxEstoque As maxLib.maxProdutos.maxEstoque
        Get
            If _oEst Is Nothing Then
                _oEst = New maxLib.maxProdutos.maxEstoque
                _oEst.mxConn = Me.mxConexao
                _oEst.MXLISCFI = Me.MXLISCFI
            End If
            Return _oEst
        End Get
    End Property
    Public Property mxEvent As dbEvent

    Public ReadOnly Property CellSelect As CellSelect
        Get
            ' Each read returns a new lambda that forwards all five arguments to
            ' ExecuteCellSelect.
            Return Function(x, y, z, a, b) ExecuteCellSelect(x, y, z, a, b)
        End Get
    End Property

    Public ReadOnly Property AddOrSubQtdCell As AddOrSubQtdCell
        Get
            Return AddressOf ExecuteAddOrSubQtdCell
        End Get
    End Property

    Public ReadOnly Property mxTipoExibicaoPreco As eTipoExibicaoPreco
        Get
            ' Fixed to cost price whatever the alias or event.
            Return eTipoExibicaoPreco.PrecoCusto
        End Get
    End Property

    Public ReadOnly Property QTDITE As Decimal
        Get
            ' Always 0 here, independent of edQTDITC.
            Return 0
        End Get
    End Property

#End Region

#Region "Métodos Iniciais"

    Sub New(oConn As maxConexao, cAlias As String)
        ' Must run first, because edSIPITS and imProduto are created by it.
        Me.InitializeComponent()

        Me.mxConexao = oConn
        Me.mxAlias = cAlias
        _ICMCNF = 0

        ' The collected controls are what btnConfirma_Click passes to ValidateControls.
        Me._allEdit = Me.ReturnAllmxEdits("_ed")

        dsItcAux = New maxDataSet(Me.mxConexao, eConnection.mxNoLink, mxAlias)

        ' Binds the IPI CST list, showing its "Display" member and storing "Codigo".
        edSIPITS.mxDataSource = maxLib.maxProdutos.maxProFiscal.CST_IPI_SAIDA
        edSIPITS.mxDisplayMember = "Display"
        edSIPITS.mxValueMember = "Codigo"

        imProduto.mxConn = Me.mxConexao

    End Sub

    Private Sub csComComprasItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Hides the parent grid's edit, add and subtract columns while this form is in use.
        If mxParent IsNot Nothing Then
            mxParent.colEdit.Visible = False
            mxParent.colAdd.Visible = False
            mxParent.colSub.Visible = False
        End If

        ' Option Compare Text makes this test case-insensitive, so "its" also hides the stock
        ' fields; any other alias, such as "ITC", hides the NOP fields instead.
        If mxAlias = "ITS" Then
            lbESTEST.Visible = False
            edESTEST.Visible = False
            ExibirMinimoMaximoEstoque(False)
        Else
            lbNOPITS.Visible = False
            edNOPITS.Visible = False
        End If

        ' The same two-event check guards both click handlers, so hidden buttons also do nothing
        ' if clicked in code.
        btnQtdePlus.Visible = New dbEvent() {dbEvent.mxProdutoBalanca, dbEvent.mxCaixaRecebimento}.Contains(Me.mxEvent)
        btnQtdeMinus.Visible = New dbEvent() {dbEvent.mxProdutoBalanca, dbEvent.mxCaixaRecebimento}.Contains(Me.mxEvent)

    End Sub

#End Region

#Region "Métodos btnConfirma"

    Protected Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        ' Retry with Exit Sub leaves the form shown so the user can correct the flagged fields.
        If Not Me.ValidateControls(Me._allEdit) Then mxDialogResult = Windows.Forms.DialogResult.Retry : Exit Sub
        Me.mxDialogResult = Windows.Forms.DialogResult.OK
        ' Hide rather than Close keeps the form and its edit values available to the caller.
        Me.Hide()
    End Sub

    Private Sub CallBackComVldTrib()
        Try
            If _dlgCST IsNot Nothing Then
                ' Any result other than Yes throws into the catch, which drops the CST dialog; the tax
                ' code is then neither validated nor written.
                If _dlgCST.mxDialogResult = Windows.Forms.DialogResult.Yes Then
                    edTRIITC.mxText = _dlgCST.mxIcmSelecao
                    TRIANT = _dlgCST.mxIcmSelecao
                ElseIf _dlgCST.mxDialogResult = Windows.Forms.DialogResult.Retry Then  'Pressionado esc
                    ' The empty message makes SetErro in the catch receive empty text when the
                    ' user presses Esc.
                    Throw New Exception("")
                Else
                    Throw New Exception("CST inválido, verifique.")
                End If
                _lCstPro = False
                _dlgCST.Dispose()
                _dlgCST = Nothing
            End If

            ' Reached with no dialog pending, or after a Yes; the validated code is then persisted
            ' through GravaCampo.
            ValidarCodigoTributario()
            GravaCampo(edTRIITC, Nothing)

        Catch ex As Exception
            _dlgCST?.Dispose() : _dlgCST = Nothing
            edTRIITC.SetErro(ex.Message)
        End Try
    End Sub

    Private Sub btnQtdePlus_Click(sender As Object, e As EventArgs) Handles btnQtdePlus.Click
        If New dbEvent() {dbEvent.mxProdutoBalanca, dbEvent.mxCaixaRecebimento}.Contains(Me.mxEvent) Then
            edQTDITC.mxValue += 1
            ' The quantity control is passed as sender so the recalculation treats it as the
            ' changed field.
            RecalcularCusto(Me.edQTDITC, e)
        End If
    End Sub

    Private Sub btnQtdeMinus_Click(sender As Object, e As EventArgs) Handles btnQtdeMinus.Click
        ' Decrements only while the value is positive: 1 becomes 0, and further clicks are
        ' ignored.
        If New dbEvent() {dbEvent.mxProdutoBalanca, dbEvent.mxCaixaRecebimento}.Contains(Me.mxEvent) AndAlso edQTDITC.mxValue > 0 Then
            edQTDITC.mxValue += -1
            RecalcularCusto(Me.edQTDITC, e)
        End If
    End Sub

#End Region

#Region "Métodos de Alteração Anterior"

    Public Sub FormatarTitulo()

        Dim cTituloEvento As String = ""

        Select Case mxEvent
            Case dbEvent.mxProcurar
                cTituloEvento = "CONSULTA"
            Case dbEvent.mxProdutoBalanca
                cTituloEvento = "ALTERAÇÃO"
            Case dbEvent.mxCaixaRecebimento
                cTituloEvento = "INCLUSÃO"
            Case Else
                ' For other events the title follows whether the order is including a new item.
                cTituloEvento = If(Me.mxPedidoCompra.InclusaoItem, "INCLUSÃO", "ALTERAÇÃO")
        End Select
        ' Confirm is disabled only for mxProcurar when no item is being included; every other
        ' event keeps it enabled.
        Me.btnConfirma.Enabled = Me.mxEvent <> dbEvent.mxProcurar OrElse (Me.mxEvent = dbEvent.mxProcurar AndAlso Me.mxPedidoCompra.InclusaoItem)

        ' With alias "ITC" and mxCaixaRecebimento the title is "Item de compra (INCLUSÃO)"; other
        ' aliases leave only "Item  (…)".
        Me.Text = "Item " & If(mxAlias = "ITC", "de compra", "") & " (" & cTituloEvento & ")"
    End Sub

    Private Sub CarregaImg(Optional lClear As Boolean = False)

        ' With lClear the images are cleared and no product is loaded.
        If lClear Then
            imProduto.Clear()
            Exit Sub
        End If

        ' The product code comes from CFICODLIS in the current list row, and the images load in
        ' query mode using CFIUPDLIS.
        imProduto.mxProduto = Me.MXLISCFI.mxFieldValue("CFICODLIS")
        imProduto.mxEvento = dbEvent.mxProcurar

        imProduto.CarregaImagens(Me.MXLISCFI.mxFieldValue("CFIUPDLIS"))
    End Sub

#End Region


End Class
