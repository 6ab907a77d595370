' Handles the item grid of a purchase-suggestion analysis by keeping ESG rows per product and
' destination store, each either a purchase ("C", supplier in CFICFOESG) or a transfer (origin
' store in CFILJOESG). K_ISG and getQuantidadeTRF ask for a quantity, CriaESG returns an updated
' copy of the ESG table, and the caller assigns it to grESG, refreshes item quantities through
' mxCompra.AtualizaQatIsg, updates labels and caches a copy per product in aEstoqueRede. Transfer
' totals on the network-stock grid and the cached network-stock copies are only maintained when
' CNX_MASTER is set. Option Compare Text makes string comparisons with = in this file, such as
' type and product codes, case-insensitive.
Option Compare Text

Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Extensoes

Partial Public Class csComAnalisarSugestoesGiro
    Inherits csPadrao

    ''' <summary>
    ''' The items list whose mxEvent, CurrentRow and mxDados drive most methods here; several of
    ''' them read CurrentRow without checking that a row is selected.
    ''' </summary>
    Private WithEvents liItens As mxListaItens

    'Para quem está lendo isto: Não é o melhor jeito de fazer isto! Mas os jeitos melhores tinham demorado muito 
    'para serem feito e o fim é apenas fazer funcionar!!!

    Private Sub K_ISG()

        ' -1 stands for "no row selected", so the early return skips all event handling when the
        ' grid has no current row.
        Dim nlLINISG As Integer = -1
        If liItens.mxGrid.CurrentRow IsNot Nothing Then
            nlLINISG = liItens.mxGrid.CurrentRow.Index
        End If

        If nlLINISG < 0 Then Return

        Select Case liItens.mxEvent

            Case maxKeys.dbEvent.dbEditar

                ' Full editing passes the suggestion header (first tbEdit row) and the selected
                ' item's data row to a separate dialog, loads it with the purchase product and
                ' shows it modally.
                Using frm As New csComSugestaoItem
                    frm.mxRowSGC = tbEdit.Rows(0)
                    frm.mxRowISG = liItens.mxGrid.mxCurrentDataRow

                    frm.CarregarDados(mxCompra.mxProduto)
                    frm.ShowDialog()
                End Using


            Case maxKeys.dbEvent.dbEditarItem

                Dim nFORANT As Integer,
                        edtItem As New mxEditNumericBox2, edtCod2 As New mxEditCodigo,
                        cFANFOR As String = ""

                ' The current supplier comes from an existing purchase row in grESG when there is
                ' one, otherwise from the item row; it is both the editor's start value and the
                ' FORANT given to CriaESG, so the old supplier's row is rewritten instead of a
                ' second row being added.
                nFORANT = ESG_ForAnt(cFANFOR)

                With edtItem
                    .Size = New Size(100, 22)
                    .Name = "edQTDISG"
                    .mxAceitaNegativo = False
                    .mxCampoObrigatorio = True
                    .mxDicionario = maxDataBase.dbRowsToDataSet(maxDIC.csDicionario.Select("CFIALIDIC = 'MXISGCFI'"))

                    .mxFormataCampo()
                    ' Decimal places are taken from the packaging code in CFIEMBISG of the
                    ' selected item.
                    .mxCasasDecimais = maxLib.maxProdutos.maxEmbalagens.CasasDecimais(liItens.mxGrid.Item("CFIEMBISG", nlLINISG).Value)
                    .mxValue = liItens.mxGrid.Item("CFIQTDISG", nlLINISG).Value

                End With

                With edtCod2
                    .Size = New Size(457, 22)
                    .Name = "edFORISG"
                    .mxModuloRelacionado = "FOR"
                    .mxCampoRetornoLista = "CFICODFOR"
                    .mxDescricaoCampo = "CFIFANFOR"
                    .mxEditType = mxEditCodigo.editType.etNumeric
                    .mxShowBotaoMapa = True
                    .mxLenEdit = 100
                    .mxDicionario = maxDataBase.dbRowsToDataSet(maxDIC.csDicionario.Select("CFIALIDIC = 'MXFORCFI'"))
                    .mxCampoObrigatorio = True
                    .mxFormataCampo()
                    .mxValue = nFORANT
                    .mxDescricao = cFANFOR

                    ' The supplier list is narrowed to suppliers linked to this product in
                    ' MXIFOCFI only when such a link exists; a product without links keeps the
                    ' full list. Single quotes in the product code are doubled before it goes into
                    ' the SQL literal.
                    If Not maxValid.Empty(maxNet.dbGetField("IFO", "CFICFOIFO", String.Format("CFICPRIFO = '{0}'", Convert.ToString(liItens.mxGrid.Item("CFIPROISG", nlLINISG).Value).Replace("'", "''")))) Then
                        .mxFiltroLista = String.Format("CFICODFOR IN (SELECT CFICFOIFO FROM MXIFOCFI WHERE CFICPRIFO = '{0}')", Convert.ToString(liItens.mxGrid.Item("CFIPROISG", nlLINISG).Value).Replace("'", "''"))
                    End If

                    ' The map button is turned into an include button that calls
                    ' ProcessaFornecedor.
                    .ChangeMapaToCustom(My.Resources.cs_im_Incluir16, Sub() ProcessaFornecedor())
                End With

                Using frmInput As New mxInputBox(Me,
                        New mxSource() {
                            New mxSource With {.displayValue = "Quantidade *", .boundValue = edtItem},
                            New mxSource With {.displayValue = "Fornecedor *", .boundValue = edtCod2}
                        })

                    frmInput.mxTitle = "Alteração de item da sugestão"

                    frmInput.Execute()

                    If frmInput.mxDialogResult = DialogResult.OK Then

                        ' Order matters: CriaESG builds the new ESG table first, AtualizaQatIsg
                        ' then reads it to update the item's quantities, and only afterwards is
                        ' the table cached and the grid reloaded. For a "C" row the supplier code
                        ' is passed in the origin slot.
                        grESG.mxDados = Me.CriaESG("C", edtItem.mxValue, edtCod2.mxValue, liItens.mxGrid.CurrentRow.Cells("CFILOJISG").Value, grESG.mxDados, liItens.mxGrid.CurrentRow.Cells("CFIPROISG").Value, nFORANT)

                        mxCompra.AtualizaQatIsg(liItens.mxGrid.mxCurrentDataRow, grESG.mxDados, liItens.mxDados, True)

                        AtualizaLabelISG()
                        AtualizaArrayESG(grESG.mxDados, liItens.mxGrid.CurrentRow.Cells("CFIPROISG").Value)

                        ' The chosen supplier code and fantasy name are written to the item row,
                        ' which ESG_ForAnt falls back on when grESG has no purchase row.
                        Me.ISG_AtuFOR(liItens.mxGrid.mxCurrentDataRow, edtCod2.mxValue, Me.cadGetField("FANFOR", edtCod2.mxValue))

                        grESG.Carregar()
                    End If
                End Using

                ' Runs whether or not the dialog was confirmed: focus returns to the list, buttons
                ' are re-enabled and then the include button is switched off again.
                liItens.SetFocus()
                Me.liItens.StateButtons(True)

                Me.liItens.btItensINC.Enabled = False


            Case maxKeys.dbEvent.dbExcluirItem

                ' Totals come from DefaultView.ToTable, so only rows visible through the view's
                ' current filter are summed.
                CalculaTotalItens(MXISGCFI.DefaultView.ToTable)


        End Select

    End Sub

    ''' <summary>
    ''' With lCalcular False, no data or no current row, the labels keep their previous values.
    ''' Example: stock 5 and replenishment 8 give a balance of -3, shown in red; 0 or more is shown
    ''' in green.
    ''' </summary>
    Private Sub TotalizaRede(lCalcular As Boolean)

        Dim nlQDE, nlQDR As Decimal
        If lCalcular Then
            If liItens.mxDados.ContemDados Then
                If liItens.mxGrid.CurrentRow IsNot Nothing Then
                    nlQDE = maxConv.GetNoEmpty(liItens.mxGrid.CurrentRow.Cells("EstoqueRede").Value, 0)
                    nlQDR = maxConv.GetNoEmpty(liItens.mxGrid.CurrentRow.Cells("ReposicRede").Value, 0)
                    lbEstoqueRede.mxText = FormatNumber(nlQDE, -1)
                    lbReposicaoRede.mxText = FormatNumber(nlQDR, -1)
                    lbSaldoRede.mxText = FormatNumber(nlQDE - nlQDR, -1)

                    If nlQDE - nlQDR < 0 Then
                        lbSaldoRede.ForeColor = mxDefColors.Color_Red_Font
                    Else
                        lbSaldoRede.ForeColor = mxDefColors.Color_Green_Panel
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns True when processing should stop: at least one item with positive quantity has no
    ''' ESG row for the same suggestion, store, product and destination store, and the user declines
    ''' to go on. No such item, or a confirmation, gives False; LIMIT 1 is enough because only
    ''' existence is checked.
    ''' </summary>
    Private Function isSugestaoPendente() As Boolean

        Dim dtConsulta As DataTable = Nothing,
            lResult As Boolean
        mxConn.ExecuteSQL(String.Format("SELECT *
                                 FROM MXISGCFI 
                                WHERE CFISGCISG = {0}
                                  AND CFINLJISG = {1}
                                  AND CFIQTDISG > 0
                                  AND NOT EXISTS (SELECT * 
                                                    FROM MXESGCFI 
                                                   WHERE CFISGCESG = CFISGCISG
                                                     AND CFINLJESG = CFINLJISG
                                                     AND CFIPROESG = CFIPROISG
                                                     AND CFILJDESG = CFILOJISG) LIMIT 1", Me.FieldValueGrid("CFICODSGC"), Me.FieldValueGrid("CFINLJSGC")), dtConsulta)

        If dtConsulta.ContemDados AndAlso Not ConfMsg("Esta sugestão de compra contém itens;sem definição para compra ou transferência.;;Deseja processar mesmo assim ?") Then lResult = True

        Return lResult
    End Function

    Private Sub iniFiltraRede() 'Filtra outros produtos da rede para exibir com base nas pesquisas (Manual ou Gerativa)

        Dim cPROISG As String = Me.liItens.mxGrid.CurrentRow.Cells("CFIPROISG").Value 'Código do Produto que deve "Voltar foco" devido a reposição dos dadaSources ao retornar a navegação

        aKeyGrid.Insert(0, String.Format("{0}", cPROISG))

        Me.FiltraRede(True)

        Me.ReposicionaLinhaGrid(cPROISG) 'Reposiciona a Linha em que o Campo está no Grid

    End Sub

    ''' <summary>
    ''' Element 0 of each cache entry is the product code; nFind receives the index or -1, and the
    ''' result is True only when an entry was found.
    ''' </summary>
    Public Function LocTabESG(cPROISG As String, ByRef nFind As Integer) As Boolean

        nFind = aEstoqueRede.FindIndex(Function(a) a(0) = cPROISG)

        Return nFind >= 0

    End Function

    Private Sub AtualizaLabelISG()

        ' Both values are rounded to 3 decimals; the transfer label is only refreshed when
        ' CNX_MASTER is set.
        Me.lbPedidosCompra.mxText = String.Format("Pedidos de compra: {0}",
            CDec(Me.liItens.mxGrid.CurrentRow.Cells("CFIQACISG").Value).mxRound(3))

        If Configuracoes.maxSTD.CNX_MASTER Then
            Me.lbTransferencias.mxText = String.Format("Transferências: {0}",
                CDec(Me.liItens.mxGrid.CurrentRow.Cells("CFIQATISG").Value).mxRound(3))
        End If

    End Sub

    Private Sub getQuantidadeTRF()
        ' Asks for a transfer quantity for the selected network store until it fits or the user
        ' cancels; a rejected value is offered again as the next default.
        Dim nQuant As Integer, resultInput As mxInputBox
        nQuant = 0
        Do
            resultInput = New mxInputBox(Me, "Informe a quantidade para transferir", nQuant, Nothing)

            resultInput.Execute()

            If resultInput.mxDialogResult <> DialogResult.OK Then Exit Do

            nQuant = CType(resultInput.mxResult, Integer)
            ' Transfers already totalled from this store plus the new quantity may not exceed its
            ' stock: with CFIESTISG 10 and CFITRFISG 4, up to 6 is accepted and 7 repeats the
            ' prompt.
            If grEstoqueRede.mxGrid.CurrentRow.Cells("CFITRFISG").Value + nQuant <= grEstoqueRede.mxGrid.CurrentRow.Cells("CFIESTISG").Value Then

                ' For a transfer the origin is the selected network store and the destination is
                ' the item's store; TotalizaTrfRede runs on the new table before AtualizaQatIsg
                ' and the cache update.
                Me.grESG.mxDados = Me.CriaESG("T", nQuant,
                                              Me.grEstoqueRede.mxGrid.CurrentRow.Cells("CFILOJISG").Value,
                                              Me.liItens.mxGrid.CurrentRow.Cells("CFILOJISG").Value,
                                              grESG.mxDados, Me.liItens.mxGrid.CurrentRow.Cells("CFIPROISG").Value)

                Me.TotalizaTrfRede(grESG.mxDados)

                mxCompra.AtualizaQatIsg(Me.liItens.mxGrid.mxCurrentDataRow, grESG.mxDados, liItens.mxDados, True)

                AtualizaLabelISG()
                Me.AtualizaArrayESG(Me.grESG.mxDados, Me.liItens.mxGrid.CurrentRow.Cells("CFIPROISG").Value)

                Exit Do
            Else

                MsgDlg("Quantidade informada está acima do estoque disponível.")

            End If
        Loop

        ' Reached both after a confirmed quantity and after a cancel.
        grEstoqueRede.btItensConfirmar.PerformClick()

    End Sub

    Private Sub ResizePanels()

        ' The transfer panel gets half the height left below the identification panel and the
        ' network grid half the width left after the splitter; e.g. 600 and 100 give 250. The
        ' Double results of / are rounded when stored in the integer properties.
        Me.pnTransferencias.Height = (pnlDados1.Height - pnIdentificacao.Height) / 2
        Me.grEstoqueRede.Width = (Me.pnTransferencias.Width - spDivisorVer.Width) / 2

    End Sub

    Private Function CarregaESG(cPRO As String) As DataTable

        Dim dtESG As DataTable = Nothing

        ' Loads the current suggestion's ESG rows for one product, adding an empty CFITPOESG and a
        ' CFINLOESG name: supplier name for "C" rows, store name otherwise, empty when the code
        ' matches no record. Transfer totals and the product cache are then refreshed from the
        ' same table.
        mxConn.ExecuteSQL(String.Format("SELECT 
                                  *,
                                  '' AS CFITPOESG, 
                                  CASE WHEN CFITIPESG = '{0}' THEN 
                                     COALESCE( ( SELECT CFINOMFOR FROM MXFORCFI WHERE CFICODFOR = CFICFOESG LIMIT 1 ), '' )
                                  ELSE  
                                     COALESCE( ( SELECT CFINOMLOJ FROM MXLOJCFI WHERE CFICODLOJ = CFILJOESG LIMIT 1 ), '' )
                                  END AS CFINLOESG 
                               FROM 
                                  MXESGCFI
                               WHERE 
                                  CFISGCESG = {1} AND 
                                  CFINLJESG = {2} AND 
                                  CFIPROESG = '{3}'", "C", Me.FieldValueTbEdit("CFICODSGC"), Me.FieldValueTbEdit("CFINLJSGC"), Replace(cPRO, "'", "''")), dtESG)

        Me.TotalizaTrfRede(dtESG)

        Me.AtualizaArrayESG(dtESG, cPRO)

        Return dtESG

    End Function

    ''' <summary>
    ''' Works on a copy of dtAtuGrid and returns it, so the caller's data only changes when the
    ''' result is assigned back. nLojaOrigem holds a supplier code for "C" and a store code for "T".
    ''' </summary>
    Private Function CriaESG(cTipoOpe As String, nQtd As Decimal, nLojaOrigem As Integer, nLojaDestino As Integer, dtAtuGrid As DataTable, cCODLIS As String, Optional FORANT As Integer? = Nothing) As DataTable

        Dim dtESG1 As DataTable,
            cNomeCampoLoja As String,
            nESG As Short = -1, cNLOESG As String

        cNomeCampoLoja = If(cTipoOpe = "C", "CFICFOESG", "CFILJOESG")

        dtESG1 = dtAtuGrid.Copy

        ' A row matches when type, origin (or, for "C", the previous supplier FORANT), destination
        ' store, product and suggestion store all agree; with several matches the last one wins.
        ' Example: moving a purchase from supplier 10 to 20 with FORANT 10 finds the row for 10
        ' and rewrites it.
        For i As Integer = 0 To dtESG1.Rows.Count - 1
            If dtESG1.Rows(i)("CFITIPESG") = cTipoOpe Then
                If dtESG1.Rows(i)(cNomeCampoLoja) = nLojaOrigem OrElse (cTipoOpe = "C" AndAlso FORANT.HasValue AndAlso dtESG1.Rows(i)("CFICFOESG") = FORANT) Then
                    If dtESG1.Rows(i)("CFILJDESG") = nLojaDestino AndAlso dtESG1.Rows(i)("CFIPROESG") = cCODLIS AndAlso dtESG1.Rows(i)("CFINLJESG") = Me.FieldValueTbEdit("CFINLJSGC") Then
                        nESG = i
                    End If
                End If
            End If
        Next

        ' Name comes from the cadGetField cache: "NOMFOR" for suppliers, "NOMLOJ" for stores.
        cNLOESG = Me.cadGetField(If(cTipoOpe = "C", "NOMFOR", "NOMLOJ"), nLojaOrigem)

        ' Without a match a new row is added with the suggestion keys; with a match only origin,
        ' name and quantity change, and the other type's origin field is set to 0.
        If nESG < 0 Then 'Cria

            With New maxNet.dbAddRow(dtESG1)
                .mxRow("CFISGCESG") = Me.FieldValueTbEdit("CFICODSGC")
                .mxRow("CFINLJESG") = Me.FieldValueTbEdit("CFINLJSGC")
                .mxRow("CFIPROESG") = cCODLIS
                .mxRow("CFITIPESG") = cTipoOpe
                .mxRow(cNomeCampoLoja) = nLojaOrigem
                .mxRow("CFILJDESG") = nLojaDestino
                .mxRow("CFIQTDESG") = nQtd
                .mxRow("CFINLOESG") = cNLOESG
                .Commit()
            End With

        Else

            With dtESG1.Rows(nESG)
                If cTipoOpe = "C" Then
                    .Item("CFICFOESG") = nLojaOrigem
                    .Item("CFILJOESG") = 0
                Else
                    .Item("CFICFOESG") = 0
                    .Item("CFILJOESG") = nLojaOrigem
                End If
                .Item("CFINLOESG") = cNLOESG
                .Item("CFIQTDESG") = nQtd
            End With

        End If

        Return dtESG1

    End Function

    Private Function ESG_ForAnt(ByRef FFOANT As String) As Integer

        Dim nFORANT As Integer

        nFORANT = ESG_LocFor(Me.grESG.mxDados, Me.FieldValueTbEdit("CFINLJSGC"),
                             Me.liItens.mxGrid.CurrentRow.Cells("CFIPROISG").Value, Me.liItens.mxGrid.CurrentRow.Cells("CFILOJISG").Value)

        ' A code above 0 means grESG already holds a row for this store and product; otherwise the
        ' item's own supplier fields are returned.
        If nFORANT > 0 Then

            FFOANT = Me.cadGetField("FANFOR", nFORANT)

            ESG_ForAnt = nFORANT

        Else

            FFOANT = liItens.mxGrid.CurrentRow.Cells("CFIFFOISG").Value
            ESG_ForAnt = liItens.mxGrid.CurrentRow.Cells("CFIFORISG").Value

        End If

    End Function

    Private Function ESG_LocFor(dtESG As DataTable, NLJESG As Short, PROESG As String, LJDESG As Short) As Integer

        Dim rows As IEnumerable(Of DataRow)

        ' The first row with this destination store and product, of any type, supplies the
        ' supplier code; no row gives 0.
        rows = From ESG In dtESG
            Where ESG!CFILJDESG = LJDESG AndAlso ESG!CFIPROESG = PROESG
            Select ESG

        If rows.Count > 0 Then
            ESG_LocFor = rows.First()!CFICFOESG
        Else
            ESG_LocFor = 0
        End If

    End Function

    Private Sub ISG_AtuFOR(ByRef drISG As DataRow, CODFOR As Integer, FANFOR As String)
        ' Writes only on a code change, so choosing the same supplier leaves the stored name
        ' untouched.
        If drISG!CFIFORISG <> CODFOR Then
            drISG!CFIFORISG = CODFOR
            drISG!CFIFFOISG = FANFOR
        End If
    End Sub

    ''' <summary>
    ''' Keeps one entry per product in aEstoqueRede as {code, copy of network-stock data or Nothing
    ''' without CNX_MASTER, copy of the ESG table}; copies keep later grid edits out of the cached
    ''' entry.
    ''' </summary>
    Private Sub AtualizaArrayESG(dtESG As DataTable, cCODLIS As String)

        Dim dtEstoqueRede As DataTable, nFind As Integer = -1

        dtEstoqueRede = Nothing

        If Configuracoes.maxSTD.CNX_MASTER Then dtEstoqueRede = Me.grEstoqueRede.mxDados.Copy()

        If LocTabESG(cCODLIS, nFind) Then ' Atualización

            Me.aEstoqueRede(nFind)(1) = dtEstoqueRede
            Me.aEstoqueRede(nFind)(2) = dtESG.Copy()

        Else

            Me.aEstoqueRede.Add({cCODLIS, dtEstoqueRede, dtESG.Copy()})

        End If

    End Sub

    Private Sub TotalizaTrfRede(dtESG As DataTable)

        If Configuracoes.maxSTD.CNX_MASTER Then
            ' For each network store the transfer total is reset and rebuilt from ESG rows whose
            ' CFILJOESG matches; e.g. rows of 3 and 2 from store 5 give CFITRFISG 5 on store 5's
            ' row.
            For Each dr As DataRow In Me.grEstoqueRede.mxDados.Rows

                Dim rows = From ESG In dtESG
                                Where ESG!CFILJOESG = dr!CFILJOESG
                            Select ESG

                dr!CFITRFISG = 0

                For i As Integer = 0 To rows.Count - 1
                    dr!CFITRFISG += rows(i)!CFIQTDESG
                Next

            Next
        End If

    End Sub

    Private Sub esgLoadItens()
        ' CarregaItensESG is handed to ExecOnThread together with a loading message.
        ExecOnThread(AddressOf CarregaItensESG, "Carregando itens ...", Me)
    End Sub

    ''' <summary>
    ''' Stores and suppliers are loaded into dtCad on the first call only. The first three letters
    ''' of cCampo name the column and the last three the type: "FANFOR" reads FAN where TIP is 'FOR'
    ''' and COD is nCodigo.
    ''' </summary>
    Private Function cadGetField(cCampo As String, nCodigo As Integer) As String

        Dim CAMPO_KEY As String, CODCAD As String

        If Me.dtCad Is Nothing Then

            Me.dtCad = mxConn.ExecuteSQL_DT("(SELECT 'LOJ' AS TIP, CFICODLOJ AS COD, CFINOMLOJ AS NOM, CFIFANLOJ AS FAN FROM MXLOJCFI)
                                                UNION
                                                (SELECT 'FOR' AS TIP, CFICODFOR AS COD, CFINOMFOR AS NOM, CFIFANFOR AS FAN FROM MXFORCFI)
                                                ORDER BY 1,2")

        End If

        CAMPO_KEY = maxStr.Subs(cCampo, 1, 3)
        CODCAD = Strings.Right(cCampo, 3)

        Return CType(Me.dtCad.dtGetField(CAMPO_KEY, New Object() {"TIP", "COD"}, New Object() {CODCAD, nCodigo}), String)

    End Function

    ''' <summary>
    ''' Both background colours get the same value; estilo is Object, so its members are resolved at
    ''' run time and an object lacking them fails there.
    ''' </summary>
    Private Sub AplicarEstilos(ByRef estilo As Object, backColor As Color, forecolor As Color)
        estilo.BackColor1.Color = backColor
        estilo.BackColor2.Color = backColor
        estilo.ForeColor.color = forecolor
    End Sub

End Class
