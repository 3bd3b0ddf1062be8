' Designer-side part of a DevExpress form class: the constructor builds the controls through
' InitializeComponent, Dispose releases the components container, and the fields hold helper
' objects created with the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_requisicao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on explicit disposal and only when it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared without New, so this field stays Nothing until assigned elsewhere, as do
    ''' estoqueFavorito and solicitacao.
    ''' </summary>
    Dim requisicao As cls_requisicao_estoque
    Dim historico As New cls_historico_estoque
    Dim produto As New cls_produto_venda
    Dim utilitario As New cls_utilitarios
    Dim setorRequisicao As New cls_requisicao_estoque_setor_consumo
    Private permitirFracaoVenda As Boolean = False
    Private permitirFracaoCompra As Boolean = False
    Dim operador As New cls_cadastro_operadores
    ''' <summary>
    ''' Public and starts at 0, so other code can read it from the form instance.
    ''' </summary>
    Public vNumeroRequisicaoMercadoriaRetorno As Double = 0
    Dim estoqueFavorito As cls_estoque_favorito_geral
    Dim solicitacao As cls_estoque_solicitacao
End Class
