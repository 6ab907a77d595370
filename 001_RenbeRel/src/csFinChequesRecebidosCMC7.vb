' Reads a check's CMC7 line typed into the edCMC7 editor, checks it and exposes its parts. The
' nested CMC7 class holds the raw line given to SetCMC7 and slices fixed positions into read-only
' parts (Banco, Agencia, Conta, Cheque, Comp). Its Valido method checks the digits and three check
' digits and leaves a message in Erro when a check fails. The control creates one CMC7 instance on
' Load. Both the editor's validate event and the confirm button load the current text into that
' instance and call Valido before reading Erro.
Imports maxUtilitarios.Extensoes

<System.ComponentModel.ToolboxItem(False)> _
Public Class csFinChequesRecebidosCMC7

    ''' <summary>
    ''' Runs the designer setup, then switches the parent form's KeyPreview off when the control is
    ''' not visible.
    ''' </summary>
    Public Sub New()
        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        '### Se não for apresentado (Visible = False), desliga KeyPreview
        If Not Me.Visible Then Me.ParentForm.KeyPreview = False
    End Sub

    ''' <summary>
    ''' Must run before the confirm button or the editor's validate event fires, because both call
    ''' methods on mxCMC7, which is only created here. The click handler is attached here with
    ''' AddHandler rather than with Handles.
    ''' </summary>
    Private Sub csFinChequesRecebidosCMC7_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        mxTitle = maxUtilitarios.Componentes.Configuracoes.maxSTD.SISTEMA

        '###########################################################
        '### Implementação da classe CMC7
        '###########################################################
        mxCMC7 = New CMC7

        '###########################################################
        '### Eventos
        '###########################################################
        AddHandler btnConfirma.Click, AddressOf btConfirmar_Click

        '###########################################################
        '### Define o foco inicial
        '###########################################################
        edCMC7.Focus()

    End Sub

    ''' <summary>
    ''' Wraps one raw CMC7 string. Each part property slices it by fixed 1-based positions through
    ''' the Subs extension, so the parts only make sense after Valido has accepted a line of at
    ''' least 33 characters.
    ''' </summary>
    Class CMC7
#Region "Construtor"
        Public Sub New(ByVal strCMC7 As String)

            SetCMC7(strCMC7)

        End Sub

        ''' <summary>
        ''' Leaves the line unset; SetCMC7 must be called before the part properties are read.
        ''' </summary>
        Public Sub New()


        End Sub
#End Region

#Region "Setters"
        ''' <summary>
        ''' Replaces the line but leaves the old Erro in place. Valido rewrites Erro on every call.
        ''' </summary>
        Public Sub SetCMC7(ByVal strCMC7 As String)

            _CMC7 = strCMC7

        End Sub

#End Region

