' A label control that scales its font, size and position by a zoom percentage. The constructor
' records the starting font size in nFonteSize and sets the zoom factor to 1. Fonte stores the
' unzoomed size and applies the zoomed one. DefineZoom reads the percentage for oZoomAtual and
' captures the base font and location when Zoom is 0. It then rescales the size and position from
' oZoomAnterior to the current zoom. The Font setter keeps AutoSize on below 72 points and turns
' it off at 72 or more.
Partial Public Class mxLabelEtiqueta
    Inherits DevComponents.DotNetBar.LabelX
    Implements ILabelEtiqueta
    Protected lZoomZoom As Boolean = False, lZoomFont As Boolean = False, lZoomSize As Boolean = False

#Region "Novas Props"
    Public Property FontSizeInicial As Single
    Public Property InitialLocation As Point
#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Sub New()
        ' The size is read before InitializeComponent runs, so nFonteSize starts from the default
        ' font rather than a designer-set one.
        Me.nFonteSize = MyBase.Font.Size

        Me.oLocation = Me.Location
        Me.nPercZoom = 1
        Me.InitialLocation = New Point(0, 0)

        Me.InitializeComponent()
        ' Handlers are attached after InitializeComponent, so property changes made during
        ' designer setup do not reach them.
        Me.inicializacaoComponente()
    End Sub

    <System.ComponentModel.Browsable(False)>
    Public Overrides Property Font As Drawing.Font
        Get
            Return MyBase.Font
        End Get
        Set(value As Drawing.Font)
            MyBase.Font = value
            If lAutoSize Then
                ' At 72 points or more, AutoSize is turned off and the current size is grown by 2
                ' pixels; lAltAutoSize is raised only around that change.
                If MyBase.Font.Size >= 72 Then
                    Dim nLargura = Width
                    Dim nAltura = Height

                    lAltAutoSize = True
                    AutoSize = False
                    Me.Size = New Size(nLargura + 2, nAltura + 2)
                    lAltAutoSize = False
                Else
                    AutoSize = True
                End If
            End If
        End Set
    End Property

    <System.ComponentModel.Browsable(True)>
    Overridable Property Fonte As Drawing.Font Implements ILabelEtiqueta.Font
        Get
            Return MyBase.Font
        End Get
        Set(value As Drawing.Font)
            Me.nFonteSize = value.Size
            ' The size is rounded up to a whole point, for example 9 at zoom 1.5 gives 13.5, which
            ' becomes 14. This lets Single.Parse accept it with the Integer style.
            MyBase.Font = New Font(value.FontFamily, Single.Parse(CStr(Math.Ceiling(value.Size * Me.nPercZoom)), Globalization.NumberStyles.Integer), value.Style)
        End Set
    End Property

    Protected Sub inicializacaoComponente()
        AddHandler TextChanged, AddressOf eventoTextChanged
        ' Validated shares the TextChanged handler, so both events run the same code.
        AddHandler Validated, AddressOf eventoTextChanged
        AddHandler SizeChanged, AddressOf eventoSizeChanged
        AddHandler FontChanged, AddressOf eventoFontChanged
    End Sub


    Protected Sub DefineZoom()
        Me.nPercZoom = csEditorEtiquetaDeclaracoes.getPercentualZoom(Me.oZoomAtual)

        If Me.Zoom = 0 Then
            Me.FontSizeInicial = Me.nFonteSize
            Me.InitialLocation = Me.oLocation
        End If

        If Not MyBase.AutoSize Then
            If Not Me.lZoomFont Then
                sizZoomInOut(Me.oZoomAtual)
            End If
        End If
        ' The font is assigned through Me.Font, so the 72-point AutoSize rule also applies to
        ' zoomed fonts.
        Me.Font = New Font(Me.Font.FontFamily, Single.Parse(CStr(Math.Ceiling(Me.nFonteSize * Me.nPercZoom)), Globalization.NumberStyles.Integer), Me.Font.Style)
        If Not Me.lZoomFont Then
            locZoomInOut(Me.oZoomAtual)
        End If
    End Sub

    Protected Sub sizZoomInOut(ByVal oMetaZoom As csEditorEtiquetaDeclaracoes.eEscalaZoom)
        Dim nPercZoomAnt As Double = csEditorEtiquetaDeclaracoes.getPercentualZoom(Me.oZoomAnterior)
        Dim nPercZoomNov As Double = csEditorEtiquetaDeclaracoes.getPercentualZoom(oMetaZoom)

        'Inicializa Tamanho ao normal
        Dim oSize As Size = New Size(Size.Width / nPercZoomAnt, Size.Height / nPercZoomAnt)
        'Define Tamanho Conforme zoom Alterado
        Size = New Size(oSize.Width * nPercZoomNov, oSize.Height * nPercZoomNov)
    End Sub

    Protected Sub locZoomInOut(ByVal oMetaZoom As csEditorEtiquetaDeclaracoes.eEscalaZoom)
        Dim nPercZoomAnt As Double = csEditorEtiquetaDeclaracoes.getPercentualZoom(Me.oZoomAnterior)
        Dim nPercZoomNov As Double = csEditorEtiquetaDeclaracoes.getPercentualZoom(oMetaZoom)

        'Inicializa Posição ao normal
        Dim oLoc As Point = New Point(Location.X / nPercZoomAnt, Location.Y / nPercZoomAnt)
        'Define Posição Conforme zoom Alterado
        Location = New Point(oLoc.X * nPercZoomNov, oLoc.Y * nPercZoomNov)
    End Sub


End Class
