' Runs a three-step wizard that builds a purchase suggestion, based either on sales replenishment
' or on sales turnover, and then saves it. Step 1 collects parameters in pnSugestaoParametros.
' Moving to step 2 validates them and, on a master connection, loads the store list. Moving to
' step 3 hands that list to the parameters panel, runs its processing and shows the resulting
' items. Without a master connection the store step is skipped in both directions. The nested
' SugestaoCompras class creates its working tables on construction, and the form reads its ARQUIV
' table and mxRetornoMsg when saving; Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text

Imports maxUtilitarios
Imports maxLib
Imports maxLib.maxComercial
Imports maxLib.maxProdutos
Imports maxLib.maxClientes
Imports maxLib.maxPrincipal

Imports System.ComponentModel

Imports CIDBio

Imports DevComponents.DotNetBar
Imports maxLib.maxComercial.maxComprasFuncoes

Imports maxUtilitarios.Extensoes
Imports Newtonsoft.Json

Imports System.Math

Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxPrincipal.mxUsuarios
Imports DevComponents.DotNetBar.SuperGrid

Partial Public Class csComSugestoesReposicaoGiro
    Inherits csPadraoBasico

    ''' <summary>
    ''' Store list shown on step 2; rows are filled by CarregaGridLOJ and the whole list is passed
    ''' to the parameters panel in AvancarEtapa2.
    ''' </summary>
    Private WithEvents liDefLojas As mxListaItens

    ''' <summary>
    ''' Opened in the Load handler and disposed in FormClosed, so it only exists while the form is
    ''' loaded.
    ''' </summary>
    Private Property mxConn As maxConexao

    Sub New(_TipoSugestao As TipoSugestao)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        oTipoSugestao = _TipoSugestao
        aDefLojas = New List(Of Object)
        pnSugestaoParametros.mxTipoSugestao = oTipoSugestao

        With liDefLojas

            ' Space toggles the selection mark of the current store row, alongside the selection
            ' column and the mark/unmark menu added next.
            AddHandler .mxGrid.KeyDown, AddressOf liDefLojas_KeyDown
            .IncluirColunaSelecao()
            .IncluirMenuMarcaDesmarca()

            .incCampo({New sParamCampo With {.mxCampo = "CFICODLOJ", .mxTitulo = "Código", .mxWidth = 60, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight},
                       New sParamCampo With {.mxCampo = "CFIFANLOJ", .mxTitulo = "Fantasia", .mxWidth = 120},
                       New sParamCampo With {.mxCampo = "CFINOMLOJ", .mxTitulo = "Razão social", .mxMinimumWidth = 200, .mxSizeMode = DataGridViewAutoSizeColumnMode.Fill}})
        End With

        With liItensSugestao

            With .mxGrid
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
                ' Header height is fixed at 44 with resizing enabled, giving room for the long
                ' column titles.
                .ColumnHeadersHeight = 44
            End With

            .incCampo({New sParamCampo With {.mxCampo = "CFIPROISG", .mxTitulo = "Produto", .mxWidth = 75, .mxAlinhamento = DataGridViewContentAlignment.MiddleCenter},
                       New sParamCampo With {.mxCampo = "CFIDESISG", .mxTitulo = "Descrição", .mxMinimumWidth = 200, .mxSizeMode = DataGridViewAutoSizeColumnMode.Fill},
                       New sParamCampo With {.mxCampo = "CFIEMBISG", .mxTitulo = "Embal", .mxWidth = 55},
                       New sParamCampo With {.mxCampo = "CFIPCTISG", .mxTitulo = "Pacote fechado", .mxWidth = 55, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxMascara = "N0"},
                       New sParamCampo With {.mxCampo = "CFICLGISG", .mxTitulo = "Classif;ABC", .mxWidth = 55, .mxAlinhamento = DataGridViewContentAlignment.MiddleCenter},
                       New sParamCampo With {.mxCampo = "CFILOJISG", .mxTitulo = "Unidade negócios", .mxWidth = 60, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxVisible = maxSTD.CNX_MASTER},
                       New sParamCampo With {.mxCampo = "CFIMINISG", .mxTitulo = "Estoque mínimo", .mxWidth = 80, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxMascara = "N3", .mxBackColorCell = mxDefColors.Color_Red_Fundo_Grid,
                       .mxVisible = oTipoSugestao = TipoSugestao.Reposicao},
                       New sParamCampo With {.mxCampo = "CFIDVEISG", .mxTitulo = "Dias vendas", .mxWidth = 50, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxMascara = "N0"},
                       New sParamCampo With {.mxCampo = "CFIQTVISG", .mxTitulo = "Quantidade vendida", .mxWidth = 80, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxMascara = "N3", .mxBackColorCell = mxDefColors.Color_Blue_Fundo_Grid},
                       New sParamCampo With {.mxCampo = "CFIMVDISG", .mxTitulo = "Média vendas", .mxWidth = 80, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxMascara = "N3", .mxBackColorCell = mxDefColors.Color_Blue_Fundo_Grid},
                       New sParamCampo With {.mxCampo = "CFIQTRISG", .mxTitulo = "Dias repos.", .mxWidth = 50, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight},
                       New sParamCampo With {.mxCampo = "CFIMGSISG", .mxTitulo = "%Mrg segur.", .mxWidth = 50, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight},
                       New sParamCampo With {.mxCampo = "CFINCOISG", .mxTitulo = "Necessidade reposição", .mxWidth = 80, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxMascara = "N3", .mxBackColorCell = mxDefColors.Color_Yellow_Fundo_Grid},
                       New sParamCampo With {.mxCampo = "CFICOMISG", .mxTitulo = "Compras pendentes", .mxWidth = 80, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxMascara = "N3"},
                       New sParamCampo With {.mxCampo = "CFIESTISG", .mxTitulo = "Estoque momento", .mxWidth = 80, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxMascara = "N3", .mxBackColorCell = mxDefColors.Color_Red_Fundo_Grid},
                       New sParamCampo With {.mxCampo = "CFIQTDISG", .mxTitulo = "Quantidade sugerida", .mxWidth = 80, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxMascara = "N3", .mxBackColorCell = mxDefColors.Color_Yellow_Fundo_Grid},
                       New sParamCampo With {.mxCampo = "CFIPCUISG", .mxTitulo = "Preço de compra", .mxWidth = 110, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxMascara = maxSTD.MASK_PCU},
                         New sParamCampo With {.mxCampo = "CFIPRCISG", .mxTitulo = "Preço médio de venda", .mxWidth = 110, .mxAlinhamento = DataGridViewContentAlignment.MiddleRight, .mxMascara = maxSTD.MASK_PRC}
                      }
            )
        End With

        lbTit1Etapa2.Visible = maxSTD.CNX_MASTER

        ' The cancel button shares the auxiliary button handler, which treats a click coming from
        ' the cancel button as close without saving.
        AddHandler pnEtapas.mxBtCancelar.Click, AddressOf pnEtapas_mxBtAuxiliar1Click
    End Sub

    Private Sub csComSugestoes_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Created here rather than in the constructor; CarregaGridLOJ relies on it being set
        ' before step 2 is reached.
        mxConn = New maxConexao(eConnection.MasterConnection,)

        ' Only the two known suggestion types set a title; any other value keeps the form's
        ' existing Text.
        Select Case oTipoSugestao
            Case TipoSugestao.Reposicao
                Text = "Sugestão de compras baseada em reposição de vendas"
            Case TipoSugestao.Giro
                Text = "Sugestão de compras baseada em giro de vendas"
        End Select

        ' Depends on Text having just been set, so the placeholder receives the lowercase title
        ' chosen above.
        lbInfo2Lateral.Text = lbInfo2Lateral.Text.Replace("<TITULO>", Text.ToLower)

    End Sub

    Private Sub csComSugestoes_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        focusControl({pnSugestaoParametros.edESTCOD,
                      pnSugestaoParametros.edProdutos}, ActiveControl)
    End Sub

    Private Sub csComSugestoes_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        mxConn?.Dispose()
    End Sub

    Private Sub TabEtapas_SelectedTabChanging(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangingEventArgs) Handles TabEtapas.SelectedTabChanging

        ' Only forward moves are checked here; moving back to an earlier tab is never cancelled.
        If e.OldTab Is tabEtapa1 AndAlso (
           e.NewTab Is tabEtapa2) Then

            ' Invalid parameters cancel the change, leaving the user on step 1.
            If Not pnSugestaoParametros.VerificaParametros Then e.Cancel = True

            If Not e.Cancel Then
                pnSugestaoParametros.edDIAPRE.SetErro()
                ' Stores are reloaded on every forward move from step 1, so earlier selection
                ' marks are replaced.
                If maxSTD.CNX_MASTER Then CarregaGridLOJ()
            End If

        ElseIf e.OldTab Is tabEtapa2 AndAlso (
               e.NewTab Is tabEtapa3) Then

            ' A failed processing step cancels the move, so the item tab is never shown with stale
            ' or missing data.
            e.Cancel = Not AvancarEtapa2()

        End If

    End Sub

    Private Sub TabEtapas_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabEtapas.SelectedTabChanged

        Select Case e.NewTab.Name

            Case tabEtapa1.Name
                focusControl({pnSugestaoParametros.edESTCOD,
                              pnSugestaoParametros.edProdutos}, ActiveControl)

            Case tabEtapa2.Name
                If maxSTD.CNX_MASTER Then
                    liDefLojas.mxGrid.Focus()
                Else
                    ' Without a master connection the store tab is skipped: arriving from step 3
                    ' sends the wizard back to step 1, and arriving from step 1 sends it on to
                    ' step 3.
                    pnEtapas.mxEtapa = If(e.OldTab Is tabEtapa3, 1, 3)
                End If


            Case tabEtapa3.Name
                liItensSugestao.mxGrid.Focus()

        End Select
    End Sub

    Private Sub liDefLojas_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then liDefLojas.CurrentRowMarcaDesmarcaSelecao()
    End Sub

    Private Sub pnEtapas_mxBtAuxiliar1Click(sender As Object, e As EventArgs) Handles pnEtapas.mxBtAuxiliar1Click

        ' Closes without saving when the click came from the cancel button, or when no suggestion
        ' exists or its ARQUIV table has no data; the Name comparison is late-bound on sender.
        If sender.Name = pnEtapas.mxBtCancelar.Name OrElse (
           pnSugestaoParametros.oSugestao Is Nothing OrElse
           Not ContemDados(pnSugestaoParametros.oSugestao.ARQUIV)
           ) Then Me.Close() : Exit Sub

        ' Declining the confirmation leaves the form open with the suggestion intact.
        If ConfMsg("Confirma a gravação da sugestão de compras?") Then
            ShowMessageWait(Me, , "Gravando sugestão de compras...")
            ' Saving runs through ExecOnThread with a wait message shown, and the suggestion's
            ' mxRetornoMsg is supplied as the text to report; the form closes afterwards either
            ' way.
            ExecOnThread(AddressOf pnSugestaoParametros.oSugestao.GravaSugestao, , Me, Function() pnSugestaoParametros.oSugestao.mxRetornoMsg)
            Me.Close()
        End If

    End Sub

    Private Sub CarregaGridLOJ()

        ' Lists online stores ordered by code, excluding codes 0 and 999, and returns every row
        ' with SELECAO = 1.
        mxConn.ExecuteSQL($"SELECT CFICODLOJ, CFIFANLOJ, CFINOMLOJ, {1} AS {"SELECAO"} FROM MXLOJCFI " &
                          $"WHERE NOT CFICODLOJ IN (0,{999}) AND CFIONLLOJ='S' " &
                          $"ORDER BY CFICODLOJ", liDefLojas.mxDados)

        liDefLojas.Carregar()
    End Sub

    Private Sub CarregaGridISG()

        ' The grid is bound to the data produced by the parameters panel's Processar, so this must
        ' run after processing.
        liItensSugestao.mxDados = pnSugestaoParametros.mxDados

        liItensSugestao.Carregar()

        With liItensSugestao.mxGrid.Columns("CFIQTDISG")
            ' Overrides the N3 mask set in the constructor: edFORVPF = "N" shows six decimals, and
            ' any other value shows whole numbers.
            If pnSugestaoParametros.edFORVPF.mxText = "N" Then
                .DefaultCellStyle.Format = "N6"
            Else
                .DefaultCellStyle.Format = "N0"
            End If
        End With

        With liItensSugestao.mxGrid.Columns("CFIPCUISG")
            ' Only the value "1" labels the column as purchase price; any other value labels it as
            ' cost price.
            If pnSugestaoParametros.edTPCSGC.mxText = "1" Then
                .HeaderText = "Preço de compra"
            Else
                .HeaderText = "Preco de custo"
            End If
        End With

    End Sub

    Private Function AvancarEtapa2() As Boolean

        Dim ret As Boolean = False
        ' The advance button is re-enabled only on the failure path, so after a successful run it
        ' stays disabled.
        pnEtapas.mxBtAvancar.Enabled = False
        Try

            ' The store list and step panel are disabled during processing and are re-enabled in
            ' Finally, whatever the outcome.
            Call {liDefLojas, pnEtapas}.setEnabled(False)
            ' The panel receives the list control itself, so it reads the stores' current
            ' selection marks at processing time.
            pnSugestaoParametros.liDefLojas = liDefLojas
            pnSugestaoParametros.Processar()

            CarregaGridISG()

            ret = True

        Catch ex As Exception
            ' Errors from processing or grid loading are shown to the user and turned into a False
            ' result, which cancels the tab change.
            MsgDlg(ex.Message)
            pnEtapas.mxBtAvancar.Enabled = True
        Finally
            Call {pnEtapas, liDefLojas}.setEnabled(True)
        End Try

        ' Focus moves to the item grid even when processing failed.
        liItensSugestao.SetFocus()


        Return ret
    End Function

