Public Class csComAnalisarSugestoesAlteraParametros
    Inherits mxFrmDlg

    Property drSGC As DataRow

    Sub New(_drSGC As DataRow)
        ' This call is required by the designer.
        InitializeComponent()
        drSGC = _drSGC

        Me.edDIAENT.mxValue = _drSGC.Item("CFIDIESGC")
        Me.edDIAPRE.mxValue = _drSGC.Item("CFIDIPSGC")
        Me.edMGSSGC.mxValue = _drSGC.Item("CFIMGSSGC")
        Me.edACOSGC.mxText = _drSGC.Item("CFIACOSGC")

        ' Only the confirm button writes values back; cancelling leaves the row unchanged.
        AddHandler btnConfirma.Click, Sub(sender, e)

                                          bob()

                                      End Sub


        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub csComAnalisarSugestoesAlteraParametros_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Objetivo: Carrega os dados do formulário
        '
        '======================================================================================================================
        SugestaoComprasFuncoes.defFORVPF(edFORVPF)
        ' Its value is shown once the combo has its items.
        Me.edFORVPF.mxText = drSGC.Item("CFIVFRSGC")


    End Sub

    ''' <summary>
    ''' Writes into the caller's own row, so the caller sees the changes without a return value.
    ''' </summary>
    Private Sub bob()
        drSGC.Item("CFIDIESGC") = Me.edDIAENT.mxValue
        drSGC.Item("CFIDIPSGC") = Me.edDIAPRE.mxValue
        drSGC.Item("CFIMGSSGC") = Me.edMGSSGC.mxValue
        drSGC.Item("CFIVFRSGC") = Me.edFORVPF.mxText
        drSGC.Item("CFIACOSGC") = Me.edACOSGC.mxText


    End Sub

End Class
