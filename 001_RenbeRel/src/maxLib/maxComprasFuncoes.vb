' Purchase helpers: the kinds of purchase suggestion.
Imports System.ComponentModel

Namespace Global.maxLib.maxComercial

    Public Class maxComprasFuncoes

        ' The kind of a suggestion; its description is the code stored in CFIMODSGC. The files name the same kind
        ' in several ways (EstoqueMinimo/Minimo, ReposicaoRede/Reposicao, Giro/GiroVendas/GiroLucro/EstoqueRede/...).
        Public Enum TipoSugestao
            <Description("E")> Minimo = 0
            <Description("E")> EstoqueMinimo = 0
            <Description("R")> Reposicao = 1
            <Description("R")> ReposicaoRede = 1
            <Description("G")> Giro = 2
            <Description("G")> GiroVendas = 2
            <Description("G")> GiroLucro = 2
            <Description("G")> maxGiro = 2
            <Description("G")> EstoqueRede = 2
            <Description("G")> SugestaoColetivaGiro = 2
        End Enum
    End Class
End Namespace
