' Lets the user pick an ICMS tax code as an origin digit plus a CST, preloaded from the codes
' given. Confirma and ProcessCmdKey hide the dialog with a result, after which the caller reads
' mxIcmSelecao.
Imports maxLib.maxProdutos

' The tax code dialog: the goods' origin and the CST of ICMS, from the code typed (oCodigos). Confirm gives Yes with the
' code picked in mxIcmSelecao; Cancel gives Cancel; Esc gives Retry.
Partial Public Class csProProdutosCST
    Inherits mxPnlDlg

    Public Enum ePadrao
        ICM
    End Enum

    Public ReadOnly Property mxIcmSelecao As String
        Get
            ' Origin then CST: origin 0 and CST 60 give 060.
            Return edOrigem.mxText & edCST.mxText
        End Get
    End Property

    Public Sub New(ePad As ePadrao, oCodigos As ProCodigosTrib)
        InitializeComponent()
        mxTitle = "Código tributário (origem e CST do ICMS)"
        mxClickBtnCancela = True
        edOrigem.mxAddItens({"0|0 - Nacional", "1|1 - Estrangeira, importação direta", "2|2 - Estrangeira, adquirida no mercado interno",
                             "3|3 - Nacional, conteúdo de importação acima de 40%", "4|4 - Nacional, processos produtivos básicos",
                             "5|5 - Nacional, conteúdo de importação até 40%", "6|6 - Estrangeira, importação direta, sem similar nacional",
                             "7|7 - Estrangeira, mercado interno, sem similar nacional", "8|8 - Nacional, conteúdo de importação acima de 70%"})
        edCST.mxAddItens(maxProFiscal.CST_ICMS.Select(Function(c) $"{c.Key}|{c.Key} - {c.Value}"))
        Dim cTri As String = oCodigos.ICM
        ' A code such as 060 gives origin 0 and CST 60; an empty one gives origin 0 and no CST,
        ' and a two-character one sets the origin alone.
        edOrigem.mxValue = If(cTri.Length > 0, cTri.Substring(0, 1), "0")
        If cTri.Length >= 3 Then edCST.mxValue = cTri.Substring(cTri.Length - 2)
        AddHandler btnConfirma.Click, AddressOf Confirma
    End Sub

    Private Sub Confirma(sender As Object, e As EventArgs)
        ' A failed validation returns without a result, leaving the dialog open.
        If Not Me.ValidateControls(Me.ReturnAllmxEdits("_ed")) Then Return
        mxDialogResult = DialogResult.Yes
        Hide()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Escape hides the dialog with Retry and is consumed by returning True; every other key
        ' goes to the base handling.
        If keyData <> Keys.Escape Then Return MyBase.ProcessCmdKey(msg, keyData)
        mxDialogResult = DialogResult.Retry
        Hide()
        Return True
    End Function
End Class
