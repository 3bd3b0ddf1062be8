' Declares, for one part of a designer-generated DevExpress form class, ribbon buttons and groups,
' a grid column, a label, a layout item and four data fields.
Imports DevExpress.XtraReports.UI
Imports System.Math
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Charts
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraPrinting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses in any part of this partial class bind to these
    ''' controls, and assigning a new instance to a field moves those handlers from the old object
    ''' to the new one.
    ''' </summary>
    Friend WithEvents lblSistemaRepiqueManual As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExcluirTodosRecebimentos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRecebimentoDetalhado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoRebimentoDetalhado As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnOcultaPagamentos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOcultaResumo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoOcultarPagamentos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grupoOcultaResumo As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    'Declara Classes
    ''' <summary>
    ''' These are Public fields with no property wrapper. Any code holding the form can overwrite
    ''' them at any time, and nothing validates the new value.
    ''' </summary>
    Public CadastroSetorCredor As SetorCadastro

    ''' <summary>
    ''' Dim at class level makes these fields Private, so only code in this class's parts can read
    ''' them, and each is Nothing until assigned.
    ''' </summary>
    Dim FantasiaCredor As String
    Dim RazaoCredor As String
    Dim DescricaoSetorCadastro As String

End Class
