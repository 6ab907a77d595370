' Declares an interface and an enum, with no logic of their own. The interface fixes which
' properties every placed label must expose, so the editor can handle any implementer the same
' way. The DevComponents.DotNetBar import supplies ElementStyle, eOrientation, eImagePosition,
' eStyle and Command; the other property types are standard drawing and forms types.
Imports DevComponents.DotNetBar

' What the label editor reads and sets on each label it places (mxLabelEtiqueta implements it).
Namespace Global.maxUtilitarios.Componentes.Etiquetas

    Public Interface ILabelEtiqueta
        Property isClone As Boolean
        ''' <summary>
        ''' The property is read-only, so the editor can change the style object's settings but
        ''' cannot swap in a different style object.
        ''' </summary>
        ReadOnly Property BackgroundStyle As ElementStyle
        Property TextOrientation As eOrientation
        Property VerticalTextTopUp As Boolean
        Property Visible As Boolean
        Property TextAlignment As StringAlignment
        ''' <summary>
        ''' This is a separate member from TextAlignment, so each implementer has to provide both
        ''' names.
        ''' </summary>
        Property TextAligment As StringAlignment
        Property TextLineAlignment As StringAlignment
        Property Margin As Padding
        Property MaximumSize As Size
        Property MinimumSize As Size
        Property PaddingBottom As Integer
        Property PaddingLeft As Integer
        Property PaddingRight As Integer
        Property PaddingTop As Integer
        Property AccessibleDescription As String
        Property AccessibleName As String
        Property AccessibleRole As String
        Property AntiAlias As Boolean
        Property BackgroundImage As Image
        Property BackgroundImageLayout As ImageLayout
        Property Cursor As Cursor
        Property EnableMarkup As Boolean
        Property Image As Image
        Property ImagePosition As eImagePosition
        Property SingleLineColor As Color
        Property Style As eStyle
        Property UseMnemonic As Boolean
        Property UseWaitCursor As Boolean
        Property Command As Command
        Property CommandParameter As Object
        Property AllowDrop As Boolean
        Property ContextMenuStrip As ContextMenuStrip
        Property Enabled As Boolean
        Property FocusCuesEnabled As Boolean
        Property ImeMode As ImeMode
        Property TabIndex As Integer
        Property DataBindings As ControlBindingsCollection
        Property Tag As Object
        Property CausesValidation As Boolean
        Property Anchor As AnchorStyles
        Property Dock As DockStyle
        Property AutoSize As Boolean
        Property Font As Font
    End Interface
End Namespace

Namespace Global.maxUtilitarios.Componentes.Impressoras

    ' EPL2 thermal label printers.
    Public Class maxEPL
        ' Print head resolution in dots per millimetre (8 = 203 dpi).
        Public Enum eFonteDPI
            ''' <summary>
            ''' The value is dots per millimetre, so a 50 mm length is 50 × 8 = 400 dots; 8 × 25.4 =
            ''' 203.2 gives the dpi figure.
            ''' </summary>
            Ponto8 = 8
        End Enum
    End Class
End Namespace
