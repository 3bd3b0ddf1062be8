' Designer-side part of a DevExpress form that builds its controls through InitializeComponent
' when constructed, disposes the designer's component container when released, and declares the
' ribbon, layout and editor fields plus report and utility objects.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_relatorio_contas
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's Dispose run even if disposing the component container
        ' throws.
        Try
            ' Managed components are released only on an explicit dispose (disposing True), and
            ' only if the designer created the container.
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
    ''' WithEvents lets Handles clauses attach event handlers to these controls.
    ''' </summary>
    Friend WithEvents txtTituloFavorito As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimirSemGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn2ImprimirSemGrafico As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents chkExibirContaExcluida As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnOcultarGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgOcultarGrafico As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' Both fields start as Nothing until assigned elsewhere in the class.
    ''' </summary>
    Private relatorio As cls_rpt_financeiro_contas
    Private utilitarios As cls_utilitarios

End Class
