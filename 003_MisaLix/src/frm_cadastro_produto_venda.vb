' Declares fields for a DevExpress XtraForm partial class: combo boxes, a grid with its view,
' buttons, check boxes, a group control and ribbon items. It also declares three fields that hold
' state for each form instance.
Imports MisaLix.cls_classe_conexao
Imports MisaLix.cls_config_print
Imports MisaLix.modulo_gestor
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any part of this partial class handle these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents cboPizzaBordas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grupoPizzaMontagem As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlPizzaMontagem As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPizzaMontagem As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnPizzaMontagem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboPizzaMontagem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnProdutoAdicinalEcommerce As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pagEcommerce As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents chkGwModoGerencial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnImprimirMarkup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkGwEcommerce As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Starts as Nothing, and each form instance keeps its own cls_produto_venda reference.
    ''' </summary>
    Private ProdutoMontado As cls_produto_venda
    ''' <summary>
    ''' Public, so code outside the form can read or replace it. It stays Nothing until assigned.
    ''' </summary>
    Public novaImagemProduto As String
    Private codigoCest As cls_impostos_codigo_cest

End Class
