' Designer half of an XtraForm: the constructor builds the controls and then attaches a grid view
' to grdBanco, and Dispose frees the designer's component container.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cadastro_banco
    Inherits DevExpress.XtraEditors.XtraForm

    Private gv1 As GridView
    ''' <summary>
    ''' Field initializers run once per form instance, before the constructor body.
    ''' </summary>
    Dim Banco As New cls_cadastro_bancos
    Dim Contato As New cls_cadastro_contato
    Dim Financeiro As New cls_financeiro_contas

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent so the view is built on grdBanco after the designer code
        ' has run.
        gv1 = New GridView(grdBanco)
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form still releases its resources if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer


End Class
