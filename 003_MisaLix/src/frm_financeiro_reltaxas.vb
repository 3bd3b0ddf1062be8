' Declares the designer-managed half of a DevExpress form with a report grid and its view, a title
' text box, layout items and the ribbon buttons btnImprimirSemGrafico, btnMaisCampos and
' btnOcultarGrafico. The Dispose override releases the designer's component container, then lets
' the base form dispose itself. Two plain fields hold a report object and a utilities helper for
' the rest of the class.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports System.ComponentModel.DataAnnotations
Imports GwDllEstoque
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraNavBar
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MisaLix.cls_utilitarios
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_financeiro_reltaxas
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' Components are released only on an explicit Dispose call; when disposing is False,
            ' managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents grdControlRelatorios As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewRelatorios As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtTitulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these buttons' events.
    ''' </summary>
    Friend WithEvents btnImprimirSemGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnMaisCampos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnOcultarGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgOcultarGrafico As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' Neither field has an initializer, so each stays Nothing until assigned; using one earlier
    ''' raises NullReferenceException.
    ''' </summary>
    Dim relatorio As cls_rpt_financeiro_taxas
    Dim utilitarios As cls_utilitarios

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents controls exist before any other code
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
