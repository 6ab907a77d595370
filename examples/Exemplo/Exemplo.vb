' Console demo that builds one form holding two label-editor labels, two combo boxes and two
' numeric boxes, then prints what each helper leaves behind. First it prints a label's font size,
' size and position at each zoom step, and the EPL label's font size for each font scale. Next it
' runs defComLis once for each commission type and prints the first commission field's display
' settings. Last it prints DefinirBasLis and proABCRowColor for sample codes, including codes the
' combos do not list, such as "D" and the empty string.
Imports maxUtilitarios.Componentes.Etiquetas
Imports RenbeRel

' The label-editor labels: places them on a form, zooms one and sets the EPL font scale of the other;
' then the product helpers: commission fields set from the commission type, the commission base and the ABC colours.
Public Module Exemplo

    Public Sub Main()
        Using oForm As New Form With {.Text = "RenbeRel - exemplo", .Size = New Size(400, 200)}
            Dim lbEtiqueta As New mxLabelEtiqueta With {.Text = "Etiqueta", .Location = New Point(20, 10), .Size = New Size(100, 20)}
            Dim lbEPL As New mxLabelEtiquetaEPL With {.Text = "Etiqueta EPL", .Location = New Point(20, 80), .Size = New Size(200, 40)}
            oForm.Controls.Add(lbEtiqueta) : oForm.Controls.Add(lbEPL)
            oForm.Show()
            ' The editor sets the label's 100% font through the interface.
            CType(lbEtiqueta, ILabelEtiqueta).Font = New Font(lbEtiqueta.Font.FontFamily, 10)
            Etiqueta("100%", lbEtiqueta)
            lbEtiqueta.Zoom = eEscalaZoom.Z150 : Etiqueta("150%", lbEtiqueta)
            ' Going back to Z100 and printing again shows whether undoing the zoom gives back the
            ' first 100% values.
            lbEtiqueta.Zoom = eEscalaZoom.Z100 : Etiqueta("100%", lbEtiqueta)
            For Each oEscala In {eEscalaFonteEPL.Tamanho3, eEscalaFonteEPL.Tamanho5}
                lbEPL.FonteEscala = oEscala
                Console.WriteLine($"EPL {oEscala}: fonte {lbEPL.Font.Size}")
            Next

            Dim edTCM As New mxEditComboBox With {.Width = 120}, edBAS As New mxEditComboBox
            Dim aComissao = {New mxEditNumericBox2 With {.mxExibicao = New mxEditNumericBox_Exibicao},
                             New mxEditNumericBox2 With {.mxExibicao = New mxEditNumericBox_Exibicao}}
            ' Items are written as code|caption, and the loop below sets mxText to the bare code
            ' alone, such as "V".
            edTCM.mxAddItens({"V|Valor", "P|Percentual", "N|Nenhuma"})
            edBAS.mxAddItens({"R|Real", "N|Nenhuma", "P|Preço"})
            oForm.Controls.AddRange({edTCM, edBAS, aComissao(0), aComissao(1)})
            For Each cTipo In {"V", "P", "N"}
                edTCM.mxText = cTipo
                ' The value is reset before every call, so each printed value shows only the
                ' effect of that commission type.
                aComissao(0).mxValue = 123.456
                defComLis(aComissao, edTCM, edBAS)
                With aComissao(0)
                    ' Invariant formatting keeps the decimal point a dot whatever the current
                    ' culture is, so 123.456 prints the same on every machine.
                    Console.WriteLine(FormattableString.Invariant($"Comissão {cTipo}: {.mxExibicao.mxTipo}, {.mxCasasDecimais} decimais, até {.mxMaxValue}, valor {.mxValue}, {If(.mxReadOnly, "bloqueada", "editável")}, largura {.Width}, base {edBAS.mxText}"))
                End With
            Next
            For Each cTipo In {"R", "N", "V", ""}
                ' The doubled quotes print the code inside quotes, so the empty code shows as ""
                ' and not as nothing.
                Console.WriteLine($"DefinirBasLis(""{cTipo}""): {DefinirBasLis(cTipo)}")
            Next
            For Each cABC In {"A", "B", "C", "D"}
                Dim oCor = proABCRowColor(cABC)
                ' The colour is printed as its R,G,B parts, so colours that have no name can still
                ' be compared.
                Console.WriteLine($"proABCRowColor(""{cABC}""): {oCor.R},{oCor.G},{oCor.B}")
            Next
        End Using
    End Sub

    Private Sub Etiqueta(cZoom As String, lbEtiqueta As mxLabelEtiqueta)
        Console.WriteLine($"Zoom {cZoom}: fonte {lbEtiqueta.Font.Size}, tamanho {lbEtiqueta.Size.Width}x{lbEtiqueta.Size.Height}, posição {lbEtiqueta.Location.X},{lbEtiqueta.Location.Y}")
    End Sub
End Module
