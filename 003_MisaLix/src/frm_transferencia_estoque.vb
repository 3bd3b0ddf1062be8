' Part of the stock-transfer form's class: it releases designer components on disposal, declares
' the ribbon, layout, grid and editor controls the form handles events from, and holds form-level
' state that the form's handlers share. The constructor calls InitializeComponent so the
' WithEvents fields refer to live controls. The helper objects in the Variaveis region are created
' once per form instance, except three that start as Nothing and must be assigned before use.
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_transferencia_estoque
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base XtraForm disposal run even if disposing the component
        ' container throws.
        Try
            ' Managed components are released only when disposing is True, not during
            ' finalization, and components may be Nothing, so it is checked first.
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
    ''' WithEvents lets Handles clauses attach to these controls; each field is Nothing until it is
    ''' assigned.
    ''' </summary>
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnCarregaTodosProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCarregaTodosProdutosEstoque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgTodosProdutos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblTotalQtd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUndVenda As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtQtdCompra As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbListagem As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExcluirSemQtd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoSemQtd As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents aba_Favorito As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl5 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutosFavoritos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosFavoritos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlFavoritos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFavoritos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnGravaFavorito As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTituloFavorito As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem

#Region "Variaveis"
    ''' <summary>
    ''' Both flags start False, so a product counts as whole-unit for purchase and sale until a flag
    ''' is set.
    ''' </summary>
    Dim ProdutoFracionadoCompra As Boolean = False
    Dim ProdutoFracionadoVenda As Boolean = False
    ''' <summary>
    ''' Previous quantities are kept as String, so any comparison against them is textual unless
    ''' they are converted.
    ''' </summary>
    Dim Qtd_Venda_Anterior As String
    Dim Qtd_Compra_Anterior As String
    Dim StrNomeProdDiferenca As String
    ''' <summary>
    ''' New on the field declaration gives each form instance its own empty DataTable and helper
    ''' objects before the constructor body runs.
    ''' </summary>
    Dim vTableQtdEstoqueAnteriorEntrada As New DataTable
    Dim transferenciaMercadoria As New cls_transferencia_estoque
    Dim historicoEstoque As New cls_historico_estoque
    Dim produto As New cls_produto_venda
    Dim SetorEstoque As New cls_setor_estoque
    Dim utilitarios As New cls_utilitarios
    ''' <summary>
    ''' Declared without New, these three hold Nothing, and calling a member on one before
    ''' assignment raises NullReferenceException.
    ''' </summary>
    Dim solicitacaoTransferencia As cls_solicitacao_transferencia_estoque
    Dim estoqueFavorito As cls_estoque_favorito_geral
    Dim fichaTecnica As cls_ficha_tecnica
#End Region

    ''' <summary>
    ''' InitializeComponent must come first so that code reading the control fields does not find
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
