' Builds the form's controls when it is constructed and, on disposal, releases the designer's
' component container before the base form's own cleanup; it also holds helper objects and flags
' that the rest of the class shares, with both flags starting False and the occurrence text empty.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_orcamento_transferencia
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if releasing the components throws.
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

    Private utilitarios As cls_utilitarios
    Private utilitariosBarra As cls_utilitarios
    Private utilitariosBarraSolicitacao As cls_utilitarios
    Private orcamento As cls_orcamento
    Private produto As cls_produto_venda
    Private estoque As cls_historico_estoque
    Private setorRequisicao As cls_requisicao_estoque_setor_consumo
    Private produtoFracionado As Boolean = False
    Private solicitacao As cls_estoque_solicitacao
    Private permitirVisualizarResumo As Boolean = False
    Private ocorrenciaSolicitacao As String = ""
End Class
