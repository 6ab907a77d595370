' The EPL label editor's font rule (the editor's screen is not in this code).
Public Class csEditorEtiquetaEPL

    ' Gives oFonte the EPL font's point size at the zoom factor, rounded up to a whole point.
    Public Sub detFonte(oEscala As eEscalaFonteEPL, ByRef oFonte As Font, nPercZoom As Double)
        oFonte = New Font(oFonte.FontFamily, CSng(Math.Ceiling(CInt(oEscala) * nPercZoom)), oFonte.Style)
    End Sub
End Class
