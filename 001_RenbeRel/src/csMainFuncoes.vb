' The program's general functions.
Public Module csMainFuncoes

    Public Enum TipoControleVideo
        tcvNormal
        tcvLockWindow
    End Enum

    Public Function isDesignMode(lDesignMode As Boolean) As Boolean
        Return lDesignMode OrElse System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Designtime
    End Function

    ' Sends keys to a control, focused first (lEspera: waits until they are processed).
    Public Sub mxSendKeys(cTeclas As String, oControle As Control, Optional lEspera As Boolean = False)
        oControle.Focus()
        If lEspera Then SendKeys.SendWait(cTeclas) Else SendKeys.Send(cTeclas)
    End Sub

    ' Opens a form as an MDI child of the main window (or shows it alone where there is none).
    Public Sub AbreForm(oForm As Form, Optional cModulo As String = Nothing, Optional nOpcao As Integer = 0, Optional oParam As Object = Nothing,
                        Optional eControle As TipoControleVideo = TipoControleVideo.tcvNormal, Optional eEvent As Object = Nothing,
                        Optional oParam2 As Object = Nothing, Optional oParam3 As Object = Nothing, Optional oParam4 As Object = Nothing,
                        Optional lMaximizar As Boolean = True, Optional lDialog As Boolean = False, Optional lFocar As Boolean = True,
                        Optional oParam5 As Object = Nothing, Optional oParam6 As Object = Nothing)
        If csMainControls.mxMdiParent IsNot Nothing AndAlso csMainControls.mxMdiParent.IsMdiContainer Then oForm.MdiParent = csMainControls.mxMdiParent
        ' tcvLockWindow: the screen that opens the form waits, locked, until it closes, and then shows its data again.
        Dim oChamador As Form = If(eControle = TipoControleVideo.tcvLockWindow, csMainControls.mxMdiParent?.ActiveMdiChild, Nothing)
        If oChamador IsNot Nothing AndAlso oChamador IsNot oForm Then
            oChamador.Enabled = False
            AddHandler oForm.FormClosed, Sub()
                                             oChamador.Enabled = True
                                             TryCast(oChamador, csPadrao)?.CarregaGrid()
                                         End Sub
        End If
        If lMaximizar Then oForm.WindowState = FormWindowState.Maximized
        oForm.Show()
        If lFocar Then oForm.Activate()
    End Sub

    ' The items (table of cAlias, CFI<master><alias>) of the master's current record (e.g. the order's), meeting cFiltro where given.
    Public Function csSqlItens(oMestre As maxLib.maxPrincipal.maxDataSet, cAlias As String, oParam3 As Object, nParam4 As Short, oParam5 As Object, Optional cFiltro As String = "") As DataTable
        Dim cM As String = oMestre.mxRetTable.TableName.Substring(2, 3), dt As DataTable = Nothing
        Using oConn As New maxUtilitarios.Componentes.BancoDados.maxConexao()
            oConn.ExecuteSQL($"SELECT * FROM MX{cAlias}CFI WHERE CFI{cM}{cAlias} = @p0 AND CFINLJ{cAlias} = @p1{If(String.IsNullOrEmpty(cFiltro), "", " AND " & cFiltro)} ORDER BY SR_RECNO",
                             dt, {oMestre.mxFieldValue("CFICOD" & cM), oMestre.mxFieldValue("CFINLJ" & cM)})
        End Using
        Return dt
    End Function
End Module
