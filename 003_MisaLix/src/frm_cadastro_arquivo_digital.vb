' Designer-generated half of a DevExpress form: the constructor builds controls through
' InitializeComponent, Dispose frees the component container and then the base form, and the
' fields hold ribbon items, two helper objects and three Double index values.
Imports DevExpress.XtraTreeList.Nodes
Imports System.Drawing.Printing
Imports DevExpress.XtraTreeList.Columns

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cadastro_arquivo_digital
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form dispose even if disposing the container throws.
        Try
            ' Managed components are released only on an explicit Dispose, not during
            ' finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rpgImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnAlterar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgAlterar As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    Dim cadastroArquivoDigital As cls_cadastro_arquivo_digital
    Dim utilitarios As cls_utilitarios

    ''' <summary>
    ''' These start at 0 until code assigns them.
    ''' </summary>
    Dim IndexAnteriorArquivo As Double
    Dim IndexAnteriorGaveta As Double
    Dim IndexAnteriorPasta As Double

End Class
