' Wraps a WPF media element in a user control with play, pause, stop, mute, volume and a seek
' slider. Setting mxSource loads a media URI and starts a dispatcher timer whose ticks copy the
' playback position into the slider and status label. When the media opens, the slider's range is
' set to the media's length in milliseconds, the unit used for both position and seeking. Pressing
' the slider sets the shared stopTimer flag and halts the timer so ticks don't fight the drag;
' releasing it seeks and resumes.
Imports System
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Interop
Imports System.Windows.Media
Imports System.Windows.Media.Imaging
Imports System.Drawing

Public Class mxMediaPlayer
    Dim timer As Windows.Threading.DispatcherTimer
    Dim TotalTime As TimeSpan
    ''' <summary>
    ''' True while the seek slider is pressed; Timer_Tick skips all updates while it is set.
    ''' </summary>
    Dim stopTimer As Boolean

    Property mxSource As String
        Get
            If mdePlayer.Source Is Nothing Then
                Return Nothing
            End If
            Return mdePlayer.Source.OriginalString
        End Get
        Set(value As String)
            Try
                ' The old timer is stopped and unhooked first, so a source change never leaves two
                ' timers updating the slider.
                If timer IsNot Nothing Then
                    timer.Stop()
                    RemoveHandler timer.Tick, AddressOf Timer_Tick
                End If
                mdePlayer.Source = New Uri(value)
                timer = New Windows.Threading.DispatcherTimer
                timer.Interval = TimeSpan.FromMilliseconds(1)
                AddHandler timer.Tick, AddressOf Timer_Tick
                timer.Start()
            Catch
                mdePlayer.Source = Nothing
                timer = Nothing
            End Try
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        InitializePropertyValues()
    End Sub

    Private Sub btnPlay_Click(sender As Object, e As RoutedEventArgs)
        mdePlayer.Play()
    End Sub

    Private Sub btnPause_Click(sender As Object, e As RoutedEventArgs)
        mdePlayer.Pause()

    End Sub

    Private Sub btnStop_Click(sender As Object, e As RoutedEventArgs)
        mdePlayer.Stop()

    End Sub

    ''' <summary>
    ''' Stopping updates here keeps the tick from overwriting the slider value the user is dragging.
    ''' </summary>
    Private Sub sldTempo_PreviewMouseDown(sender As Object, e As MouseButtonEventArgs) Handles sldTempo.PreviewMouseDown
        stopTimer = True
        If timer IsNot Nothing Then
            timer.Stop()
        End If
    End Sub

    Private Sub sldTempo_PreviewMouseUp(sender As Object, e As MouseButtonEventArgs) Handles sldTempo.PreviewMouseUp
        If mdePlayer.Source IsNot Nothing Then
            If (mdePlayer.NaturalDuration.HasTimeSpan) Then
                ' The slider value is in milliseconds, so a value of 90000 seeks to 1:30.
                mdePlayer.Position = TimeSpan.FromMilliseconds(sldTempo.Value)

            End If
        End If

        stopTimer = False
        If timer IsNot Nothing Then
            timer.Start()
        End If
    End Sub

    Private Sub sldVolume_ValueChanged(sender As Object, e As RoutedPropertyChangedEventArgs(Of Double))
        mdePlayer.Volume = e.NewValue
    End Sub

    Private Sub mdePlayer_MediaOpened(sender As Object, e As RoutedEventArgs)
        If (mdePlayer.NaturalDuration.HasTimeSpan) Then
            ' This makes the slider range match Position.TotalMilliseconds, so a 3-minute file
            ' gives a maximum of 180000.
            sldTempo.Maximum = TimeSpan.FromMilliseconds(mdePlayer.NaturalDuration.TimeSpan.TotalMilliseconds).TotalMilliseconds
            TotalTime = mdePlayer.NaturalDuration.TimeSpan

        End If
    End Sub

    Private Sub Timer_Tick()
        If Not stopTimer Then
            If mdePlayer.Source IsNot Nothing Then
                If (mdePlayer.NaturalDuration.HasTimeSpan) Then
                    ' Position and duration are shown as minutes and seconds, so 75 seconds into a
                    ' 4-minute file reads "01:15 / 04:00".
                    lbStatus.Content = String.Format("{0} / {1}", _
              mdePlayer.Position.ToString("mm\:ss"), mdePlayer.NaturalDuration.TimeSpan.ToString("mm\:ss"))
                    sldTempo.Value = mdePlayer.Position.TotalMilliseconds
                End If
            Else
                lbStatus.Content = "Nenhum arquivo selecionado..."
            End If

        End If
    End Sub

    Private Sub btnVolume_Click(sender As Object, e As RoutedEventArgs) Handles btnVolume.Click
        ' This flips the mute state, since a muted player maps to 0, which converts to False.
        mdePlayer.IsMuted = CBool(If(mdePlayer.IsMuted, 0, 1))
        btnVolume.Background = ConvertBitmapToImageBrush(If(mdePlayer.IsMuted, My.Resources.Mute_50, My.Resources.Speaker_50))
    End Sub

    Private Sub InitializePropertyValues()
        btnPause.Background = ConvertBitmapToImageBrush(My.Resources.Pause_50)
        btnPlay.Background = ConvertBitmapToImageBrush(My.Resources.Play_50)
        btnStop.Background = ConvertBitmapToImageBrush(My.Resources.Stop_50)
        btnVolume.Background = ConvertBitmapToImageBrush(My.Resources.Speaker_50)

        mdePlayer.Volume = Double.Parse(sldVolume.Value)
    End Sub

  
    ''' <summary>
    ''' The GDI handle from GetHbitmap is not reclaimed by the garbage collector, so Finally
    ''' releases it even if the conversion throws.
    ''' </summary>
    Private Function ConvertBitmapToImageBrush(bitmaap As Bitmap) As ImageBrush
        Dim hBitmap As IntPtr = bitmaap.GetHbitmap()
        Try
            Return New ImageBrush(Interop.Imaging.CreateBitmapSourceFromHBitmap(hBitmap, IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions()))
        Finally
            DeleteObject(hBitmap)
        End Try
    End Function

    Private Declare Function DeleteObject Lib "gdi32.dll" (hObject As IntPtr) As Boolean
End Class
