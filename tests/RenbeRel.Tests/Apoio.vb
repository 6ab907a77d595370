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

    ' Opens a screen from the main window's menu, as a user does, and gives it.
    Public Function AbreTela(Of T As Form)(oMain As csPrincipal, cMenu As String, cOpcao As String) As T
        If Not oMain.Visible Then oMain.Show()
        Dim oMenu = oMain.MainMenuStrip.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = cMenu)
        oMenu.DropDownItems.OfType(Of ToolStripItem).First(Function(i) i.Text = cOpcao).PerformClick()
        Return oMain.MdiChildren.OfType(Of T).Last()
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
