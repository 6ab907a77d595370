' Drives a multi-step wizard for a purchase suggestion, and Option Compare Text makes checks such
' as mxText = "S" case-insensitive. Leaving step 1 validates the header fields and, under
' CNX_MASTER, fills the store grid. Leaving step 2 runs AvancarEtapa2. It collects the checked
' stores, copies every "ed" editor's value into its Tag, and builds a SugestaoCompras from the
' form's filter editors. It then runs that object's processing through ExecOnThread with
' clFastExecute and shows the resulting table in liItensSugestao. Without CNX_MASTER, step 2 is
' skipped entirely.
Option Compare Text

Imports maxLib.maxProdutos

Partial Public Class csComSugestoesOld
    Inherits csPadraoBasico

    ''' <summary>
    ''' Setting e.Cancel keeps the user on the current tab. Store checks run only if DIAPRE passed,
    ''' and error marks are cleared only once every check has passed.
    ''' </summary>
    Private Sub TabEtapas_SelectedTabChanging(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangingEventArgs) Handles TabEtapas.SelectedTabChanging
        If e.OldTab Is TabEtapa1 AndAlso e.NewTab Is tabEtapa2 Then
            If edDIAPRE.mxValue <= 0 Then
                edDIAPRE.SetErro("Campo obrigatório.")
                e.Cancel = True
            End If
            If Not e.Cancel = True AndAlso maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER AndAlso edCONCOM.mxText = "S" Then
                ' Codes 0 and 999 count as no choice; CarregaGridLOJ leaves out the same two
                ' codes.
                If {0, 999}.Contains(CInt(edLOJCOM.mxValue)) Then
                    edLOJCOM.SetErro("Campo obrigatório.")
                    e.Cancel = True
                End If
                ' mxValoresLista reads the CFIDEPLOJ column of the chosen store's lookup row.
                If Not e.Cancel AndAlso edLOJCOM.mxValue <> 0 AndAlso edLOJCOM.mxValoresLista("CFIDEPLOJ") <> "S" Then
                    edLOJCOM.SetErro("A unidade de negócios selecionada não é um depósito.")
                    e.Cancel = True
                End If
            End If
            If Not e.Cancel Then
                edDIAPRE.SetErro("")
                edLOJCOM.SetErro("")
                ' The grid is reloaded on every step 1 to step 2 move, so earlier checkbox changes
                ' are lost.
                If maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER Then
                    CarregaGridLOJ()
                End If
            End If
        ElseIf e.OldTab Is tabEtapa2 AndAlso e.NewTab Is TabEtapa3 Then
            ' The step 2 to step 3 move is blocked unless processing succeeded.
            e.Cancel = Not AvancarEtapa2()
        End If
    End Sub

    ''' <summary>
    ''' Runs after the switch. Without CNX_MASTER there is no store list, so landing on step 2 jumps
    ''' straight to step 3.
    ''' </summary>
    Private Sub TabEtapas_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabEtapas.SelectedTabChanged
        Select Case e.NewTab.Name
            Case tabEtapa2.Name
                If maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER Then
                    liDefLojas.mxGrid.Focus()
                Else
                    pnEtapas.mxEtapa = 3
                End If
            Case TabEtapa3.Name
                liItensSugestao.mxGrid.Focus()
        End Select
    End Sub

    Private Sub liDefLojas_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            ' Space toggles the selection mark on the current row.
            liDefLojas.CurrentRowMarcaDesmarcaSelecao()
        End If
    End Sub

    Private Sub edCONCOM_mxValueChanged(sender As Object, e As EventArgs) Handles edCONCOM.mxValueChanged
        ' The store field is shown only for "S". Choosing "N" also resets it to 0, so step 1 will
        ' not reject a hidden value.
        lbLOJCOM.Visible = (edCONCOM.mxText = "S")
        edLOJCOM.Visible = (edCONCOM.mxText = "S")
        If edCONCOM.mxText = "N" Then
            edLOJCOM.mxValue = 0
        End If
    End Sub

    Private Sub pnEtapas_mxBtAuxiliar1Click(sender As Object, e As EventArgs) Handles pnEtapas.mxBtAuxiliar1Click
        Me.Close()
    End Sub

    Private Sub CarregaGridLOJ()
        With mxConn
            ' The formatted SQL selects "1 AS SELECAO", so every online store starts checked.
            ' AvancarEtapa2 later keeps the rows whose SELECAO is 1.
            .ExecuteSQL(String.Format("SELECT CFICODLOJ, CFIFANLOJ, CFINOMLOJ, {0} AS {1} FROM MXLOJCFI WHERE NOT CFICODLOJ IN (0,{2}) AND CFIONLLOJ = 'S' ORDER BY CFICODLOJ", 1, "SELECAO", 999), liDefLojas.mxDados)
            liDefLojas.Carregar()
        End With
    End Sub

    Private Sub CarregaGridISG()
        With liItensSugestao
            ' DataTable.Copy gives the grid its own table, so grid edits leave dtISG untouched.
            .mxDados = oSugestao.TempISG.Copy
            .Carregar()
        End With
    End Sub

    ''' <summary>
    ''' Walks nested containers depth-first. Each control whose name starts with "ed" has its value
    ''' stored in Tag, probing mxValue, then mxText, then mxValueDate. Empty values become 0, "" or
    ''' the database date. The date is queried again on each call, including every recursive one.
    ''' </summary>
    Private Sub getValores(oContainer As Control)
        Dim dDATCON As Date = maxUtilitarios.Componentes.BancoDados.maxNet.sqlDbDate(mxConn)
        For Each oCtrl As Control In oContainer.Controls
            If oCtrl.Controls.Count > 0 Then
                getValores(oCtrl)
            End If
            If oCtrl.Name.StartsWith("ed") Then
                With CObj(oCtrl)
                    If .GetType.GetProperty("mxValue") IsNot Nothing Then
                        .Tag = maxUtilitarios.Extensoes.maxConv.GetNoEmpty(.mxValue, 0)
                    ElseIf .GetType.GetProperty("mxText") IsNot Nothing Then
                        .Tag = maxUtilitarios.Extensoes.maxConv.GetNoEmpty(.mxText, "")
                    ElseIf .GetType.GetProperty("mxValueDate") IsNot Nothing Then
                        .Tag = maxUtilitarios.Extensoes.maxConv.GetNoEmpty(.mxValueDate, dDATCON)
                    End If
                End With
            End If
        Next
    End Sub


    Private Function AvancarEtapa2() As Boolean
        Dim oFe As New clFastExecute With {.oForm = Me}
        AvancarEtapa2 = False
        Dim bAvancar As Boolean = False
        With oFe
            .cMensagem = "Processando sugestão de compras..."
            If maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER Then
                ' Without CNX_MASTER, aDefLojas is not touched here and keeps whatever it already
                ' held.
                aDefLojas.Clear()
                maxUtilitarios.Extensoes.maxDataBase.ForEachRow(liDefLojas.mxDados, Sub(oRow As DataRow)
                                                                                        If oRow("SELECAO") = 1 Then
                                                                                            aDefLojas.Add(oRow("CFICODLOJ"))
                                                                                        End If
                                                                                    End Sub)
                If aDefLojas.Count = 0 Then
                    csMainFuncoesDlg.MsgDlg("É necessário selecionar uma unidade de negócios!")
                    ' Returns before the Advance button is disabled, so no state has to be
                    ' restored.
                    Return False
                End If
            End If
            ' Disabled while processing runs to block a second click.
            pnEtapas.mxBtAvancar.Enabled = False
            Try
                ShowMessageWait(Me, , .cMensagem)
                ' The Tag snapshots are taken before SugestaoCompras is constructed.
                getValores(TabControlEtapa1)
                getValores(TabControlEtapa2)
                getValores(Me.pnEstoque)
                ' aDefLojas is assigned by the initializer after New has run, so the constructor
                ' cannot see the store list.
                oSugestao = New SugestaoCompras(Me) With {.aDefLojas = Me.aDefLojas}
                ExecOnThread(AddressOf .Executar, , Me, AddressOf .ObterMensagem)
                CarregaGridISG()
                bAvancar = True
            Catch ex As Exception
                MsgDlg(ex.Message)
            Finally
                ReleaseMessageWait(Me)
                ' On success, Advance and Back both stay disabled, which locks the wizard on step
                ' 3. On failure, Advance is re-enabled so the user can retry.
                If bAvancar Then
                    pnEtapas.mxBtAvancar.Enabled = False
                    pnEtapas.mxBtRetornar.Enabled = False
                Else
                    pnEtapas.mxBtAvancar.Enabled = True
                End If
            End Try
            ' Shows three messages in a fixed order: general, group, then main result.
            If oSugestao IsNot Nothing Then
                MsgDlg(oSugestao.mxRetornoMsg, , , , , , , True)
                MsgDlg(oSugestao.mxRetornoGrp, , , , , , , True)
                MsgDlg(oSugestao.mxRetorno, , , , , , , True)
            End If
            AvancarEtapa2 = bAvancar
        End With
    End Function

#Region "Classes Internas"
    ' Runs the suggestion's processing on ExecOnThread's worker; the wait message shows the step it reports.
    Private Class clFastExecute
        ''' <summary>
        ''' Points back to the form; Executar reaches the suggestion through oForm.oSugestao.
        ''' </summary>
        Public oForm As csComSugestoesOld
        ''' <summary>
        ''' Holds the text set by AvancarEtapa2 and is passed to Processar. ObterMensagem returns
        ''' whatever it holds at the moment it is called.
        ''' </summary>
        Public cMensagem As String

        Public Sub Executar()
            oForm.oSugestao.Processar(cMensagem)
        End Sub

        Public Function ObterMensagem() As String
            Return cMensagem
        End Function
    End Class

    Partial Private Class SugestaoCompras
        Private Sender As csComSugestoesOld
        Private ESTCOD As Short = 1
        Private oInvalidCod As maxLib.maxProdutos.maxProduto.InvalidCod
        Private DATPRC As Date
        Private dtISG As DataTable
        Private aGrupos As List(Of String)
        Public oProduto As maxProduto
