' Defines a designer label that implements Etiquetas.ILabelEtiqueta and keeps its font, size and
' position in step with an editor zoom level. The unzoomed font size is kept in nFonteSize. When
' the Zoom setter runs, it records the previous level and calls DefineZoom, which divides size and
' location by the previous percentage and multiplies them by the new one. DefineZoom also rebuilds
' the font as the ceiling of nFonteSize times the current percentage. Once inicializacaoComponente
' wires FontChanged, outside font changes go through the same rebuild, and the flags lZoomZoom and
' lZoomFont keep that handler and DefineZoom from re-entering each other. mxLabelEtiquetaEPL
' reuses all of this, but takes nFonteSize from an EPL font-scale enum value and passes that scale
' to its own csEditorEtiquetaEPL.
Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Componentes.Impressoras

Public Class mxLabelEtiqueta
    Implements Etiquetas.ILabelEtiqueta

#Region "ImplementaCloneX"

    ''' <summary>
    ''' Every member of this region except Dock carries Browsable(false), so the property grid does
    ''' not show them. The ones near the top forward to MyBase, while the later Shadows ones keep
    ''' their value in a private field of this class.
    ''' </summary>
    <System.ComponentModel.Browsable(false)> _
    Public Property isClone As Boolean Implements Etiquetas.ILabelEtiqueta.isClone
        Set(value As Boolean)
            _isClone = value
        End Set
        Get
            Return _isClone
        End Get
    End Property
    Private _isClone As Boolean
    <System.ComponentModel.Browsable(false)> _
    Public Overrides Property Text As String
        Set(value As String)
            MyBase.Text = value
        End Set
        Get
            Return MyBase.Text
        End Get
    End Property

    <System.ComponentModel.Browsable(false)> _
    Public Shadows ReadOnly Property BackgroundStyle As DevComponents.DotNetBar.ElementStyle Implements Etiquetas.ILabelEtiqueta.BackgroundStyle
        Get
            Return MyBase.BackgroundStyle
        End Get
    End Property
    <System.ComponentModel.Browsable(false)> _
    Public Overrides Property BackColor As System.Drawing.Color
        Set(value As System.Drawing.Color)
            MyBase.BackColor = value
        End Set
        Get
            Return MyBase.BackColor
        End Get
    End Property
    <System.ComponentModel.Browsable(false)> _
    Public Overrides Property ForeColor As Color
        Set(value As Color)
            MyBase.ForeColor = value
        End Set
        Get
            Return MyBase.ForeColor
        End Get
    End Property
    <System.ComponentModel.Browsable(false)> _
    Public Overrides Property RightToLeft As System.Windows.Forms.RightToLeft
        Set(value As System.Windows.Forms.RightToLeft)
            MyBase.RightToLeft = value
        End Set
        Get
            Return MyBase.RightToLeft
        End Get
    End Property
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property TextOrientation As DevComponents.DotNetBar.eOrientation Implements Etiquetas.ILabelEtiqueta.TextOrientation
        Set(value As DevComponents.DotNetBar.eOrientation)
            MyBase.TextOrientation = value
        End Set
        Get
            Return MyBase.TextOrientation
        End Get
    End Property
    ''' <summary>
    ''' Stored only in _VerticalTextTopUp; the setter forwards nothing to the base control.
    ''' </summary>
    <System.ComponentModel.Browsable(false)> _
    Public Property VerticalTextTopUp As Boolean Implements Etiquetas.ILabelEtiqueta.VerticalTextTopUp
        Get
            Return _VerticalTextTopUp
        End Get
        Set(value As Boolean)
            _VerticalTextTopUp = value
        End Set
    End Property
    Private _VerticalTextTopUp As Boolean
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property Visible As Boolean Implements Etiquetas.ILabelEtiqueta.Visible
        Get
            Return MyBase.Visible
        End Get
        Set(value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Forwards to the base control and has no link to TextAligment further down, so setting one
    ''' never changes the other.
    ''' </summary>
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property TextAlignment As System.Drawing.StringAlignment Implements Etiquetas.ILabelEtiqueta.TextAlignment
        Get
            Return MyBase.TextAlignment
        End Get
        Set(value As System.Drawing.StringAlignment)
            MyBase.TextAlignment = value
        End Set
    End Property
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property Margin As Padding Implements Etiquetas.ILabelEtiqueta.Margin
        Set(value As Padding)
            MyBase.Margin = value
        End Set
        Get
            Return MyBase.Margin
        End Get
    End Property

    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property MaximumSize As System.Drawing.Size Implements Etiquetas.ILabelEtiqueta.MaximumSize
        Get
            Return MyBase.MaximumSize
        End Get
        Set(value As System.Drawing.Size)
            MyBase.MaximumSize = value
        End Set
    End Property
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property MinimumSize As System.Drawing.Size Implements Etiquetas.ILabelEtiqueta.MinimumSize
        Get
            Return MyBase.MinimumSize
        End Get
        Set(value As System.Drawing.Size)
            MyBase.MinimumSize = value
        End Set
    End Property

    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property PaddingBottom As Integer Implements Etiquetas.ILabelEtiqueta.PaddingBottom
        Set(value As Integer)
            MyBase.PaddingBottom = value
        End Set
        Get
            Return MyBase.PaddingBottom
        End Get
    End Property
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property PaddingLeft As Integer Implements Etiquetas.ILabelEtiqueta.PaddingLeft
        Set(value As Integer)
            MyBase.PaddingLeft = value
        End Set
        Get
            Return MyBase.PaddingLeft
        End Get
    End Property
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property PaddingRight As Integer Implements Etiquetas.ILabelEtiqueta.PaddingRight
        Set(value As Integer)
            MyBase.PaddingRight = value
        End Set
        Get
            Return MyBase.PaddingRight
        End Get
    End Property
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property PaddingTop As Integer Implements Etiquetas.ILabelEtiqueta.PaddingTop
        Set(value As Integer)
            MyBase.PaddingTop = value
        End Set
        Get
            Return MyBase.PaddingTop
        End Get
    End Property

    ''' <summary>
    ''' From here through Anchor, each Shadows property keeps its value in its own private field and
    ''' never writes MyBase. Setting any of them through this type or through ILabelEtiqueta
    ''' therefore leaves the base control's member of the same name unchanged.
    ''' </summary>
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property AccessibleDescription As String Implements Etiquetas.ILabelEtiqueta.AccessibleDescription
        Get
            Return _AccessibleDescription
        End Get
        Set(value As String)
            _AccessibleDescription = value
        End Set
    End Property
    Private _AccessibleDescription As String
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property AccessibleName As String Implements Etiquetas.ILabelEtiqueta.AccessibleName
        Get
            Return _AccessibleName
        End Get
        Set(value As String)
            _AccessibleName = value
        End Set
    End Property
    Private _AccessibleName As String
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property AccessibleRole As String Implements Etiquetas.ILabelEtiqueta.AccessibleRole
        Get
            Return _AccessibleRole
        End Get
        Set(value As String)
            _AccessibleRole = value
        End Set
    End Property
    Private _AccessibleRole As String
    <System.ComponentModel.Browsable(false)> _
   Public Shadows Property AntiAlias As Boolean Implements Etiquetas.ILabelEtiqueta.AntiAlias
        Get
            Return _AntiAlias
        End Get
        Set(value As Boolean)
            _AntiAlias = value
        End Set
    End Property
    Private _AntiAlias As Boolean
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property BackgroundImage As Image Implements Etiquetas.ILabelEtiqueta.BackgroundImage
        Get
            Return _BackgroundImage
        End Get
        Set(value As Image)
            _BackgroundImage = value
        End Set
    End Property
    Private _BackgroundImage As Image
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property BackgroundImageLayout As System.Windows.Forms.ImageLayout Implements Etiquetas.ILabelEtiqueta.BackgroundImageLayout
        Get
            Return _backgroundimagelayout
        End Get
        Set(value As System.Windows.Forms.ImageLayout)
            _backgroundimagelayout = value
        End Set
    End Property
    Private _backgroundimagelayout As System.Windows.Forms.ImageLayout
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property Cursor As Cursor Implements Etiquetas.ILabelEtiqueta.Cursor
        Get
            Return _Cursor
        End Get
        Set(value As Cursor)
            _Cursor = value
        End Set
    End Property
    Private _Cursor As Cursor
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property EnableMarkup As Boolean Implements Etiquetas.ILabelEtiqueta.EnableMarkup
        Get
            Return _EnableMarkup
        End Get
        Set(value As Boolean)
            _EnableMarkup = value
        End Set
    End Property
    Private _EnableMarkup As Boolean
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property Image As Image Implements Etiquetas.ILabelEtiqueta.Image
        Get
            Return _Image
        End Get
        Set(value As Image)
            _Image = value
        End Set
    End Property
    Private _Image As Image
    <System.ComponentModel.Browsable(false)> _
   Public Shadows Property ImagePosition As DevComponents.DotNetBar.eImagePosition Implements Etiquetas.ILabelEtiqueta.ImagePosition
        Get
            Return _ImagePosition
        End Get
        Set(value As DevComponents.DotNetBar.eImagePosition)
            _ImagePosition = value
        End Set
    End Property
    Private _ImagePosition As DevComponents.DotNetBar.eImagePosition
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property SingleLineColor As System.Drawing.Color Implements Etiquetas.ILabelEtiqueta.SingleLineColor
        Get
            Return _SingleLineColor
        End Get
        Set(value As System.Drawing.Color)
            _SingleLineColor = value
        End Set
    End Property
    Private _SingleLineColor As System.Drawing.Color
    <System.ComponentModel.Browsable(false)> _
  Public Shadows Property Style As DevComponents.DotNetBar.eStyle Implements Etiquetas.ILabelEtiqueta.Style
        Get
            Return _Style
        End Get
        Set(value As DevComponents.DotNetBar.eStyle)
            _Style = value
        End Set
    End Property
    Private _Style As DevComponents.DotNetBar.eStyle
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property UseMnemonic As Boolean Implements Etiquetas.ILabelEtiqueta.UseMnemonic
        Get
            Return _UseMnemonic
        End Get
        Set(value As Boolean)
            _UseMnemonic = value
        End Set
    End Property
    Private _UseMnemonic As Boolean
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property UseWaitCursor As Boolean Implements Etiquetas.ILabelEtiqueta.UseWaitCursor
        Get
            Return _UseWaitCursor
        End Get
        Set(value As Boolean)
            _UseWaitCursor = value
        End Set
    End Property
    Private _UseWaitCursor As Boolean
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property Command As DevComponents.DotNetBar.Command Implements Etiquetas.ILabelEtiqueta.Command
        Get
            Return _Command
        End Get
        Set(value As DevComponents.DotNetBar.Command)
            _Command = value
        End Set
    End Property
    Private _Command As DevComponents.DotNetBar.Command
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property CommandParameter As Object Implements Etiquetas.ILabelEtiqueta.CommandParameter
        Get
            Return _CommandParameter
        End Get
        Set(value As Object)
            _CommandParameter = value
        End Set
    End Property
    Private _CommandParameter As Object
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property AllowDrop As Boolean Implements Etiquetas.ILabelEtiqueta.AllowDrop
        Get
            Return _AllowDrop
        End Get
        Set(value As Boolean)
            _AllowDrop = value
        End Set
    End Property
    Private _AllowDrop As Boolean
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property ContextMenuStrip As System.Windows.Forms.ContextMenuStrip Implements Etiquetas.ILabelEtiqueta.ContextMenuStrip
        Get
            Return _ContextMenuStrip
        End Get
        Set(value As System.Windows.Forms.ContextMenuStrip)
            _ContextMenuStrip = value
        End Set
    End Property
    Private _ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property Enabled As Boolean Implements Etiquetas.ILabelEtiqueta.Enabled
        Get
            Return _Enabled
        End Get
        Set(value As Boolean)
            _Enabled = value
        End Set
    End Property
    ''' <summary>
    ''' Reading Enabled through this type returns False until something assigns it, whatever state
    ''' the base control is in.
    ''' </summary>
    Private _Enabled As Boolean
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property FocusCuesEnabled As Boolean Implements Etiquetas.ILabelEtiqueta.FocusCuesEnabled
        Get
            Return _FocusCuesEnabled
        End Get
        Set(value As Boolean)
            _FocusCuesEnabled = value
        End Set
    End Property
    Private _FocusCuesEnabled As Boolean
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property ImeMode As System.Windows.Forms.ImeMode Implements Etiquetas.ILabelEtiqueta.ImeMode
        Get
            Return _ImeMode
        End Get
        Set(value As System.Windows.Forms.ImeMode)
            _ImeMode = value
        End Set
    End Property
    Private _ImeMode As System.Windows.Forms.ImeMode
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property TabIndex As Integer Implements Etiquetas.ILabelEtiqueta.TabIndex
        Get
            Return _TabIndex
        End Get
        Set(value As Integer)
            _TabIndex = value
        End Set
    End Property
    Private _TabIndex As Integer
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property DataBindings As ControlBindingsCollection Implements Etiquetas.ILabelEtiqueta.DataBindings
        Get
            Return _DataBindings
        End Get
        Set(value As ControlBindingsCollection)
            _DataBindings = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing, so DataBindings read through this type or the interface is Nothing until
    ''' a collection is assigned.
    ''' </summary>
    Private _DataBindings As ControlBindingsCollection
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property Tag As Object Implements Etiquetas.ILabelEtiqueta.Tag
        Get
            Return _Tag
        End Get
        Set(value As Object)
            _Tag = value
        End Set
    End Property
    Private _Tag As Object
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property CausesValidation As Boolean Implements Etiquetas.ILabelEtiqueta.CausesValidation
        Get
            Return _CausesValidation
        End Get
        Set(value As Boolean)
            _CausesValidation = value
        End Set
    End Property
    Private _CausesValidation As Boolean
    <System.ComponentModel.Browsable(false)> _
    Public Shadows Property Anchor As AnchorStyles Implements Etiquetas.ILabelEtiqueta.Anchor
        Get
            Return _Anchor
        End Get
        Set(value As AnchorStyles)
            _Anchor = value
        End Set
    End Property
    Private _Anchor As AnchorStyles
    ''' <summary>
    ''' A separate field-backed value, independent of TextAlignment above, which forwards to the
    ''' base control.
    ''' </summary>
    <System.ComponentModel.Browsable(false)> _
   Public Property TextAligment As System.Drawing.StringAlignment Implements Etiquetas.ILabelEtiqueta.TextAligment
        Get
            Return _TextAligment
        End Get
        Set(value As System.Drawing.StringAlignment)
            _TextAligment = value
        End Set
    End Property
    Private _TextAligment As System.Drawing.StringAlignment
    <System.ComponentModel.Browsable(false)> _
    Public Property TextLineAlignment As System.Drawing.StringAlignment Implements Etiquetas.ILabelEtiqueta.TextLineAlignment
        Get
            Return _TextLineAlignment
        End Get
        Set(value As System.Drawing.StringAlignment)
            _TextLineAlignment = value
        End Set
    End Property
    Private _TextLineAlignment As System.Drawing.StringAlignment
    ''' <summary>
    ''' Forwards to the base control and has no Browsable attribute, so unlike the rest of this
    ''' region it stays visible in the property grid.
    ''' </summary>
    Public Overrides Property Dock As System.Windows.Forms.DockStyle Implements Etiquetas.ILabelEtiqueta.Dock
        Get
            Return MyBase.Dock
        End Get
        Set(value As System.Windows.Forms.DockStyle)
            MyBase.Dock = value
        End Set
    End Property
#End Region

#Region "Propriedades"

    ''' <summary>
    ''' The AutoSize value last requested by callers. While a font of 72 points or more has forced
    ''' base autosizing off, this stays True even though MyBase.AutoSize is False.
    ''' </summary>
    Protected lAutoSize As Boolean = False

    <System.ComponentModel.Browsable(true)> _
    Private Property AutoSize1 As Boolean Implements Etiquetas.ILabelEtiqueta.AutoSize
        Get
            Return lAutoSize
        End Get
        Set(Value As Boolean)
            AutoSize = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(false)> _
    Public Overrides Property AutoSize As Boolean
        Get
            Return MyBase.AutoSize
        End Get
        Set(Value As Boolean)

            ' lAltAutoSize is True only while the Font setter switches base autosizing off on its
            ' own. During that time the False must not overwrite the caller's choice.
            If Not lAltAutoSize Then lAutoSize = Value
            MyBase.AutoSize = Value
        End Set
    End Property
    ''' <summary>
    ''' Raised only around the Font setter's temporary AutoSize = False.
    ''' </summary>
    Protected lAltAutoSize As Boolean = False

    ''' <summary>
    ''' Shadows only re-exposes Location in the property grid; calls through a base-typed reference
    ''' go straight to the base member.
    ''' </summary>
    <System.ComponentModel.Browsable(true)> _
    Public Shadows Property Location As Point
        Get
            Return MyBase.Location
        End Get
        Set(value As Point)
            MyBase.Location = value
        End Set
    End Property

    <System.ComponentModel.Browsable(true)> _
    Public Shadows Property Size As System.Drawing.Size
        Get
            Return MyBase.Size
        End Get
        Set(value As System.Drawing.Size)
            MyBase.Size = value
        End Set
    End Property

    <System.ComponentModel.Browsable(false)> _
    Public Property SizeInicial As System.Drawing.Size
        Get
            Return _SizeInicial
        End Get
        Set(value As System.Drawing.Size)
            _SizeInicial = value
        End Set
    End Property
    Private _SizeInicial As System.Drawing.Size

    <System.ComponentModel.Browsable(false)> _
    Public Property FontSizeInicial As Single
        Get
            Return _FontSizeInicial
        End Get
        Set(value As Single)
            _FontSizeInicial = value
        End Set
    End Property
    Private _FontSizeInicial As Single

    <System.ComponentModel.Browsable(false)> _
    Public Overrides Property Font As System.Drawing.Font
        Set(val As System.Drawing.Font)
            MyBase.Font = val
            ' Example with lAutoSize True: an 80-point font on a 300x120 control turns base
            ' autosizing off and sets 302x122. A later 20-point font turns autosizing back on.
            If lAutoSize Then
                ' Controle MAX de tamanho?
                If MyBase.Font.Size >= 72 Then
                    ' Width and height are read before autosizing is switched off, so the 2-pixel
                    ' growth starts from the size the font produced.
                    Dim Tc As Integer = Me.Width : Dim Dc As Integer = Me.Height
                    ' Wrapping AutoSize = False in lAltAutoSize keeps lAutoSize True, so a later
                    ' smaller font still reaches the branch below and restores autosizing.
                    lAltAutoSize = True : Me.AutoSize = False
                    Me.Size = New System.Drawing.Size(Tc + 2, Dc + 2)
                    lAltAutoSize = False
                Else
                    Me.AutoSize = True
                End If
            End If
        End Set
        Get
            Return MyBase.Font
        End Get
    End Property

    <System.ComponentModel.Browsable(true)> _
    Private Property Font1 As System.Drawing.Font Implements Etiquetas.ILabelEtiqueta.Font
        Set(val As System.Drawing.Font)
            nFonteSize = val.Size
            ' Example: a 10-point font at nPercZoom 1.25 gives 12.5, which Math.Ceiling raises to
            ' 13, so the control shows 13 points while the getter still returns 10. Ceiling yields
            ' a whole number, which is why it can be parsed with NumberStyles.Integer. MyBase.Font
            ' calls the base setter directly, so the 72-point AutoSize handling of the override
            ' above is not applied here.
            MyBase.Font = New System.Drawing.Font(val.FontFamily, Single.Parse(CStr(Math.Ceiling(val.Size * nPercZoom)), Globalization.NumberStyles.Integer), val.Style)
        End Set
        Get
            Return New System.Drawing.Font(MyBase.Font.FontFamily, nFonteSize, MyBase.Font.Style)
        End Get
    End Property
    ''' <summary>
    ''' Unzoomed font size. The field initializer reads the base font when the instance is built;
    ''' Font1, Fonte and FonteEscala later overwrite it, and DefineZoom reads it.
    ''' </summary>
    Protected nFonteSize As Single = MyBase.Font.Size

    <System.ComponentModel.Browsable(true)> _
    Public Shadows Property WordWrap As Boolean
        Get
            Return MyBase.WordWrap
        End Get
        Set(value As Boolean)
            MyBase.WordWrap = value
        End Set
    End Property

    <System.ComponentModel.Browsable(true)> _
    <System.ComponentModel.Category("Aparência")> _
    <System.ComponentModel.Description("Nome do componente.")> _
    Public Property Nome() As String
        Get
            Return MyBase.Name
        End Get
        Set(ByVal value As String)
            MyBase.Name = value
        End Set
    End Property

    <System.ComponentModel.Browsable(true)> _
    <System.ComponentModel.Category("Aparência")> _
    <System.ComponentModel.Description("Define a máscara de saída.")> _
    Public Property Mascara() As csEditorEtiquetaDeclaracoes.eTipoMascara
        Set(val As csEditorEtiquetaDeclaracoes.eTipoMascara)
            ' After storing the mask, the setter calls eventoTextChanged directly with Nothing for
            ' both arguments.
            Me.oMascara = val
            eventoTextChanged(Nothing, Nothing)
        End Set
        Get
            Return Me.oMascara
        End Get
    End Property
    Private oMascara As csEditorEtiquetaDeclaracoes.eTipoMascara = csEditorEtiquetaDeclaracoes.eTipoMascara.Nenhuma

    ''' <summary>
    ''' Local do Mouse, inicial, anterior ao DragDrop. Evitar escalar o componente. Usado de forma inteligente.
    ''' </summary>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(false)> _
    Property PreviousLocation As Point
    
    ''' <summary>
    ''' DefineZoom overwrites this with oLocation whenever the zoom level is Z100.
    ''' </summary>
    <System.ComponentModel.Browsable(false)> _
    Property InitialLocation As Point = New Point(0, 0)
    ''' <summary>
    ''' Controle interno para indicar situações diversas.
    ''' </summary>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(false)> _
    Property Flag As String

    ''' <summary>
    ''' Each set moves the current level into oZoomAnterior, so scaling is always relative to the
    ''' level just before. Setting the same level twice divides and multiplies by the same
    ''' percentage, so only CInt rounding can change the size and location.
    ''' </summary>
    <System.ComponentModel.Browsable(false)> _
    Property Zoom As csEditorEtiquetaDeclaracoes.eEscalaZoom
        Set(val As csEditorEtiquetaDeclaracoes.eEscalaZoom)
            ' lZoomZoom stays True while DefineZoom runs. The FontChanged raised by its font
            ' assignment therefore only toggles lZoomFont and does not start a second DefineZoom.
            lZoomZoom = True
            Me.oZoomAnterior = oZoomAtual
            Me.oZoomAtual = val
            DefineZoom()
            lZoomZoom = False
        End Set
        Get
            Return oZoomAtual
        End Get
    End Property
    ''' <summary>
    ''' lZoomZoom marks a Zoom set in progress; lZoomFont marks eventoFontChanged in progress and
    ''' makes DefineZoom rebuild only the font.
    ''' </summary>
    Dim lZoomZoom As Boolean = False, lZoomFont As Boolean = False, lZoomSize As Boolean = False

#End Region

#Region "Inicialização"

    ''' <summary>
    ''' Holds the location read at field initialization; DefineZoom copies it into InitialLocation
    ''' at Z100.
    ''' </summary>
    Private oLocation As Point = Me.Location

    ''' <summary>
    ''' The handlers are attached only when this runs. Until then, font changes do not call
    ''' DefineZoom. Each call adds another subscription, so calling it twice makes every handler run
    ''' twice per event.
    ''' </summary>
    Protected Sub inicializacaoComponente()

        AddHandler Me.TextChanged, AddressOf eventoTextChanged
        AddHandler Me.Validated, AddressOf eventoTextChanged
        AddHandler Me.SizeChanged, AddressOf eventoSizeChanged
        AddHandler Me.FontChanged, AddressOf eventoFontChanged

    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Runs for TextChanged and Validated, and the Mascara setter also calls it directly with
    ''' Nothing arguments, so sender and e cannot be relied on.
    ''' </summary>
    Protected Sub eventoTextChanged(sender As Object, e As EventArgs)

    End Sub

    Protected Sub eventoSizeChanged(sender As Object, e As EventArgs)
    End Sub

    Protected Sub eventoFontChanged(sender As Object, e As EventArgs)

        ' Any font change from outside a zoom rebuilds Font from nFonteSize at the current zoom.
        ' The new family and style are kept, but a size assigned directly to Font is replaced.
        ' DefineZoom's own Font assignment raises this again (Mono raises FontChanged on every set): ignored.
        If lZoomFont Then Return
        ' From here until the reset below, DefineZoom skips size and location scaling, and its own
        ' FontChanged returns at the guard above.
        lZoomFont = True
        ' Fonte alterada, redimensionar o componente.
        If Not lZoomZoom Then DefineZoom()
        lZoomFont = False
    End Sub

#End Region

#Region "Zoom"

    ''' <summary>
    ''' Posicionamento Geométrico do Zoom. Aplica o Zoom baseado no ZOOm ANterior.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub DefineZoom()

        ' Limpa o histórico do Zoom, para ajustar o tamanho.
        nPercZoom = csEditorEtiquetaDeclaracoes.getPercentualZoom(Me.oZoomAtual)
        ' nPercZoom has just been refreshed from oZoomAtual, so Font1, Fonte and FonteEscala use
        ' the new percentage from now on. At Z100, the current unzoomed size and oLocation become
        ' the recorded starting values.
        If Me.Zoom = csEditorEtiquetaDeclaracoes.eEscalaZoom.Z100 Then ' Redefine...
            FontSizeInicial = nFonteSize : InitialLocation = oLocation
        End If


        ' Quando definido pelo componente (Font) eu mantenho o tamanho ..
        If Not MyBase.AutoSize AndAlso Not lZoomFont Then sizZoomInOut(oZoomAtual)

        ' The size was scaled just before, but only when base autosizing is off; an autosized
        ' control takes its size from this font. The assignment goes through the overridable Font,
        ' so the active setter's 72-point handling applies. Example: nFonteSize 10 at percentage
        ' 1.5 becomes 15 points, keeping the current family and style.
        Font = New System.Drawing.Font(Font.FontFamily, Single.Parse(CStr(Math.Ceiling(nFonteSize * nPercZoom)), Globalization.NumberStyles.Integer), Font.Style)

        ' This is skipped for a font change from outside because oZoomAnterior still holds the
        ' level before the last zoom. Scaling the location again would apply the same ratio a
        ' second time.
        If Not lZoomFont Then locZoomInOut(oZoomAtual)
    End Sub

    ''' <summary>
    ''' Scales Size from the previous level to oMetaZoom. Example: 120x30 at percentage 1.0 going to
    ''' 1.5 stays 120x30 at full scale, then becomes 180x45. CInt rounds at both steps, so a size
    ''' can drift by a pixel over many zoom changes.
    ''' </summary>
    Protected Sub sizZoomInOut(oMetaZoom As csEditorEtiquetaDeclaracoes.eEscalaZoom)

        Dim nZoomAt As Double = csEditorEtiquetaDeclaracoes.getPercentualZoom(Me.oZoomAnterior)
        Dim nZoomMt As Double = csEditorEtiquetaDeclaracoes.getPercentualZoom(oMetaZoom)

        ' Dividing by the previous percentage gives the size at full scale before the target
        ' percentage is applied.
        Dim oSzNw As System.Drawing.Size = New System.Drawing.Size(CInt(Me.Size.Width / nZoomAt), CInt(Me.Size.Height / nZoomAt))
        Me.Size = New System.Drawing.Size(CInt(oSzNw.Width * nZoomMt), CInt(oSzNw.Height * nZoomMt))
    End Sub

    ''' <summary>
    ''' Same two-step rescale as sizZoomInOut, applied to Location. Example: (40,20) at 1.0 going to
    ''' 2.0 becomes (80,40).
    ''' </summary>
    Protected Sub locZoomInOut(oMetaZoom As csEditorEtiquetaDeclaracoes.eEscalaZoom)

        Dim nZoomAt As Double = csEditorEtiquetaDeclaracoes.getPercentualZoom(Me.oZoomAnterior)
        Dim nZoomMt As Double = csEditorEtiquetaDeclaracoes.getPercentualZoom(oMetaZoom)

        Dim oPoNw As System.Drawing.Point = New Point(CInt(Me.Location.X / nZoomAt), CInt(Me.Location.Y / nZoomAt))
        Me.Location = New Point(CInt(oPoNw.X * nZoomMt), CInt(oPoNw.Y * nZoomMt))

    End Sub

    ''' <summary>
    ''' Both levels start at Z100, so the first Zoom set divides by the Z100 percentage.
    ''' </summary>
    Private oZoomAtual As csEditorEtiquetaDeclaracoes.eEscalaZoom = csEditorEtiquetaDeclaracoes.eEscalaZoom.Z100
    Private oZoomAnterior As csEditorEtiquetaDeclaracoes.eEscalaZoom = csEditorEtiquetaDeclaracoes.eEscalaZoom.Z100

    ''' <summary>
    ''' Stays 1.0 until the first DefineZoom. Before any zoom, Font1 and Fonte only round the size
    ''' up, for example 8.25 to 9.
    ''' </summary>
    Protected nPercZoom As Double = 1.0
#End Region

End Class

''' <summary>
''' Adds an EPL font scale and a FonteDPI value on top of the zoom behaviour. Its Font override runs
''' the 72-point AutoSize handling only once.
''' </summary>
Public Class mxLabelEtiquetaEPL
    Inherits mxLabelEtiqueta

    ''' <summary>
    ''' Assigns oFonteEscala directly rather than through FonteEscala. nFonteSize therefore keeps
    ''' the base font size from field initialization, and detFonte is not called here.
    ''' </summary>
    Public Sub New()
        oEditor = New csEditorEtiquetaEPL
        oFonteEscala = csEditorEtiquetaDeclaracoes.eEscalaFonteEPL.Tamanho1
        FonteDPI = maxEPL.eFonteDPI.Ponto8
    End Sub
    
    ''' <summary>
    ''' A plain stored value; the constructor starts it at Ponto8.
    ''' </summary>
    <System.ComponentModel.Browsable(false)> _
    Public Property FonteDPI As maxEPL.eFonteDPI
        Set(val As maxEPL.eFonteDPI)
            _FonteDPI = val
        End Set
        Get
            Return _FonteDPI
        End Get
    End Property
    Private _FonteDPI As maxEPL.eFonteDPI

    <System.ComponentModel.Browsable(true)> _
    <System.ComponentModel.Category("Aparência")> _
    <System.ComponentModel.Description("Tamanho da fonte do componente.")> _
    Public Overloads Property FonteEscala As csEditorEtiquetaDeclaracoes.eEscalaFonteEPL
        Get
            Return oFonteEscala
        End Get
        Set(val As csEditorEtiquetaDeclaracoes.eEscalaFonteEPL)
            ' The numeric value of the enum becomes the unzoomed point size, which DefineZoom
            ' later multiplies by the zoom percentage. It is set before detFonte runs, and that
            ' call receives the new scale, the current Font and nPercZoom.
            nFonteSize = CInt(val)
            oFonteEscala = val
            oEditor.detFonte(oFonteEscala, Me.Font, nPercZoom)
        End Set
    End Property
    Dim oFonteEscala As csEditorEtiquetaDeclaracoes.eEscalaFonteEPL

    <System.ComponentModel.Browsable(false)> _
    Public Overloads Overrides Property Font As System.Drawing.Font
        Set(val As System.Drawing.Font)
            ' lAutoSize is cleared around MyBase.Font so the mxLabelEtiqueta setter skips its
            ' AutoSize block. With the saved value restored, that block then runs once, here,
            ' instead of twice.
            Dim lAutoSizeAnt As Boolean = lAutoSize : lAutoSize = False
            MyBase.Font = val
            lAutoSize = lAutoSizeAnt
            If lAutoSize Then
                ' Controle MAX de tamanho?
                If MyBase.Font.Size >= 72 Then
                    Dim Tc As Integer = Me.Width : Dim Dc As Integer = Me.Height
                    lAltAutoSize = True : Me.AutoSize = False
                    Me.Size = New System.Drawing.Size(Tc + 2, Dc + 2)
                    lAltAutoSize = False
                Else
                    Me.AutoSize = True
                End If
            End If
        End Set
        Get
            Return MyBase.Font
        End Get
    End Property

    ''' <summary>
    ''' Created in the constructor and used by the FonteEscala setter.
    ''' </summary>
    Private oEditor As csEditorEtiquetaEPL

    ''' <summary>
    ''' Works like the interface Font of the base class, keeping nFonteSize unzoomed and showing its
    ''' zoomed ceiling. Here, though, MyBase.Font is the mxLabelEtiqueta Font setter, so its
    ''' 72-point AutoSize handling does apply. Example: 9 points at nPercZoom 1.5 shows 14 points,
    ''' and the getter returns 9.
    ''' </summary>
    Public Overridable Property Fonte As System.Drawing.Font
        Set(value As System.Drawing.Font)
            nFonteSize = value.Size
            MyBase.Font = New System.Drawing.Font(value.FontFamily, Single.Parse(CStr(Math.Ceiling(value.Size * nPercZoom)), Globalization.NumberStyles.Integer), value.Style)
        End Set
        Get
            Return New System.Drawing.Font(MyBase.Font.FontFamily, nFonteSize, MyBase.Font.Style)
        End Get
    End Property

End Class
