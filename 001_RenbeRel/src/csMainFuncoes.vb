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
End Module
