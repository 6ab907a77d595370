' Handles validation events for the fields of a purchase-item form, writing edited values into the
' item row held in mxRowItem and refreshing the cost figures. Numeric edits go through
' RecalcularCusto, which copies the value into the row column derived from the field name, asks
' mxPedidoCompra.comPrcCusto for new cost data and then runs the per-field tax checks. Price, CFOP
' and tax-code edits are checked first: itsValidaCampo for price and CFOP, and the tax-code table
' or the CST dialog for tax codes. Most other fields are simply stored through GravaCampo. Escape
' and the cancel button hide the form with a Cancel result.
Option Compare Text

Imports System.Data.SqlClient
Imports RenbeRel.csProdutos.csProMainFuncoes
Imports DevComponents.DotNetBar
Imports maxLib.maxComercial
Imports maxLib.maxComercial.csQTDUM
Imports maxLib.maxComercial.maxPedidosCompras
Imports maxLib.maxComercial.maxProdutosControl
Imports maxLib.maxPrincipal
Imports maxLib.maxProdutos
Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Componentes.Configuracoes
Imports maxUtilitarios.Componentes.maxInput
Imports maxUtilitarios.Extensoes

Partial Public Class csComComprasItem2
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "PÂNTANO"


#Region "Auxiliares"

    Private Sub RecalcularCusto(sender As Control, e As EventArgs) Handles edIPIITC.mxValidate,
                                                                           edDSCITC.mxValidate,
                                                                           edQTDITC.mxValidate,
                                                                           edDS2ITC.mxValidate,
                                                                           edRICITC.mxValidate,
                                                                           edDS1ITC.mxValidate,
                                                                           edMVAITS.mxValidate
        ' The validate event may be raised by the inner control of a numeric box, so its parent is
        ' tried first and the sender itself second; anything else is ignored.
        Dim _Field As mxEditNumericBox2 = TryCast(sender.Parent, mxEditNumericBox2)
        If _Field Is Nothing Then _Field = TryCast(sender, mxEditNumericBox2)
        If _Field Is Nothing Then
            Exit Sub
        End If
        ' The column name is built from three characters of the field name plus the alias. For
        ' example, edIPIITC with alias "ITC" gives "CFIIPIITC". Fields without a matching column
        ' are not written or recalculated.
        If mxRowItem.Table.Columns.Contains("CFI" & _Field.Name.Substring(2, 3) & mxAlias) Then
            mxRowItem("CFI" & _Field.Name.Substring(2, 3) & mxAlias) = _Field.mxValue

            Dim nPRCCFI As Decimal = mxFieldValue(mxRowItem, mxRetField("CFIPRC", mxAlias))
            Dim _rIpi As Retorno
            Dim _CusPed As PrecoCusto = Nothing
            ' The pricing mode follows the alias. For any other alias, cost is recomputed only
            ' outside a modify event, so _CusPed can stay Nothing.
            If mxAlias = "ITC" Then
                _CusPed = mxPedidoCompra.comPrcCusto(mxRowItem, ST_Preco.ITC, Nothing, Nothing, Nothing, Nothing, Nothing, "S", RVROMC:=True, CustoDefault:=-1)
            ElseIf mxAlias = "ITS" Then
                _CusPed = mxPedidoCompra.comPrcCusto(mxRowItem, ST_Preco.ITS, Nothing, Nothing, Nothing, Nothing, Nothing, "S", RVROMC:=True, CustoDefault:=-1)
            Else
                If mxEvent <> maxKeys.dbEvent.Modificar Then
                    _CusPed = mxPedidoCompra.comPrcCusto(mxRowItem, ST_Preco.COM, Nothing, Nothing, Nothing, Nothing, Nothing, "S", RVROMC:=True, CustoDefault:=-1)
                End If
            End If

            ' PCULIS stays 0 when no cost data was produced.
            Dim PCULIS As Decimal = 0
            If _CusPed IsNot Nothing Then PCULIS = _CusPed.PCULIS

            If _CusPed IsNot Nothing Then
                ' The discount labels are refreshed only when cost data exists; otherwise they
                ' keep their old text.
                lbVlrDesc1.Text = " = " & FormataValor(_CusPed.nPrecoDesconto1, "M", 4)
                lbVlrDesc2.Text = " = " & FormataValor(_CusPed.nPrecoDesconto2, "M", 4)
                lbVlrDesc3.Text = " = " & FormataValor(_CusPed.nPrecoDesconto3, "M", 4)
            End If

            Select Case _Field.Name
                Case edIPIITC.Name
                    CSSET_COMCONFIPI = True
                    _rIpi = maxProFiscal.vldIpiCompra(edTRIITC.mxText, _Field.mxValue)
                    If Not _rIpi.mxValido Then
                        ' If the user declines the IPI warning, the previous value is restored in
                        ' both the editor and the row so the two stay consistent. Focus then
                        ' returns to the field.
                        If ConfMsg(_rIpi.mxMensagem) = False Then
                            edIPIITC.mxValue = edIPIITC.mxValorAnterior
                            mxRowItem(mxRetField("CFIIPI", mxAlias)) = edIPIITC.mxValue
                            edIPIITC.Focus()
                            Exit Sub
                        End If
                    End If
                Case edBICITS.Name
                    ' The row's Modified state is passed so the ICMS check can treat edits to
                    ' existing items differently. If the check fails, the previous value is
                    ' restored.
                    If Not vldIcmCompra(mxRowItem.RowState = DataRowState.Modified, _Field.mxValue, _ICMCNF, 3) Then
                        edBICITS.mxValue = edBICITS.mxValorAnterior
                        edBICITS.Focus()
                        Exit Sub
                    End If
            End Select

        End If
    End Sub

    Private Sub edTRIITC_mxValidate(sender As Object, e As EventArgs) Handles edTRIITC.mxValidate
        ClearKeybBuffer(50)
        ' An unchanged tax code skips revalidation. A code known to the price table is validated
        ' at once; otherwise the CST dialog opens and the same callback runs when it closes.
        If edTRIITC.mxText = TRIANT Then Exit Sub
        If mxPedidoCompra.mxPreco.CodTrib(edTRIITC.mxText) Then
            CallBackComVldTrib()
        Else
            _dlgCST = New csProProdutosCST(csProProdutosCST.ePadrao.ICM, New ProCodigosTrib(edTRIITC.mxText))
            ShowDlg(Me, _dlgCST, Sub()
                                     CallBackComVldTrib()
                                 End Sub)
        End If
    End Sub

    Private Sub edDS1ITS_mxValidate(sender As Object, e As EventArgs) Handles edDS1ITC.mxValidate
        GravaCampo(sender, e)
    End Sub

    Private Sub edDS2ITS_mxValidate(sender As Object, e As EventArgs) Handles edDS2ITC.mxValidate
        GravaCampo(sender, e)
    End Sub

    Private Sub edMVAITS_mxValidate(sender As Object, e As EventArgs) Handles edMVAITS.mxValidate
        GravaCampo(sender, e)
    End Sub

    Private Sub edNOPITS_mxValidate(sender As Object, e As EventArgs) Handles edNOPITS.mxValidate
        ' An empty CFOP (after mask removal) is neither validated nor stored.
        If Not Empty(TiraMascara(edNOPITS.mxValue)) Then
            If itsValidaCampo("NOP").mxValido Then
                GravaCampo(sender, e)
            End If
        End If
    End Sub

    Private Sub edRSTITS_mxValidate(sender As Object, e As EventArgs) Handles edRSTITS.mxValidate
        GravaCampo(sender, e)
    End Sub

    Private Sub edISTITS_mxValidate(sender As Object, e As EventArgs) Handles edISTITS.mxValidate

        GravaCampo(sender, e)
    End Sub

    Private Sub edPRCITC_mxValidate(sender As Object, e As EventArgs) Handles edPRCITC.mxValidate
        If Not Empty(edPRCITC.mxValue) Then
            ' Price changes can require a password, so validation comes before recalculation; a
            ' refused password puts the previous price back.
            If itsValidaCampo("PRC").mxValido Then
                RecalcularCusto(edPRCITC, e)
            Else
                edPRCITC.mxValue = edPRCITC.mxValorAnterior
            End If
        End If
    End Sub

    Private Sub RecalcularCusto(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnCancela_Click(sender As Object, e As EventArgs) Handles btnCancela.Click
        mxDialogResult = DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub csComComprasItem2_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then btnCancela.PerformClick()
    End Sub

    Private Sub edFCPITS_mxValidate(sender As Object, e As EventArgs) Handles edFCPITS.mxValidate
        GravaCampo(sender, e)
    End Sub

    Private Sub edSIPITS_mxValidate(sender As Object, e As EventArgs) Handles edSIPITS.mxValidate
        GravaCampo(sender, e)
    End Sub

    ''' <summary>
    ''' The Finally block always overwrites mxValido with lValido. Any Exit Function before lValido
    ''' is set therefore returns invalid, even when the inner CFOP check reported valid. Field names
    ''' not listed pass as valid.
    ''' </summary>
    Private Function itsValidaCampo(cCampo As String) As Retorno

        ' The row's store number is used when present; otherwise CFINLJCTR is used.
        Dim nCFINLJ As Short = GetNoEmpty(mxRowItem(mxRetField("CFINLJ", mxAlias)), CFINLJCTR)
        Dim lValido As Boolean = False
        itsValidaCampo = New Retorno()

        Try
            Select Case cCampo
                Case "NOP"
                    Using oTmp As New maxDataSetRepository(mxConexao)
                        itsValidaCampo = maxNotasEntrada.itsValidaCFOP_Original(oTmp, nCFINLJ, mxCODFOR, edNOPITS.mxValue)
                    End Using
                    ' A failed CFOP check is shown on the field itself before returning invalid.
                    If Not itsValidaCampo.mxValido Then
                        edNOPITS.SetErro(itsValidaCampo.mxMensagem)
                        Exit Function
                    End If

                Case "PRC"
                    ' A password is required only for ITS items in ITS mode with USA_COMPRA set,
                    ' and only when the price actually differs from its previous value.
                    If mxAlias = "ITS" AndAlso nModo = ST_Preco.ITS AndAlso USA_COMPRA Then
                        If edPRCITC.mxValue <> edPRCITC.mxValorAnterior Then
                            If Not SenLoj("NOE", 11) Then
                                Exit Function
                            End If
                        End If
                    End If
            End Select

            lValido = True
        Finally
            itsValidaCampo.mxValido = lValido
        End Try

    End Function

#End Region

#End Region

#Region "UI"

#End Region

End Class
