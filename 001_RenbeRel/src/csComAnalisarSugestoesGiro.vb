' Declares the controls of a form derived from csPadrao and handles its construction and disposal.
' The fields fall into groups: expandable panels that hold the parameter, totals, details and
' order sections; label and editor pairs for the parameter fields; two mxListaItens grids
' separated by splitters; and the action buttons. Every control field is declared WithEvents, so a
' handler written with a Handles clause is bound as soon as the control is assigned to its field.
' The constructor builds the controls before anything can use them, and Dispose releases the
' component container before the base form tears down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class csComAnalisarSugestoesGiro
    Inherits csPadrao

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Only these panel fields exist here, so their nesting and layout are set wherever
    ''' InitializeComponent builds them.
    ''' </summary>
    Friend WithEvents epParametrizacao As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents epTotalizadores As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents epDetalhes As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents epDadosPedido As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnFundoTitulo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandablePanel4 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents pnDadosDivisor2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandablePanel3 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents pnDadosDivisor1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpandablePanel5 As DevComponents.DotNetBar.ExpandablePanel
    ''' <summary>
    ''' Buttons for processing, printing and Excel output are declared here, but their click
    ''' behaviour lives in handlers bound through WithEvents.
    ''' </summary>
    Friend WithEvents btProcessar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btImp As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnLitragem As DevComponents.DotNetBar.PanelEx
    Friend WithEvents edLitragem As mxLabelX
    Friend WithEvents pnPesoLiq As DevComponents.DotNetBar.PanelEx
    Friend WithEvents edPesoLiq As mxLabelX
    Friend WithEvents pnPesoBru As DevComponents.DotNetBar.PanelEx
    Friend WithEvents edPesoBru As mxLabelX
    Friend WithEvents pnTotItens As DevComponents.DotNetBar.PanelEx
    Friend WithEvents edTotItens As mxLabelX
    Friend WithEvents Div1 As System.Windows.Forms.Panel
    Friend WithEvents Div2 As System.Windows.Forms.Panel
    Friend WithEvents epProcTransf As DevComponents.DotNetBar.ExpandablePanel
    ''' <summary>
    ''' Labels and editors share a suffix, such as lbVFRSGC with edVFRSGC, so a field renamed on one
    ''' side should be renamed on the other to keep the pairing clear.
    ''' </summary>
    Friend WithEvents lbLJISGC As mxLabelX
    Friend WithEvents lbVFRSGC As mxLabelX
    Friend WithEvents lbCLASGC As mxLabelX
    Friend WithEvents lbDTBSGC As mxLabelX
    Friend WithEvents lbPRISGC As mxLabelX
    Friend WithEvents lbGRISGC As mxLabelX
    ''' <summary>
    ''' The editors use several mx types (yes/no, numeric, combo, code, date, text), so reading or
    ''' validating a field depends on which type its field is declared with.
    ''' </summary>
    Friend WithEvents edVFRSGC As mxEditSimNao
    Friend WithEvents edCLASGC As mxEditSimNao
    Friend WithEvents edDIESGC As mxEditNumericBox2
    Friend WithEvents edDIPSGC As mxEditNumericBox2
    Friend WithEvents lbDIPSGC As mxLabelX
    Friend WithEvents lbFCASGC As mxLabelX
    Friend WithEvents edFCASGC As mxEditComboBox
    Friend WithEvents lbSITEST As mxLabelX
    Friend WithEvents edSITEST As mxEditComboBox
    Friend WithEvents lbDICSGC As mxLabelX
    Friend WithEvents lbDIBSGC As mxLabelX
    Friend WithEvents lbIDIASGC As mxLabelX
    Friend WithEvents edNLJSGC As mxEditCodigo
    Friend WithEvents lbNLJSGC As mxLabelX
    Friend WithEvents lbPRFSGC As mxLabelX
    Friend WithEvents lbGRFSGC As mxLabelX
    Friend WithEvents edDTBSGC As mxEditDateTime
    Friend WithEvents edCCGSGC As mxEditSimNao
    Friend WithEvents lbCCGSGC As mxLabelX
    Friend WithEvents edDICSGC As mxEditTextBox
    Friend WithEvents edDIBSGC As mxEditTextBox
    Friend WithEvents edDIASGC As mxEditTextBox
    Friend WithEvents edLJFSGC As mxEditNumericBox2
    Friend WithEvents edLJISGC As mxEditNumericBox2
    Friend WithEvents lbCFFSGC As mxLabelX
    Friend WithEvents lbCFISGC As mxLabelX
    ''' <summary>
    ''' The three edOB?TRF text boxes and the gbOrigem and gbDestino group boxes share the TRF
    ''' suffix with edREPTRF and edLISTRF.
    ''' </summary>
    Friend WithEvents edOB3TRF As mxEditTextBox
    Friend WithEvents edOB2TRF As mxEditTextBox
    Friend WithEvents edOB1TRF As mxEditTextBox
    Friend WithEvents gbOrigem As System.Windows.Forms.GroupBox
    Friend WithEvents lbREPTRF As mxLabelX
    Friend WithEvents lbLOJTRF As mxLabelX
    Friend WithEvents gbDestino As System.Windows.Forms.GroupBox
    Friend WithEvents lbNLJTRF As mxLabelX
    Friend WithEvents edREPTRF As mxEditCodigo
    Friend WithEvents edSeta1 As System.Windows.Forms.PictureBox
    Friend WithEvents edSeta2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbLISTRF As mxLabelX
    Friend WithEvents edLISTRF As mxEditCodigo
    Friend WithEvents lbLJFSGC As mxLabelX
    Friend WithEvents lbTESSGC As mxLabelX
    Friend WithEvents lbDIESGC As mxLabelX
    ''' <summary>
    ''' TabSugestao holds the two TabControlPanel fields TabDetalhes and TabItens, and the TabItem
    ''' fields are the tab headers that select them.
    ''' </summary>
    Friend WithEvents TabSugestao As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabDetalhes As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItens As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents imgLateral As System.Windows.Forms.PictureBox
    Friend WithEvents pnIdentificacao As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnTipoSugestao As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbTitCliente As mxLabelX
    Friend WithEvents pnParametros As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbTipoSugestao As mxLabelX
    Friend WithEvents pnDATSGC As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbTitDATSGC As mxLabelX
    Friend WithEvents pnDIESGC As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lnTotaisTop As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents btParametriza As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnIncluirItem As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btIncluirItem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnEstMinimo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btEstMinimo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnAgrupaItens As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btAgrupaItens As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MxEditCheckBox1 As mxEditCheckBox
    Friend WithEvents pnAlteraFor As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btAlteraFor As DevComponents.DotNetBar.ButtonX
    Friend WithEvents edPRFSGC As mxEditTextBox
    Friend WithEvents edPRISGC As mxEditTextBox
    Friend WithEvents edGRFSGC As mxEditTextBox
    Friend WithEvents edGRISGC As mxEditTextBox
    Friend WithEvents edCFFSGC As mxEditNumericBox2
    Friend WithEvents edCFISGC As mxEditNumericBox2
    Friend WithEvents edTESSGC As mxEditCodigo
    Friend WithEvents pnZeraEstoque As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btZeraEstoque As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' spDivisorHor and spDivisorVer are ExpandableSplitter controls, so the user can resize or
    ''' collapse the areas around grESG and grEstoqueRede.
    ''' </summary>
    Friend WithEvents spDivisorHor As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents pnTransferencias As Panel
    Friend WithEvents grESG As mxListaItens
    Friend WithEvents spDivisorVer As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents grEstoqueRede As mxListaItens
    Friend WithEvents lbPedidosCompra As mxLabelX
    Friend WithEvents lbTransferencias As mxLabelX
    Friend WithEvents tlpTotais1 As TableLayoutPanel
    Friend WithEvents pnEstoqueRede As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbEstoqueRede As mxLabelX
    Friend WithEvents lbTitEstoqueRede As mxLabelX
    Friend WithEvents pnProduto As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbProduto As mxLabelX
    Friend WithEvents lbTitProduto As mxLabelX
    Friend WithEvents pnSaldoRede As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbSaldoRede As mxLabelX
    Friend WithEvents lbTitSaldoRede As mxLabelX
    Friend WithEvents pnReposicaoRede As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbReposicaoRede As mxLabelX
    Friend WithEvents lbTitReposicaoRede As mxLabelX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btExibeMenos As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btExibeTudo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btExcel As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' aKeyGrid is the only collection created with the form, so code can add to it at once without
    ''' a null check.
    ''' </summary>
    Private aKeyGrid As New List(Of String)
    ''' <summary>
    ''' aEstoqueRede and dtCad start as Nothing, and any code that reads them must run after they
    ''' are assigned.
    ''' </summary>
    Private aEstoqueRede As List(Of Object())
    Private dtCad As DataTable
    Private oDlgTIP As csComGetTipoOperacao
    ''' <summary>
    ''' _oCom and oDlgTIP also start as Nothing until code assigns them.
    ''' </summary>
    Private _oCom As maxLib.maxComercial.maxPedidosCompras
    ''' <summary>
    ''' Being an enum field, _mxOpcProcessa holds the zero value of eOpcGPC until it is set.
    ''' </summary>
    Private _mxOpcProcessa As eOpcGPC

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field above is Nothing
    ''' until it is created and assigned there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' A disposing value of False means a finalizer call, where managed objects must not be
        ' touched, and components may be Nothing when no component was ever added to the
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs last so the form and its child controls are released only after
        ' the container's components.
        MyBase.Dispose(disposing)
    End Sub
End Class
