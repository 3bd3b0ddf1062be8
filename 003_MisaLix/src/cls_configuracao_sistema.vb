''' <summary>
''' The settings of the running system, kept in MdlFuncoesGerais.ConfiguracaoSistema.
''' </summary>
Public Class cls_configuracao_sistema
    Public Utilitarios As New cls_utilitarios
    Public DadosConfig As New cls_configuracao_config
    Public DadosLicenca As New cls_dados_licenca
    Public DadosGw As New cls_dados_gw
    Public DadosGridFonte As New cls_configuracao_dados_fonte_grid
    Public SetorProcura As New cls_configuracao_dados_procura
    Public Operacoes As New cls_configuracao_operacoes
    Public Compras As New cls_configuracoes_compras
    Public Email As New cls_configuracao_email
    Public Lembrete As New cls_configuracao_lembrete
End Class

''' <summary>
''' What the standard e-mail screen sends: the sector, the reference number, the store and the attachment.
''' </summary>
Public Class cls_configuracao_email
    Public Property SetorEmail As SetorEmail
    Public Property NumeroReferencia As String
    Public Property IdLojaCadastro As String
    Public Property ArquivoEnvio As String
End Class

''' <summary>
''' The customer and sector a new reminder is written for.
''' </summary>
Public Class cls_configuracao_lembrete
    Public Property SetorLembrete As SetorLembrete
    Public Property CodigoCliente As Double
End Class