#Region " Classes e Funções "

    Partial Public Class SugestaoCompras

        ''' <summary>
        ''' ARQUIV is checked by the form before saving, and an empty or missing ARQUIV closes the
        ''' form without saving; ARQTMP starts as Nothing.
        ''' </summary>
        Public ARQUIV, ARQTMP As DataTable

        Private oDS As maxDataSetRepository
        Private oProduto As maxProduto
        Private oInvalidCod As maxProduto.InvalidCod

        ''' <summary>
        ''' dtSGC and dtISG are created in Inicializa, and dtISG gets extra computed columns that
        ''' match the item grid's fields.
        ''' </summary>
        Private dtSGC, dtISG, dtLisAux As DataTable
        Private aGrupos As List(Of String)

        Private _mxTipoSugestao As TipoSugestao
        Private _mxRetorno As String = ""
        Private _mxRetornoGrp As String = ""
        ''' <summary>
        ''' Read by the form as the message reported after GravaSugestao runs on its worker thread.
        ''' </summary>
        Private _mxRetornoMsg As String = ""
        Private _aDefLojas As List(Of Object)

        Public Property mxTipoSugestao As TipoSugestao
            Get
                Return _mxTipoSugestao
            End Get
            Set(value As TipoSugestao)
                _mxTipoSugestao = value
            End Set
        End Property

        Public Property mxRetorno As String
            Get
                Return _mxRetorno
            End Get
            Set(value As String)
                _mxRetorno = value
            End Set
        End Property

        Public Property mxRetornoGrp As String
            Get
                Return _mxRetornoGrp
            End Get
            Set(value As String)
                _mxRetornoGrp = value
            End Set
        End Property

        Public Property mxRetornoMsg As String
            Get
                Return _mxRetornoMsg
            End Get
            Set(value As String)
                _mxRetornoMsg = value
            End Set
        End Property

        Public Property aDefLojas As List(Of Object)
            Get
                Return _aDefLojas
            End Get
            Set(value As List(Of Object))
                _aDefLojas = value
            End Set
        End Property

        ''' <summary>
        ''' Exposes the item table so callers can read the computed lines.
        ''' </summary>
        ReadOnly Property TempISG As DataTable
            Get
                Return dtISG
            End Get
        End Property

        Private Property mxParent As Object

        ''' <summary>
        ''' Built on first access from the repository's connection and MXLISCFI, then reused for the
        ''' life of the object.
        ''' </summary>
        Private ReadOnly Property mxEstoque As maxEstoque
            Get
                If _oEst Is Nothing Then
                    _oEst = New maxEstoque With {.mxConn = oDS.mxConn,
                                                 .MXLISCFI = oDS.MXLISCFI}
                End If

                Return _oEst
            End Get
        End Property

        Private _oEst As maxEstoque

        ''' <summary>
        ''' Used from the analysis screen: the repository is assigned before Inicializa, which needs
        ''' its connection and MXLISCFI, and the analysis parameters are applied afterwards.
        ''' </summary>
        Sub New(_Sender As csComAnalisarSugestoesGiro, _oDS As maxDataSetRepository, _CODLIS As List(Of String), _Parametros As DataRow, _Event As maxKeys.dbEvent)

            mxParent = _Sender
            oDS = _oDS

            Inicializa()
            defParamsAnalise(_CODLIS, _Parametros, _Event)

        End Sub

        ''' <summary>
        ''' Used from the parameters panel, taking that panel's repository before initializing and
        ''' applying the suggestion parameters.
        ''' </summary>
        Sub New(_Sender As csComProdutosGiroReposicaoParametros)

            mxParent = _Sender
            oDS = _Sender.oDS

            Inicializa()
            defParamsSugestao()

        End Sub

        Private Sub Inicializa()

            ' The processing date comes from the database server through the repository
            ' connection, not from the local clock.
            Params.DATPRC = sqlDbDate(oDS.mxConn)

            oInvalidCod = New maxProduto.InvalidCod With {.MXLISCFI = oDS.MXLISCFI}
            oProduto = New maxProduto With {.MXLISCFI = oDS.MXLISCFI}
            aGrupos = New List(Of String)

            'DEFINIÇÃO DAS TABELAS
            dtSGC = dbRetNewTable("SGC")
            dtISG = dbRetNewTable("ISG")

            ' Extra item columns: sales days, sales average, replenishment days, replenishment
            ' need and safety margin are numeric ("N"); CFIFFOISG is character ("C").
            dtAddCol(dtISG, "CFIDVEISG", "N")
            dtAddCol(dtISG, "CFIMVDISG", "N")
            dtAddCol(dtISG, "CFIQTRISG", "N")
            dtAddCol(dtISG, "CFINCOISG", "N")
            dtAddCol(dtISG, "CFIMGSISG", "N")
            dtAddCol(dtISG, "CFIFFOISG", "C")

            ' Clears any previous ARQTMP, so each instance starts without a temporary table.
            ARQTMP = Nothing

        End Sub

#Region " Funções de carraga as linhas automaticamente"

#Region " Compras pendentes "

#End Region


#End Region

    End Class

#End Region

End Class
