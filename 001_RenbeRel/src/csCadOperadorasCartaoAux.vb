' Designer-side half of a dialog form that inherits mxFrmDlg: it declares the form's
' mxEditNumericBox2 fields, an expandable panel and two labels, and disposes the component
' container with the form.
Imports System.Reflection
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.ComponentModel.ToolboxItem(False)> _
Partial Public Class csCadOperadorasCartaoAux
    Inherits RenbeRel.mxFrmDlg

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not from a finalizer, and a form with
        ' no container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base dispose runs in both cases, after the container, so the form's own resources
        ' are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the other part of this partial class handle these controls' events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents edMI6IOC As mxEditNumericBox2
    Friend WithEvents edMI5IOC As mxEditNumericBox2
    Friend WithEvents edMI4IOC As mxEditNumericBox2
    Friend WithEvents edMI3IOC As mxEditNumericBox2
    Friend WithEvents edMI2IOC As mxEditNumericBox2
    Friend WithEvents edMI1IOC As mxEditNumericBox2
    Friend WithEvents edM24IOC As mxEditNumericBox2
    Friend WithEvents edM23IOC As mxEditNumericBox2
    Friend WithEvents edM22IOC As mxEditNumericBox2
    Friend WithEvents edM21IOC As mxEditNumericBox2
    Friend WithEvents edM20IOC As mxEditNumericBox2
    Friend WithEvents edM19IOC As mxEditNumericBox2
    Friend WithEvents edM18IOC As mxEditNumericBox2
    Friend WithEvents edM17IOC As mxEditNumericBox2
    Friend WithEvents edM16IOC As mxEditNumericBox2
    Friend WithEvents edM15IOC As mxEditNumericBox2
    Friend WithEvents edM14IOC As mxEditNumericBox2
    Friend WithEvents edM13IOC As mxEditNumericBox2
    Friend WithEvents epParcelas As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents lbTitCol4 As mxLabelX
    Friend WithEvents lbTitCol3 As mxLabelX

    ''' <summary>
    ''' Three separate lists share one declaration, and each stays Nothing until it is assigned.
    ''' </summary>
    Private aParIni, aParFim, aParTxa As List(Of mxEditNumericBox2)

End Class
