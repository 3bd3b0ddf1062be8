''' <summary>
''' Holds emitter settings as plain properties with no logic: whether the device is active, its
''' model, serial and port, a TEF emulator flag with its expiry date, SAT contingency and serial,
''' and series, number, flag and reason fields for the modelo 2 note.
''' </summary>
Public Class cls_configuracao_emissor

    Public Property EmissorAtivo As Boolean
    Public Property EmissorModelo As String
    Public Property EmissorNumeroSerie As String
    Public Property EmissorPorta As String

    'EMULADOR TEF
    Public Property EmuladorAtivo As Boolean
    Public Property DataVencimentoEmulador As DateTime

    Public Property TipoEmissor As TipoEmissor

    'PARAMETROS PARA SAT
    Public Property ContingenciaSat As Boolean
    Public Property SatNumeroSerie As String

    'CONTROLE PARA NOTA MODELO2
    Public Property NumeroSerieModelo2 As Double
    Public Property NumeroNotaModelo2 As Double
    Public Property EmissaoModelo2 As Boolean
    Public Property NotaModelo2Motivo As String

    Public Property ModoGerencial As Boolean

End Class
