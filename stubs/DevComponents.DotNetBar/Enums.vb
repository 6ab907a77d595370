' Stand-in for the commercial DevComponents DotNetBar UI library (not available here): enums and small
' types, written from how RenbeRel calls them. Only the members the program uses; the values are our own.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar
    Public Enum eBackgroundImagePosition
        Stretch = 0 : Tile = 1 : MiddleCenter = 2
    End Enum
    <Flags> Public Enum eBorderSide
        None = 0 : Left = 1 : Right = 2 : Top = 4 : Bottom = 8 : All = 15
    End Enum
    Public Enum eBorderType
        None = 0 : SingleLine = 1 : DoubleLine = 2 : RaisedInner = 3 : SolidLine = 4
    End Enum
    Public Enum eButtonColor
        None = 0 : Orange = 1 : OrangeWithBackground = 2 : Office2007WithBackground = 3
    End Enum
    Public Enum eButtonTextAlignment
        Left = 0 : Center = 1 : Right = 2
    End Enum
    Public Enum eCheckBoxStyle
        CheckBox = 0 : RadioButton = 1
    End Enum
    Public Enum eColorSchemePart
        None = 0 : BarBackground = 1 : BarBackground2 = 2 : BarDockedBorder = 3 : BarFormDockedBorder = 4 : BarItemText = 5 : ButtonText = 6
        DockSiteBackColor2 = 7 : ItemBackground = 8 : ItemBorder = 9 : ItemCheckedBackground = 10 : ItemFormShadowBackground = 11
        ItemPressedBackground = 12 : ItemPressedBackground2 = 13 : ItemPressedBorder = 14 : ItemText = 15
        PanelBackground = 16 : PanelBackground2 = 17 : PanelBorder = 18 : PanelText = 19
    End Enum
    Public Enum eCornerType
        Inherit = 0 : Square = 1 : Rounded = 2 : Rectangular = 3
    End Enum
    Public Enum eDotNetBarStyle
        Office2003 = 0 : Office2007 = 1 : Office2010 = 2 : StyleManagerControlled = 3 : Metro = 4
    End Enum
    Public Enum eImagePosition
        Left = 0 : Right = 1 : Top = 2 : Bottom = 3
    End Enum
    Public Enum eOrientation
        Horizontal = 0 : Vertical = 1
    End Enum
    Public Enum eSplitterStyle
        [Default] = 0 : Office2007 = 1
    End Enum
    Public Enum eStyle
        [Default] = 0 : Office2007 = 1 : Metro = 2
    End Enum
    Public Enum eStyleBorderType
        None = 0 : Solid = 1 : Dash = 2 : Dot = 3 : [Double] = 4
    End Enum
    Public Enum eTabLayoutType
        FixedWithNavigationBox = 0 : MultilineNoNavigationBox = 1
    End Enum
    Public Enum eTabStripStyle
        Flat = 0 : SimulatedTheme = 1 : VS2005DockSite = 2
    End Enum

    ' A command that can be bound to a control; the program only stores it.
    Public Class Command
        Inherits Component
    End Class
End Namespace

' Namespaces the program imports without using a type from them.
Namespace DevComponents.DotNetBar.SuperGrid
    Public Class SuperGridControl
        Inherits System.Windows.Forms.Control
    End Class
End Namespace
Namespace DevComponents.DotNetBar.Rendering
    Public Class Office2007Renderer
    End Class
End Namespace
Namespace DevComponents.Editors
    Public Class ComboItem
        Inherits Component
    End Class
End Namespace