#Region "Variáveis privadas"
        Private _CMC7 As String
        Private _Erro As String

        Public ReadOnly Property ume As String
            Get
                Return _CMC7
            End Get

        End Property

        ''' <summary>
        ''' Comp takes positions 11-13, Banco 2-4, Agencia 5-8, Cheque 14-19, Conta 27-31 and
        ''' DigitoConta 32. Positions 1, 10 and 21 lie outside every field that Valido checks.
        ''' </summary>
        Public ReadOnly Property Comp As String
            Get
                Return _CMC7.Subs(11, 3)
            End Get
        End Property

        Public ReadOnly Property Banco As String
            Get
                Return _CMC7.Subs(2, 3)
            End Get
        End Property

        Public ReadOnly Property Agencia As String
            Get
                Return _CMC7.Subs(5, 4)
            End Get
        End Property

        ''' <summary>
        ''' Always returns an empty string; no position of the line is read for it.
        ''' </summary>
        Public ReadOnly Property DigitoAgencia As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property Conta As String
            Get
                Return _CMC7.Subs(27, 5)
            End Get
        End Property

        Public ReadOnly Property DigitoConta As String
            Get
                Return _CMC7.Subs(32, 1)
            End Get
        End Property

        Public ReadOnly Property Cheque As String
            Get
                Return _CMC7.Subs(14, 6)
            End Get
        End Property

        Public ReadOnly Property Erro As String
            Get
                Return _Erro.NoEmpty("", ".", True)
            End Get
        End Property

#End Region

#Region "Essa é a função onde ocorre tudo..."

        ''' <summary>
        ''' Splits the line into three digit fields (positions 2-9, 11-20 and 22-33) and rejects any
        ''' non-digit. It then checks three check digits with one scheme: alternate digits are
        ''' doubled, a two-digit product counts as the sum of its digits, the other digits are added
        ''' as they are, and the check digit is 10 minus the last digit of the total, or 0 when that
        ''' digit is 0. Each failure stores a message in _Erro and returns False through Exit
        ''' Function.
        ''' </summary>
        Public Function Valido() As Boolean

            Dim cmc7_2 As String
            Dim cmc7_10 As String
            Dim cmc7_12 As String

            Dim cmc7_1_k(8) As String
            Dim cmc7_2_k(10) As String
            Dim cmc7_3_k(12) As String

            Dim vlLoop As Integer

            ' A line too short to hold field 3 (up to position 33) can't be read.
            If Len(_CMC7) < 33 Then _Erro = "Não foi possível capturar este cheque" : Return False

            cmc7_2 = _CMC7.Subs(2, 8)
            cmc7_10 = _CMC7.Subs(11, 10)
            cmc7_12 = _CMC7.Subs(22, 12)

            ' Cleared here so that a message from an earlier call does not reach the final Return.
            _Erro = ""

            ' Asc of each character must lie in 48-57, the codes of '0' to '9'. The first
            ' non-digit stops the check with that field's message.
            For vlLoop = 1 To 8 Step 1
                cmc7_1_k(vlLoop - 1) = cmc7_2.Subs(vlLoop, 1)
                If Asc(cmc7_1_k(vlLoop - 1)) < 48 OrElse Asc(cmc7_1_k(vlLoop - 1)) > 57 Then
                    _Erro = "Campo 1 inválido"
                    Exit Function
                End If
            Next

            For vlLoop = 1 To 10 Step 1
                cmc7_2_k(vlLoop - 1) = cmc7_10.Subs(vlLoop, 1)
                If Asc(cmc7_2_k(vlLoop - 1)) < 48 OrElse Asc(cmc7_2_k(vlLoop - 1)) > 57 Then
                    _Erro = "Campo 2 inválido"
                    Exit Function
                End If
            Next

            For vlLoop = 1 To 12 Step 1
                cmc7_3_k(vlLoop - 1) = cmc7_12.Subs(vlLoop, 1)
                If Asc(cmc7_3_k(vlLoop - 1)) < 48 OrElse Asc(cmc7_3_k(vlLoop - 1)) > 57 Then
                    _Erro = "Campo 3 inválido"
                    Exit Function
                End If
            Next

            Dim digito_calculado As Decimal
            Dim multiplicando As Decimal
            Dim _DAC1 As Decimal
            Dim _DAC2 As Decimal
            Dim _DAC3 As Decimal

            '
            ' cálculo para o DAC1
            '
            _DAC1 = 0
            multiplicando = 0

            ' DAC1 covers the first seven digits of field 1. For 2,3,7,0,0,0,1, the doubled
            ' positions 7,5,3,1 give 2, 0, 14→1+4=5 and 4, for a total of 11. Adding positions
            ' 6,4,2 (0,0,3) gives 14, so the expected digit is 10-4=6.
            For vlLoop = 7 To 1 Step -2
                multiplicando = Val(cmc7_1_k(vlLoop - 1)) * 2
                If multiplicando > 9 Then
                    ' Str puts a leading space before the number and PadLeft(10) right-aligns it.
                    ' Characters 9 and 10 are then the tens and units of a product from 10 to 18.
                    _DAC1 = _DAC1 + (Val(Str(multiplicando).PadLeft(10).Subs(9, 1)) + Val(Str(multiplicando).PadLeft(10).Subs(10, 1)))
                Else
                    _DAC1 = _DAC1 + multiplicando
                End If
            Next

            For vlLoop = 6 To 2 Step -2
                _DAC1 = _DAC1 + Val(cmc7_1_k(vlLoop - 1))
            Next
            ' exceção na fórmula de 1992
            If Val(Str(_DAC1).PadLeft(10).Subs(10, 1)) <> 0 Then
                ' Character 10 of the padded text is the units digit of the total; a total of 14
                ' gives 4 and so a digit of 6.
                digito_calculado = 10 - Val(Str(_DAC1).PadLeft(10).Subs(10, 1))
            Else
                digito_calculado = 0
            End If

            ' DAC1 is stored as the first character of field 3, which is position 22 of the line.
            If digito_calculado <> Val(cmc7_12.Subs(1, 1)) Then
                _Erro = "Não foi possível capturar este cheque"
                Exit Function
            End If

            '
            ' cálculo para o DAC2
            '
            _DAC2 = 0
            multiplicando = 0

            ' DAC2 uses all ten digits of field 2, doubling the even positions 10 to 2 and adding
            ' the odd positions 9 to 1. It is checked against the last character of field 1
            ' (position 9), which DAC1 left out.
            For vlLoop = 10 To 2 Step -2
                multiplicando = Val(cmc7_2_k(vlLoop - 1)) * 2
                If multiplicando > 9 Then
                    _DAC2 = _DAC2 + (Val(Str(multiplicando).PadLeft(10).Subs(9, 1)) + Val(Str(multiplicando).PadLeft(10).Subs(10, 1)))
                Else
                    _DAC2 = _DAC2 + multiplicando
                End If
            Next

            For vlLoop = 9 To 1 Step -2
                _DAC2 = _DAC2 + Val(cmc7_2_k(vlLoop - 1))
            Next
            ' exceção na fórmula de 1992
            If Val(Str(_DAC2).PadLeft(10).Subs(10, 1)) <> 0 Then
                digito_calculado = 10 - Val(Str(_DAC2).PadLeft(10).Subs(10, 1))
            Else
                digito_calculado = 0
            End If

            If digito_calculado <> Val(cmc7_2.Subs(8, 1)) Then
                _Erro = "Compensação anterior não atualizada"
                Exit Function
            End If

            '
            ' cálculo para o DAC3
            '
            _DAC3 = 0
            multiplicando = 0

            ' DAC3 uses positions 2 to 11 of field 3. It skips position 1, which holds DAC1, and
            ' position 12, the digit this result is compared against below.
            For vlLoop = 11 To 3 Step -2
                multiplicando = Val(cmc7_3_k(vlLoop - 1)) * 2
                If multiplicando > 9 Then
                    _DAC3 = _DAC3 + (Val(Str(multiplicando).PadLeft(10).Subs(9, 1)) + Val(Str(multiplicando).PadLeft(10).Subs(10, 1)))
                Else
                    _DAC3 = _DAC3 + multiplicando
                End If
            Next

            For vlLoop = 10 To 2 Step -2
                _DAC3 = _DAC3 + Val(cmc7_3_k(vlLoop - 1))
            Next
            ' exceção na fórmula de 1992
            If Val(Str(_DAC3).PadLeft(10).Subs(10, 1)) <> 0 Then
                digito_calculado = 10 - Val(Str(_DAC3).PadLeft(10).Subs(10, 1))
            Else
                digito_calculado = 0
            End If

            If digito_calculado <> Val(cmc7_12.Subs(12, 1)) Then
                _Erro = "Banco não conveniado"
                Exit Function
            End If

            ' Reached only when every check has passed. _Erro still holds the empty string set
            ' before the digit checks, and maxValid.Empty decides the result from it.
            Return maxValid.Empty(_Erro)

        End Function

#End Region

    End Class

#Region "Implementação da classe CMC7"
    Private _mxCMC7 As CMC7
    ''' <summary>
    ''' Filled by the Load handler. Both event handlers use whatever instance it holds when they
    ''' run.
    ''' </summary>
    Public Property mxCMC7() As CMC7
        Get
            Return _mxCMC7
        End Get
        Set(ByVal value As CMC7)
            _mxCMC7 = value
        End Set
    End Property

#End Region

#Region "Eventos Privados"
    ''' <summary>
    ''' On a valid line it sets mxDialogResult to OK and disposes the control. Otherwise it puts the
    ''' message into the editor and shows the editor's mxMsgError text in a dialog.
    ''' </summary>
    Private Sub btConfirmar_Click(obj As Object, e As System.EventArgs)

        mxCMC7.SetCMC7(edCMC7.mxText)

        If mxCMC7.Valido() Then
            mxDialogResult = System.Windows.Forms.DialogResult.OK
            Me.Dispose()
        Else

            edCMC7.SetErro(mxCMC7.Erro)

            MsgDlg(edCMC7.mxMsgError, Nothing, 0, StringAlignment.Near, "", Nothing, Nothing, False)

        End If

    End Sub

    ''' <summary>
    ''' Empty text is skipped, so an untouched editor shows no error. A valid line clears any
    ''' earlier error.
    ''' </summary>
    Private Sub edCMC7_mxValidate() Handles edCMC7.mxValidate
        '##########################################################
        '### Validação do CMC7
        '##########################################################
        If Not maxValid.Empty(edCMC7.mxText) Then

            mxCMC7.SetCMC7(edCMC7.mxText)

            If mxCMC7.Valido() Then
                edCMC7.SetErro("")
            Else
                edCMC7.SetErro(mxCMC7.Erro)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Turns the parent form's KeyPreview on whenever the control becomes hidden, the opposite of
    ''' the value the constructor sets under the same Visible test.
    ''' </summary>
    Private Sub csFinChequesRecebidosCMC7_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        '### Se não for apresentado (Visible = False), liga KeyPreview
        If Not Me.Visible Then Me.ParentForm.KeyPreview = True
    End Sub

#End Region

End Class
