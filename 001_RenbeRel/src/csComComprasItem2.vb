' Partial designer half of an Office2007Form subclass: it releases the designer's component
' container on disposal and declares the form's controls plus private helper objects and state
' fields.
Imports maxLib.maxProdutos
Imports maxLib.Criptografia
Imports maxLib.maxComercial
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports maxUtilitarios.Componentes.BancoDados
Imports maxUtilitarios.Extensoes
Imports System.Runtime.InteropServices
Imports DevComponents.Editors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class csComComprasItem2
    Inherits DevComponents.DotNetBar.Office2007Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally keeps the base disposal running even if disposing the component container
        ' throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not from the finalizer,
            ' and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placing the base call in Finally lets the base form release its handle and child
            ' controls on every path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events with Handles clauses, and reassigning
    ''' a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents MxLabelX4 As mxLabelX
    Friend WithEvents MxLabelX3 As mxLabelX
    Friend WithEvents MxLabelX2 As mxLabelX
    Friend WithEvents edNOPITS As mxEditCodigo
    Friend WithEvents lbNOPITS As mxLabelX
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents edBARLIS As mxLabelX
    Friend WithEvents lbBARLIS As mxLabelX
    Friend WithEvents lbCODLIS As mxLabelX
    Friend WithEvents edCODLIS As mxLabelX
    Friend WithEvents lbEMBLIS As mxLabelX
    Friend WithEvents edDESLIS As mxLabelX
    Friend WithEvents lnDiv3 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents lnDiv1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents lb9DESITE As mxLabelX
    Friend WithEvents edPrecoComDesconto As mxEditNumericBox2
    Friend WithEvents edAuxFocus As TextBox
    Friend WithEvents edEMBLIS As mxLabelX
    Friend WithEvents pnDiv1 As Panel
    Friend WithEvents pnImagem As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnPromocao As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pbPromocao As PictureBox
    Friend WithEvents imProduto As mxEditImageProduto

    ''' <summary>
    ''' Dim at class level makes these Private, and each one is Nothing until assigned.
    ''' </summary>
    Dim _oPrc As maxPrecos
    Dim _oEst As maxEstoque
    Dim _oCompra As maxPedidosCompras

    '*************************************************
    'Lista Customizada de Componentes do Formulário
    '*************************************************
    Public _allEdit As List(Of System.Reflection.FieldInfo)

    '*************************************************
    'Tela de Suprimentos
    '*************************************************

    Dim _dlgCST As csProProdutosCST

    ''' <summary>
    ''' These start at their defaults: _estcom is Nothing, _ICMCNF is 0 and _lCstPro is False.
    ''' </summary>
    Dim _estcom As String
    Dim _ICMCNF As Decimal
    Dim _lCstPro As Boolean


    ''' <summary>
    ''' This is public so code outside the form can reach it, and it is Nothing until assigned.
    ''' </summary>
    Public dsItcAux As maxDataSet



End Class
