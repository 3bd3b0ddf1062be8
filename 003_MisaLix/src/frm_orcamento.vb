' Declares part of a DevExpress XtraForm partial class: grid controls with their grid views, the
' layout groups and items that place them, a status bar item, and private fields for helper
' objects and a decimal rate. All of these are shared by the rest of the class.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.Math
Imports DevExpress.XtraEditors.Controls
Imports MySql.Data.MySqlClient
Imports MisaLix.WSGw
Imports DevExpress.Data
Imports DevExpress.XtraLayout.Utils
Imports MisaLix.WSBoleto

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents makes these controls reachable anywhere in the assembly, and lets methods
    ''' declared with Handles receive their events; assigning a new object moves those handlers to
    ''' it.
    ''' </summary>
    Friend WithEvents grdViewOrcamentos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlProdutosProcura As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosProcura As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabbedControlGroup3 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlFaturamento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFaturamento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem

    ''' <summary>
    ''' At class level Dim makes these fields Private, and each object field stays Nothing until
    ''' assigned.
    ''' </summary>
    Dim utilitarios As cls_utilitarios
    Dim cliente As cls_cadastro_cliente
    Dim produto As cls_produto_venda
    Dim operador As cls_cadastro_operadores
    Dim estoque As cls_historico_estoque
    Dim tabela As ProdutoTabelaPreco
    Dim orcamento As cls_orcamento
    ''' <summary>
    ''' Being a Decimal, this starts at zero rather than Nothing.
    ''' </summary>
    Dim aliquotaIpi As Decimal
    Dim grupoImposto As GrupoTributacao
    Dim formaPagamento As cls_cadastro_formas_recebimento
    Dim revenda As cls_revenda
End Class
