' The program's shared controls and control helpers.
Imports System.Reflection
Imports System.Runtime.CompilerServices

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

    ' The fields of a form (or control) that hold its mx edit controls, those whose names start with cPrefixo (a WithEvents
    ' edXXX is kept in the field _edXXX).
    <Extension> Public Function ReturnAllmxEdits(oForm As Control, cPrefixo As String) As List(Of FieldInfo)
        Return oForm.GetType.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).
            Where(Function(f) f.Name.StartsWith(cPrefixo) AndAlso GetType(mxEditBase).IsAssignableFrom(f.FieldType)).ToList
    End Function

    ' Whether the shown, editable fields hold no error and the required ones are filled; the first that fails is marked and focused.
    <Extension> Public Function ValidateControls(oForm As Control, aCampos As IEnumerable(Of FieldInfo)) As Boolean
        For Each oCampo In aCampos
            Dim ed = TryCast(oCampo.GetValue(oForm), mxEditBase)
            If ed Is Nothing OrElse Not ed.Visible OrElse ed.mxReadOnly Then Continue For
            If Not ed.mxError AndAlso ed.mxCampoObrigatorio AndAlso maxUtilitarios.Extensoes.Empty(ed.mxValue) Then ed.SetErro("Campo obrigatório.")
            If ed.mxError Then
                ed.Focus()
                Return False
            End If
        Next
        Return True
    End Function
End Module
