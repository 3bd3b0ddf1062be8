' Stands in for the maker's GwCadastro.Operacoes (MisaLix's cadastroDllGlobal): customers (gw_clientes and their
' contacts), forms of payment (gw_formas_recebimento), banks (gw_banco) and the chart of accounts (gw_planoreceita).
Namespace GwCadastro

    ' Both options look the customer up by its code, gw_clientes.id.
    Public Enum OpcaoPesquisaCliente
        CodigoCliente
        CODIGO_CLIENTE
    End Enum

    Public Enum OpcaoConsultaFormaRecebimentoEnum
        Descricao_Tipo
    End Enum

    ' The operations of a screen whose permission MisaLix checks.
    Public Enum OperacoesFormularioEnum
        Alterar
        Ativar_Desativar_Operacao_Do_Botao
        TODOS_CONSULTORES
    End Enum

    Public Class Operacoes
        Public ReadOnly Property Cliente As New Cliente
        Public ReadOnly Property FormasRecebimento As New FormasRecebimento
        Public ReadOnly Property Financeiro As New CadastroFinanceiro
    End Class

    Public Class Cliente
        Public Property IdLoja As Integer
        Public Property CodigoCliente As Integer
        Public Property Nome As String
        Public Property NomeCompleto As String
        Public Property CodigoVendedor As String
        Public Property NomeVendedor As String

        ' Fills Nome (nome), NomeCompleto (sobrenome) and the salesman of the customer CodigoCliente; False when there is none.
        Public Function CarregaVariavelCliente(opcao As OpcaoPesquisaCliente) As Boolean
            Dim tabela = Consulta("select nome,sobrenome,codigo_vendedor,nome_vendedor from gw_clientes where excluido=0 and id=@p0", CodigoCliente)
            If tabela.Rows.Count = 0 Then Return False
            Dim linha = tabela.Rows(0)
            Nome = linha("nome").ToString
            NomeCompleto = linha("sobrenome").ToString
            CodigoVendedor = linha("codigo_vendedor").ToString
            NomeVendedor = linha("nome_vendedor").ToString
            Return True
        End Function

        Public Function ObterClientesModel(Optional opcao As OpcaoPesquisaCliente = OpcaoPesquisaCliente.CodigoCliente) As List(Of gw_clientes)
            Return Lista(Of gw_clientes)(Consulta("select * from gw_clientes where excluido=0 and id=@p0", CodigoCliente))
        End Function

        ' Writes the model's fields that gw_clientes has back to the customer's row (id).
        Public Sub GravaClienteModel(modelo As gw_clientes)
            Dim colunas = Consulta("select * from gw_clientes limit 0").Columns
            Dim campos As New List(Of String), valores As New List(Of Object)
            For Each p In GetType(gw_clientes).GetProperties
                If p.Name = "id" OrElse Not colunas.Contains(p.Name) Then Continue For
                campos.Add(p.Name & "=@p" & valores.Count)
                valores.Add(p.GetValue(modelo))
            Next
            valores.Add(modelo.id)
            Consulta("update gw_clientes set " & String.Join(",", campos) & " where id=@p" & (valores.Count - 1), valores.ToArray)
        End Sub

        ' The customer's contacts (gw_contatos_gerais of setor CLIENTES) that have an e-mail.
        Public Function CarregaContatoManutencao(codigoCliente As Long) As List(Of gw_contatos_gerais)
            Return Lista(Of gw_contatos_gerais)(Consulta("select * from gw_contatos_gerais where excluido=0 and descricao_setor='CLIENTES' and codigo_setor=@p0 and email<>'' order by id", codigoCliente))
        End Function
    End Class

    Public Class FormasRecebimento
        Public Property IdLoja As Integer
        Public Property Descricao As String
        Public Property Tipo As String
        ' The wallet the form of payment pays into (carteira_nome).
        Public Property Carteira As String

        Public Function CarregaVariaveisFormaRecebimento(opcao As OpcaoConsultaFormaRecebimentoEnum) As Boolean
            Dim tabela = Consulta("select carteira_nome from gw_formas_recebimento where excluido=0 and idloja=@p0 and descricao=@p1 and tipo=@p2", IdLoja, Descricao, Tipo)
            Carteira = If(tabela.Rows.Count = 0, "", tabela.Rows(0)("carteira_nome").ToString)
            Return tabela.Rows.Count > 0
        End Function
    End Class

    Public Class CadastroFinanceiro
        Public ReadOnly Property Banco As New Banco
        Public ReadOnly Property PlanoConta As New PlanoConta
    End Class

    Public Class Banco
        ' The bank GetBanco found.
        Public Property Dados As New gw_banco

        Public Function GetListagemBancos(idLoja As Long) As List(Of gw_banco)
            Return Lista(Of gw_banco)(Consulta("select * from gw_banco where excluido=0 and idloja=@p0 order by nome_instituicao", idLoja))
        End Function

        ' The store's bank whose wallet (carteira) is this one.
        Public Function GetBanco(idLoja As Long, carteira As String) As Boolean
            Dim tabela = Consulta("select * from gw_banco where excluido=0 and idloja=@p0 and carteira=@p1 order by id", idLoja, carteira)
            If tabela.Rows.Count = 0 Then Return False
            Dados = Converte(Of gw_banco)(tabela.Rows(0))
            Return True
        End Function
    End Class

    Public Class PlanoConta
        ' Lets the operator pick an account of the store's revenue chart (gw_planoreceita) in a tree; chave "" when none.
        Public Function SelecaoPlanoContaArvore(idLoja As Long, setor As GwEnum.Enuns.SetorFinanceiro) As GwEnum.Retorno.PlanoContas
            Using selecao As New GwFinanceiro.frm_selecao_plano_conta With {.IdLoja = idLoja}
                selecao.ShowDialog()
                Return New GwEnum.Retorno.PlanoContas With {.chave = selecao.PlanoSelecionado}
            End Using
        End Function
    End Class

End Namespace
