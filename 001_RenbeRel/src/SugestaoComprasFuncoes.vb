' Helpers of the purchase suggestion screens.
Public Class SugestaoComprasFuncoes

    ' The choices of the rounding of the suggested quantities (CFIVFRSGC): "N" rounds them up to whole packages.
    Public Shared Sub defFORVPF(oEdit As mxEditComboBox)
        oEdit.mxItems = {"S|Sim", "N|Não"}
    End Sub
End Class
