' Declarations shared by the label editor and its labels.
Public Module csEditorEtiquetaDeclaracoes

    Public Enum eEscalaZoom
        Z100 = 0
        Z150 = 1
    End Enum

    ' The EPL2 printer fonts 1 to 5, each valued at its point size.
    Public Enum eEscalaFonteEPL
        Tamanho1 = 6
        Tamanho2 = 7
        Tamanho3 = 10
        Tamanho4 = 12
        Tamanho5 = 24
    End Enum

    Public Enum eTipoMascara
        Nenhuma = 0
    End Enum

    ' The zoom's scale factor (1.0 at 100%).
    Public Function getPercentualZoom(oZoom As eEscalaZoom) As Double
        Return If(oZoom = eEscalaZoom.Z150, 1.5, 1.0)
    End Function
End Module
