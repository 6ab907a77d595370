' Declares the designer-held parts of a form derived from csPadraoBasico: a three-step tab
' control, a grid with a context menu, a side panel with labels and an image, an item list and a
' parameters panel. Dispose frees the designer container before the base class cleans up.
Imports maxLib.maxComercial
Imports maxLib.maxDataSource
Imports maxLib.csExecaoPadrao
Imports maxLib.csUtilitarios
Imports maxUtilitarios.Componentes.BancoDados
Imports maxLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class csComSugestoesReposicaoGiro
    Inherits RenbeRel.csPadraoBasico

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose and only when it exists, so
        ' finalizer calls skip it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the base class's cleanup happens even without a
        ' container.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each of the three steps pairs a TabControlPanel with a TabItem inside TabEtapas.
    ''' </summary>
    Friend WithEvents TabEtapas As DevComponents.DotNetBar.TabControl
    Friend WithEvents tcEtapa3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabEtapa3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tcEtapa1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabEtapa1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ContextStripArquivo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mxDsArquivo As mxDataGridViewX
    Friend WithEvents tcEtapa2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabEtapa2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents lbTit1Etapa2 As mxLabelX
    Friend WithEvents pnEtapas As mxPnlEtapas
    Friend WithEvents pnLateral As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbInfo2Lateral As mxLabelX
    Friend WithEvents lbInfo1Lateral As mxLabelX
    Friend WithEvents imgLateral As PictureBox
    Friend WithEvents liItensSugestao As mxListaItens
    Friend WithEvents pnSugestaoParametros As csComProdutosGiroReposicaoParametros

    Dim oTipoSugestao As maxLib.maxComercial.maxComprasFuncoes.TipoSugestao
    Public aDefLojas As List(Of Object)

    ''' <summary>
    ''' These are five consecutive byte constants from 0 to 4, fixed and shared by all instances.
    ''' </summary>
    Const ITE_COD As Byte = 0
    Const ITE_DES As Byte = 1
    Const ITE_EMB As Byte = 2
    Const ITE_QTD As Byte = 3
    Const ITE_PRC As Byte = 4

End Class
