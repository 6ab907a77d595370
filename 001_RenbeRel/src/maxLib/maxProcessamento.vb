' What processing, export and print of a purchase suggestion call: transfers between stores and the Excel sheet.
' Their work is written with the processing of suggestions; until then each says so.
Imports maxLib.maxPrincipal
Imports maxUtilitarios.Componentes.BancoDados

Namespace Global.maxLib.maxComercial

    ' Transfers of goods between stores (MXTRFCFI with its items MXITFCFI).
    Public Class maxTransferencias
        Public Property MXTRFCFI As maxDataSet
        Public Property MXITFCFI As maxDataSet

        Public Sub New(oConexao As maxConexao)
        End Sub

        Public Function trfDefCodigo(nLoja As Short) As Integer
            Throw New NotImplementedException("Transferências: a escrever com o processamento da sugestão.")
        End Function

        Public Sub trfInclui(nCodigo As Integer, nLoja As Short, cTipo As String, dData As Date, cHora As String)
            Throw New NotImplementedException("Transferências: a escrever com o processamento da sugestão.")
        End Sub
    End Class
End Namespace

Namespace Global.maxLib.maxGerencial

    ' An Excel sheet written from a table.
    Public Class maxGeradorExcel
        Public Property mxTituloFolha As String

        Public Sub ExportaApartirDataTable(dtDados As DataTable, cArquivo As String, aTitulos As String(), lParam4 As Boolean, aFormulas As Object())
            Throw New NotImplementedException("Exportação para Excel: a escrever com a exportação da sugestão.")
        End Sub
    End Class
End Namespace
