' Work run on a worker thread behind a wait message, while the screen keeps painting.
Public Module csMainFuncoesWait

    ' A process that reports its progress in cMsgWait; lExecutar is True when it is run for real.
    Public Delegate Sub delExecProcesso(ByRef cMsgWait As String, lExecutar As Boolean)

    Private ReadOnly oEsperas As New Dictionary(Of Object, Form)

    ' Shows (or updates) the wait message of the owner.
    Public Sub ShowMessageWait(oOwner As Object, Optional oParam2 As Object = Nothing, Optional cMensagem As String = "", Optional oParam4 As Object = Nothing, Optional lParam5 As Boolean = True)
        Dim oChave As Object = If(oOwner, GetType(csMainFuncoesWait))
        Dim oEspera As Form = Nothing
        If Not oEsperas.TryGetValue(oChave, oEspera) Then
            oEspera = New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ControlBox = False, .ShowInTaskbar = False, .TopMost = True,
                                     .Size = New Size(360, 90), .StartPosition = FormStartPosition.CenterScreen, .Text = "Aguarde"}
            oEspera.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font("Segoe UI", 10.0!)})
            oEsperas(oChave) = oEspera
            ' The message goes with its owner's form.
            Dim oForm As Form = TryCast(oOwner, Control)?.FindForm
            If oForm IsNot Nothing Then AddHandler oForm.FormClosed, Sub() ReleaseMessageWait(oOwner)
            oEspera.Show()
        End If
        If oEspera.Controls(0).Text <> cMensagem Then oEspera.Controls(0).Text = cMensagem
        oEspera.Refresh()
    End Sub

    Public Sub ReleaseMessageWait(oOwner As Object, Optional oParam2 As Object = Nothing, Optional lParam3 As Boolean = True)
        Dim oChave As Object = If(oOwner, GetType(csMainFuncoesWait))
        Dim oEspera As Form = Nothing
        If oEsperas.TryGetValue(oChave, oEspera) Then
            oEsperas.Remove(oChave)
            oEspera.Dispose()
        End If
    End Sub

    Public Sub ExecOnThread(oExec As Action, Optional cMensagem As String = Nothing, Optional oOwner As Object = Nothing, Optional fMensagem As Func(Of String) = Nothing,
                            Optional oParam5 As Object = Nothing, Optional nIntervalo As Integer = 100)
        ExecOnThread(Sub(ByRef cMsgWait As String, lExecutar As Boolean) oExec(), cMensagem, oOwner, fMensagem, oParam5, nIntervalo)
    End Sub

    ' Runs the work on a worker thread and waits for it, showing (in its own wait message, or in the owner's already
    ' shown) the progress the work reports, else the text of fMensagem, else cMensagem; an exception of the work is
    ' thrown again here.
    Public Sub ExecOnThread(oExec As delExecProcesso, Optional cMensagem As String = Nothing, Optional oOwner As Object = Nothing, Optional fMensagem As Func(Of String) = Nothing,
                            Optional oParam5 As Object = Nothing, Optional nIntervalo As Integer = 100)
        Dim cProgresso As String = cMensagem, oErro As Exception = Nothing
        Dim oThread As New Threading.Thread(Sub()
                                                Try
                                                    oExec(cProgresso, True)
                                                Catch ex As Exception
                                                    oErro = ex
                                                End Try
                                            End Sub)
        oThread.Start()
        While Not oThread.Join(nIntervalo)
            Dim cTexto As String = {If(cProgresso <> cMensagem, cProgresso, Nothing), fMensagem?.Invoke(), cMensagem}.FirstOrDefault(Function(c) Not String.IsNullOrEmpty(c))
            If cTexto IsNot Nothing AndAlso (Not String.IsNullOrEmpty(cMensagem) OrElse oEsperas.ContainsKey(If(oOwner, GetType(csMainFuncoesWait)))) Then ShowMessageWait(oOwner, , cTexto)
            Application.DoEvents()
        End While
        If Not String.IsNullOrEmpty(cMensagem) Then ReleaseMessageWait(oOwner)
        If oErro IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(oErro).Throw()
    End Sub
End Module
