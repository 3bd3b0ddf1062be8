''' <summary>
''' Turns the SetorGridFonte value held in SetorGrid into a fixed uppercase label through a Select
''' Case covering twelve members. Some labels reorder or shorten the member name. For example,
''' FLUXO_DE_CAIXA gives "FLUXO DE CAIXA", but LANCAMENTO_PRODUTO_ORCAMENTO gives "ORCAMENTO
''' LANCAMENTO PRODUTO". A value matching no case falls through the Select and returns Nothing, the
''' default for a String function. The Catch rethrows a new Exception carrying only the message, so
''' the original exception type and stack trace are not passed on.
''' </summary>
Public Class cls_configuracao_dados_fonte_grid

    Dim _setorGrid As SetorGridFonte

    Public Property SetorGrid() As SetorGridFonte
        Get
            Return Me._setorGrid
        End Get
        Set(ByVal value As SetorGridFonte)
            Me._setorGrid = value
        End Set
    End Property

    Public Function ObterNomeSetorGrid() As String
        Try
            Select Case Me._setorGrid
                Case SetorGridFonte.RELATORIO_FINANCEIRO
                    Return "RELATÓRIO FINANCEIRO FATURAMENTO"
                Case SetorGridFonte.GESTOR_GW_BUSCA
                    Return "GESTOR SISTEMA GW"
                Case SetorGridFonte.PROCURA_GERAL
                    Return "PROCURA GERAL"
                Case SetorGridFonte.FICHA_KARDEX
                    Return "FICHA KARDEX"
                Case SetorGridFonte.POSICAO_ESTOQUE
                    Return "POSICAO ESTOQUE"
                Case SetorGridFonte.NFE_MONITORAMENTO_CONFIGURACAO
                    Return "NFE CONFIGURACAO"
                Case SetorGridFonte.NFE_EMISSAO_PRODUTO
                    Return "NFE EMISSAO PRODUTO"
                Case SetorGridFonte.EMAIL_ENVIO
                    Return "EMAIL ENVIO"

                Case SetorGridFonte.NFE_GESTOR_NOTAS_FISCAIS
                    Return "NFE GESTOR NOTAS FISCAIS"

                Case SetorGridFonte.NFE_GESTOR_INUTILIZACAO
                    Return "NFE GESTOR INUTILIZACAO"

                Case SetorGridFonte.FLUXO_DE_CAIXA
                    Return "FLUXO DE CAIXA"

                Case SetorGridFonte.LANCAMENTO_PRODUTO_ORCAMENTO
                    Return "ORCAMENTO LANCAMENTO PRODUTO"

            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
