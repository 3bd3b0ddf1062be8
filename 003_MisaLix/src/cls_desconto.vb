''' <summary>
''' Cadastro de descontos (gw_caddesconto) e dos subgrupos a que cada um se aplica (gw_caddesconto_subgrupo).
''' A porcentagem é gravada como o número digitado (10 = 10%) e volta às grades como fração, que elas mostram em %.
''' </summary>
Public Class cls_desconto
    Public Property IdLojaCadastro As String
    Public Property NumeroCaixa As String
    Public Property Id As String
    Public Property idReferencia As Double
    Public Property DescricaoDesconto As String
    Public Property todos As Boolean
    Public Property SubGrupo As String
    Public Property idSubGrupoDesconto As String
    Public Property Percentual As Double

    Public Function CarregaListaDadosDesconto() As DataTable
        Dim tabela As New DataTable("Desconto")
        tabela.Columns.Add("Código", GetType(Double))
        tabela.Columns.Add("Descrição", GetType(String))
        tabela.Columns.Add("Porcentagem", GetType(Double))
        tabela.Columns.Add("Data", GetType(Date))
        tabela.Columns.Add("Operador", GetType(String))
        For Each linha As DataRow In ConsultaMysqlParametros("select id,descricao,todos,porcentagem,data_atualizacao,nome_operador from gw_caddesconto where excluido=0 and idloja=@p0 order by descricao asc", IdLojaCadastro).Rows
            tabela.Rows.Add(linha("id"), linha("descricao"), IIf(linha("todos").ToString = "1", linha("porcentagem") / 100, 0), linha("data_atualizacao"), linha("nome_operador"))
        Next
        Return tabela
    End Function

    Public Function CarregaListaDadosDescontoSubGrupo(ByVal tabela As DataTable) As DataTable
        For Each linha As DataRow In CarregaInformacoesGridSubGrupo().Rows
            tabela.Rows.Add(idReferencia, linha("Código"), linha("SubGrupo"), linha("Porcentagem"))
        Next
        Return tabela
    End Function

    Public Function CarregaInformacoesGridSubGrupo() As DataTable
        Dim tabela As New DataTable
        tabela.Columns.Add("Código", GetType(Double))
        tabela.Columns.Add("SubGrupo", GetType(String))
        tabela.Columns.Add("Porcentagem", GetType(Double))
        For Each linha As DataRow In ConsultaMysqlParametros("select id,subgrupo,porcentagem from gw_caddesconto_subgrupo where excluido=0 and id_referencia=@p0 order by subgrupo asc", idReferencia).Rows
            tabela.Rows.Add(linha("id"), linha("subgrupo"), linha("porcentagem") / 100)
        Next
        Return tabela
    End Function

    Public Function CarregaInformacoesGridHistorico() As DataTable
        Dim tabela As New DataTable
        tabela.Columns.Add("Código", GetType(Double))
        tabela.Columns.Add("Descrição", GetType(String))
        tabela.Columns.Add("Data Atualização", GetType(Date))
        tabela.Columns.Add("Operador", GetType(String))
        For Each linha As DataRow In ConsultaMysqlParametros("select id,descricao,data_atualizacao,nome_operador from gw_caddesconto where excluido=1 and idloja=@p0 order by descricao asc", IdLojaCadastro).Rows
            tabela.Rows.Add(linha("id"), linha("descricao"), linha("data_atualizacao"), linha("nome_operador"))
        Next
        Return tabela
    End Function

    Public Sub CarregaInformacoesDesconto()
        Dim tabela As DataTable = ConsultaMysqlParametros("select descricao,todos,porcentagem from gw_caddesconto where id=@p0", Id)
        If tabela.Rows.Count = 0 Then Exit Sub
        DescricaoDesconto = tabela.Rows(0)("descricao").ToString
        todos = tabela.Rows(0)("todos").ToString = "1"
        Percentual = IIf(todos, tabela.Rows(0)("porcentagem"), 0)
        idSubGrupoDesconto = ""
    End Sub

    Public Sub CarregaTodosSubGrupoCombo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        combo.Properties.Items.Clear()
        For Each linha As DataRow In ConsultaMysqlParametros("select distinct subgrupo from gw_grupo where excluido=0 and idloja=@p0 and subgrupo<>'' order by subgrupo asc", IdLojaCadastro).Rows
            combo.Properties.Items.Add(linha("subgrupo"))
        Next
    End Sub

    Public Function DescontoExiste() As Boolean
        Return ConsultaMysqlParametros("select id from gw_caddesconto where excluido=0 and idloja=@p0 and descricao=@p1 and id<>@p2", Idloja, DescricaoDesconto, Val(Id)).Rows.Count > 0
    End Function

    ''' <summary>True quando o subgrupo ainda não está neste desconto (fora a linha em edição).</summary>
    Public Function SubGrupoExisteNoDesconto() As Boolean
        Return ConsultaMysqlParametros("select id from gw_caddesconto_subgrupo where excluido=0 and id_referencia=@p0 and subgrupo=@p1 and id<>@p2", idReferencia, Trim(RemoveAcentos(UCase(SubGrupo))), Val(idSubGrupoDesconto)).Rows.Count = 0
    End Function

    Public Function GravarDesconto() As String
        If Not IsNumeric(Id) Then
            ConsultaMysqlParametros("insert into gw_caddesconto (idloja,numero_caixa,tipo_desconto) values (@p0,@p1,'DESCONTO')", IdLojaCadastro, NumeroCaixa)
            Id = ConsultaMysqlParametros("select id from gw_caddesconto where idloja=@p0 and numero_caixa=@p1 order by id desc limit 1", IdLojaCadastro, NumeroCaixa).Rows(0)("id").ToString
        End If
        ConsultaMysqlParametros("update gw_caddesconto set descricao=@p1,todos=@p2,porcentagem=@p3,data_atualizacao=now(),codigo_operador=@p4,nome_operador=@p5 where id=@p0",
                                Id, DescricaoDesconto, IIf(todos, "1", "0"), IIf(todos, Percentual, 0), CodigoUsuarioAbertura, NomeUsuarioAbertura)
        idReferencia = Id
        Return Id
    End Function

    Public Sub GravaSubGrupo()
        If Val(idSubGrupoDesconto) = 0 Then
            SubGrupoDescontoCadastro(Id, SubGrupo, Percentual, DescricaoDesconto)
        Else
            ConsultaMysqlParametros("update gw_caddesconto_subgrupo set subgrupo=@p1,porcentagem=@p2,data_atualizacao=now(),codigo_operador=@p3,nome_operador=@p4 where id=@p0",
                                    idSubGrupoDesconto, Trim(RemoveAcentos(UCase(SubGrupo))), Percentual, CodigoUsuarioAbertura, NomeUsuarioAbertura)
        End If
    End Sub

    Public Sub DescontoVoltarExcluido()
        ' Volta só os subgrupos excluídos junto com o desconto (mesma data de exclusão ou depois).
        ConsultaMysqlParametros("update gw_caddesconto_subgrupo s join gw_caddesconto d on d.id=s.id_referencia set s.excluido=0 where d.id=@p0 and s.data_atualizacao>=d.data_atualizacao", Id)
        ConsultaMysqlParametros("update gw_caddesconto set excluido=0,data_atualizacao=now(),codigo_operador=@p1,nome_operador=@p2 where id=@p0", Id, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub
End Class
