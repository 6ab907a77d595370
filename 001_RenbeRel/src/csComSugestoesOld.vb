' Designer-generated partial declaration of a form that inherits csPadraoBasico and lays out three
' tabbed steps: paired tab items and panels, code pickers, date, yes/no, numeric and combo
' editors, a grid with a context menu, and a side panel with an image and two labels. It also
' holds private fields for a database connection, repository objects and selection state. Dispose
' releases the designer's component container before handing off to the base class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class csComSugestoesOld
    Inherits csPadraoBasico

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose (disposing True) and only if the
        ' designer actually created one, which avoids a null reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base disposal runs last and on both paths, including when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The step tabs are declared as TabItem and TabControlPanel pairs numbered 1 to 3.
    ''' </summary>
    Friend WithEvents TabEtapas As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlEtapa3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabEtapa3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlEtapa1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabEtapa1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ContextStripArquivo As ContextMenuStrip
    Friend WithEvents mxDsArquivo As mxDataGridViewX
    Friend WithEvents TabControlEtapa2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabEtapa2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents edGrupos As mxEditCodigo_V2
    Friend WithEvents edProdutos As mxEditCodigo_V2
    Friend WithEvents edESTCOD As mxEditCodigo
    Friend WithEvents lbTit1Etapa2 As mxLabelX
    Friend WithEvents lbTit1Etapa1 As mxLabelX
    Friend WithEvents pnEtapas As mxPnlEtapas
    Friend WithEvents edFabricantes As mxEditCodigo_V2
    Friend WithEvents edDATBAS As mxEditDateTime
    Friend WithEvents edCONCOM As mxEditSimNao
    Friend WithEvents edLOJCOM As mxEditCodigo
    Friend WithEvents edDIACLC As mxEditNumericBox2
    Friend WithEvents edDIACLB As mxEditNumericBox2
    Friend WithEvents edDIACLA As mxEditNumericBox2
    Friend WithEvents edDIAPRE As mxEditNumericBox2
    Friend WithEvents edCLGPRO As mxEditSimNao
    Friend WithEvents edDIAENT As mxEditNumericBox2
    Friend WithEvents edFORVPF As mxEditSimNao
    Friend WithEvents pnEstoque As Panel
    Friend WithEvents edDIAVEN As mxEditNumericBox2
    Friend WithEvents edSITEST As mxEditComboBox
    Friend WithEvents edTIPCAL As mxEditComboBox
    Friend WithEvents pnEtapa1 As Panel
    Friend WithEvents pnLateral As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbInfo2Lateral As mxLabelX
    Friend WithEvents lbInfo1Lateral As mxLabelX
    Friend WithEvents imgLateral As PictureBox

    ''' <summary>
    ''' Class-level Dim fields are Private and start as Nothing until assigned.
    ''' </summary>
    Dim mxConn As maxUtilitarios.Componentes.BancoDados.maxConexao
    Dim oDS As maxLib.maxPrincipal.maxDataSetRepository
    Dim oTipoSugestao As TipoSugestao
    Dim _oEst As maxLib.maxProdutos.maxEstoque
    Dim _oPedCom As maxLib.maxComercial.maxPedidosCompras

    Dim oSugestao As SugestaoCompras

    Dim cMsgErro As String
    ''' <summary>
    ''' This is the only public field and stays Nothing until something assigns a list.
    ''' </summary>
    Public aDefLojas As List(Of Short)

    ''' <summary>
    ''' These are four distinct Byte constants with consecutive values 0, 1, 2 and 3.
    ''' </summary>
    Const ITE_COD As Byte = 0, ITE_DES As Byte = 1, ITE_EMB As Byte = 2, ITE_QTD As Byte = 3

End Class
