' Partial designer form whose constructor builds its controls, whose Dispose frees the component
' container before base cleanup, and whose fields hold a flag and helper references.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_solicitacao_transferencia_estoque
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
            ' Placed in Finally so the base form is cleaned up even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Starts False, while the object fields below stay Nothing until assigned.
    ''' </summary>
    Dim ProdutoFracionado As Boolean = False
    Dim SolicitacaoTransferencia As cls_solicitacao_transferencia_estoque
    Dim utilitarios As cls_utilitarios
    Dim estoqueFavoritos As cls_estoque_favorito_geral
    Dim produto As cls_produto_venda
    Dim setorEstoque As cls_setor_estoque
    Dim historico As cls_historico_estoque
End Class
