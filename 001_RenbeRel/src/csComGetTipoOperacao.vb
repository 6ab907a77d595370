' Asks which kind of operation to start: one option per text, numbered from 0 (mxOpcao). OK confirms, Cancel or Esc
' gives DialogResult.Cancel.
Public Class csComGetTipoOperacao

    Public Sub New(cTitulo As String, aOpcoes As String())
        InitializeComponent()
        lbTitulo.Text = cTitulo
        For i As Integer = aOpcoes.Length - 1 To 0 Step -1
            pnOpcoes.Controls.Add(New RadioButton With {.Name = "rbOpcao" & i, .Text = aOpcoes(i), .Tag = i, .Dock = DockStyle.Top, .Height = 28, .Checked = i = 0})
        Next
    End Sub

    ' The chosen option.
    Public Property mxOpcao As Integer
        Get
            Return pnOpcoes.Controls.OfType(Of RadioButton).First(Function(r) r.Checked).Tag
        End Get
        Set(value As Integer)
            pnOpcoes.Controls.OfType(Of RadioButton).First(Function(r) r.Tag = value).Checked = True
        End Set
    End Property
End Class
