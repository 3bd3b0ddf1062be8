' Designer-side part of a DevExpress form for entering purchase invoices. It declares the layout,
' ribbon and combo-box controls, holds the helper objects that each form instance owns, and
' releases the designer component container when the form is disposed.
Imports System.Drawing.Printing
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_compras_entrada_nota
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed even if disposing the container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is left alone. It is also skipped when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmbEstoque As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbEmpresas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtNumeroControle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem

    ''' <summary>
    ''' These initializers run for each new form, before the constructor body.
    ''' </summary>
    Private NotaFiscal As New cls_entrada_nota
    Private Fornecedor As New cls_cadastro_fornecedor
    Private Produto As New cls_produto_venda
    Private UnidadeCompraVenda As New cls_cadunidade
    Private ImportacaoXml As Boolean = False
    Private ComprasPedido As New cls_compras_pedido
    Private utilitarios As New cls_utilitarios
    Private idLancamentoProduto As String
    Private PedidosCompra As New cls_compras_pedido
    ''' <summary>
    ''' Unlike its neighbours, this field is not created here and stays Nothing until assigned.
    ''' </summary>
    Private cadastroSetorEstoque As cls_setor_estoque

    ''' <summary>
    ''' The WithEvents control fields remain Nothing until InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
