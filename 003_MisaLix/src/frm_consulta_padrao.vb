' Defines a DevExpress search form with a ribbon of confirm, select-all, deselect, clear, back and
' search-all buttons. Below the ribbon sit a group of search inputs (a sector combo, an option
' combo, a criterion text box and a search button), a result grid with its view, and a progress
' panel. The constructor builds these controls through InitializeComponent, and the class-level
' fields create one instance of each of seven business classes for every form. Dispose releases
' the component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_consulta_padrao
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form still disposes its own resources even if
        ' releasing the container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects are
            ' left alone, and the Nothing check covers a container that was never assigned.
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
    ''' WithEvents lets handlers elsewhere in this partial class attach with Handles clauses, and
    ''' Friend exposes each control to other code in the same assembly.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents grpConsultaPadrao As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnConfirmar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDesmarcar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLimpar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnPesquisaSetorOpcaoPesquisa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCriterioPesquisa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboOpcaoPesquisa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboSetorPesquisa As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' The grid control hosts the grid view declared next: the control holds the data source, while
    ''' the view sets the columns, the selection and the row layout.
    ''' </summary>
    Friend WithEvents grdControlConsultaPadrao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewConsultaPadrao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents prgControl As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents btnPesquisaTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    '#############################################################################################################################
    '############################################## DECLARAÇÕES ##################################################################
    '#############################################################################################################################

#Region "DECLARAÇÕES"


#End Region

    '-----------------------------------------------------------------------------------------------------------------------------


    '#############################################################################################################################
    '############################################## PROCEDIMENTOS ################################################################
    '#############################################################################################################################

#Region "PROCEDIMENTOS INICIANTES DA CLASSE"

    ''' <summary>
    ''' Instance field initializers, including the seven business objects below, run before this
    ''' body, so they already exist when InitializeComponent executes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

    '###################################################################################################################

#Region "TESTE"

    ''' <summary>
    ''' Each field is created per form instance, so opening two of these forms gives two independent
    ''' sets of these objects.
    ''' </summary>
    Private recebimento As New cls_cadastro_formas_recebimento
    Private Fornecedor As New cls_cadastro_fornecedor
    Private Operadores As New cls_cadastro_operadores
    Private Clientes As New cls_cadastro_cliente
    Private cotacaoCompra As New cls_compras_pedido
    Private produto As New cls_produto_venda
    Private historicoEstoque As New cls_historico_estoque

#End Region

End Class
