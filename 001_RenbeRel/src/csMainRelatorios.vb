' Screens print through this code: ProcessaRel shows a csMainRelatorio in a modal print preview
' and then disposes it. csMainRelatorio is a PrintDocument that lays out one page per OnPrintPage
' call, carrying on from the row where the previous page stopped; OnBeginPrint resets that
' position so each print run starts at the first row. SugestaoCompra builds such a report from a
' purchase suggestion's header row and its items. The caller then hands the report to ProcessaRel.
' A report's lists are read on every page, so they must be filled before it is shown.
Imports System.Drawing.Printing
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Extensoes

' The program's reports: what a screen asks to print, shown in a print preview.
Public Module csMainRelatorios

    ' Shows the report (eTipo VisualizarImpressao) in a print preview, from which it can be printed.
    Public Sub ProcessaRel(oRelatorio As csMainRelatorio, eTipo As csMainRelExport.eTipoExport, oParam3 As Object)
        ' The preview renders by printing the document, so OnBeginPrint and OnPrintPage run for it
        ' and the layout starts again from row 0.
        Using oPreview As New PrintPreviewDialog With {.Document = oRelatorio, .Text = oRelatorio.mxTitulo, .Size = New Size(900, 700)}
            oPreview.ShowDialog()
        End Using
        ' The report is disposed once the preview closes, so the caller must not use it
        ' afterwards; eTipo and oParam3 are not read.
        oRelatorio.Dispose()
    End Sub
End Module

Public Class csMainRelExport
    Public Enum eTipoExport
        VisualizarImpressao
    End Enum
End Class