#Region "Parametros"
        Public ARQUIV As DataTable
        Public aLojas As New List(Of Object)

        Public PROINI As String
        Public PROFIM As String
        Public PROSEL As New List(Of Object)

        Public GRPINI As String
        Public GRPFIM As String
        Public GRPSEL As New List(Of Object)

        Public CFAINI As Integer
        Public CFAFIM As Integer
        Public CFASEL As New List(Of Object)

        Public mxRetorno As String = ""
        Public mxRetornoGrp As String = ""
        Public mxRetornoMsg As String = ""
#End Region

        ''' <summary>
        ''' Holds the store codes checked on step 2.
        ''' </summary>
        Public Property aDefLojas As List(Of Short)

        ''' <summary>
        ''' Returns the live result table rather than a copy; CarregaGridISG copies it.
        ''' </summary>
        Public ReadOnly Property TempISG As DataTable
            Get
                Return dtISG
            End Get
        End Property

        ''' <summary>
        ''' Builds the empty five-column result table and reads the processing date. It then turns
        ''' the product, group and manufacturer editors into either selection lists or start/end
        ''' bounds.
        ''' </summary>
        Public Sub New(ByVal _Sender As csComSugestoesOld)
            Me.Sender = _Sender
            aGrupos = New List(Of String)
            dtISG = New DataTable("TMPISG")
            maxUtilitarios.Extensoes.maxDataBase.dtAddCol(dtISG, "CFINLJISG", "N")
            maxUtilitarios.Extensoes.maxDataBase.dtAddCol(dtISG, "CFIPROISG", "C")
            maxUtilitarios.Extensoes.maxDataBase.dtAddCol(dtISG, "CFIDESISG", "C")
            maxUtilitarios.Extensoes.maxDataBase.dtAddCol(dtISG, "CFIEMBISG", "C")
            maxUtilitarios.Extensoes.maxDataBase.dtAddCol(dtISG, "CFIQTDISG", "N")
            With Me.Sender
                DATPRC = maxUtilitarios.Componentes.BancoDados.maxNet.sqlDbDate(.oDS.mxConn)
                defParametros(.edProdutos, "LIS", PROSEL, PROINI, PROFIM)
                defParametros(.edGrupos, "GRP", GRPSEL, GRPINI, GRPFIM)
                Dim cFabIni As String = Nothing, cFabFim As String = Nothing
                defParametros(.edFabricantes, "FAB", CFASEL, cFabIni, cFabFim)
                ' Non-numeric manufacturer bounds are skipped, so CFAINI and CFAFIM keep their
                ' default of 0.
                If IsNumeric(cFabIni) Then CFAINI = CInt(cFabIni)
                If IsNumeric(cFabFim) Then CFAFIM = CInt(cFabFim)
                oInvalidCod = New maxProduto.InvalidCod
                oInvalidCod.MXLISCFI = .oDS.MXLISCFI
                oProduto = New maxProduto
                oProduto.MXLISCFI = .oDS.MXLISCFI
            End With
        End Sub

        ''' <summary>
        ''' With an explicit selection, aCodSel is replaced (ByRef) by the editor's own mxSelecao
        ''' list. The bounds become "0" or empty, depending on whether the first selected code is
        ''' numeric. Otherwise mxText is split as "start|end", so "10|20" gives "10" and "20". Empty
        ''' bounds are then filled from the table's MIN or MAX code.
        ''' </summary>
        Private Sub defParametros(oEdit As mxEditCodigo_V2, cTab As String, ByRef aCodSel As List(Of Object), ByRef cCodIni As String, ByRef cCodFim As String)
            With oEdit
                If .mxSelecao.Count > 0 Then
                    aCodSel = .mxSelecao
                    If maxUtilitarios.Extensoes.maxFuncoes.ValType(aCodSel.First) = "N" Then
                        cCodIni = "0"
                        cCodFim = "0"
                    Else
                        cCodIni = String.Empty
                        cCodFim = String.Empty
                    End If
                Else
                    ' An empty list tells ConfParametro to test against the range instead.
                    aCodSel.Clear() 'todos os registros. usar SelIni e SelFim 
                    cCodIni = If(.mxText IsNot Nothing, If(.mxText.Split("|"c)(0) IsNot Nothing, .mxText.Split("|"c)(0), String.Empty), String.Empty)
                    cCodFim = If(.mxText IsNot Nothing, If(.mxText.Split("|"c)(1) IsNot Nothing, .mxText.Split("|"c)(1), String.Empty), String.Empty)
                    If cTab <> "LIS" Then
                        ' An empty start defaults to the lowest code in table cTab.
                        cCodIni = CStr(maxUtilitarios.Extensoes.maxConv.GetNoEmpty(cCodIni, Sender.oDS.mxConn.mxGetField(cTab, "MIN(CFICOD" + cTab + ")")))
                    Else
                        ' For LIS, a start made only of dots and spaces, such as " . ", counts as
                        ' empty and takes the lowest code.
                        If cCodIni.ToString.Replace(".", "").Replace(" ", "") = "" Then
                            cCodIni = CStr(Sender.oDS.mxConn.mxGetField(cTab, "MIN(CFICOD" + cTab + ")"))
                        End If
                    End If
                    ' An empty end defaults to the highest code in table cTab.
                    If cCodFim.Replace(".", "").Replace(" ", "") = "" Then cCodFim = CStr(Sender.oDS.mxConn.mxGetField(cTab, "MAX(CFICOD" + cTab + ")"))
                End If
            End With
        End Sub

        ''' <summary>
        ''' A non-empty selection list means a membership test; otherwise the value is checked
        ''' against the range with mxIntervalo. For example, with the list {3, 7} and the value 5,
        ''' the result is False whatever the range.
        ''' </summary>
        Private Function ConfParametro(uValIni As Object, uValFim As Object, aValSel As List(Of Object), uVal As Object) As Boolean
            ConfParametro = If(aValSel.Count > 0, aValSel.IndexOf(uVal) >= 0, maxUtilitarios.Extensoes.maxValid.mxIntervalo(uVal, uValIni, uValFim))
        End Function

    End Class
#End Region

End Class
