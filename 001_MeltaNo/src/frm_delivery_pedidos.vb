' Declares the designer half of a DevExpress XtraForm: the grids, ribbon items, progress-bar
' editors, timer and label that InitializeComponent creates, plus form-level map overlays, data
' tables and a counter. The constructor runs InitializeComponent, so the designer fields are
' filled before other code of the form touches them. Dispose frees the component container, then
' hands off to the base form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports GMap.NET
Imports GMap.NET.WindowsForms
Imports GMap.NET.WindowsForms.Markers
Imports System.Security.Permissions
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGauges.Win
Imports System.Threading
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_delivery_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemite dispose para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws.
        Try
            ' The container is disposed only on an explicit Dispose (disposing True), and only if
            ' the designer created it.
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
    ''' WithEvents lets handlers declared with Handles attach to these controls once
    ''' InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents grdViewPagamentosTodos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlProdutosTodos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosTodos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPedidosTodos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPedidosTodos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tmrAtualizaPedidos As System.Windows.Forms.Timer
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents lblBarra As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar3 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents btnExpedicao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblLimite As DevExpress.XtraEditors.LabelControl

#Region "Variaveis Formulário"
    ''' <summary>
    ''' Field initializers run before the constructor body, so these tables, overlays and the map
    ''' control exist before InitializeComponent runs.
    ''' </summary>
    Dim DadosRota As New DataTable
    Dim top As New GMapOverlay
    ''' <summary>
    ''' The overlays carry the ids "objects", "routes" and "polygons"; top is created with no id.
    ''' </summary>
    Dim objects As New GMapOverlay("objects")
    Dim routes As New GMapOverlay("routes")
    Dim polygons As New GMapOverlay("polygons")
    Dim MapaRoutas As New GMap.NET.WindowsForms.GMapControl
    ''' <summary>
    ''' currentMarker, polygon and delivery start as Nothing and must be assigned before use.
    ''' </summary>
    Dim currentMarker As GMap.NET.WindowsForms.Markers.GMarkerGoogle
    Dim DadosEndereco As New DataTable
    Dim polygon As GMapPolygon
    Dim delivery As cls_delivery_pedidos
    ''' <summary>
    ''' The counter starts at 1, not 0.
    ''' </summary>
    Dim contadorBarra As Double = 1
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
