' An Excel sheet (.xlsx, written with ClosedXML) from a table.
Imports ClosedXML.Excel

Namespace Global.maxLib.maxGerencial

    Public Class maxGeradorExcel
        ' The sheet's name.
        Public Property mxTituloFolha As String

        ' Writes the table to cArquivo: a bold header row of aTitulos (else the column names), a row per record from row 2,
        ' then the formulas, each {column letter, row, formula}; lAjustar fits the columns to their contents.
        Public Sub ExportaApartirDataTable(dtDados As DataTable, cArquivo As String, aTitulos As String(), lAjustar As Boolean, aFormulas As Object())
            Using oPasta As New XLWorkbook()
                Dim cFolha As String = New String(If(mxTituloFolha, "").Where(Function(c) Not "[]:*?/\".Contains(c)).ToArray).Trim
                Dim oFolha = oPasta.Worksheets.Add(If(cFolha = "", "Folha1", Strings.Left(cFolha, 31)))
                For nCol As Integer = 0 To dtDados.Columns.Count - 1
                    oFolha.Cell(1, nCol + 1).Value = If(aTitulos IsNot Nothing AndAlso nCol < aTitulos.Length, aTitulos(nCol), dtDados.Columns(nCol).ColumnName)
                    For nLin As Integer = 0 To dtDados.Rows.Count - 1
                        If Not IsDBNull(dtDados.Rows(nLin)(nCol)) Then oFolha.Cell(nLin + 2, nCol + 1).Value = dtDados.Rows(nLin)(nCol)
                    Next
                Next
                oFolha.Row(1).Style.Font.Bold = True
                For Each aFormula As Object() In If(aFormulas, {})
                    oFolha.Cell(CInt(aFormula(1)), CStr(aFormula(0))).FormulaA1 = CStr(aFormula(2))
                Next
                If lAjustar Then oFolha.Columns().AdjustToContents()
                oPasta.SaveAs(cArquivo)
            End Using
        End Sub
    End Class
End Namespace
