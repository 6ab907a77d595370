' Text boxes: free text (mxEditTextBox), CEP (99999-999) and CNPJ/CPF (formatted by the number of digits).

Public Class mxEditTextBox
    Inherits mxEditBase

    Public Enum TipoTexto
        ttString
        ttNumeric
    End Enum

    Protected ReadOnly ed As New TextBox
    Public Property mxTipoTexto As TipoTexto
    Public Property mxUsaAspasSimples As Boolean
    Public Property mxMask As String = ""
    Public Property mxLineWidth As Integer
    Public Property mxMaxLines As Integer
    Public Property mxButtonListaVisible As Boolean
    Public Property MultiLine As Boolean
    Public Property mxIsSenha As Boolean
    Public Property mxMaxLen As Integer
    Public Property mxCharCase As CharacterCasing
    Public Property mxTextAlign As HorizontalAlignment
    Public Property mxBorderVisible As Boolean = True
    Public Property mxWatermarkText As String = ""

    Public Sub New()
        SetEdit(ed)
        AddHandler ed.KeyPress, AddressOf Tecla
    End Sub

    Private Sub Tecla(sender As Object, e As KeyPressEventArgs)
        ' Control keys always pass, so Backspace and the clipboard shortcuts keep working.
        If Char.IsControl(e.KeyChar) Then Return
        ' ttNumeric lets only digits through, so no sign or separator can be typed.
        If mxTipoTexto = TipoTexto.ttNumeric AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
        ' Both checks apply, so a single quote is refused in either mode unless mxUsaAspasSimples
        ' is set.
        If Not mxUsaAspasSimples AndAlso e.KeyChar = "'"c Then e.Handled = True
    End Sub

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        ed.Multiline = MultiLine : ed.ScrollBars = If(MultiLine, ScrollBars.Vertical, ScrollBars.None)
        ed.UseSystemPasswordChar = mxIsSenha
        ' 0 or less means 32767 characters.
        ed.MaxLength = If(mxMaxLen <= 0, 32767, mxMaxLen)
        ed.CharacterCasing = mxCharCase
        ed.TextAlign = mxTextAlign
        ed.BorderStyle = If(mxBorderVisible, BorderStyle.FixedSingle, BorderStyle.None)
        Marca(mxWatermarkText)
    End Sub
End Class

' CEP box: masked 99999-999, mxValue/mxText the 8 digits; the address boxes (mxEndereco...) are only kept (no CEP table).
Public Class mxEditCEP
    Inherits mxEditBase

    ''' <summary>
    ''' Literals and prompts are left out of Text, so Text holds only the digits typed.
    ''' </summary>
    Private ReadOnly ed As New MaskedTextBox With {.Mask = "00000-000", .TextMaskFormat = MaskFormat.ExcludePromptAndLiterals, .HidePromptOnLeave = True}
    Public Property mxWatermarkText As String = ""
    Public Property mxBairro As Control
    Public Property mxCidade As Control
    Public Property mxComplemento As Control
    Public Property mxEndereco As Control
    Public Property mxEstado As Control
    Public Property mxFocusNumero As Control
    Public Property mxLines As String()
    Public Property mxMaxLen As Integer

    Public Sub New()
        SetEdit(ed)
    End Sub

    Public Overrides Property mxText As String
        Get
            ' Up to 8 digits; a CEP typed only in part gives fewer.
            Return ed.Text.Trim
        End Get
        Set(value As String)
            ' Non-digits are stripped before the mask is applied, so "12345-678" and "12345678"
            ' set the same value.
            ed.Text = New String(If(value, "").Where(AddressOf Char.IsDigit).ToArray)
            Notifica() : Marca()
        End Set
    End Property

    Protected Overrides Sub Aplica()
        MyBase.Aplica()
        Marca(mxWatermarkText)
    End Sub
End Class

' CNPJ/CPF box: digits only; shown as 000.000.000-00 with 11 digits and 00.000.000/0000-00 with 14. mxValue/mxText are the digits.
Public Class mxEditCNPJCPF
    Inherits mxEditBase

    Public Enum eTipoConsultaRF
        Nenhuma
    End Enum

    ''' <summary>
    ''' 18 characters fit the formatted CNPJ 00.000.000/0000-00.
    ''' </summary>
    Private ReadOnly ed As New TextBox With {.MaxLength = 18}
    Public Property mxShowButton As Boolean
    Public Property mxTipoConsultaRF As eTipoConsultaRF
    Public Property mxTipoValidacao As maxUtilitarios.Extensoes.maxDig.eTipoDocumento
    Public Property mxLines As String()
    Public Property mxMaxLen As Integer

    Public Sub New()
        SetEdit(ed)
        ' Hand-typed punctuation is accepted, but mxText keeps only the digits.
        AddHandler ed.KeyPress, Sub(s, e) e.Handled = Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso Not ".-/".Contains(e.KeyChar)
        ' On Enter the formatting is dropped and only the digits are shown for editing.
        AddHandler ed.Enter, Sub() ed.Text = mxText
    End Sub

    Public Overrides Property mxText As String
        Get
            Return New String(ed.Text.Where(AddressOf Char.IsDigit).ToArray)
        End Get
        Set(value As String)
            ed.Text = If(value, "") : Formata() : Notifica()
        End Set
    End Property

    Protected Overrides Sub Formata()
        Dim d = mxText
        ' Only exact lengths are formatted, 11 digits as a CPF and 14 as a CNPJ; any other count
        ' stays as typed. The 0 placeholders keep leading zeros, e.g. 01234567890 becomes
        ' 012.345.678-90.
        If d.Length = 11 Then ed.Text = Convert.ToUInt64(d).ToString("000\.000\.000\-00")
        If d.Length = 14 Then ed.Text = Convert.ToUInt64(d).ToString("00\.000\.000\/0000\-00")
    End Sub

    ''' <summary>
    ''' Confirmation formats whatever digits are left after editing.
    ''' </summary>
    Protected Overrides Sub Confirma()
        Formata()
    End Sub
End Class
