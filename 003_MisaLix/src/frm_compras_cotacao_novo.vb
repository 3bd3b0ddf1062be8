' Declares part of a DevExpress form class: a grid control with its grid view, a layout item, a
' bar button, and private references to objects of six helper types.
Imports System.Data.Odbc
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports MisaLix.GwConstante
Imports DevExpress.XtraCharts


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_compras_cotacao_novo
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this class handle the grid's events with Handles clauses.
    ''' </summary>
    Friend WithEvents grdControlEmpresas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimirResumoFornecedores As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' These private fields start as Nothing until assigned, so any use before then fails.
    ''' </summary>
    Private cotacao As cls_compras_cotacao
    Private produtos As cls_produto_venda
    Private fornecedor As cls_cadastro_fornecedor
    Private estoque As cls_historico_estoque
    Private utilitarios As cls_utilitarios
    Private solicitacao As cls_solicitacao_compras

End Class
