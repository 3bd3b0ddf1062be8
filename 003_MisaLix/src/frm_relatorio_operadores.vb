' Designer half of a Windows Forms form that shows operator records through DevExpress grid
' columns, a card-style layout view and a toolbar. The constructor runs InitializeComponent, which
' builds the controls held in the fields below. Disposal releases the components container before
' the base Form cleans up. Every control field is declared Friend WithEvents, so Handles clauses
' can bind to it, and assigning a new instance moves those handlers to the new object.
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraGrid.Acessorios
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_relatorio_operadores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marked DebuggerNonUserCode so the debugger steps over it. InitializeComponent must run first
    ''' because every field below is Nothing until it is assigned.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form still disposes its handle and child controls even
        ' if disposing the container throws.
        Try
            ' components stays Nothing when the form holds no container-owned component, so this
            ' check avoids a NullReferenceException. On the finalizer path, where disposing is
            ' False, managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing the same flag lets the Form base class run the right cleanup for both the
            ' Dispose call and the finalizer.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Grid columns whose names end in 1. Each is a separate GridColumn object, distinct from the
    ''' similarly named layout fields declared after them.
    ''' </summary>
    Friend WithEvents coladmissao1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnome_operador1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldata_cadastro1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldata_atualizacao1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsetor_trabalho1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpontos1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colorcamento_comissao1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colramal1 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Each LayoutViewField places one grid column inside the card template of a DevExpress
    ''' LayoutView. Renaming or removing a column therefore also means updating the field that shows
    ''' it.
    ''' </summary>
    Friend WithEvents layoutViewField_colcodigo As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colnome As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_sobrenome As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colcep As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colendereco As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colcomplemento As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colreferencia As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colbairro As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colcidade As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colestado As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_coltelfixo As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colcelular As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colemail As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colcpf As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colrg As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colcarteira As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colfuncao As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colsalario As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colperfil As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_coldata_nascimento As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_coladmissao As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colnome_operador As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_coldata_cadastro As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colsetor_trabalho As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colpontos As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colorcamento_comissao As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colramal As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colplano1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colplano2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colplano3 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colplano4 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_coldata_atualizacao As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    ''' <summary>
    ''' LayoutControlGroup objects gather card fields into sections, so moving a field between
    ''' groups changes where it appears on the card.
    ''' </summary>
    Friend WithEvents item0 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The card template that the layout view repeats for each record, holding the fields and
    ''' groups declared above.
    ''' </summary>
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents Group1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Group2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Group3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Group4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Group5 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' BarManager owns Bar1 and Bar3 and their items. Bars can only dock into the dock controls
    ''' that follow, so those controls must stay on the form.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' The four dock controls are the top, bottom, left and right edge areas where the BarManager
    ''' places its bars.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' Toolbar buttons. BarLargeButtonItem draws a larger glyph with its caption. Because they are
    ''' WithEvents, their ItemClick handlers can be attached with Handles clauses.
    ''' </summary>
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarLargeButtonItem2 As DevExpress.XtraBars.BarLargeButtonItem

    ''' <summary>
    ''' A class-level Dim is Private. This Integer starts at 0 until code assigns it, and since it
    ''' is not WithEvents, no handlers can bind to it.
    ''' </summary>
    Dim Visualizacao As Integer

End Class
