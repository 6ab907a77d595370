' The program's reports: what a screen asks to print. The reports are written with the print of each screen;
' until then each says so.
Public Module csMainRelatorios

    Public Sub ProcessaRel(oRelatorio As Object, eTipo As csMainRelExport.eTipoExport, oParam3 As Object)
        Throw New NotImplementedException("Relatórios: a escrever com a impressão da sugestão.")
    End Sub
End Module

Public Class csMainRelExport
    Public Enum eTipoExport
        VisualizarImpressao
    End Enum
End Class

' The parameters of each report, by menu.
Public Class maxRelParametros
    Public Class Menu
        Public Class Compras
            Public Shared Function SugestaoCompra(nRecno As Long, nCodigo As Long, nLoja As Long, nItens As Long, cLitragem As String, cPesoBruto As String, cPesoLiquido As String) As Object
                Throw New NotImplementedException("Relatórios: a escrever com a impressão da sugestão.")
            End Function
        End Class
    End Class
End Class
