''' <summary>
''' Holds general system settings as auto-properties with no behaviour: mostly on/off switches for
''' printing, service display, account closing and commissions by sector, plus numeric values for
''' pendura summary copies, delivery time and limit and an unacceptable change amount, and text for
''' the service area and system version.
''' </summary>
Public Class cls_configuracao_geral
    Public Property FecharContaPorOperador As Boolean
    Public Property ComissaoPorSetor As Boolean
    Public Property NaoImprimirRepique As Boolean
    Public Property ImprimirExpedicaoPedido As Boolean
    Public Property ExibirSempreServico As Boolean
    Public Property NaoEmitirLeituraX As Boolean
    Public Property NaoImprimirExpedicaoCupom As Boolean
    Public Property ImprimirComprovanteMotoboy As Boolean
    Public Property DivisaoCupom As Boolean
    Public Property AreaAtendimento As String
    Public Property ControleAreaAtendimento As Boolean
    Public Property ImprimirExpedicaoNaBaixa As Boolean
    Public Property NumeroViasResumoPendura As Double
    Public Property VisualizarSaldoPendura As Boolean
    Public Property TempoEntregaDelivery As Double
    Public Property LimiteEntregaDelivery As Double
    Public Property NaoExibirObservacaoLancamento As Boolean
    Public Property VersaoSistema As String
    Public Property TabelaPrecoDelivery As Boolean
    Public Property TabelaPrecoManterTabela As Boolean
    Public Property ValorInaceitavelTroco As Double
End Class
