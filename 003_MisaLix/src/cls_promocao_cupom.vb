' Manages one store's coupon promotion, saved in gw_promocao_cupom, with optional percentages per
' group and subgroup in gw_promocao_cupom_grupo. The fields carry state between calls:
' CarregaDadosPromocao fills them from the store's active row, the properties change them, and
' GravaPromocao writes them back. GravaPromocao creates the promotion first, using
' GeraNumeroPromocao, when NumeroPromocao is zero or less. Deletes are logical, setting excluido=1
' and stamping the operator and time. GeraRelatorio builds a report query over gw_promocao_gerado
' for one or more stores, using the labels that CarregaRelatoriosDisponiveis lists. Errors are
' rethrown as a plain Exception that keeps only the original message.
Imports System.Data.OleDb

Public Class cls_promocao_cupom
    ''' <summary>
    ''' Zero or less means the promotion does not exist yet. Otherwise it is the key that the
    ''' updates and deletes of the promotion match on.
    ''' </summary>
    Private _numeroPromocao As Double
    Private _ativo As Boolean
    Private _taxaCupom As Double
    Private _porGrupo As Boolean
    Private _descricao1 As String
    Private _descricao2 As String
    Private _descricao3 As String
    Private _diasVencimento As Double
    ''' <summary>
    ''' Store id that filters most reads and writes here. The main promotion update, the group
    ''' update by id and the number cleanup use other keys.
    ''' </summary>
    Private _idLojaCadastro As Double
    Private _grupo As String
    Private _subGrupo As String
    ''' <summary>
    ''' Percentage for the Grupo/SubGrupo pair. GravaPromocao saves the pair only when this value is
    ''' above zero.
    ''' </summary>
    Private _taxaGrupo As Double

    Public Property taxaGrupo() As Double
        Get
            Return _taxaGrupo
        End Get
        Set(valor As Double)
            _taxaGrupo = valor
        End Set
    End Property
    Public Property SubGrupo() As String
        Get
            Return _subGrupo
        End Get
        Set(valor As String)
            _subGrupo = valor
        End Set
    End Property
    Public Property Grupo() As String
        Get
            Return _grupo
        End Get
        Set(valor As String)
            _grupo = valor
        End Set
    End Property
    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(valor As Double)
            _idLojaCadastro = valor
        End Set
    End Property
    Public Property DiasVencimento() As Double
        Get
            Return _diasVencimento
        End Get
        Set(valor As Double)
            _diasVencimento = valor
        End Set
    End Property
    Public Property Descricao3() As String
        Get
            Return _descricao3
        End Get
        Set(valor As String)
            _descricao3 = valor
        End Set
    End Property
    Public Property Descricao2() As String
        Get
            Return _descricao2
        End Get
        Set(valor As String)
            _descricao2 = valor
        End Set
    End Property
    Public Property Descricao1() As String
        Get
            Return _descricao1
        End Get
        Set(valor As String)
            _descricao1 = valor
        End Set
    End Property
    Public Property PorGrupo() As Boolean
        Get
            Return _porGrupo
        End Get
        Set(valor As Boolean)
            _porGrupo = valor
        End Set
    End Property
    Public Property TaxaCupom() As Double
        Get
            Return _taxaCupom
        End Get
        Set(valor As Double)
            _taxaCupom = valor
        End Set
    End Property
    Public Property Ativo() As Boolean
        Get
            Return _ativo
        End Get
        Set(valor As Boolean)
            _ativo = valor
        End Set
    End Property
    Public Property NumeroPromocao() As Double
        Get
            Return _numeroPromocao
        End Get
        Set(valor As Double)
            _numeroPromocao = valor
        End Set
    End Property


    Public Sub GravaPromocao()
        Try
            Dim dt As New DataTable
            Dim idGrupoSubGrupo As Double

            ' For a new promotion, a number is drawn and a bare row is inserted first, so the
            ' update below has a row to match.
            If _numeroPromocao <= 0 Then
                _numeroPromocao = GeraNumeroPromocao()
                RealizaConecaoMysqlDataTable("insert into gw_promocao_cupom (idloja,fantasia,razao,numero_caixa,codigo_operador,numero_promocao) values ('" & _idLojaCadastro & "','" & TextoSql(NomeFantasia) & "','" & TextoSql(RazaoSocial) & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & _numeroPromocao & "')")
            End If

            ' ativo and por_grupo are joined in as VB Booleans, so they reach the SQL as
            ' True/False without quotes, while the other values are quoted.
            RealizaConecaoMysqlDataTable("update gw_promocao_cupom set codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',numero_caixa='" & NumeroCaixa & "',ativo=" & _ativo & ",porcentagem='" & FormataMoedaMysql(_taxaCupom) & "',por_grupo=" & _porGrupo & ",descricao1='" & TextoSql(_descricao1) & "',descricao2='" & TextoSql(_descricao2) & "',descricao3='" & TextoSql(_descricao3) & "',dias='" & _diasVencimento & "' where numero_promocao='" & _numeroPromocao & "'")

            ' The group step runs only with PorGrupo set and with Grupo, SubGrupo and a positive
            ' taxaGrupo all given; otherwise only the main row is saved.
            If _porGrupo = True Then
                idGrupoSubGrupo = 0

                If Not _grupo = "" And Not _subGrupo = "" And _taxaGrupo > 0 Then
                    dt = RealizaConecaoMysqlDataTable("select id from gw_promocao_cupom_grupo where excluido=0 and idloja='" & _idLojaCadastro & "' and grupo='" & TextoSql(_grupo) & "' and subgrupo='" & TextoSql(_subGrupo) & "' and numero_promocao='" & _numeroPromocao & "'")

                    ' Reuses the active row for this store, promotion, group and subgroup. If
                    ' there is none, one is inserted and its id is read back with the same query,
                    ' and the save fails if it is still not found.
                    If dt.Rows.Count > 0 Then
                        idGrupoSubGrupo = dt.Rows(0).Item("id")
                    Else
                        RealizaConecaoMysqlDataTable("insert into gw_promocao_cupom_grupo (idloja,numero_promocao,grupo,subgrupo) values ('" & _idLojaCadastro & "','" & _numeroPromocao & "','" & TextoSql(_grupo) & "','" & TextoSql(_subGrupo) & "')")
                        dt = RealizaConecaoMysqlDataTable("select id from gw_promocao_cupom_grupo where excluido=0 and idloja='" & _idLojaCadastro & "' and grupo='" & TextoSql(_grupo) & "' and subgrupo='" & TextoSql(_subGrupo) & "' and numero_promocao='" & _numeroPromocao & "'")

                        If dt.Rows.Count > 0 Then
                            idGrupoSubGrupo = dt.Rows(0).Item("id")
                        Else
                            Throw New Exception("Erro ao gravar o grupo e subgrupo!")
                        End If
                    End If

                    ' Writing onto the found or new row means that saving the same pair again
                    ' changes its percentage instead of adding a second row.
                    RealizaConecaoMysqlDataTable("update gw_promocao_cupom_grupo set fantasia='" & TextoSql(NomeFantasia) & "',razao='" & TextoSql(RazaoSocial) & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',numero_caixa='" & NumeroCaixa & "',porcentagem='" & FormataMoedaMysql(_taxaGrupo) & "' where id='" & idGrupoSubGrupo & "'")
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Removes only the pair named by Grupo and SubGrupo from the current promotion; other pairs
    ''' and the promotion stay active.
    ''' </summary>
    Public Sub ExcluiGrupoPromocao()
        Try
            RealizaConecaoMysqlDataTable("update gw_promocao_cupom_grupo set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_promocao='" & _numeroPromocao & "' and grupo='" & TextoSql(_grupo) & "' and subgrupo='" & TextoSql(_subGrupo) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub ExcluiPromocao()
        Try
            ' The group rows are marked first and then the promotion row, both matched by store
            ' and promotion number.
            RealizaConecaoMysqlDataTable("update gw_promocao_cupom_grupo set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_promocao='" & _numeroPromocao & "'")

            RealizaConecaoMysqlDataTable("update gw_promocao_cupom set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_promocao='" & _numeroPromocao & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' idLojaSelecionada is a '|'-separated list of store ids; for example, '1|4' yields two store
    ''' conditions joined by or. Pending reports ignore the dates, and the other reports filter the
    ''' chosen date column with &gt;= dataInicial and &lt;= dataFinal.
    ''' </summary>
    Public Function GeraRelatorio(opcaoDataBase As String, dataInicial As DateTime, dataFinal As DateTime, idLojaSelecionada As String, relatorioSelecionado As String) As DataTable
        Try
            Dim comando As String = ""
            Dim condicoesLoja As String = ""
            Dim groupBy As String = ""
            Dim idLoja() As String
            Dim situacao As String = " and excluido=0 "
            Dim statusPromocao As String = "and baixa=0 "
            Dim tipoDataSelecionada As String = "emissao_data_base"

            idLoja = Split(idLojaSelecionada, "|")
            ' Splitting an empty string gives one empty element, so the empty-text test is what
            ' rejects an empty selection.
            If idLoja.Length <= 0 OrElse idLojaSelecionada = "" Then
                Throw New Exception("Nenhum empresa selecionada!")
            End If

            comando = "select numero_cupom,numero_promocao,emissao_numero_pedido,emissao_numero_fechamento,emissao_modulo,emissao_periodo,emissao_datahora,emissao_nome_operador,fantasia,baixa_datahora,baixa_nome_operador,excluido_datahora,excluido_nome_operador,excluido_motivo,valor_venda,valor_desconto,(porcentagem / 100) as porcentagem from gw_promocao_gerado where "
            groupBy = " order by numero_cupom asc"

            ' 'Baixa-dos' labels require baixa=1 and may date by baixa_data_base. 'Excluídos'
            ' labels require excluido=1 but keep baixa=0, and may date by excluido_data_base. Any
            ' other label keeps baixa=0, excluido=0 and emissao_data_base.
            Select Case relatorioSelecionado
                Case "Cupons Pendentes", "Cupons Pendentes por Empresa"

                Case "Cupons Baixa-dos", "Cupons Baixa-dos por Empresas"
                    statusPromocao = " and baixa=1 "
                    If opcaoDataBase = "Data Emissão" Then
                        tipoDataSelecionada = "emissao_data_base"
                    ElseIf opcaoDataBase = "Data Baixa" Then
                        tipoDataSelecionada = "baixa_data_base"
                    End If
                Case "Cupons Excluídos", "Cupons Excluídos por Empresas"
                    situacao = " and excluido=1 "
                    If opcaoDataBase = "Data Emissão" Then
                        tipoDataSelecionada = "emissao_data_base"
                    ElseIf opcaoDataBase = "Data Exclusão" Then
                        tipoDataSelecionada = "excluido_data_base"
                    End If
            End Select

            ' Each store adds its own full condition, and the second one onward is wrapped in
            ' parentheses after or. For '1|4' pending this gives: idloja='1' and baixa=0 and
            ' excluido=0 or (idloja='4' and baixa=0 and excluido=0). Because and binds tighter
            ' than or, the first clause groups correctly without parentheses.
            For i = 0 To idLoja.Length - 1
                If relatorioSelecionado = "Cupons Pendentes" Or relatorioSelecionado = "Cupons Pendentes por Empresa" Then
                    If condicoesLoja = "" Then
                        condicoesLoja = " idloja='" & TextoSql(idLoja(i)) & "' and baixa=0 and excluido=0"
                    Else
                        condicoesLoja = condicoesLoja & " or (idloja='" & TextoSql(idLoja(i)) & "' and baixa=0 and excluido=0)"
                    End If
                Else
                    If condicoesLoja = "" Then
                        condicoesLoja = " idloja='" & TextoSql(idLoja(i)) & "' and " & tipoDataSelecionada & ">='" & FormataDataMysql(dataInicial) & "' and " & tipoDataSelecionada & "<='" & FormataDataMysql(dataFinal) & "'" & statusPromocao & situacao
                    Else
                        condicoesLoja = condicoesLoja & " or (idloja='" & TextoSql(idLoja(i)) & "' and " & tipoDataSelecionada & ">='" & FormataDataMysql(dataInicial) & "' and " & tipoDataSelecionada & "<='" & FormataDataMysql(dataFinal) & "'" & statusPromocao & situacao & ")"
                    End If
                End If
            Next

            ' groupBy holds only an order by clause, so rows come back sorted by numero_cupom with
            ' no grouping.
            Return RealizaConecaoMysqlDataTable(comando & condicoesLoja & groupBy)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Each of the three labels matches a Case in GeraRelatorio. The 'por Empresa' variants are
    ''' also accepted there, but this list does not offer them.
    ''' </summary>
    Public Function CarregaRelatoriosDisponiveis() As DataTable
        Try
            Dim dt As New DataTable
            Dim dt2 As New DataTable

            dt.Columns.Add("Descrição", GetType(String))

            dt.Rows.Add("Cupons Pendentes")
            dt.Rows.Add("Cupons Baixa-dos")
            dt.Rows.Add("Cupons Excluídos")

            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a row for this store and NumeroCaixa, then reads back the highest id for that pair
    ''' and returns it as the promotion number. For example, if that id is 57, rows with the same
    ''' numero_caixa and an id below 57 are deleted, and 57 is returned.
    ''' </summary>
    Public Function GeraNumeroPromocao() As Double
        Try
            Dim dt As New DataTable

            RealizaConecaoMysqlDataTable("insert into gw_promocao_cupom_numero (idloja,numero_caixa) values ('" & _idLojaCadastro & "','" & NumeroCaixa & "')")

            dt = RealizaConecaoMysqlDataTable("select id from gw_promocao_cupom_numero where idloja='" & _idLojaCadastro & "' and numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1")

            If dt.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("delete from gw_promocao_cupom_numero where id<'" & dt.Rows(0).Item("id") & "' and numero_caixa='" & NumeroCaixa & "'")

                Return dt.Rows(0).Item("id")
            Else
                Throw New Exception("Erro ao obter o numero da promoção!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function CarregaDadosPromocaoGrupoSubGrupo() As DataTable
        Try
            ' Returns every active group row of the store, not only the rows of the current
            ' NumeroPromocao.
            Return RealizaConecaoMysqlDataTable("select * from gw_promocao_cupom_grupo where excluido=0 and idloja='" & _idLojaCadastro & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function CarregaDadosPromocao() As Boolean
        Try
            Dim dt As New DataTable

            ' Only the first active row of the store is used. True means the fields now hold its
            ' values, while Grupo, SubGrupo and taxaGrupo stay as they were. False leaves every
            ' field unchanged.
            dt = RealizaConecaoMysqlDataTable("select * from gw_promocao_cupom where excluido=0 and idloja='" & _idLojaCadastro & "'")

            If dt.Rows.Count > 0 Then
                _ativo = dt.Rows(0).Item("ativo")
                _numeroPromocao = dt.Rows(0).Item("numero_promocao")
                _taxaCupom = FormataMoedaBrasil2CasasDecimais(dt.Rows(0).Item("porcentagem"))
                _diasVencimento = dt.Rows(0).Item("dias")
                _descricao1 = dt.Rows(0).Item("descricao1")
                _descricao2 = dt.Rows(0).Item("descricao2")
                _descricao3 = dt.Rows(0).Item("descricao3")
                _porGrupo = dt.Rows(0).Item("por_grupo")

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same escaping as in the sector commission class: backslashes and single quotes are doubled,
    ''' and Nothing becomes an empty string.
    ''' </summary>
    Private Function TextoSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
