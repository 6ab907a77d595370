' Numeric box: accepts only numbers, keeps mxCasasDecimais decimals and the mxMaxValue limit, mxValue is a Decimal; and its display settings (symbol).
Imports System.Globalization

''' <summary>
''' Edits a decimal number in a plain TextBox and keeps the confirmed value in _valor, shown
''' formatted whenever it is not being typed. Tecla filters keystrokes; on Enter the box switches to
''' a raw form without group separators, and Confirma parses the text back, clamps it with Ajusta
''' and formats it again. Every assignment through mxValue parses with Numero, clamps and rounds to
''' the current decimals, formats and notifies, so changing mxCasasDecimais or mxMaxValue re-runs it
''' on the stored value. Exibe places the optional symbol label according to
''' mxEditNumericBox_Exibicao.
''' </summary>
Public Class mxEditNumericBox2
    Inherits mxEditBase

    ' The typing box; its parent is the numeric box (callers pass it as sender).
    Public ReadOnly Property NumericUpDown1 As New TextBox With {.TextAlign = HorizontalAlignment.Right}
    Private ReadOnly lbSimbolo As New Label With {.AutoSize = True, .Dock = DockStyle.Right, .TextAlign = ContentAlignment.MiddleLeft, .Visible = False}
    ''' <summary>
    ''' _max of 0 means no limit; _dec is kept within 0..10.
    ''' </summary>
    Private _valor As Decimal, _dec As Integer = 2, _max As Double
    Public Property mxShowSeparador As Boolean = True
    Public Property mxAceitaNegativo As Boolean
    Public Property mxExibicao As mxEditNumericBox_Exibicao
    Public Property mxBorderStyle As DevComponents.DotNetBar.eStyleBorderType

    Public Sub New()
        SetEdit(NumericUpDown1)
        Controls.Add(lbSimbolo)
        AddHandler NumericUpDown1.KeyPress, AddressOf Tecla
        AddHandler NumericUpDown1.Enter, Sub()
                                             ' Zero shows as an empty box, so typing starts fresh;
                                             ' any other value is shown fixed-point without group
                                             ' separators, e.g. 1234.5 with 2 decimals becomes
                                             ' 1234.50 in the current culture's decimal sign.
                                             NumericUpDown1.Text = If(_valor = 0, "", _valor.ToString("F" & _dec))
                                             NumericUpDown1.SelectAll()
                                         End Sub
        Formata()
    End Sub

    Private Sub Tecla(sender As Object, e As KeyPressEventArgs)
        Dim c = e.KeyChar, sepDec = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        ' Digits and control keys, such as Backspace and the clipboard shortcuts, pass untouched;
        ' every other key is swallowed unless allowed below.
        If Char.IsControl(c) OrElse Char.IsDigit(c) Then Return
        e.Handled = True
        ' A minus passes only when negatives are allowed and the text has none yet; where it is
        ' placed is not checked.
        If (c = "-"c AndAlso mxAceitaNegativo AndAlso Not NumericUpDown1.Text.Contains("-")) Then e.Handled = False
        ' Either '.' or ',' inserts the culture's decimal separator over the selection, only once
        ' and only when decimals are allowed; the pressed key itself stays swallowed.
        If (c = "."c OrElse c = ","c) AndAlso _dec > 0 AndAlso Not NumericUpDown1.Text.Contains(sepDec) Then NumericUpDown1.SelectedText = sepDec
    End Sub

    Public Overrides Property mxValue As Object
        Get
            Return _valor
        End Get
        Set(value As Object)
            ' Rounding and clamping come first, then formatting, then the notification, so
            ' listeners read the final value.
            _valor = Ajusta(Numero(value)) : Formata() : Notifica()
        End Set
    End Property

    Public Overrides Property mxText As String
        Get
            Return NumericUpDown1.Text
        End Get
        Set(value As String)
            mxValue = value
        End Set
    End Property

    Public Property mxCasasDecimais As Integer
        Get
            Return _dec
        End Get
        Set(value As Integer)
            ' Example: 12 becomes 10 and -1 becomes 0; reassigning the value rounds it again to
            ' the new count.
            _dec = Math.Max(0, Math.Min(value, 10)) : mxValue = _valor
        End Set
    End Property

    ' The largest value accepted (0: no limit); a larger one is brought down to it.
    Public Property mxMaxValue As Double
        Get
            Return _max
        End Get
        Set(value As Double)
            ' Reassigning the value applies the new limit at once.
            _max = value : mxValue = _valor
        End Set
    End Property

    ' Fixes the width (the designers give a maximum size).
    Public Sub FixedWidth(nLargura As Integer)
        MaximumSize = New Size(nLargura, MaximumSize.Height)
        MinimumSize = New Size(nLargura, MinimumSize.Height)
        Width = nLargura
    End Sub

    Private Sub Exibe()
        If mxExibicao Is Nothing Then lbSimbolo.Visible = False : Return
        lbSimbolo.Text = If(mxExibicao.mxTipo = mxEditNumericBox_Exibicao.eTipo.Percentual, "%", mxExibicao.mxSimbolo)
        lbSimbolo.Visible = Not String.IsNullOrEmpty(lbSimbolo.Text)
        lbSimbolo.Dock = If(mxExibicao.mxAlinhamento = mxEditNumericBox_Exibicao.eAlinha.Inicio, DockStyle.Left, DockStyle.Right)
        If mxExibicao.mxFonteTexto IsNot Nothing Then lbSimbolo.Font = mxExibicao.mxFonteTexto
        ' Maps StringAlignment Near, Center and Far (0, 1, 2) to Left, Center and Right.
        NumericUpDown1.TextAlign = {HorizontalAlignment.Left, HorizontalAlignment.Center, HorizontalAlignment.Right}(CInt(mxExibicao.mxAlinhamentoTexto))
    End Sub

    Private Shared Function Numero(v As Object) As Decimal
        Dim n As Decimal
        ' A non-string is first tried through its own current-culture text; a string, or a value
        ' that fails that, is parsed as currency with "%" removed, so "1.234,50%" in a culture
        ' using ',' for decimals gives 1234.50, and anything unparsable gives 0.
        If TypeOf v Is String OrElse Not Decimal.TryParse(Convert.ToString(v, CultureInfo.CurrentCulture), n) Then Decimal.TryParse(Texto(v).Replace("%", ""), NumberStyles.Currency, CultureInfo.CurrentCulture, n)
        Return n
    End Function

    ' Without mxAceitaNegativo a negative can't be typed; the program may still show one (a difference, a balance).
    Private Function Ajusta(n As Decimal, Optional lDigitado As Boolean = False) As Decimal
        If lDigitado AndAlso Not mxAceitaNegativo AndAlso n < 0 Then n = 0
        ' The limit applies to the magnitude: with mxMaxValue 100, 250 becomes 100 and -250
        ' becomes -100.
        If _max > 0 AndAlso Math.Abs(n) > CDec(_max) Then n = Math.Sign(n) * CDec(_max)
        ' Midpoints round away from zero: 2.345 with 2 decimals gives 2.35.
        Return Math.Round(n, _dec, MidpointRounding.AwayFromZero)
    End Function

    Protected Overrides Sub Formata()
        Exibe()
        ' "N" adds group separators, e.g. 1234.5 with 2 decimals shows as 1.234,50 in pt-BR; "F"
        ' leaves them out.
        NumericUpDown1.Text = _valor.ToString(If(mxShowSeparador, "N", "F") & _dec)
    End Sub

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        Formata()
    End Sub

    Protected Overrides Sub Confirma()
        ' Only typed text passes lDigitado, so a typed negative becomes 0 when mxAceitaNegativo is
        ' off.
        Dim n = Ajusta(Numero(NumericUpDown1.Text), True)
        If n <> _valor Then _valor = n
        ' Formats even when the value is unchanged, replacing the raw text shown since Enter.
        Formata()
    End Sub
End Class

' How a numeric box shows its value: a symbol ("%" for Percentual, else mxSimbolo) at its start or end.
Public Class mxEditNumericBox_Exibicao

    Public Enum eAlinha
        Inicio
        Fim
    End Enum

    Public Enum eTipo
        Normal
        Percentual
        Personalizado
    End Enum

    Public Property mxAlinhamento As eAlinha = eAlinha.Fim
    ''' <summary>
    ''' Exibe uses its position (Near, Center, Far) to align the typing box's text; the default Far
    ''' aligns it right.
    ''' </summary>
    Public Property mxAlinhamentoTexto As StringAlignment = StringAlignment.Far
    Public Property mxFonteTexto As Font
    Public Property mxSimbolo As String = ""
    ''' <summary>
    ''' Percentual always shows "%" whatever mxSimbolo says; the other types show mxSimbolo, and an
    ''' empty one hides the label.
    ''' </summary>
    Public Property mxTipo As eTipo
End Class
