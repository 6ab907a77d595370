' Tests the screen that links bank statement entries to groupings. AbreTelaComDados resets both
' tables to two groupings and two links, then opens the screen from the menu. Each test then
' drives include, alter, consult or delete through the screen's buttons and checks the grid, the
' messages and the rows in MXRABCFI.
Imports RenbeRel

' Statement grouping links (csFinRelacionaAgrupamentoExtrato), from Financeiro > "Relaciona agrupamento de extrato".
Public Class RelacionaAgrupamentoExtratoTests

    Private Function AbreTelaComDados(oMain As csPrincipal) As csFinRelacionaAgrupamentoExtrato
        ' Links are deleted before groupings and seeded after them, and each link points at
        ' grouping 1 or 2.
        Sql("DELETE FROM MXRABCFI; DELETE FROM MXALBCFI")
        Sql("INSERT INTO MXALBCFI (CFICODALB, CFIDESALB) VALUES (1, 'TARIFAS'), (2, 'RECEBIMENTOS')")
        Sql("INSERT INTO MXRABCFI (CFINBARAB, CFIDESRAB, CFIALBRAB) VALUES ('341', 'TARIFA DOC', 1), ('001', 'DEPOSITO', 2)")
        Return AbreTela(Of csFinRelacionaAgrupamentoExtrato)(oMain, "Financeiro", "Relaciona agrupamento de extrato")
    End Function

    <Fact>
    Public Sub BrowseListsLinksByBank()
        Using oMain As New csPrincipal()
            Dim oTela = AbreTelaComDados(oMain)
            Assert.Equal({"Banco", "Descrição do lançamento", "Código do agrupamento"}, oTela.grPrincipal.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray())
            ' 341 was inserted first but 001 is listed first, so the grid orders by bank.
            Assert.Equal({"001", "341"}, oTela.grPrincipal.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CFINBARAB").Value)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub IncludeRequiresEachFieldRefusesDuplicatesAndWritesNewLink()
        Using oMain As New csPrincipal()
            Dim oTela = AbreTelaComDados(oMain)
            Dim aMensagens = Mensagens()
            oTela.btIncluir.PerformClick()
            oTela.edNBARAB.mxValue = "237"
            ' The grouping is left empty, so the confirm is refused as a missing required field.
            Controle(oTela, "edDESRAB").mxValue = "TARIFA TED"
            oTela.btConfirmar.PerformClick()
            Assert.Contains("obrigatório", aMensagens.Last())
            oTela.edALBRAB.mxValue = 1
            ' Bank 341, description TARIFA DOC and grouping 1 match an existing link exactly, so
            ' the entry is refused as a duplicate. Changing only the bank to 237 makes it new.
            oTela.edNBARAB.mxValue = "341"
            Controle(oTela, "edDESRAB").mxValue = "TARIFA DOC"
            oTela.btConfirmar.PerformClick()
            Assert.Equal("Registro já cadastrado.", aMensagens.Last())
            oTela.edNBARAB.mxValue = "237"
            oTela.btConfirmar.PerformClick()
            Assert.Equal(1, Sql("SELECT * FROM MXRABCFI WHERE CFINBARAB = '237' AND CFIDESRAB = 'TARIFA DOC' AND CFIALBRAB = 1").Rows.Count)
            ' Two seeded links plus the new one.
            Assert.Equal(3, oTela.grPrincipal.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownGroupingCodeIsRefusedWithItsMessageAndNothingWritten()
        Using oMain As New csPrincipal()
            Dim oTela = AbreTelaComDados(oMain)
            Dim aMensagens = Mensagens()
            oTela.btIncluir.PerformClick()
            oTela.edNBARAB.mxValue = "104"
            Controle(oTela, "edDESRAB").mxValue = "TARIFA AVULSA"
            ' The code is typed rather than set, so it is looked up; 99 is not among groupings 1
            ' and 2.
            Digita(oTela.edALBRAB, "99")
            oTela.btConfirmar.PerformClick()
            Assert.Equal("Código não cadastrado.", aMensagens.Last())
            Assert.Equal(0, Sql("SELECT * FROM MXRABCFI WHERE CFINBARAB = '104'").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AlterConsultAndDelete()
        Using oMain As New csPrincipal()
            Dim oTela = AbreTelaComDados(oMain)
            Mensagens(True)
            ' Row 1 is bank 341 in the bank-ordered grid. In alter mode the bank is read-only
            ' while the description can change.
            oTela.grPrincipal.CurrentCell = oTela.grPrincipal.Rows(1).Cells(0)
            oTela.btAlterar.PerformClick()
            Assert.True(oTela.edNBARAB.mxReadOnly)
            Controle(oTela, "edDESRAB").mxValue = "TARIFA DOC/TED"
            oTela.btConfirmar.PerformClick()
            Assert.Equal("TARIFA DOC/TED", CStr(Sql("SELECT CFIDESRAB FROM MXRABCFI WHERE CFINBARAB = '341'").Rows(0)(0)).Trim())

            ' Consult makes the fields read-only and hides Confirmar. After cancelling, row 0
            ' (bank 001) stays current for the delete.
            oTela.grPrincipal.CurrentCell = oTela.grPrincipal.Rows(0).Cells(0)
            oTela.btConsultar.PerformClick()
            Assert.True(Controle(oTela, "edDESRAB").mxReadOnly)
            Assert.False(oTela.btConfirmar.Visible)
            oTela.btCancelar.PerformClick()

            oTela.btExcluir.PerformClick()
            oTela.btConfirmar.PerformClick()
            Assert.Equal(0, Sql("SELECT * FROM MXRABCFI WHERE CFINBARAB = '001'").Rows.Count)
        End Using
    End Sub
End Class
