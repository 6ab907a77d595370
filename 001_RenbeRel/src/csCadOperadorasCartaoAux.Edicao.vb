' Runs the dialog that adds, edits or shows one card-brand row of the parent operator form,
' working straight on the parent's item table and event mode. The constructor sets up the combos
' and filters, and Load either builds a detached new row or finds the grid's current row and fills
' the fields from it. Changing the type runs defDiasPrazo, which resets the term defaults,
' refreshes the copy-from list and locks the installment fields. Confirm validates the fields,
' writes them back into the row and, when adding, appends a copy of it to the table. Text
' comparison here ignores case, so a type of "c" still matches "C".
Option Compare Text

Imports maxUtilitarios
Imports maxUtilitarios.Componentes
Imports maxUtilitarios.Extensoes
Imports maxLib
Imports maxLib.maxFinanceiro
Imports System.Reflection
Imports maxUtilitarios.Extensoes.maxKeys

Partial Public Class csCadOperadorasCartaoAux
    Inherits mxFrmDlg

    Private WithEvents lbPRVIOC_Aux As mxLabelX
    Private WithEvents lbPRZIOC_Aux As mxLabelX

    'segue sequencia parcela

    Private Property mxFieldFilter As List(Of FieldInfo)
    ''' <summary>
    ''' The owning form supplies both the event mode and the DataTable, so changes to mxRowEdit in
    ''' edit mode land directly in the parent's data.
    ''' </summary>
    Private Property mxParent As csCadOperadorasCartao
    Private Property mxRowEdit As DataRow
    Private ReadOnly Property mxEvent As dbEvent
        Get
            Return mxParent.liItensBandeira.mxEvent
        End Get
    End Property
    Private ReadOnly Property mxItens As DataTable
        Get
            Return Me.mxParent.liItensBandeira.mxDados
        End Get
    End Property

    Public Sub New(ByVal myParent As csCadOperadorasCartao)
        InitializeComponent()
        DefaultStyle(False)
        mxParent = myParent
        ' mxTitle acts as a format string, so its placeholder takes the trimmed, upper-cased
        ' operator description.
        mxTitle = String.Format(mxTitle, mxParent.edDESOCA.mxText.Trim.ToUpper)

        ' This field list is reused by setReadOnly, ValidateControls and setErroEdits, so a new
        ' edit field must match this filter to take part in those steps.
        mxFieldFilter = Me.ReturnAllmxEdits("_ed")

        If mxEvent = dbEvent.fLocaliza Then mxMessageMode = True

        edCORIOC.mxAddItens(GetType(maxMovimentoCartoes.eDiaCorte), mxEditComboBox.eGetDescriptionEnum.porDescricao, mxEditComboBox.eSetOrderCombo.porValor, Nothing)
        edTIPIOC.mxAddItens(maxMovimentoCartoes.mxComboTipo)
        ' The type starts unselected and read-only; it is filled from the brand through
        ' CartaoInfo.
        edTIPIOC.mxSelectedIndex = -1
        edPORIOC.mxCampoObrigatorio = True
        ' Only holders of the Receber movement type for the parent's store are offered.
        edPORIOC.mxFiltroLista = maxCadastros.maxPortadores.porDefWhere({maxCadastros.maxPortadores.eTipoMovimento.Receber}, mxParent.edNLJOCA.mxValue, Integer.MinValue, True)

        pnCopiaDados.Visible = False
        AddHandler DirectCast(btnConfirma, Control).Click, AddressOf btConfirma_Click
    End Sub


    Private Sub csCadOperadorasCartaoAux_Load(sender As Object, e As EventArgs) Handles Me.Load
        DefPadraoComponents({edATVIOC, epParcelas})

        epParcelas.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        epParcelas.Style.BackColor2.Color = epParcelas.Style.BackColor1.Color


        ' The new row is not attached to the table yet; zeros fill the key columns until Confirm.
        If mxEvent = dbEvent.fInclusao Then
            mxRowEdit = Me.mxItens.NewRow
            mxRowEdit("CFICARIOC") = 0
            mxRowEdit("CFIPORIOC") = 0
            mxRowEdit("SR_RECNO") = 0
            edATVIOC.mxValue = "S"
        Else
            ' This is a linear search for the grid's current brand code; if nothing matches,
            ' iPosReg stays 0 and the first row is edited.
            Dim iPosReg As Integer = 0
            For I = 0 To Me.mxItens.Rows.Count - 1
                If Me.mxItens.Rows(I)("CFICARIOC") = DirectCast(mxParent.liItensBandeira.mxGrid, DataGridView).CurrentRow.Cells("CFICARIOC").Value Then
                    iPosReg = I
                    Exit For
                End If
            Next
            mxRowEdit = Me.mxItens.Rows(iPosReg)
            CarregaCampos(mxRowEdit)
        End If

        edCARIOC.mxValue = mxRowEdit("CFICARIOC")
        edCARIOC.SetDescricao("", False)

        setReadOnly(Me, mxFieldFilter, mxEvent = dbEvent.fLocaliza)

        ' The active flag follows the brand field, which setReadOnly has just locked or unlocked
        ' by mode.
        edATVIOC.mxReadOnly = edCARIOC.mxReadOnly

        edTIPIOC.mxReadOnly = True
        ' The term is required unless the parent's TRCOCA is "A".
        edPRZIOC.mxCampoObrigatorio = mxParent.edTRCOCA.mxValue <> "A"
        ' Defaults are applied only when adding, so an edited row keeps its stored terms.
        defDiasPrazo(mxEvent = dbEvent.fInclusao)

        If {dbEvent.fInclusao, dbEvent.fEdita}.Contains(mxEvent) Then
            edCARIOC.Focus()
        Else
            btnCancela.Focus()
        End If
    End Sub

    Private Sub btConfirma_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.ValidateControls(mxFieldFilter) Then
            If {dbEvent.fInclusao, dbEvent.fEdita}.Contains(mxEvent) Then
                With mxRowEdit
                    .Item("CFITIPIOC") = edTIPIOC.mxText
                    .Item("CFICARIOC") = edCARIOC.mxValue
                    .Item("CFIPORIOC") = edPORIOC.mxValue
                    .Item("CFICORIOC") = GetNoEmpty(edCORIOC.mxText, 0)
                    .Item("CFIATVIOC") = edATVIOC.mxValue
                    .Item("CFIPRVIOC") = edPRVIOC.mxValue
                    .Item("CFIPRZIOC") = edPRZIOC.mxValue
                    For Each item As Control In epParcelas.Controls
                        If item.GetType = GetType(mxEditNumericBox2) Then
                            ' The column name is "CFI" plus the last six characters of the control
                            ' name, so edTX1IOC maps to CFITX1IOC.
                            .Item("CFI" & Strings.Right(item.Name, 6)) = DirectCast(item, mxEditNumericBox2).mxValue
                        End If
                    Next
                    .Item("DESBAN") = edCARIOC.mxDescricao.Trim
                    .Item("DESCOR") = maxMovimentoCartoes.iocDescricaoCorte(Val(edCORIOC.mxText))
                    .Item("DESMOD") = maxMovimentoCartoes.iocDescricaoModalidade(edTIPIOC.mxText)
                End With
            End If

            If mxEvent = dbEvent.fInclusao Then
                ' A new row is added from the ItemArray values, and mxRowEdit itself stays
                ' detached; in edit mode the existing row was already changed in place.
                mxItens.Rows.Add(mxRowEdit.ItemArray)
            End If
            Me.DialogResult = DialogResult.OK
            ' The form is hidden, not closed, so the caller can read DialogResult.
            MyBase.Hide()
        Else
            MsgDlg(maxInput.MSG.ErroCadastro)
        End If
    End Sub


    Private Sub lbCopiaDados_Click(sender As Object, e As EventArgs) Handles lbCopiaDados.Click
        ' The combo is bound to a DataTable, so the selected item's late-bound row is the source
        ' DataRow.
        Dim oRow As DataRow = DirectCast(edCopiarBandeira.SelectedItem, Object).row
        CarregaCampos(oRow)
    End Sub
    Private Sub CarregaCampos(ByVal oRow As DataRow)
        edTIPIOC.mxText = oRow("CFITIPIOC")
        edCORIOC.mxText = oRow("CFICORIOC")
        edPORIOC.mxValue = oRow("CFIPORIOC")
        edATVIOC.mxValue = oRow("CFIATVIOC")
        edPRZIOC.mxValue = oRow("CFIPRZIOC")
        edPRVIOC.mxValue = oRow("CFIPRVIOC")

        For Each item As Control In epParcelas.Controls
            If item.GetType = GetType(mxEditNumericBox2) Then
                DirectCast(item, mxEditNumericBox2).mxValue = oRow("CFI" & Strings.Right(item.Name, 6))
            End If
        Next
        ' Validation errors are cleared once the copied values replace the user's input.
        setErroEdits(Me, mxFieldFilter, "")
    End Sub

    Private Sub ConfigDataSource()
        ' Candidates are other brands of the same type; the query is deferred and runs again at
        ' Count and at CopyToDataTable.
        Dim filteredData = From row In Me.mxItens
                           Where row("CFICARIOC") <> edCARIOC.mxValue AndAlso row("CFITIPIOC") = edTIPIOC.mxText

        ' The Count check matters because CopyToDataTable throws on an empty sequence.
        Dim lEnabled = edCARIOC.mxValue <> 0 AndAlso filteredData.Count > 0

        If lEnabled Then
            edCopiarBandeira.DataSource = filteredData.CopyToDataTable
            edCopiarBandeira.DisplayMember = "DESBAN"
        Else
            edCopiarBandeira.DataSource = Nothing
        End If

        pnCopiaDados.Visible = lEnabled AndAlso mxEvent <> dbEvent.fLocaliza
    End Sub

    Private Sub CamposLeitura(Optional lReadOnly As Boolean = True)
        If mxEvent <> dbEvent.fLocaliza Then
            For Each item As Control In Me.epParcelas.Controls
                ' TX1 and MI1 stay editable for every type; all other installment boxes follow
                ' lReadOnly.
                If item.GetType = GetType(mxEditNumericBox2) AndAlso Not {"edTX1IOC", "edMI1IOC"}.Contains(item.Name) Then
                    With DirectCast(item, mxEditNumericBox2)

                        .mxReadOnly = lReadOnly
                        ' Locking a box also zeroes it, so D or V rows save zero installments.
                        .mxValue = If(lReadOnly, 0, .mxValue)
                    End With
                End If
            Next
            edPRZIOC.mxReadOnly = lReadOnly
        End If
    End Sub

    Private Sub defDiasPrazo(ByVal lAltera As Boolean)
        Dim iPorTipo As String = maxStr.Subs(edTIPIOC.mxText, 1, 1)

        If lAltera Then
            ' The type's letter picks the defaults: "D" gives 1 and 0, "C" gives 30 and 30 and
            ' keeps the cut day, and any other gives 30 and 0.
            If iPorTipo <> "C" Then edCORIOC.mxSelectedValue = maxEnum.EnumToInt(maxMovimentoCartoes.eDiaCorte.NAO_POSSUI)
            edPRVIOC.mxValue = If(iPorTipo = "D", 1, 30)
            edPRZIOC.mxValue = If(iPorTipo = "C", 30, 0)
        End If

        If mxEvent <> dbEvent.fLocaliza Then
            edCORIOC.mxReadOnly = iPorTipo <> "C"
        End If

        ConfigDataSource()
        ' Debit ("D") and "V" types lock and zero the installment boxes and the term field.
        CamposLeitura({"D", "V"}.Contains(iPorTipo))

    End Sub

    Private Sub edCARIOC_mxValueChanged(sender As Object, e As EventArgs) Handles edCARIOC.mxValueChanged
        edTIPIOC.mxSelectedValue = New maxMovimentoCartoes.CartaoInfo(mxParent.edCODOCA.mxValue, edCARIOC.mxValue).Tipo
    End Sub

    Private Sub edCARIOC_mxValidated(sender As Object, e As EventArgs) Handles edCARIOC.mxValidate
        edTIPIOC.mxSelectedValue = New maxMovimentoCartoes.CartaoInfo(mxParent.edCODOCA.mxValue, edCARIOC.mxValue).Tipo
        ' A duplicate is another table row with the same code as the entered one; the row's own
        ' original code is excluded so an unchanged edit passes.
        If mxRowEdit("CFICARIOC") <> edCARIOC.mxValue AndAlso (From row In Me.mxItens
                                                               Where row("CFICARIOC") = edCARIOC.mxValue).SingleOrDefault IsNot Nothing Then
            edCARIOC.SetErro("Bandeira já cadastrada.")
        Else
            ' The code must exist in CAR, with the field's list filter joined by " AND " when that
            ' filter is not empty.
            If Not mxParent.mxConn.mxAcha("CAR", String.Format("CFICODCAR={0}", CInt(edCARIOC.mxValue)) & NoEmpty(edCARIOC.mxFiltroLista, " AND ", "", False)) Then
                edCARIOC.SetErro("Código não cadastrado.")
            End If
        End If
    End Sub

    Private Sub edTIPIOC_mxValueChanged(sender As Object, e As EventArgs) Handles edTIPIOC.mxValueChanged
        ' Every type change re-applies the defaults, overwriting term values the user typed.
        defDiasPrazo(True)
    End Sub

End Class
