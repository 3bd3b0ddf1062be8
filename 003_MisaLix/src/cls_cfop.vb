''' <summary>
''' Cadastro de Cfop (gw_cfop): lista de entrada ou saída, gravação, exclusão e consulta.
''' </summary>
Public Class cls_Cfop
    Public Property IdLojaCadastro As String = Idloja
    Public Property Cfop As String
    Public Property Descricao As String
    Public Property Saida As Boolean = True

    Public Function CarregaListaCfop(ByVal saidaCfop As Boolean) As DataTable
        Dim tabela As New DataTable
        tabela.Columns.Add("Cfop", GetType(String))
        tabela.Columns.Add("Inserção", GetType(String))
        tabela.Columns.Add("Descrição", GetType(String))
        tabela.Columns.Add("Operador", GetType(String))
        tabela.Columns.Add("Data", GetType(String))
        For Each linha As DataRow In ConsultaMysqlParametros("select cfop,automatico,descricao,nome_operador,datahora from gw_cfop where excluido=0 and entrada=@p0 order by cfop asc", IIf(saidaCfop, 0, 1)).Rows
            tabela.Rows.Add(linha("cfop"), IIf(linha("automatico").ToString = "1", "Automático", "Manual"), linha("descricao"), linha("nome_operador"), linha("datahora").ToString)
        Next
        Return tabela
    End Function

    Public Function ConsultaCfop(ByVal codigoCfop As String) As Boolean
        Return ConsultaMysqlParametros("select id from gw_cfop where excluido=0 and cfop=@p0", codigoCfop).Rows.Count > 0
    End Function

    Public Function GravaCfop() As Boolean
        Dim entrada As Integer = IIf(Saida, 0, 1)
        If ConsultaMysqlParametros("select id from gw_cfop where excluido=0 and cfop=@p0", Cfop).Rows.Count = 0 Then
            ConsultaMysqlParametros("insert into gw_cfop (cfop,entrada,automatico) values (@p0,@p1,0)", Cfop, entrada)
        End If
        ConsultaMysqlParametros("update gw_cfop set descricao=@p1,entrada=@p2,codigo_operador=@p3,nome_operador=@p4,datahora=now() where excluido=0 and cfop=@p0", Cfop, Descricao, entrada, CodigoUsuarioAbertura, NomeUsuarioAbertura)
        Return True
    End Function

    Public Function VerificaProdutoUsoCfop() As Boolean
        Return ConsultaMysqlParametros("select id from gw_produto where excluido=0 and idloja=@p0 and (cfop=@p1 or cfop_dentro=@p1 or cfop_fora=@p1 or cfop_entrada=@p1) limit 1", IdLojaCadastro, Cfop).Rows.Count > 0 _
            Or ConsultaMysqlParametros("select id from gw_produto_imposto where excluido=0 and idloja=@p0 and (cfop_dentro=@p1 or cfop_fora=@p1) limit 1", IdLojaCadastro, Cfop).Rows.Count > 0
    End Function

    Public Function ExcluirCfop() As Boolean
        ConsultaMysqlParametros("update gw_cfop set excluido=1,codigo_operador=@p1,nome_operador=@p2,datahora=now() where excluido=0 and cfop=@p0", Cfop, CodigoUsuarioAbertura, NomeUsuarioAbertura)
        Return True
    End Function
End Class
