' Declares the controls and working state for one part of a partial DevExpress XtraForm class
' marked as designer-generated. Every control is a Friend WithEvents field, so handlers can bind
' to it through Handles clauses and rebind automatically when the field is reassigned. The
' remaining fields hold private state for the form's logic, plus public values that callers can
' set directly before using the form.
Imports System.ComponentModel
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cotacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnExpandirHistoricoProdutosCotacaoFinalizada As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Each ribbon button in this list is declared next to the RibbonPageGroup that holds it on the
    ''' ribbon.
    ''' </summary>
    Friend WithEvents btnSeparaEmpresa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupSepararEmpresa As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpControlObservacao As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl10 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtObservacaoCotacaoAutorizada As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlObservacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlObservacaoCotacaoAutorizados As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Each GridControl is paired with a GridView that supplies its columns and display.
    ''' </summary>
    Friend WithEvents grdControlProdutosCotacoesAutorizadas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosCotacoesAutorizadas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents rdgOpcaoLancamento As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents grpControlProdutosCotacao As DevExpress.XtraEditors.GroupControl
    Friend WithEvents layoutControlProdutoCotacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnHabilitarDesbilitar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupHabilitarDesabilitar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGeraCotacaoSolicitacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupGeraCotacaoSolicitacao As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExcluirCotacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' BarStaticItem fields show text on the bar and do not act as buttons.
    ''' </summary>
    Friend WithEvents bsItemProduto As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsItemFornecedor As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents grdControlTotaisProdutoPedidosFornecedores As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTotaisProdutoPedidosFornecedores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The BackgroundWorker runs its DoWork handler on a thread-pool thread, so that handler must
    ''' not touch these controls. ProgressChanged and RunWorkerCompleted return to the UI thread
    ''' when the worker is started from it.
    ''' </summary>
    Friend WithEvents bgwHistoricoProduto As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnImprimirAnaliseCotacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupAnaliseCotacao As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnocultarGrafico As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVerificaPreenchimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoVerificaCotacao As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    Private utilitarios As cls_utilitarios
    Dim cotacao As cls_compras_cotacao_email
    ''' <summary>
    ''' The row and column positions are stored as Double rather than Integer, so using them as grid
    ''' indexes needs a conversion.
    ''' </summary>
    Private vColunaVencedorAtual As Double
    Private VLinhaVencedorAtual As Double
    Private vCodigoColunaVencedor As Double
    Private vFantasiaVencedor As String
    Private vValorVencedor As Double

    'Variaveis Edição de entrada para importação 

    Dim da As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' dt starts as Nothing until code assigns it.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' This flag starts False, as every Boolean field does until it is set.
    ''' </summary>
    Private QtdProdutoCompraErro As Boolean

    ''' <summary>
    ''' These public fields have no initializer, so the strings start as Nothing and the dates as
    ''' Date.MinValue. Code reading them must treat those values as not set.
    ''' </summary>
    Public DescricaoEstoque As String
    Public CodigoProduto As String
    Public DescricaoProduto As String
    Public DataInicial As Date
    Public DataFinal As Date

End Class
