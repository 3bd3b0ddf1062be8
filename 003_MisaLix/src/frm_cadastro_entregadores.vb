' Declares the DevExpress controls of a delivery-person registration form: two grids with views,
' contact text and memo editors, layout items and ribbon status bars. It also holds a
' cls_cadastro_contato instance and an integer action code. The constructor builds the designer
' controls first and then creates an extra GridView owned by the delivery-person grid. Dispose
' releases the designer component container before the base form.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.XtraGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cadastro_entregadores
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' The container is released only on explicit disposal (disposing True), not from a
            ' finalizer call, and the check skips it when it is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same flag is passed on so the XtraForm base releases its own resources under the
            ' same rule.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; each field stays Nothing until
    ''' InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents grdControlContatosEntregadores As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewContatosEntregadores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdViewEntregadores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblObservacao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtObservacao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents grdControlEntregadores As DevExpress.XtraGrid.GridControl
    Friend WithEvents RibbonStatusBar2 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents RibbonStatusBar3 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRedeSocial As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRedeSocial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNomeContato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIdContato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRamalContato As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRamalContato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lcEntragadores As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgEntregadores As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciListaEntregadores As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDadosPessoais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciEndereco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciContato As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciListaContatos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem

    Private cadastroContato As New cls_cadastro_contato

    Private TipoAcao As Integer = 0

    ''' <summary>
    ''' Nothing until the constructor reaches its last line, so any handler fired during
    ''' InitializeComponent sees it unset.
    ''' </summary>
    Private gv1 As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' VB runs the field initializers above (cadastroContato and TipoAcao) after MyBase.New
    ''' and before InitializeComponent. At that point every designer control field is still Nothing,
    ''' so an initializer must not depend on any control. Code that needs the controls belongs after
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, because grdControlEntregadores is Nothing before
        ' then. The new view is separate from grdViewEntregadores and takes that grid as its
        ' owner.
        gv1 = New DevExpress.XtraGrid.Views.Grid.GridView(grdControlEntregadores)
    End Sub

End Class
