' Supplier form that holds helper objects for supplier records, contact records and utilities,
' plus six grid views created against grdControlFornecedores. The constructor builds the designer
' controls, and Dispose releases the designer component container before disposing the base form.
Partial Public Class frm_fornecedores
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer

    Private cadastroFornecedor As New cls_cadastro_fornecedor()
    Private cadastroContato As New cls_cadastro_contato()

    Private utilitarios As New cls_utilitarios()

    'Variáveis GridViews
    Private gv1 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlFornecedores)
    Private gv2 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlFornecedores)
    Private gv3 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlFornecedores)
    Private gv4 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlFornecedores)
    Private gv5 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlFornecedores)
    Private gv6 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlFornecedores)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on an explicit Dispose, since managed objects are
            ' left alone when disposing is False; components stays Nothing if the designer created
            ' none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is still disposed even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
