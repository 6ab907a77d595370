Imports maxLib.maxComercial.maxComprasFuncoes

' The kind of suggestion Incluir asks for, the state of processing and the colours of the suggestions list.
Partial Public Class csComAnalisarSugestoesGiro
    Inherits csPadrao

    ' The dialog that asks which kind of suggestion to generate (its option numbers are those of TipoSugestao).
    Friend ReadOnly Property mxDlgTIP As csComGetTipoOperacao
        Get
            If oDlgTIP Is Nothing Then
                oDlgTIP = New csComGetTipoOperacao("Tipo de sugestão de compras", {"Estoque mínimo", "Reposição de vendas", "Giro de vendas"})
                components.Add(oDlgTIP)
            End If
            Return oDlgTIP
        End Get
    End Property

    Private Property mxOpcProcessa As eOpcGPC
        Get
            Return _mxOpcProcessa
        End Get
        Set(value As eOpcGPC)
            _mxOpcProcessa = value
        End Set
    End Property

    ' The colours of a suggestion in the list: processed ones green, cancelled ones red.
    Public Shared Function sgcDrawGrid(oGrid As DataGridView, nLinha As Integer, nColuna As Integer) As csMainControls.sRowCellFormating
        Dim oRow = TryCast(oGrid.Rows(nLinha).DataBoundItem, DataRowView)
        Select Case If(oRow Is Nothing, "", CStr(maxUtilitarios.Extensoes.maxConv.GetNoEmpty(oRow("CFISTASGC"), "")))
            Case STASGC.Processado : Return New csMainControls.sRowCellFormating With {.mxForeColor = mxDefColors.Color_Green_Panel}
            Case STASGC.Cancelado : Return New csMainControls.sRowCellFormating With {.mxForeColor = mxDefColors.Color_Red_Font}
        End Select
        Return Nothing
    End Function
End Class