' A report: a title, header lines, a table (columns {title, relative width, right-aligned}) and total lines, laid out in
' pages as it prints (title, header and column titles on each page, the totals after the last row); mxPaginas keeps the
' texts each page drew.
Public Class csMainRelatorio
    Inherits PrintDocument

    Public Property mxTitulo As String = ""
    Public ReadOnly Property mxCabecalho As New List(Of String)
    ''' <summary>
    ''' Each entry is {title, relative width, right-aligned}; a column's share is its width over the
    ''' sum of all widths, e.g. 12 of 98 on a 700-wide margin gives about 85.7.
    ''' </summary>
    Public ReadOnly Property mxColunas As New List(Of Object())
    Public ReadOnly Property mxLinhas As New List(Of String())
    Public ReadOnly Property mxTotais As New List(Of String)
    ''' <summary>
    ''' One list per printed page, in page order, holding every text drawn on that page, column
    ''' titles and totals included.
    ''' </summary>
    Public ReadOnly Property mxPaginas As New List(Of List(Of String))
    ''' <summary>
    ''' Index of the next row of mxLinhas to print, kept between pages.
    ''' </summary>
    Private nLinha As Integer
    Private ReadOnly oFonte As New Font("Arial", 8), oNegrito As New Font("Arial", 8, FontStyle.Bold), oFonteTitulo As New Font("Arial", 12, FontStyle.Bold)

    Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
        MyBase.OnBeginPrint(e)
        nLinha = 0
        ' Clearing the pages also restarts the page number, which is taken from mxPaginas.Count.
        mxPaginas.Clear()
    End Sub

    Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        Dim aTextos As New List(Of String), oArea As Rectangle = e.MarginBounds, y As Single = oArea.Top
        Dim nAltura As Single = oFonte.GetHeight(e.Graphics) * 1.2F, nPesos As Single = mxColunas.Sum(Function(c) CSng(c(1)))
        mxPaginas.Add(aTextos)
        ' The lambda reads y when it is called, so each text lands at the height the callers have
        ' advanced to.
        Dim Escreve = Sub(cTexto As String, oFnt As Font, x As Single, nLargura As Single, lDireita As Boolean)
                          Using oFormato As New StringFormat(StringFormatFlags.NoWrap) With {.Alignment = If(lDireita, StringAlignment.Far, StringAlignment.Near), .Trimming = StringTrimming.EllipsisCharacter}
                              e.Graphics.DrawString(cTexto, oFnt, Brushes.Black, New RectangleF(x, y, nLargura, oFnt.GetHeight(e.Graphics) * 1.2F), oFormato)
                          End Using
                          aTextos.Add(cTexto)
                      End Sub
        ' Cells are indexed by column, so each row needs at least as many cells as there are
        ' columns.
        Dim Linha = Sub(aCelulas As String(), oFnt As Font)
                        Dim x As Single = oArea.Left
                        For i As Integer = 0 To mxColunas.Count - 1
                            Dim nLargura As Single = oArea.Width * CSng(mxColunas(i)(1)) / nPesos
                            Escreve(aCelulas(i), oFnt, x, nLargura, CBool(mxColunas(i)(2)))
                            x += nLargura
                        Next
                        y += nAltura
                    End Sub
        Escreve(mxTitulo, oFonteTitulo, oArea.Left, oArea.Width, False)
        ' This page's list was added above, so the first page reads "Página 1".
        Escreve($"Página {mxPaginas.Count}", oFonte, oArea.Left, oArea.Width, True)
        y += oFonteTitulo.GetHeight(e.Graphics) * 1.5F
        For Each cLinha In mxCabecalho
            Escreve(cLinha, oFonte, oArea.Left, oArea.Width, False)
            y += nAltura
        Next
        y += nAltura / 2
        Linha(mxColunas.Select(Function(c) CStr(c(0))).ToArray, oNegrito)
        e.Graphics.DrawLine(Pens.Black, oArea.Left, y, oArea.Right, y)
        While nLinha < mxLinhas.Count AndAlso y + nAltura <= oArea.Bottom
            Linha(mxLinhas(nLinha), oFonte)
            nLinha += 1
        End While
        ' Another page is asked for while rows remain, or when the totals and the half line before
        ' them would not fit; e.g. with 2 totals, 3 line heights must be free. The next page then
        ' repeats the title, header and column titles, and draws only the totals.
        e.HasMorePages = nLinha < mxLinhas.Count OrElse y + nAltura * (mxTotais.Count + 1) > oArea.Bottom
        If e.HasMorePages Then Return
        e.Graphics.DrawLine(Pens.Black, oArea.Left, y, oArea.Right, y)
        y += nAltura / 2
        For Each cTotal In mxTotais
            Escreve(cTotal, oNegrito, oArea.Left, oArea.Width, False)
            y += nAltura
        Next
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then oFonte.Dispose() : oNegrito.Dispose() : oFonteTitulo.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

' The parameters of each report, by menu.
Public Class maxRelParametros
    Public Class Menu
        Public Class Compras
            ' The purchase suggestion's report: its header, its items with supplier, quantity and price (the purchase price where
            ' its price type is "1", else the cost, as in its sheet) and the totals given.
            Public Shared Function SugestaoCompra(nRecno As Long, nCodigo As Long, nLoja As Long, nItens As Long, cLitragem As String, cPesoBruto As String, cPesoLiquido As String) As csMainRelatorio
                Dim oRel As New csMainRelatorio With {.mxTitulo = $"Sugestão de compras {nCodigo}"}
                Using oConn As New maxConexao(), oCompra As New maxLib.maxComercial.maxPedidosCompras With {.mxConexao = oConn}
                    Dim oSGC As DataRow = Nothing
                    ' Where no row has that SR_RECNO, oSGC stays Nothing: type and mode become "",
                    ' and the header fields print empty.
                    oConn.ExecuteSQL("SELECT * FROM MXSGCCFI WHERE SR_RECNO = @p0", oSGC, {CInt(nRecno)})
                    Dim cTipo As String = If(oSGC Is Nothing, "", CStr(oSGC("CFITPCSGC")).Trim)
                    Dim cModo As String = If(oSGC Is Nothing, "", CStr(oSGC("CFIMODSGC")).Trim)
                    oRel.mxCabecalho.Add($"Data: {oSGC?("CFIDATSGC"):dd/MM/yyyy}    Unidade de negócios: {nLoja}    Situação: {oSGC?("CFISTASGC")}")
                    ' Any mode other than "E" or "R", empty included, is shown as "Giro de
                    ' vendas".
                    oRel.mxCabecalho.Add($"Modo: {If(cModo = "E", "Estoque mínimo", If(cModo = "R", "Reposição de vendas", "Giro de vendas"))}    Entrega em {oSGC?("CFIDIESGC")} dias")
                    oRel.mxColunas.AddRange({New Object() {"Produto", 12, False}, New Object() {"Descrição", 30, False}, New Object() {"Emb.", 6, False}, New Object() {"Fornecedor", 16, False},
                                             New Object() {"Qtde.", 10, True}, New Object() {If(cTipo = "1", "Preço de compra", "Preço de custo"), 12, True}, New Object() {"Total", 12, True}})
                    Dim nTotal As Decimal = 0
                    ' The price type only chooses the column name passed to isgLoadItens and the
                    ' column's title; the cells below always read CFIPCUISG.
                    For Each oRow As DataRow In oCompra.isgLoadItens(nCodigo, CInt(nLoja), Nothing, If(cTipo = "1", "CFINPRLIS", "CFIPCULIS")).Rows
                        oRel.mxLinhas.Add(New String() {CStr(oRow("CFIPROISG")), CStr(oRow("CFIDESISG")), CStr(oRow("CFIEMBISG")), CStr(oRow("CFIFFOISG")),
                                           CDec(oRow("CFIQTDISG")).FormataValor("V", 3, False), CDec(oRow("CFIPCUISG")).FormataValor("V", 4, False), CDec(oRow("CFITPCISG")).FormataValor("V", 2, False)})
                        ' The total adds the raw item totals rather than their formatted texts, so
                        ' display rounding does not build up.
                        nTotal += CDec(oRow("CFITPCISG"))
                    Next
                    ' The item count, litres and weights come from the caller as given, not from
                    ' the rows read.
                    oRel.mxTotais.Add($"Itens: {nItens}    Litragem: {cLitragem}    Peso bruto: {cPesoBruto}    Peso líquido: {cPesoLiquido}")
                    oRel.mxTotais.Add($"Total de {If(cTipo = "1", "compra", "custo")}: {nTotal.FormataValor("V", 2, False)}")
                End Using
                Return oRel
            End Function
        End Class
    End Class
End Class
