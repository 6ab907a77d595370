Imports RenbeRel

' Editing a saved suggestion in csComAnalisarSugestoesGiro (Alterar), from Compras > "Sugestões de compras", on the head office.
Public Class EdicaoSugestaoTests
    Implements IDisposable

    Private ReadOnly lMaster As Boolean = maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER

    Public Sub New()
        maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER = True
        Sql("DELETE FROM MXSGCCFI; DELETE FROM MXISGCFI; DELETE FROM MXESGCFI; DELETE FROM MXLOJCFI; DELETE FROM MXFORCFI; DELETE FROM MXIFOCFI; DELETE FROM MXLISCFI; " &
            "DELETE FROM MXESTCFI; DELETE FROM MXPEDCFI; DELETE FROM MXITECFI; DELETE FROM MXCOMCFI; DELETE FROM MXITCCFI")
        Sql("INSERT INTO MXLOJCFI (CFICODLOJ, CFINOMLOJ, CFIFANLOJ, CFIONLLOJ) VALUES (1, 'LOJA UM', 'UM', 'S'), (2, 'LOJA DOIS', 'DOIS', 'S'), (3, 'LOJA TRES', 'TRES', 'S')")
        Sql("INSERT INTO MXFORCFI (CFICODFOR, CFINOMFOR, CFIFANFOR) VALUES (50, 'FORNECEDOR A LTDA', 'FORN A'), (60, 'FORNECEDOR B LTDA', 'FORN B'), (70, 'FORNECEDOR C LTDA', 'FORN C')")
        Sql("INSERT INTO MXIFOCFI (CFICPRIFO, CFICFOIFO) VALUES ('P1', 50), ('P1', 60)")
        Sql("INSERT INTO MXLISCFI (CFICODLIS, CFIDESLIS, CFIEMBLIS, CFIFORLIS, CFINPRLIS, CFIPCULIS, CFILIQLIS, CFIBRULIS, CFILTRLIS) VALUES " &
            "('P1', 'ARROZ', 'UN', 50, 2.5, 2, 0.5, 0.6, 1), ('P2', 'FEIJAO', 'UN', 0, 6, 5, 1, 1.2, 0), ('P3', 'OLEO', 'UN', 0, 8, 7, 0.9, 1, 0.9)")
        Sql("INSERT INTO MXSGCCFI (CFICODSGC, CFINLJSGC, CFIDATSGC, CFISTASGC, CFIMODSGC, CFITPCSGC, CFIEEDSGC, CFISLJSGC, CFIDVESGC, CFIDIPSGC, CFIDIESGC, CFIMGSSGC, CFIDTISGC, CFIDTBSGC, CFIACOSGC, CFIVFRSGC, CFIPRSSGC) " &
            "VALUES (7, 1, CURRENT_DATE, 'Digit', 'G', '1', 'S', '1', 30, 10, 5, 10, CURRENT_DATE - 29, CURRENT_DATE, 'N', 'S', '')")
        Sql("INSERT INTO MXISGCFI (CFISGCISG, CFINLJISG, CFILOJISG, CFIPROISG, CFIDESISG, CFIEMBISG, CFIQTVISG, CFIQTDISG, CFIESTISG, CFIFORISG, CFIPCUISG) VALUES " &
            "(7, 1, 1, 'P1', 'ARROZ', 'UN', 30, 12, 2, 50, 2.5), (7, 1, 2, 'P1', 'ARROZ', 'UN', 0, 0, 20, 50, 2.5), (7, 1, 3, 'P1', 'ARROZ', 'UN', 0, 0, 5, 50, 2.5), " &
            "(7, 1, 1, 'P2', 'FEIJAO', 'UN', 6, 4, 0, 0, 6)")
        Sql("INSERT INTO MXESGCFI (CFISGCESG, CFINLJESG, CFIPROESG, CFITIPESG, CFICFOESG, CFILJDESG, CFIQTDESG) VALUES (7, 1, 'P1', 'C', 50, 1, 12)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        maxUtilitarios.Componentes.Configuracoes.maxSTD.CNX_MASTER = lMaster
    End Sub

    Private Function Abre(oMain As csPrincipal) As csComAnalisarSugestoesGiro
        Dim oTela = AbreTela(Of csComAnalisarSugestoesGiro)(oMain, "Compras", "Sugestões de compras")
        oTela.btAlterar.PerformClick()
        Return oTela
    End Function

    <Fact>
    Public Sub AlterarMostraItensEstoqueDaRedeDivisaoETotais()
        Using oMain As New csPrincipal()
            Mensagens(True)
            Dim oTela = Abre(oMain)
            Dim liItens As mxListaItens = Controle(oTela, "liItens")
            Console.WriteLine(String.Join(",", liItens.mxGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) $"{r.Cells("CFIPROISG").Value}@{r.Cells("CFILOJISG").Value}")))
            Console.WriteLine(String.Join(",", oTela.grEstoqueRede.mxDados.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray))))
            Console.WriteLine(String.Join(",", oTela.grESG.mxDados.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray))))
            Console.WriteLine($"{oTela.edTotItens.mxText} {oTela.edPesoLiq.mxText} {oTela.edPesoBru.mxText} {oTela.edLitragem.mxText} {oTela.lbEstoqueRede.mxText} {oTela.lbReposicaoRede.mxText} {oTela.lbSaldoRede.mxText} {oTela.tlpTotais1.Visible}")
        End Using
    End Sub
End Class
