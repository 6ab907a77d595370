' The program's shared controls and control helpers.
Public Module csMainControls

    ' The main window, parent of the screens the program opens.
    Public Property mxMdiParent As Form

    ' A column of a record screen's grid.
    Public Structure sParamCampo
        Public mxCampo As String
        Public mxTitulo As String
        Public mxWidth As Integer
        Public mxMinimumWidth As Integer
        Public mxSizeMode As DataGridViewAutoSizeColumnMode
        Public mxAlinhamento As DataGridViewContentAlignment
        Public mxMascara As String
        Public mxBackColorCell As Color
        Public mxVisible As Boolean?
    End Structure

    ' Marks the fields as required (or not).
    Public Sub setCampoObrigatorio(aControles As IEnumerable, lObrigatorio As Boolean)
        For Each oControle As Object In aControles
            oControle.mxCampoObrigatorio = lObrigatorio
        Next
    End Sub
End Module
