' Declares part of the `frm_producao` DevExpress form. The constructor runs designer
' initialization, then builds three `GridView` objects over the form's grid controls. `Dispose`
' releases the designer component container before base disposal. The fields hold the form's
' layout, editor and bar controls, a `ProdutoFracionado` flag, and one helper instance each of
' `cls_producao`, `cls_produto_venda`, `GwDllEstoque.BaixaEstoque` and `cls_historico_estoque`.
Imports System.Data.SqlClient
Imports GwDllEstoque.BaixaEstoque
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports DevExpress.XtraRichEdit
Imports DevExpress.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_producao
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
        ' `InitializeComponent` must run first so that the grid control fields are already
        ' assigned when they are passed to the new views.
        gv1 = New GridView(grdControlProdutoProducao)
        gv2 = New GridView(grdControlProducaoPendente)
        ' `gv3` is built over the same control as `gv2`, so both views refer to
        ' `grdControlProducaoPendente`.
        gv3 = New GridView(grdControlProducaoPendente)
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The `Finally` makes the base `Dispose` run even when disposing the component container
        ' throws.
        Try
            ' When `disposing` is False, the managed components are left alone and only the base
            ' class cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' `WithEvents` lets handlers in other parts of this class attach to these layout items through
    ''' `Handles` clauses.
    ''' </summary>
    Friend WithEvents layoutControlGroupListaProdutosProducaoPendenteSelecionada As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemListaProdutosProducaoSelecionada As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlGroupListaProducaoPendente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemListaProducaoPendente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlGroupListaProduto As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtRendimentoReceita As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPerda As DevExpress.XtraEditors.LabelControl
    Friend WithEvents layoutControlGroupCamposProducao As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemlblDescricaoProduto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblDias As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblQtdEstoqueAtual As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtDescricaoEstoqueEntrada As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtDescricaoEstoqueSaida As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblQtdEstoqueRequisicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblCodigoProduto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblTipoQtd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblTipoOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItembtnAdicionarProdutoProducao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtQuantidadeEstoqueAtual As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtQuantidadeProducao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtTipoQtd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblPerda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtRendimentoReceita As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemdtgVencimento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtDias As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtDescricaoProduto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtCodigoProduto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemdtgProducao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtCodigoSetorEstoqueEntrada As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtNumeroProducao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtCodigoSetorEstoqueSaida As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bsItemDelExclui As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsSubItemImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnImprimirReceitaProducao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAbreConsultaEstoqueEntrada As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAbreConsultaEstoqueSaida As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEspacoProducao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEmpresa As BarStaticItem

    ''' <summary>
    ''' Field initializers run for each new form instance before the rest of the constructor body,
    ''' so these helper objects exist before `InitializeComponent` is called.
    ''' </summary>
    Dim cadastroProducao As New cls_producao
    Dim cadastroProduto As New cls_produto_venda

    ''' <summary>
    ''' `BaixoEstoque` is created once per form, together with the other helper objects, and lives
    ''' as long as the form.
    ''' </summary>
    Dim BaixoEstoque = New GwDllEstoque.BaixaEstoque

    ''' <summary>
    ''' `ProdutoFracionado` starts False for every new form and changes only where code in this
    ''' class assigns it.
    ''' </summary>
    Dim ProdutoFracionado As Boolean = False

    ''' <summary>
    ''' These views stay Nothing until the constructor assigns them, so nothing should use them
    ''' before `New` completes.
    ''' </summary>
    Dim gv1 As GridView
    Dim gv2 As GridView
    Dim gv3 As GridView

    ''' <summary>
    ''' `historicoEstoque` is created per form instance, like the other helper objects.
    ''' </summary>
    Dim historicoEstoque As New cls_historico_estoque

End Class
