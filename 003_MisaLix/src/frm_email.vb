' Builds the form through InitializeComponent; cadastroContato and cotacaoCompras are created per
' instance, while utilitarios and cotacao start as Nothing.
Partial Public Class frm_email

    Dim TipoDeArquivo As String
    Dim vCodigoFornecedorCarrega As Double
    Dim cadastroContato As New cls_cadastro_contato
    Dim cotacaoCompras As New cls_compras_cotacao_email
    Dim utilitarios As cls_utilitarios
    Dim cotacao As cls_compras_cotacao_email
    Dim caminhoPedidoRealizado As String

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
