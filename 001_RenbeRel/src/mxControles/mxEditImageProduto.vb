' Product picture: mxImagem or the file Imagens\<mxProduto>.jpg (png...) beside the program, enlarged on double-click.
Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Shows one product picture scaled to fit, with an optional caption strip below it. CarregaImagens
''' clears the current picture, then looks in an Imagens folder beside the executable for a file
''' named after the trimmed mxProduto text. It tries .jpg, .jpeg, .png, .bmp and .gif in that order
''' and keeps the first file that decodes. Double-clicking opens the picture in a modal window when
''' mxPermiteAmpliar allows it.
''' </summary>
Public Class mxEditImageProduto
    Inherits UserControl

    Private ReadOnly pic As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
    Private ReadOnly lbObs As New Label With {.Dock = DockStyle.Bottom, .AutoSize = False, .Height = 34, .Visible = False, .AutoEllipsis = True}
    <Browsable(False)> Public Property mxConn As maxUtilitarios.Componentes.BancoDados.maxConexao
    <Browsable(False)> Public Property mxEvento As maxUtilitarios.Extensoes.maxKeys.dbEvent
    <Browsable(False)> Public Property mxProduto As Object
    Public Property mxGetPalavraChave As Boolean
    Public Property mxMaximoImagens As Integer = 1
    Public Property mxPermiteAmpliar As Boolean = True
    Public Property mxReadOnly As Boolean
    Public Property mxShowBotoes As Boolean
    Public Property mxWEB As Boolean
    Public Property mxShowObservacoes As Boolean

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' mxShowObservacoes is read here, when the control is created.
        lbObs.Visible = mxShowObservacoes
    End Sub

    Public Sub New()
        Controls.Add(pic) : Controls.Add(lbObs)
        AddHandler pic.DoubleClick, Sub() Amplia()
    End Sub

    Public Property mxImagem As Image
        Get
            Return pic.Image
        End Get
        Set(value As Image)
            pic.Image = value
        End Set
    End Property

    Public Property mxObservacoes As String
        Get
            Return lbObs.Text
        End Get
        Set(value As String)
            lbObs.Text = value
        End Set
    End Property

    Public Sub Clear()
        Dim img = pic.Image
        ' The old image is detached before it is disposed, so the PictureBox never paints a
        ' disposed image.
        pic.Image = Nothing : img?.Dispose()
    End Sub

    ' Loads the product's picture (oVersao, the product's update stamp, is not needed: the file is read each time).
    Public Sub CarregaImagens(Optional oVersao As Object = Nothing)
        Clear()
        If mxProduto Is Nothing OrElse IsDBNull(mxProduto) Then Return
        Dim cNome = Convert.ToString(mxProduto).Trim
        For Each ext In {".jpg", ".jpeg", ".png", ".bmp", ".gif"}
            Dim f = Path.Combine(Application.StartupPath, "Imagens", cNome & ext)
            If Not File.Exists(f) Then Continue For
            Try
                ' The file is read into memory and copied into a new Bitmap, and the stream and
                ' decoded image are then disposed, so the file is not kept open after loading.
                Using ms As New MemoryStream(File.ReadAllBytes(f)), img = Image.FromStream(ms)
                    pic.Image = New Bitmap(img)
                End Using
                ' A file that can't be read or decoded is skipped and the next extension is tried;
                ' if none loads, the box stays empty.
                Return
            Catch
            End Try
        Next
    End Sub

    Private Sub Amplia()
        If Not mxPermiteAmpliar OrElse pic.Image Is Nothing Then Return
        ' A 640x520 window centred on the owning form; ShowDialog blocks until it is closed.
        Using f As New Form With {.Text = Convert.ToString(mxProduto), .Size = New Size(640, 520), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
            f.Controls.Add(New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .Image = pic.Image})
            f.ShowDialog(FindForm)
        End Using
    End Sub
End Class
