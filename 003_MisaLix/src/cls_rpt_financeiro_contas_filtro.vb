' The filter the financial, sales, purchase and registration reports share: the period and which date it applies to, the stores
' ticked on the screen, the situation and sector of the accounts, the cash session and order of a receipt, the report's options and the progress bar to move.
Public Class cls_rpt_financeiro_contas_filtro
    Public Property IdLojaCadastro As String
    Public Property DataInicial As Date
    Public Property DataFinal As Date
    Public Property DataBaseConta As DataBaseConta
    Public Property EmpresasSelecionadas As DevExpress.XtraGrid.Views.Grid.GridView
    Public Property Utilitarios As cls_utilitarios
    Public Property ComandoAgrupamento As String = ""
    Public Property NumeroAbertura As Double
    Public Property NumeroPedido As Double
    Public Property SituacaoConta As SituacaoConta
    Public Property SetorFinanceiro As SetorFinanceiro
    Public Property SetorVendaFinanceiro As SetorVendaFinanceiro
    Public Property ExibirExcluidos As Boolean
    Public Property ExibirCortesia As Boolean
    Public Property ExibirDadosAnteriores As Boolean
    Public Property IncluirContasForaResultado As Boolean
    Public Property RelatorioSelecionado As String = ""
    Public Property CalcularPelaMedia As Boolean
    Public Property SepararPorEmpresas As Boolean
    Public Property ExibirDadosFiscais As Boolean

    ' The codes of the stores ticked on EmpresasSelecionadas.
    Public Function LojasSelecionadas() As List(Of Object)
        Dim lojas As New List(Of Object)
        For i As Integer = 0 To EmpresasSelecionadas.RowCount - 1
            If EmpresasSelecionadas.GetRowCellValue(i, "Check").ToString = "1" Then lojas.Add(EmpresasSelecionadas.GetRowCellValue(i, "Código"))
        Next
        If lojas.Count = 0 Then Throw New Exception("Necessário selecionar pelo menos 1 empresa,operação cancelada!")
        Return lojas
    End Function
End Class

Public Enum DataBaseConta
    VENCIMENTO = 0
    EMISSAO = 1
    COMPENSACAO = 2
    LANCAMENTO = 3
End Enum
