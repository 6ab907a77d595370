' Maintains the card operators of MXOCACFI through a standard registry form. The definitions
' handler sets up the grid, the brand list's columns, the required fields and the check and save
' steps. The brand list's table (liItensBandeira.mxDados) is shared state: it is loaded when the
' form initialises, edited in memory by the list handlers, and read by Gravacao. Removing a brand
' from the list touches the database only when the operator is saved.
Imports maxLib.maxFinanceiro
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.maxInput
Imports maxUtilitarios.Extensoes

' The card operators: each with its store, how it credits the sales and the brands it takes with their fees
' (liItensBandeira, edited in csCadOperadorasCartaoAux); saving writes the operator (OCA) and its brands (IOC).
Public Class csCadOperadorasCartao

    Private Sub csCadOperadorasCartao_mxFormDefinicoes(sender As Object, e As EventArgs) Handles Me.mxFormDefinicoes
        oFormVars.cCaption = "Operadoras de cartão"
        oFormVars.cSQL = "SELECT * FROM MXOCACFI"
        oFormVars.cOrder = "CFICODOCA"
        oFormVars.cModulo = "OCA"
        IncCampoGrid({New csMainControls.sParamCampo With {.mxCampo = "CFICODOCA", .mxTitulo = "Código", .mxWidth = 80},
                      New csMainControls.sParamCampo With {.mxCampo = "CFIDESOCA", .mxTitulo = "Operadora", .mxSizeMode = DataGridViewAutoSizeColumnMode.Fill},
                      New csMainControls.sParamCampo With {.mxCampo = "CFINLJOCA", .mxTitulo = "Loja", .mxWidth = 60}})
        DefConfirmaClick()
        csMainControls.setCampoObrigatorio({edDESOCA, edNLJOCA}, True)
        liItensBandeira.incCampo({New csMainControls.sParamCampo With {.mxCampo = "DESBAN", .mxTitulo = "Bandeira", .mxWidth = 200},
                                  New csMainControls.sParamCampo With {.mxCampo = "DESMOD", .mxTitulo = "Modalidade", .mxWidth = 90},
                                  New csMainControls.sParamCampo With {.mxCampo = "CFIPRVIOC", .mxTitulo = "Prazo", .mxWidth = 60},
                                  New csMainControls.sParamCampo With {.mxCampo = "DESCOR", .mxTitulo = "Dia de corte", .mxWidth = 110},
                                  New csMainControls.sParamCampo With {.mxCampo = "CFIATVIOC", .mxTitulo = "Ativo", .mxWidth = 50}})
        ' The form runs Consiste to check the operation and Gravacao to write it.
        mxExecuteConsiste = AddressOf Consiste
        mxExecuteGravacao = AddressOf Gravacao
        mxFocoInclusao = "edDESOCA"
        mxFocoAlteracao = "edDESOCA"
    End Sub

    ' The operator's brands; a new operator gets the next code, the settings' store and credit per installment.
    Private Sub csCadOperadorasCartao_mxInicializarVariaveis(sender As Object, e As EventArgs) Handles Me.mxInicializarVariaveis
        If nEvent = maxKeys.dbEvent.Incluir Then
            ' The next code is the highest existing one plus one: a highest of 7 gives 8. With no
            ' operators, COALESCE gives 0, so the first code is 1.
            edCODOCA.mxValue = CInt(mxConn.mxGetField("OCA", "COALESCE(MAX(CFICODOCA), 0)", "", "", 0)) + 1
            edNLJOCA.mxValue = My.Settings.Loja
            edTRCOCA.mxValue = "P"
        End If
        Dim dtBandeiras As DataTable = Nothing
        ' DESBAN comes from the join, while DESCOR and DESMOD start as empty strings so the table
        ' has columns for the loop below to fill. On an inclusion the query filters by the code
        ' just computed.
        mxConn.ExecuteSQL("SELECT IOC.*, CAR.CFIADMCAR AS DESBAN, '' AS DESCOR, '' AS DESMOD FROM MXIOCCFI IOC LEFT JOIN MXCARCFI CAR ON CAR.CFICODCAR = IOC.CFICARIOC" &
                          " WHERE IOC.CFIOCAIOC = @p0 ORDER BY IOC.CFICARIOC", dtBandeiras, {CInt(edCODOCA.mxValue)})
        maxNet.dbDefaultValues(dtBandeiras)
        For Each oRow As DataRow In dtBandeiras.Rows
            oRow("DESCOR") = maxMovimentoCartoes.iocDescricaoCorte(oRow("CFICORIOC"))
            oRow("DESMOD") = maxMovimentoCartoes.iocDescricaoModalidade(oRow("CFITIPIOC"))
        Next
        ' The brands are read-only when the operator is only consulted or about to be excluded.
        liItensBandeira.mxModoConsulta = nEvent = maxKeys.dbEvent.Consultar OrElse nEvent = maxKeys.dbEvent.Excluir
        liItensBandeira.mxDados = dtBandeiras
    End Sub

    ' A brand is included, altered or consulted in its dialog, on the list's current row.
    Private Sub liItensBandeira_mxIncluir(sender As Object, e As EventArgs) Handles liItensBandeira.mxIncluir, liItensBandeira.mxAlterar, liItensBandeira.mxConsultar
        ' Alteration and consultation act on the current row, so they need one; inclusion does
        ' not.
        If liItensBandeira.mxEvent <> maxKeys.dbEvent.fInclusao AndAlso liItensBandeira.mxGrid.CurrentRow Is Nothing Then Return
        Using oBandeira As New csCadOperadorasCartaoAux(Me)
            oBandeira.ShowDialog(Me)
        End Using
        ' The list is reloaded after the dialog closes, whatever its result.
        liItensBandeira.Carregar(Nothing, False)
    End Sub

    Private Sub liItensBandeira_mxExcluir(sender As Object, e As EventArgs) Handles liItensBandeira.mxExcluir
        Dim oRow = liItensBandeira.mxGrid.mxCurrentDataRow
        ' The row leaves only the in-memory table; the database loses it when Gravacao rewrites
        ' the brands.
        If oRow IsNot Nothing Then liItensBandeira.mxDados.Rows.Remove(oRow)
    End Sub

    Private Function Consiste(oOperacao As maxOperacao) As Retorno
        ' Required fields are checked only when the operation saves and OperacaoLojaOnLine is
        ' false. The result is valid only when no message was collected.
        If Not oOperacao.OperacaoLojaOnLine("+*-") AndAlso oOperacao.mxGravacao Then oOperacao.CampoObrigatorio(Nothing)
        oOperacao.mxRetorno.mxValido = maxValid.Empty(oOperacao.mxRetorno.mxMensagem)
        Return oOperacao.mxRetorno
    End Function

    ' Writes the operator and, in place of the ones it had, its brands.
    Private Function Gravacao(oOperacao As maxOperacao) As Retorno
        ' The operator update, the brand deletion and the reinsertion run in one transaction. A
        ' failure is passed to mxSetErro before mxEndTrans closes the transaction.
        mxConn.mxBeginTrans("OCA")
        Dim oRet = maxNet.UpdCadastro(oOperacao.mxModulo, oOperacao.mxAlias, oOperacao.mxDadosUpd, oOperacao.mxEvent, mxConn)
        If oRet.mxValido Then
            ' Runs for every successful event. On exclusion it simply removes the brands.
            ' Otherwise it clears them before the list's rows are inserted again: an operator with
            ' 3 saved brands, one removed in the list, loses 3 and gets 2 back.
            mxConn.mxComando("DELETE FROM MXIOCCFI WHERE CFIOCAIOC = @p0", CInt(oOperacao.mxFieldUpd("CFICODOCA"))).ExecuteNonQuery()
            If oOperacao.mxEvent <> maxKeys.dbEvent.Excluir Then
                Dim dtIOC = maxNet.dbRetNewTable("IOC", False, mxConn)
                For Each oBandeira As DataRow In liItensBandeira.mxDados.Rows
                    Dim oRow = dtIOC.Rows.Add()
                    oBandeira.Repl_Field(oRow)
                    ' Each copy is tied to the operator's code, including brands added before the
                    ' operator itself was saved.
                    oRow("CFIOCAIOC") = oOperacao.mxFieldUpd("CFICODOCA")
                Next
                ' The insert's result replaces oRet, so a failure here also reaches mxSetErro.
                oRet = maxNet.UpdCadastro(oOperacao.mxModulo, "IOC", dtIOC, maxKeys.dbEvent.Incluir, mxConn)
            End If
        End If
        If Not oRet.mxValido Then mxConn.mxSetErro(New Exception(oRet.mxMensagem))
        mxConn.mxEndTrans("OCA")
        Return oRet
    End Function
End Class
