Partial Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private StrCategoriaInicial As String = ""
    Private PainelProdutos As New Panel
    Private ContadorCategoria As Integer = 1
    Private ContadorGeralCategoria As Integer = 1
    Private MudancaModulo As Boolean = False
End Class
