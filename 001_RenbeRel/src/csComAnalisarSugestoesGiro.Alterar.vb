Imports maxUtilitarios.Componentes

' Editing a suggestion: the events of the network stock and split grids, their action columns, and the network stock
' and split of the current item's product.
Partial Public Class csComAnalisarSugestoesGiro
    Inherits csPadrao

    Private Sub csComAnalisarSugestoes_Edicao(sender As Object, e As EventArgs) Handles Me.mxFormDefinicoes
        AddHandler grEstoqueRede.mxGrid.CellFormatting, AddressOf grEstoqueRede_CellFormatting
        AddHandler grEstoqueRede.mxGrid.CellClick, AddressOf grEstoqueRede_CellClick
        AddHandler grESG.mxGrid.CellFormatting, AddressOf grESG_CellFormatting
        AddHandler grESG.mxGrid.CellClick, AddressOf grESG_CellClick
        grEstoqueRede.mxGrid.Columns.Add(New DataGridViewButtonColumn With {.Name = "colEdicao", .HeaderText = "", .Text = "Transferir", .UseColumnTextForButtonValue = True, .Width = 80})
        grESG.mxGrid.Columns.Add(New DataGridViewButtonColumn With {.Name = "colExclusao", .HeaderText = "", .Text = "Excluir", .UseColumnTextForButtonValue = True, .Width = 70})
    End Sub

    ' The other stores' rows of the current item's product that hold stock, with what is planned to go from each
    ' (CFITRFISG) and what is left (CFISALISG); and the product's split, as edited so far or as saved.
    Private Sub CarregaEstoqueRede()
        Dim oISG As DataRow = liItens.mxGrid.mxCurrentDataRow, nFind As Integer
        If Configuracoes.maxSTD.CNX_MASTER Then
            Dim dtRede As New DataTable("EstoqueRede")
            dtRede.Columns.Add("CFILOJISG", GetType(Short)) : dtRede.Columns.Add("CFIFANLOJ", GetType(String)) : dtRede.Columns.Add("CFIESTISG", GetType(Decimal))
            dtRede.Columns.Add("CFITRFISG", GetType(Decimal)).DefaultValue = 0D
            dtRede.Columns.Add("CFISALISG", GetType(Decimal), "CFIESTISG - CFITRFISG") : dtRede.Columns.Add("CFILJOESG", GetType(Short), "CFILOJISG")
            For Each oRow As DataRow In If(oISG Is Nothing, {}, MXISGCFI.Select($"CFIPROISG = '{CStr(oISG("CFIPROISG")).Replace("'", "''")}' AND CFILOJISG <> {oISG("CFILOJISG")} AND CFIESTISG > 0", "CFILOJISG"))
                dtRede.Rows.Add(oRow("CFILOJISG"), cadGetField("FANLOJ", oRow("CFILOJISG")), oRow("CFIESTISG"))
            Next
            grEstoqueRede.mxDados = dtRede
        End If
        If LocTabESG(oISG?.Item("CFIPROISG"), nFind) Then
            grESG.mxDados = aEstoqueRede(nFind)(2)
            TotalizaTrfRede(grESG.mxDados)
        Else
            grESG.mxDados = CarregaESG(oISG?.Item("CFIPROISG"))
        End If
    End Sub
End Class
