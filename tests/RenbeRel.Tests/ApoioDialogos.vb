Imports RenbeRel

' The program's panel dialogs are modal: a test gives what to do with each before the action that shows it.
Public Module ApoioDialogos

    ' Runs oAcao on the next panel dialog of type T that the program shows.
    Public Sub AoMostrar(Of T As mxPnlDlg)(oAcao As Action(Of T))
        Dim oTimer As New Timer With {.Interval = 50}
        AddHandler oTimer.Tick, Sub()
                                    Dim oDlg = Application.OpenForms.Cast(Of Form).SelectMany(Function(f) f.Controls.OfType(Of T)).FirstOrDefault(Function(d) d.Visible)
                                    If oDlg Is Nothing Then Return
                                    oTimer.Dispose()
                                    oAcao(oDlg)
                                End Sub
        oTimer.Start()
    End Sub
End Module
