' The register session (gw_abertura_caixa) a cash reconciliation works on.
Public Class cls_sub_financeiro_abertura_caixa
    Public Property NumeroCaixaAbertura As String
    Public Property CodigoOperadorAbertura As String
    Public Property NomeOperadorAbertura As String
    Public Property DataHoraAbertura As String
    Public Property DataHoraFechamento As String
    Public Property DataBase As String
    Public Property Fechado As String
    Public Property TrocoAbertura As Double
    Public Property PeriodoAbertura As String
    Public Property NumeroFechamento As String
    Public Property CodigoGerente As String
    Public Property NomeGerente As String
    Public Property Sequencia As String
    Public Property Integracao As String
End Class
