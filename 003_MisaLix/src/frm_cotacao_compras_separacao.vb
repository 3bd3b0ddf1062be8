' Declares the designer-side part of a DevExpress form, with disposal of its component container
' and per-form state: a quotation number, two flags and four helper objects created once per form
' instance.
Imports System.Math
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cotacao_compras_separacao
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures the base form is disposed even if disposing the component container
        ' throws.
        Try
            ' The container is released only on explicit disposal, and only when one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private ProdutoFracionado As Boolean = False
    Private vNumeroCotacao As Double
    Private QuantidadeSolicitacaoMaiorCotacao As Boolean = False

    Private CotacaoCompra As cls_compras_pedido = New cls_compras_pedido
    Private CotacaoCompraSeparacao As cls_compras_cotacao_pedido_separado = New cls_compras_cotacao_pedido_separado
    Private produtoVenda As cls_produto_venda = New cls_produto_venda
    Private Fornecedores As cls_cadastro_fornecedor = New cls_cadastro_fornecedor

    ''' <summary>
    ''' InitializeComponent must run here so the form's controls exist before use.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
