Imports DevExpress.XtraReports.UI

''' <summary>
''' The operators of the stores in LojaPesquisa (gw_usuarios), active or deleted: the list and its
''' detail tables (address, contact, documents, finance, dates), each keyed by the operator's code,
''' and the printed report.
''' </summary>
Public Class cls_relatorio_operadores
    Public Property idLojaCadastro As String
    Public Property OpcaoFiltro As String
    ''' <summary>The stores as the screen writes them: "idloja='1' or ( idloja='2')".</summary>
    Public Property LojaPesquisa As String

    Public Sub CarregaCombo(ByVal Combo As ComboBox)
        Combo.Items.Clear()
        Combo.Items.Add("ATIVO")
        Combo.Items.Add("EXCLUÍDO")
        Combo.Text = "ATIVO"
    End Sub

    ''' <summary>
    ''' The operators' columns given, as the table named tabela; a table passed in is filled instead.
    ''' </summary>
    Private Function Consulta(ByVal tabela As DataTable, ByVal nome As String, ByVal colunas As String) As DataTable
        Dim resultado As DataTable = ConsultaMysqlParametros("select codigo as `Código`," & colunas & " from gw_usuarios where excluido=@p0 and (" & LojaPesquisa & ") order by codigo", OpcaoFiltro)
        resultado.TableName = nome
        If IsNothing(tabela) Then Return resultado
        tabela.Merge(resultado, False, MissingSchemaAction.Ignore)
        Return tabela
    End Function

    Public Function CarregaListaOperador() As DataTable
        Return Consulta(Nothing, "Operadores", "nome as `Nome`,sobrenome as `Sobrenome`,perfil as `Perfil`,setor_trabalho as `Setor`,if(desabilitado=1,'SIM','NÃO') as `Desabilitado`")
    End Function

    Public Function CarregaListaEndereco(ByVal tabela As DataTable) As DataTable
        Return Consulta(tabela, "Endereço", "cep as `Cep`,endereco as `Endereço`,numero as `Número`,complemento as `Complemento`,referencia as `Referência`,bairro as `Bairro`,cidade as `Cidade`,estado as `Estado`")
    End Function

    Public Function CarregaListaContato(ByVal tabela As DataTable) As DataTable
        Return Consulta(tabela, "Contato", "telfixo as `Tel. Fixo`,celular as `Tel. Celular`,email as `E-mail`")
    End Function

    Public Function CarregaListaDocumento(ByVal tabela As DataTable) As DataTable
        Return Consulta(tabela, "Documentos", "cpf as `CPF`,rg as `RG`,carteira as `Carteira Profissional`")
    End Function

    Public Function CarregaListaFinanceiro(ByVal tabela As DataTable) As DataTable
        Return Consulta(tabela, "Financeiro", "funcao as `Cargo`,salario as `Salário/Prolabore`,orcamento_comissao as `Comissão`,pontos as `Pontos`,plano1 as `Plano 1`,plano2 as `Plano 2`,plano3 as `Plano 3`,plano4 as `Plano 4`")
    End Function

    Public Function CarregaListaDatas(ByVal tabela As DataTable) As DataTable
        Return Consulta(tabela, "Datas", "data_nascimento as `Data de Nascimento`,admissao as `Data de Admissão`")
    End Function

    ''' <summary>
    ''' Shows the operators' report: one block per operator with its contacts below.
    ''' </summary>
    Public Sub CarregaImpressaoOperadores(ByVal nomeEmpresa As String)
        Try
            Dim operadores As New List(Of cls_rpt_cadOperadores)
            For Each linha As DataRow In ConsultaMysqlParametros("select * from gw_usuarios where excluido=@p0 and (" & LojaPesquisa & ") order by codigo", OpcaoFiltro).Rows
                operadores.Add(New cls_rpt_cadOperadores With {.codigo = CDbl(linha("codigo")), .nome = linha("nome").ToString, .sobrenome = linha("sobrenome").ToString, .perfil = linha("perfil").ToString,
                               .setor = linha("setor_trabalho").ToString, .desabilitado = If(linha("desabilitado").ToString = "1", "SIM", "NÃO"), .cep = linha("cep").ToString, .endereco = linha("endereco").ToString,
                               .numero = linha("numero").ToString, .complemento = linha("complemento").ToString, .referencia = linha("referencia").ToString, .bairro = linha("bairro").ToString,
                               .cidade = linha("cidade").ToString, .estado = linha("estado").ToString, .cpf = linha("cpf").ToString, .rg = linha("rg").ToString, .carteiraProfissional = linha("carteira").ToString,
                               .cargo = linha("funcao").ToString, .salario = linha("salario").ToString, .comissao = linha("orcamento_comissao").ToString, .pontos = linha("pontos").ToString,
                               .plano1 = linha("plano1").ToString, .plano2 = linha("plano2").ToString, .plano3 = linha("plano3").ToString, .plano4 = linha("plano4").ToString,
                               .dataNascimento = linha("data_nascimento").ToString, .dataAdmissao = linha("admissao").ToString, .operador = NomeUsuarioAbertura, .empresa = nomeEmpresa})
            Next
            Dim relatorio As New rpt_cadOperadores With {.DataSource = operadores}
            relatorio.ShowRibbonPreviewDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
End Class
