Imports maxUtilitarios.Componentes.BancoDados
Imports RenbeRel

' What the tests share: the database, the program's main window and its messages.
Public Module Apoio

    ' Runs a statement on the program's database, its values as @p0, @p1, ...; a query gives its rows.
    Public Function Sql(cSql As String, ParamArray aValores() As Object) As DataTable
        Dim dt As DataTable = Nothing
        Using oConn As New maxConexao()
            oConn.ExecuteSQL(cSql, dt, aValores)
        End Using
        Return dt
    End Function

    Private oErroTela As Exception

    ' Opens a screen from the main window's menu, as a user does, and gives it. An error while the screen
    ' loads (which WinForms would only report) fails the test.
    Public Function AbreTela(Of T As Form)(oMain As csPrincipal, cMenu As String, cOpcao As String) As T
        RemoveHandler Application.ThreadException, AddressOf ErroTela
        AddHandler Application.ThreadException, AddressOf ErroTela
        oErroTela = Nothing
        If Not oMain.Visible Then oMain.Show()
        Dim oMenu = oMain.MainMenuStrip.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = cMenu)
        oMenu.DropDownItems.OfType(Of ToolStripItem).First(Function(i) i.Text = cOpcao).PerformClick()
        If oErroTela IsNot Nothing Then Throw New Exception("Error while opening the screen", oErroTela)
        Return oMain.MdiChildren.OfType(Of T).Last()
    End Function

    Private Sub ErroTela(sender As Object, e As Threading.ThreadExceptionEventArgs)
        oErroTela = e.Exception
    End Sub

    ' A control of a screen, by its name (for the ones the screen keeps private).
    Public Function Controle(oTela As Control, cNome As String) As Object
        Return oTela.Controls.Find(cNome, True).First()
    End Function

    ' Captures the messages the program shows, answering its questions with lResposta.
    Public Function Mensagens(Optional lResposta As Boolean = True) As List(Of String)
        Dim aMensagens As New List(Of String)
        csMainFuncoesDlg.mxExibirMensagem = Function(cMensagem, lPergunta)
                                                aMensagens.Add(cMensagem)
                                                Return lResposta
                                            End Function
        Return aMensagens
    End Function
End Module
