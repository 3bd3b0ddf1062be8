''' <summary>
''' There is no constructor, and each field stays Nothing until assigned. vNF is stored as given,
''' not summed from the other totals.
''' </summary>
Public Class TotalNfe
    Public vBC As String ' Base de calculo
    Public vICMS As String 'Icms
    Public vICMSDeson As String 'Icms Desonerado
    Public vBCST As String ' Base de cálculo st
    Public vST As String ' Valos St
    Public vProd As String ' Valor Total do Produto
    Public vFrete As String ' Valor total do frete
    Public vSeg As String 'Valor Total do seguro
    Public vDesc As String ' Valor total desconto
    Public vII As String 'Valor Total do Imposto de importação
    Public vIPI As String 'Total Do IPI
    Public vPIS As String 'Total do Pis
    Public vCOFINS As String ' Total do Cofins
    Public vOutro As String ' Total de outras Despesas
    Public vNF As String ' Valor total da nota
    Public vTotTrib As String 'Valor aproximado total de tributos
End Class
