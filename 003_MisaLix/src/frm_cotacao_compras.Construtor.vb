' Holds the working state of a purchase quotation form: flags, counters, a running total, grid
' views, repository button editors, a pivot row field and one instance of each helper class it
' works with. The constructor only builds the designer layout. Dispose releases the designer
' components before handing off to the base form.
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPivotGrid

Partial Public Class frm_cotacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer

    Dim ProdutoFracionado As Boolean = False

    Dim controller As New DevExpress.Utils.ToolTipController
    Dim tableComprasProduto As New DataTable()
    Dim dtTemp As New DataTable()
    Dim vAnalise As Boolean = False
    Dim vUltimaAnaliseRodadaFornecedor As Boolean = False
    Dim vUltimaAnaliseRodadaProduto As Boolean = False
    Private gvcf As New GridView(grdControlCotacoesFinalizadas)
    Private gvpp As New GridView(grdControlCotacoesFinalizadas)
    Private btnRetornarCotacao As New RepositoryItemButtonEdit
    Private btnAutorizaTodos As New RepositoryItemButtonEdit
    Private btnRetornaAutorizacaoTodos As New RepositoryItemButtonEdit
    Dim vTotalValue As Double = 0
    Private gvca As New GridView(grdControlCotacoesAutorizadas)
    Private gvcr As New GridView(grdControlCotacoesRealizados)
    Private gvppr As New GridView(grdControlCotacoesRealizados)
    ''' <summary>
    ''' Pivot field bound to the "Vencedor" data field and placed in the row area.
    ''' </summary>
    Private Vencedor As New DevExpress.XtraReports.UI.PivotGrid.XRPivotGridField("Vencedor", PivotArea.RowArea)
    Dim DesabilitaSolicitacao As Boolean = False
    Dim ItensChecados As Double = 0
    Dim NumeroFornecedoresCotacao As Double = 0
    ''' <summary>
    ''' Public, so code outside the form can read or set these values.
    ''' </summary>
    Public imprimirPedido As Boolean = False
    Public vNumeroCotacaoExclusao As Double = 0

#Region "Classes usadas"
    ''' <summary>
    ''' Each helper object is created once per form instance, when the field initializers run before
    ''' the constructor body.
    ''' </summary>
    Private CotacaoCompra As New cls_compras_pedido
    Dim SolicitacaoCompra As New cls_solicitacao_compras
    Private SetorEstoque As New cls_setor_estoque
    Private produto As New cls_produto_venda
    Private fornecedores As New cls_cadastro_fornecedor
    Private historicoEstoque As New cls_historico_estoque
    Private Utilitario As New cls_utilitarios
    Dim contatoGerais As New cls_cadastro_contato
    Private fichaKardex As New cls_estoque_ficha_kardex
    Private cotacaoCompraSeparacao As New cls_compras_cotacao_pedido_separado
    Private cotacaoCompraFavoritos As New cls_compras_cotacao_favoritos
#End Region

    ''' <summary>
    ''' InitializeComponent creates and lays out the designer controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form's Dispose runs even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose call, not from the finalizer
            ' path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
