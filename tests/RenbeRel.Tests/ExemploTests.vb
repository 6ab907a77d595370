' The library parts of the program run from the example under examples/.
Public Class ExemploTests

    Private Shared Function SaidaDoExemplo() As String()
        ' Console output goes to a string writer while the example's Main runs; the Finally puts
        ' the previous writer back even if Main throws.
        Dim oSaida As New IO.StringWriter, oAntes = Console.Out
        Console.SetOut(oSaida)
        Try
            Exemplo.Exemplo.Main()
        Finally
            Console.SetOut(oAntes)
        End Try
        ' Empty lines are dropped, so the positions both tests take and skip count only printed
        ' text.
        Return oSaida.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub EtiquetaZoomEscalaFonteTamanhoELocalEEplSegueEscala()
        ' At 150% every figure is 1.5 times its 100% value: font 10 to 15, size 100x20 to 150x30,
        ' position 20,10 to 30,15; going back to 100% restores them.
        Assert.Equal({"Zoom 100%: fonte 10, tamanho 100x20, posição 20,10",
                      "Zoom 150%: fonte 15, tamanho 150x30, posição 30,15",
                      "Zoom 100%: fonte 10, tamanho 100x20, posição 20,10",
                      "EPL Tamanho3: fonte 10",
                      "EPL Tamanho5: fonte 24"}, SaidaDoExemplo().Take(5).ToArray())
    End Sub

    <Fact>
    Public Sub ProdutosFuncoesComissaoPorTipoBaseEClasseAbc()
        ' This takes everything after the first five lines, so it expects exactly these eleven.
        Assert.Equal({"Comissão V: Normal, 2 decimais, até 99.99, valor 99.99, editável, largura 120, base P",
                      "Comissão P: Percentual, 2 decimais, até 99.99, valor 99.99, editável, largura 120, base P",
                      "Comissão N: Normal, 0 decimais, até 99.99, valor 0, bloqueada, largura 120, base N",
                      "DefinirBasLis(""R""): R", "DefinirBasLis(""N""): N", "DefinirBasLis(""V""): P", "DefinirBasLis(""""): P",
                      "proABCRowColor(""A""): 25,118,217", "proABCRowColor(""B""): 56,142,60",
                      "proABCRowColor(""C""): 211,47,47", "proABCRowColor(""D""): 0,0,0"}, SaidaDoExemplo().Skip(5).ToArray())
    End Sub
End Class
