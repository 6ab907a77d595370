' A variant of the zoomable label whose font comes from an eEscalaFonteEPL scale value instead of
' a free font choice. Setting FonteEscala records the value and has oEditor.detFonte work out the
' font from it, the current font and the zoom factor. The Font and Fonte overrides repeat the base
' AutoSize handling and the rounded-up zoomed sizing.
Partial Public Class mxLabelEtiquetaEPL
    Inherits mxLabelEtiqueta


    <System.ComponentModel.Browsable(True)>
    <System.ComponentModel.Category("Aparência")>
    <System.ComponentModel.Description("Tamanho da fonte do componente.")>
    Public Property FonteEscala As csEditorEtiquetaDeclaracoes.eEscalaFonteEPL
        Set(value As csEditorEtiquetaDeclaracoes.eEscalaFonteEPL)
            ' The enum's numeric value becomes the unzoomed font size. It is stored along with
            ' oFonteEscala before detFonte is called, which is passed both the scale and the zoom.
            Me.nFonteSize = value
            Me.oFonteEscala = value
            Me.oEditor.detFonte(Me.oFonteEscala, Me.Font, Me.nPercZoom)
        End Set
        Get
            Return Me.oFonteEscala
        End Get
    End Property


    <System.ComponentModel.Browsable(False)>
    Public Overrides Property Font As Drawing.Font
        Get
            Return MyBase.Font
        End Get
        Set(value As Drawing.Font)
            MyBase.Font = value
            If Me.lAutoSize Then
                ' Fonts of 72 points or more disable AutoSize and widen the label by 2 pixels.
                ' Smaller fonts turn AutoSize back on.
                If MyBase.Font.Size >= 72 Then
                    Dim nLargura = Width
                    Dim nAltura = Height

                    Me.lAltAutoSize = True
                    MyBase.AutoSize = False
                    Me.Size = New Size(nLargura + 2, nAltura + 2)
                    Me.lAltAutoSize = False
                Else
                    MyBase.AutoSize = True
                End If
            End If
        End Set
    End Property

    Overrides Property Fonte As Drawing.Font
        Set(value As Drawing.Font)
            Me.nFonteSize = value.Size
            ' Rounds the zoomed size up to whole points, so size 10 at zoom 0.75 gives 7.5, which
            ' becomes 8.
            MyBase.Font = New Font(value.FontFamily, Single.Parse(CStr(Math.Ceiling(value.Size * Me.nPercZoom)), Globalization.NumberStyles.Integer), value.Style)
        End Set
        Get
            Return MyBase.Font
        End Get
    End Property
End Class
