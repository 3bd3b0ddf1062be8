' Reads and soft-deletes the records tied to one product of one store: price table links, supplier
' references, combo subgroups, assembly subgroups, and the product search list. Each method builds
' a MySQL statement by joining values escaped through EscaparSql, then passes it to
' RealizaConecaoMysqlDataTable, which serves both the queries and the updates. The store, product
' and other keys come from class fields such as _idLojaCadastro and _codigoProduto, so callers
' must set those fields first. Deletions only set excluido=1 and stamp the operator, and every
' read filters on excluido=0, so a deleted row drops out of the lists. Loaders copy the query
' result into a new DataTable whose column headers are display texts for a grid.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Partial Public Class cls_produto_venda

    ''' <summary>
    ''' Turns Nothing into an empty string, then escapes quotes and backslashes so the value can sit
    ''' inside a single-quoted SQL literal; for example O'Brien becomes O\'Brien. It does not add
    ''' the surrounding quotes, so each caller writes them itself.
    ''' </summary>
    Private Shared Function EscaparSql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    Public Function ExcluirTabelaPreco() As Boolean
        Try

            ' Matches on store, product and price table name together, so all three fields must be
            ' set. Every live row that matches is marked, and datahora is left as it was.
            RealizaConecaoMysqlDataTable("update gw_produto_tabela_vinculada set excluido=1,codigo_operador='" & EscaparSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscaparSql(NomeUsuarioAbertura) & "' where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and codigo_produto='" & EscaparSql(_codigoProduto) & "' and nome_tabela='" & EscaparSql(_tabelaPreco) & "'")

            ' True comes back whether or not any row matched; only an exception from the statement
            ' signals failure, and it is rethrown with the original as inner exception.
            Return True
        Catch ex As Exception

            Throw New System.Exception("Erro na gravação", ex)

        End Try

    End Function
    Public Function CarregaListaTabelaPreco() As DataTable

        Try
            Dim tabela_aux As New DataTable
            Dim tabela_grid As New DataTable


            ' Column types drive conversion: each value copied in later is converted to Double or
            ' String when the row is added, so a value that cannot convert raises an error that
            ' the Catch below wraps.
            tabela_grid.Columns.Add("id", GetType(System.Double))
            tabela_grid.Columns.Add("Tabela", GetType(System.String))
            tabela_grid.Columns.Add("Operador", GetType(System.String))
            tabela_grid.Columns.Add("Data", GetType(System.String))


            ' Lists every live price table link of the current product in the current store, in
            ' the order the server returns them.
            tabela_aux = RealizaConecaoMysqlDataTable("select id,nome_tabela,nome_operador,datahora from gw_produto_tabela_vinculada where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and codigo_produto='" & EscaparSql(_codigoProduto) & "'")
            If tabela_aux.Rows.Count > 0 Then
                For a As Integer = 0 To tabela_aux.Rows.Count - 1
                    tabela_grid.Rows.Add(tabela_aux.Rows(a).Item("id"), tabela_aux.Rows(a).Item("nome_tabela"), tabela_aux.Rows(a).Item("nome_operador"), tabela_aux.Rows(a).Item("datahora"))
                Next
            End If
            Return tabela_grid
        Catch ex As Exception

            Throw New System.Exception("Erro na gravação", ex)
        End Try

    End Function

    Public Function ExcluirReferenciaFornecedor() As Boolean
        Try

            ' A supplier reference is identified by supplier cnpj plus reference code plus
            ' product, so _cnpjFornecedorReferencia and _codigoReferenciaFornecedor must hold the
            ' selected row's values; datahora takes the value of ObterDataHoraPadraoMysql.
            RealizaConecaoMysqlDataTable("update gw_produto_referencia set excluido=1,codigo_operador='" & EscaparSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscaparSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and cnpj='" & EscaparSql(_cnpjFornecedorReferencia) & "' and codigo='" & EscaparSql(_codigoReferenciaFornecedor) & "' and codigo_produto='" & EscaparSql(_codigoProduto) & "'")


            Return True
        Catch ex As Exception

            Throw New System.Exception("Erro na gravação", ex)

        End Try

    End Function
    Public Function CarregaListaReferenciaFornecedor() As DataTable

        Try
            Dim tabela_aux As New DataTable
            Dim tabela_grid As New DataTable


            tabela_grid.Columns.Add("id", GetType(System.Double))
            tabela_grid.Columns.Add("Razão Social", GetType(System.String))
            tabela_grid.Columns.Add("Cnpj", GetType(System.String))
            tabela_grid.Columns.Add("Código Referência", GetType(System.String))
            tabela_grid.Columns.Add("Fator", GetType(System.Double))
            tabela_grid.Columns.Add("Operador", GetType(System.String))
            tabela_grid.Columns.Add("Data", GetType(System.String))


            ' With select *, the table must still have id, razao_social, cnpj, codigo, fator,
            ' nome_operador and datahora, or the copy below fails on the missing column.
            tabela_aux = RealizaConecaoMysqlDataTable("select * from gw_produto_referencia where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and codigo_produto='" & EscaparSql(_codigoProduto) & "'")
            If tabela_aux.Rows.Count > 0 Then
                For a As Integer = 0 To tabela_aux.Rows.Count - 1
                    ' fator goes into a Double column, so a value that cannot convert to a number
                    ' stops the whole load.
                    tabela_grid.Rows.Add(tabela_aux.Rows(a).Item("id"), tabela_aux.Rows(a).Item("razao_social"), tabela_aux.Rows(a).Item("cnpj"), tabela_aux.Rows(a).Item("codigo"), tabela_aux.Rows(a).Item("fator"), tabela_aux.Rows(a).Item("nome_operador"), tabela_aux.Rows(a).Item("datahora"))
                Next
            End If
            Return tabela_grid
        Catch ex As Exception

            Throw New System.Exception("Erro na gravação", ex)
        End Try

    End Function
    Public Function ExcluirCombo(ByVal SubGrupoPrincipal As Boolean) As Boolean
        Try
            ' With SubGrupoPrincipal True, the whole main subgroup goes: its gw_combo rows and
            ' every optional row under it, whatever sub_opcional holds. With False, only optional
            ' rows matching both _comboSubGrupoPrincipal and _comboSubGrupoOpcional are marked.
            If SubGrupoPrincipal = True Then
                ' In gw_combo the product is matched through codigo_master, while
                ' gw_combo_opcional matches it through codigo.
                RealizaConecaoMysqlDataTable("update gw_combo set excluido=1,codigo_operador='" & EscaparSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscaparSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and codigo_master='" & EscaparSql(_codigoProduto) & "' and subgrupo='" & EscaparSql(_comboSubGrupoPrincipal) & "'")
                ' Runs after the main subgroup update; if that first statement throws, this one
                ' never runs.
                RealizaConecaoMysqlDataTable("update gw_combo_opcional set excluido=1,codigo_operador='" & EscaparSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscaparSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and codigo='" & EscaparSql(_codigoProduto) & "' and sub_master='" & EscaparSql(_comboSubGrupoPrincipal) & "'")
            Else
                RealizaConecaoMysqlDataTable("update gw_combo_opcional set excluido=1,codigo_operador='" & EscaparSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscaparSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and codigo='" & EscaparSql(_codigoProduto) & "' and sub_master='" & EscaparSql(_comboSubGrupoPrincipal) & "' and sub_opcional='" & EscaparSql(_comboSubGrupoOpcional) & "'")
            End If


            Return True
        Catch ex As Exception

            Throw New System.Exception("Erro na gravação", ex)

        End Try

    End Function
    Public Function ExcluirSubGrupoMontagem() As Boolean
        Try
            ' VB string comparison treats Nothing as an empty string, so both an empty and an
            ' unset subgroup return False without touching the database.
            If _MontagemSubGrupo <> "" Then
                ' The subgroup and its extras in gw_produto_adicionais are marked together,
                ' matched by the same store, product and subgroup.
                RealizaConecaoMysqlDataTable("update gw_montagem_produto set excluido=1,codigo_operador='" & EscaparSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscaparSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and codigo_produto='" & EscaparSql(_codigoProduto) & "' and subgrupo='" & EscaparSql(_MontagemSubGrupo) & "'")
                RealizaConecaoMysqlDataTable("update gw_produto_adicionais set excluido=1,codigo_operador='" & EscaparSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscaparSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and codigo_produto='" & EscaparSql(_codigoProduto) & "' and subgrupo='" & EscaparSql(_MontagemSubGrupo) & "'")
                Return True
            Else
                Return False
            End If


        Catch ex As Exception

            Throw New System.Exception("Erro na gravação", ex)

        End Try

    End Function
    Public Function MontagemCarregaGrid() As DataTable
        ' Unlike the other loaders, an error here is logged through GravaErroGeral and not
        ' rethrown; execution then reaches End Function and the method returns Nothing, so callers
        ' must check for it before binding.
        Try

            Dim tabela_aux As New DataTable
            Dim tabela_grid As New DataTable

            tabela_grid.Columns.Add("SubGrupo", GetType(System.String))
            tabela_grid.Columns.Add("Operador", GetType(System.String))
            tabela_grid.Columns.Add("Data", GetType(System.String))

            ' Sorted by subgroup so the grid lists subgroups in ascending order.
            tabela_aux = RealizaConecaoMysqlDataTable("select * from gw_montagem_produto where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and codigo_produto='" & EscaparSql(_codigoProduto) & "' order by subgrupo asc")

            If tabela_aux.Rows.Count > 0 Then
                For a As Integer = 0 To tabela_aux.Rows.Count - 1

                    tabela_grid.Rows.Add(tabela_aux.Rows(a).Item("subgrupo"), tabela_aux.Rows(a).Item("nome_operador"), tabela_aux.Rows(a).Item("datahora"))
                Next
            End If

            Return tabela_grid
        Catch ex As Exception
            'GRAVAR O ERRO NA TABELA CASE HAJA UM
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Function
    Public Function MontagemVerificaSubGrupo(ByVal SubGrupoConsulta As String) As Boolean
        Try
            ' An empty or Nothing subgroup answers False without a query.
            If SubGrupoConsulta <> "" Then

                Dim tabela As New DataTable
                ' True means a live row with this subgroup already exists for the current product
                ' in the current store.
                tabela = RealizaConecaoMysqlDataTable("select id from gw_montagem_produto where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and subgrupo='" & EscaparSql(SubGrupoConsulta) & "' and codigo_produto='" & EscaparSql(_codigoProduto) & "'")
                If tabela.Rows.Count > 0 Then
                    Return True
                End If
                Return False
            Else
                Return False
            End If

        Catch ex As Exception

            Throw New System.Exception("Erro na consulta", ex)
        End Try

    End Function
    ''' <summary>
    ''' Returns the store's live products shaped for the search grid. When CampoProcura is False, or
    ''' campoTabela matches no Case below, every product of the store is returned. Otherwise
    ''' campoTabela, given as one of the grid header texts, picks the database column to filter on.
    ''' </summary>
    Public Function ConsultaProduto(ByVal CampoProcura As Boolean, ByVal campoTabela As String, ByVal CriterioProcura As String) As DataTable

        Try
            Dim CamposTabela As String = ""
            Dim Tabela_Aux As New DataTable
            Dim Tabela_Retorno As New DataTable

            Tabela_Retorno.Columns.Add("Código", GetType(System.Double))
            Tabela_Retorno.Columns.Add("Descrição", GetType(System.String))
            Tabela_Retorno.Columns.Add("Preço Venda", GetType(System.Double))
            Tabela_Retorno.Columns.Add("Und Venda", GetType(System.String))
            Tabela_Retorno.Columns.Add("Grupo", GetType(System.String))
            Tabela_Retorno.Columns.Add("SubGrupo", GetType(System.String))
            Tabela_Retorno.Columns.Add("Setor Impressão", GetType(System.String))
            Tabela_Retorno.Columns.Add("Operador", GetType(System.String))
            Tabela_Retorno.Columns.Add("Data Alteração", GetType(System.String))
            Tabela_Retorno.Columns.Add("Estoque", GetType(System.String))
            Tabela_Retorno.Columns.Add("Produção", GetType(System.String))
            Tabela_Retorno.Columns.Add("Ecommerce", GetType(System.String))


            ' One column list serves every branch, so the row copy below can rely on these names
            ' whichever filter ran.
            CamposTabela = "codigo,descricao,valor_venda,und_venda,grupo,subgrupo,impressao,nome_operador,datahora,loja_virtual,nao_visualizar,producao"


            If CampoProcura = True Then

                Select Case campoTabela
                    ' Text fields use substring matching: Descrição with criterion pizza becomes
                    ' descricao like '%pizza%'. A % or _ typed in the criterion still acts as a
                    ' LIKE wildcard, since escaping leaves them untouched.
                    Case "Descrição"
                        Tabela_Aux = RealizaConecaoMysqlDataTable("select " & CamposTabela & " from gw_produto where excluido=0 and idloja='" & EscaparSql(IdLojaCadastro) & "' and descricao like'%" & EscaparSql(CriterioProcura) & "%' order by codigo asc")
                    ' Código, Cfop Dentro and Ncm require an exact match of the whole value.
                    Case "Código"
                        Tabela_Aux = RealizaConecaoMysqlDataTable("select " & CamposTabela & " from gw_produto where excluido=0 and idloja='" & EscaparSql(IdLojaCadastro) & "' and codigo='" & EscaparSql(CriterioProcura) & "' order by codigo asc")
                    Case "Grupo"
                        Tabela_Aux = RealizaConecaoMysqlDataTable("select " & CamposTabela & " from gw_produto where excluido=0 and idloja='" & EscaparSql(IdLojaCadastro) & "' and grupo like'%" & EscaparSql(CriterioProcura) & "%' order by codigo asc")
                    Case "SubGrupo"
                        Tabela_Aux = RealizaConecaoMysqlDataTable("select " & CamposTabela & " from gw_produto where excluido=0 and idloja='" & EscaparSql(IdLojaCadastro) & "' and subgrupo like'%" & EscaparSql(CriterioProcura) & "%' order by codigo asc")
                    Case "Setor Impressão"
                        Tabela_Aux = RealizaConecaoMysqlDataTable("select " & CamposTabela & " from gw_produto where excluido=0 and idloja='" & EscaparSql(IdLojaCadastro) & "' and impressao like'%" & EscaparSql(CriterioProcura) & "%' order by codigo asc")
                    Case "Operador"
                        Tabela_Aux = RealizaConecaoMysqlDataTable("select " & CamposTabela & " from gw_produto where excluido=0 and idloja='" & EscaparSql(IdLojaCadastro) & "' and nome_operador like'%" & EscaparSql(CriterioProcura) & "%' order by codigo asc")
                    Case "Cfop Dentro"
                        Tabela_Aux = RealizaConecaoMysqlDataTable("select " & CamposTabela & " from gw_produto where excluido=0 and idloja='" & EscaparSql(IdLojaCadastro) & "' and cfop_dentro='" & EscaparSql(CriterioProcura) & "' order by codigo asc")
                    Case "Ncm"
                        Tabela_Aux = RealizaConecaoMysqlDataTable("select " & CamposTabela & " from gw_produto where excluido=0 and idloja='" & EscaparSql(IdLojaCadastro) & "' and codigo_ncm='" & EscaparSql(CriterioProcura) & "' order by codigo asc")
                    Case Else
                        Tabela_Aux = RealizaConecaoMysqlDataTable("select " & CamposTabela & " from gw_produto where excluido=0 and idloja='" & EscaparSql(IdLojaCadastro) & "' order by codigo asc")
                End Select
            Else
                Tabela_Aux = RealizaConecaoMysqlDataTable("select " & CamposTabela & " from gw_produto where excluido=0 and idloja='" & EscaparSql(IdLojaCadastro) & "' order by codigo asc")
            End If
            If Tabela_Aux.Rows.Count > 0 Then
                For a As Integer = 0 To Tabela_Aux.Rows.Count - 1

                    ' Flag columns show SIM when the stored value equals "1" and NÃO otherwise.
                    ' Estoque takes nao_visualizar, Produção takes producao and Ecommerce takes
                    ' loja_virtual, so the order of the arguments here differs from the select
                    ' list.
                    Tabela_Retorno.Rows.Add(Tabela_Aux.Rows(a).Item("codigo"), Tabela_Aux.Rows(a).Item("descricao"), Tabela_Aux.Rows(a).Item("valor_venda"), Tabela_Aux.Rows(a).Item("und_venda"), Tabela_Aux.Rows(a).Item("grupo"), Tabela_Aux.Rows(a).Item("subgrupo"), Tabela_Aux.Rows(a).Item("impressao"), Tabela_Aux.Rows(a).Item("nome_operador"), Tabela_Aux.Rows(a).Item("datahora"), IIf(Tabela_Aux.Rows(a).Item("nao_visualizar") = "1", "SIM", "NÃO"), IIf(Tabela_Aux.Rows(a).Item("producao") = "1", "SIM", "NÃO"), IIf(Tabela_Aux.Rows(a).Item("loja_virtual") = "1", "SIM", "NÃO"))
                Next
            End If
            Return Tabela_Retorno
        Catch ex As Exception

            Throw New System.Exception("Erro na consulta", ex)
        End Try

    End Function
End Class
