Imports RenbeRel

' The program's panel dialogs are modal: a test gives what to do with each before the action that shows it.
Public Module ApoioDialogos

    ' Runs oAcao on the next panel dialog of type T (not of a type built on it) that the program shows.
    Public Sub AoMostrar(Of T As mxPnlDlg)(oAcao As Action(Of T))
        Dim oTimer As New Timer With {.Interval = 50}
        AddHandler oTimer.Tick, Sub()
                                    Dim oDlg = Application.OpenForms.Cast(Of Form).SelectMany(Function(f) f.Controls.OfType(Of T)).FirstOrDefault(Function(d) d.Visible AndAlso d.GetType Is GetType(T))
                                    If oDlg Is Nothing Then Return
                                    oTimer.Dispose()
                                    oAcao(oDlg)
                                End Sub
        oTimer.Start()
    End Sub

    Private oErroForm As Exception

    ' Runs oAcao on the next form of type T that the program shows (modal ones too). An error in it closes the form and is
    ' thrown by ConfereForm, which the test calls once the form is closed.
    Public Sub AoMostrarForm(Of T As Form)(oAcao As Action(Of T))
        oErroForm = Nothing
        Dim oTimer As New Timer With {.Interval = 50}
        AddHandler oTimer.Tick, Sub()
                                    Dim oForm = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
                                    If oForm Is Nothing Then Return
                                    oTimer.Dispose()
                                    Try
                                        oAcao(oForm)
                                    Catch ex As Exception
                                        oErroForm = ex
                                        oForm.Hide()
                                    End Try
                                End Sub
        oTimer.Start()
    End Sub

    ' Runs the actions in turn on the modal dialogs the program shows next, one each (an input box, a picker, ...); errors
    ' as AoMostrarForm.
    Public Sub AoMostrarDialogos(ParamArray aAcoes() As Action(Of Form))
        oErroForm = Nothing
        Dim nAcao As Integer = 0, oUltimo As Form = Nothing
        Dim oTimer As New Timer With {.Interval = 50}
        AddHandler oTimer.Tick, Sub()
                                    Dim oForm = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso f IsNot oUltimo)
                                    If oForm Is Nothing Then Return
                                    oUltimo = oForm : nAcao += 1
                                    If nAcao = aAcoes.Length Then oTimer.Dispose()
                                    Try
                                        aAcoes(nAcao - 1)(oForm)
                                    Catch ex As Exception
                                        oErroForm = ex : oTimer.Dispose()
                                        oForm.Hide()
                                    End Try
                                End Sub
        oTimer.Start()
    End Sub

    Public Sub ConfereForm()
        If oErroForm IsNot Nothing Then Throw New Exception("Error in the dialog", oErroForm)
    End Sub

    ' Types the text into an edit control as a user does: enters it, types, and leaves it (its checks then run).
    Public Sub Digita(oCampo As mxEditBase, cTexto As String)
        oCampo.Focus()
        oCampo.Controls.OfType(Of TextBoxBase).First().Text = cTexto
        oCampo.FindForm().SelectNextControl(oCampo, True, True, True, True)
    End Sub

    ' Clicks an option of the main window's menu, as a user does (for the options that show dialogs).
    Public Sub ClicaMenu(oMain As csPrincipal, cMenu As String, cOpcao As String)
        If Not oMain.Visible Then oMain.Show()
        Dim oMenu = oMain.MainMenuStrip.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = cMenu)
        oMenu.DropDownItems.OfType(Of ToolStripItem).First(Function(i) i.Text = cOpcao).PerformClick()
    End Sub

    ' Opens an installment option of the Financeiro menu as a user does: picks customer nCliente, gives the value cValor.
    Public Sub AbreParcela(oMain As csPrincipal, cOpcao As String, nCliente As Integer, cValor As String)
        AoMostrarDialogos(Sub(f)
                              Campo(Of mxEditComboBox)(f, "edCliente").mxValue = nCliente
                              Controle(f, "btnConfirma").PerformClick()
                          End Sub,
                          Responde(cValor))
        ClicaMenu(oMain, "Financeiro", cOpcao)
    End Sub

    ' Answers an input box that asks one value: types cValor under its prompt and presses OK.
    Public Function Responde(cValor As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of TableLayoutPanel).First().Controls.OfType(Of TextBox).First().Text = cValor
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ' The panel dialog of type T the program shows and leaves open (one not modal).
    Public Function Dialogo(Of T As mxPnlDlg)() As T
        Return Application.OpenForms.Cast(Of Form).SelectMany(Function(f) f.Controls.OfType(Of T)).First(Function(d) d.Visible)
    End Function

    ' Clicks a control without PerformClick (a label), as a user does.
    Public Sub Clica(oControle As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oControle, {EventArgs.Empty})
    End Sub

    ' A control of the dialog, found by name.
    Public Function Campo(Of T As Control)(oDlg As Control, cNome As String) As T
        Return CType(oDlg.Controls.Find(cNome, True).Single(), T)
    End Function
End Module
