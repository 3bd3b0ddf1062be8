' The register's own pre-reconciliation of a session (gw_preconciliacao).
Public Class cls_sub_financeiro_pre_conciliacao_caixa
    Public Property Periodo As String
End Class
