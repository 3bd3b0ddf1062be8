''' <summary>The bank wallets screen the finance menu opens: the wallet registration (frm_cadastro_carteira) under the menu's name.</summary>
Public Class frm_financeiro_carteira_bancaria
    Inherits frm_cadastro_carteira
End Class
