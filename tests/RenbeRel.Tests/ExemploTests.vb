' The library parts of the program run from the example under examples/.
Public Class ExemploTests

    Private Shared Function SaidaDoExemplo() As String()
        Dim oSaida As New IO.StringWriter, oAntes = Console.Out
        Console.SetOut(oSaida)
        Try
            Exemplo.Exemplo.Main()
        Finally
            Console.SetOut(oAntes)
        End Try
        Return oSaida.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub EtiquetaZoomEscalaFonteTamanhoELocalEEplSegueEscala()
        Dim aSaida = SaidaDoExemplo()
        Assert.Equal({"Zoom 100%: fonte 10, tamanho 100x20, posição 20,10",
                      "Zoom 150%: fonte 15, tamanho 150x30, posição 30,15",
                      "Zoom 100%: fonte 10, tamanho 100x20, posição 20,10",
                      "EPL Tamanho3: fonte 10",
                      "EPL Tamanho5: fonte 24"}, aSaida.Take(5).ToArray())
    End Sub
End Class
