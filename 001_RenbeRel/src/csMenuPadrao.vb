' Base of the menu panels: a form with a title over the module's options.
Public Class csMenuPadrao
    Inherits Form

    Protected lbTituloMenu As New Label With {.Dock = DockStyle.Top, .Height = 40, .TextAlign = ContentAlignment.MiddleLeft,
                                              .Font = New Font("Segoe UI", 14.0!), .ForeColor = Color.FromArgb(41, 62, 91)}

    Public Sub New()
        Me.Controls.Add(lbTituloMenu)
    End Sub

    Protected Sub _setTituloMenu(cTitulo As String)
        Me.Text = cTitulo
        lbTituloMenu.Text = cTitulo
        lbTituloMenu.SendToBack()
    End Sub

    ' Gives each of the controls the menu's background colour.
    Protected Sub _setCorFundoMenu(aControles As Object())
        For Each oControle As Control In aControles
            oControle.BackColor = Me.BackColor
        Next
    End Sub
End Class
