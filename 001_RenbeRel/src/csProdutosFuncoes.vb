' Shared helpers for product screens. One sets up commission editors according to the selected
' commission type, one derives the commission base from that type, and one maps an ABC class to a
' row font color.
Option Compare Text

Imports DevComponents.DotNetBar
Imports NFe.Classes.Informacoes.Cobranca.Duplicata
Imports NFe.Utils.Tipos
Imports System.Data.SqlClient
Imports maxUtilitarios.Extensoes

Public Module csProdutosFuncoes

    Public Sub defComLis(edCOM As mxEditNumericBox2(), edTCM As mxEditComboBox, edBAS As mxEditComboBox, Optional oFormVars As csPadrao.mxFormVars = Nothing)
        ' Nothing is changed while the form is running its consistency pass.
        If oFormVars Is Nothing OrElse Not oFormVars.lFormConsistindo Then
            For Each oCom As mxEditNumericBox2 In edCOM
                Select Case edTCM.mxText
                    ' "V" and "P" both allow two decimals up to 99.99 and differ only in display
                    ' style. Any other type zeroes the value and locks the editor.
                    Case "V"
                        oCom.mxExibicao.mxTipo = mxEditNumericBox_Exibicao.eTipo.Normal
                        oCom.mxCasasDecimais = 2
                        oCom.mxReadOnly = False
                        oCom.mxMaxValue = 99.99
                    Case "P"
                        oCom.mxExibicao.mxTipo = mxEditNumericBox_Exibicao.eTipo.Percentual
                        oCom.mxCasasDecimais = 2
                        oCom.mxReadOnly = False
                        oCom.mxMaxValue = 99.99
                    Case Else
                        oCom.mxExibicao.mxTipo = mxEditNumericBox_Exibicao.eTipo.Normal
                        oCom.mxCasasDecimais = 0
                        oCom.mxValue = 0
                        oCom.mxReadOnly = True
                End Select
                oCom.FixedWidth(edTCM.Width)
            Next
            ' The base combo is reset every time the type is applied.
            edBAS.mxText = DefinirBasLis(edTCM.mxText)
        End If
    End Sub

    Public Function DefinirBasLis(TCMLIS As String) As String
        ' "R" and "N" are kept as they are; every other value becomes "P". For example, "V" yields
        ' "P".
        Return If({"R", "N"}.Contains(CStr(GetNoEmpty(TCMLIS, " "))), TCMLIS, "P")
    End Function

    Public Function proABCRowColor(cABC As String) As System.Drawing.Color

        ' Under Option Compare Text these cases also match lowercase letters. Unknown classes are
        ' drawn in black.
        Select Case cABC
            Case "A"
                Return csMainControlPadrao.mxDefColors.Color_Blue_Font
            Case "B"
                Return csMainControlPadrao.mxDefColors.Color_Green_Font
            Case "C"
                Return csMainControlPadrao.mxDefColors.Color_Red_Font
            Case Else
                Return Color.Black
        End Select

    End Function


End Module
