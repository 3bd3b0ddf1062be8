' Saves and soft-deletes customer records, and saves discount records, in MySQL by building SQL
' text and running it through RealizaConecaoMysqlDataTable. Both save functions follow the same
' two-step pattern. With no id given, they insert a bare row tagged with the current store,
' register and operator, read that row's id back, and then fill every column with one UPDATE keyed
' on that id. Text values pass through EscapaSql before they are concatenated into the SQL.
' Failures are logged through GravaErroGeral, and callers see them only as an empty return value
' or not at all.
Imports MisaLix.MdErroGeral
Imports System
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports GwDllEstoque
Imports System.Net.Mail
Imports System.Drawing
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Drawing.Imaging
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports MySql.Data.MySqlClient

Partial Module MdlFuncoesGerais

    ''' <summary>
    ''' Escapes a value for embedding between single quotes in SQL text. Nothing is replaced by an
    ''' empty string first, so MySqlHelper.EscapeString always receives a string.
    ''' </summary>
    Private Function EscapaSql(ByVal vTexto As String) As String
        Return MySqlHelper.EscapeString(If(vTexto, ""))
    End Function

#Region "CLIENTES"

    ''' <summary>
    ''' Creates or updates a customer and returns its id as text, or "" on failure; an empty
    ''' vCodigoCliente selects the create path. Every field is written on both paths, so callers
    ''' must pass the full current record, not only the fields that changed.
    ''' </summary>
    Public Function ClienteCadastro(vCodigoCliente As String, vTitulo As String, vNome As String, vSobrenome As String, vCep As String, vEndereco As String, vNumero As String,
                                    vComplemento As String, vReferencia As String, vBairro As String, vCidade As String, vEstado As String, vUf As String,
                                    vdddfixo As String, vTelefone As String, vEmail As String, vObservacao As String, vDataAniversario As String,
                                    vCpf As String, vDesativado As Integer, vTipoCliente As String, vInscricaoEstadual As String, vInscricaoMunicipal As String,
                                    vInsEstSubTrib As String, vSite As String, vPlano1 As String, vPlano2 As String, vPlano3 As String, vPlano4 As String,
                                    vAlterarEndereco As Boolean, vCepEntrega As String, vEnderecoEntrega As String, vNumeroEntrega As String,
                                    vComplementoEntrega As String, vReferenciaEntrega As String, vBairroEntrega As String, vCidadeEntrega As String,
                                    vEstadoEntrega As String, vUfEntrega As String,
                                    vAceitarNegativo As Boolean, vValorMaximo As String, vIdEmpresaConvenio As String, vRazaoSocialConvenio As String,
                                    vCategoria As String, vRegiao As String, vIndicadorIE As String,
                                    vReceitaDataAbertura As String, vReceitaCodigoAtividade As String, vReceitaCodigoAtividadeSec As String,
                                    vReceitaCodigoNaturezaJuridica As String, vReceitaEfr As String, vReceitaSituacao As String, vReceitaDataCadastral As String,
                                    vReceitaMotivoCadastral As String, vReceitaSituacaoEspecial As String, vReceitaDataSituacaoEspecial As String, vNumeroMatricula As String) As String
        Try
            Dim Tabela As New DataTable

            ' The insert sets only store, register, creation time and operator; all other columns
            ' keep their defaults until the UPDATE below fills them.
            If vCodigoCliente = "" Then
                RealizaConecaoMysqlDataTable("INSERT INTO gw_clientes (idLoja, numero_caixa, data_cadastro, nome_operador, codigo_operador) VALUES ('" & Idloja & "', '" & NumeroCaixa & "', '" & ObterDataHoraPadraoMysql() & "', '" & EscapaSql(NomeUsuarioAbertura) & "', '" & CodigoUsuarioAbertura & "')")

                ' Takes the highest id among non-deleted rows for this store and register as the
                ' row just inserted. If no row matches, the user sees an error box and the
                ' function returns "" without running the UPDATE.
                Tabela = RealizaConecaoMysqlDataTable("SELECT id FROM gw_clientes WHERE excluido = 0 AND idloja = '" & Idloja & "' and numero_caixa = '" & NumeroCaixa & "' ORDER BY id desc limit 0,1")
                If Tabela.Rows.Count > 0 Then
                    ' Item returns an Object, which is converted to String by the assignment.
                    vCodigoCliente = Tabela.Rows(0).Item("id")
                Else
                    MsgBox("Não foi possível encontrar o id do cliente na função de gravação do cliente !", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If
            End If

            ' Most free-text fields are upper-cased, run through RemoveAcentos and trimmed before
            ' escaping. The observation field only has apostrophes removed and is trimmed, and
            ' codes such as cep, cpf and phone are stored as given. Booleans become 1 or 0 through
            ' IIf. An empty vValorMaximo stores 0; otherwise the value goes through CDbl and
            ' FormataMoedaMysql. A non-numeric value makes CDbl throw, so the Catch returns ""
            ' even when the insert above already created a row. data_aniversario is reformatted,
            ' while the receita date fields are stored as received.
            RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET titulo = '" & EscapaSql(vTitulo) & "', nome = '" & EscapaSql(Trim(RemoveAcentos(UCase(vNome)))) & "', sobrenome = '" & EscapaSql(Trim(RemoveAcentos(UCase(vSobrenome)))) & "', cep = '" & EscapaSql(vCep) & "', endereco = '" & EscapaSql(Trim(RemoveAcentos(UCase(vEndereco)))) & "', numero = '" & EscapaSql(Trim(RemoveAcentos(UCase(vNumero)))) & "', complemento = '" & EscapaSql(Trim(RemoveAcentos(UCase(vComplemento)))) & "', referencia = '" & EscapaSql(Trim(RemoveAcentos(UCase(vReferencia)))) & "', bairro = '" & EscapaSql(Trim(RemoveAcentos(UCase(vBairro)))) & "', cidade = '" & EscapaSql(Trim(RemoveAcentos(UCase(vCidade)))) & "', estado = '" & EscapaSql(Trim(RemoveAcentos(UCase(vEstado)))) & "', uf = '" & EscapaSql(Trim(RemoveAcentos(UCase(vUf)))) & "', dddfixo = '" & EscapaSql(vdddfixo) & "', telefone = '" & EscapaSql(vTelefone) & "', email = '" & EscapaSql(Trim(RemoveAcentos(UCase(vEmail)))) & "', observacao = '" & EscapaSql(Trim(Replace(vObservacao, "'", ""))) & "', data_aniversario = '" & FormataDataHoraMysql(vDataAniversario) & "', data_alteracao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "', cpf = '" & EscapaSql(vCpf) & "', tipo_cliente = '" & EscapaSql(vTipoCliente) & "', inscricao_estadual = '" & EscapaSql(vInscricaoEstadual) & "', inscricao_municipal = '" & EscapaSql(vInscricaoMunicipal) & "', ins_est_sub_trib = '" & EscapaSql(vInsEstSubTrib) & "', site = '" & EscapaSql(Trim(RemoveAcentos(UCase(vSite)))) & "', plano1 = '" & EscapaSql(Trim(RemoveAcentos(UCase(vPlano1)))) & "', plano2 = '" & EscapaSql(Trim(RemoveAcentos(UCase(vPlano2)))) & "', plano3 = '" & EscapaSql(Trim(RemoveAcentos(UCase(vPlano3)))) & "', plano4 = '" & EscapaSql(Trim(RemoveAcentos(UCase(vPlano4)))) & "', alterar_endereco = '" & IIf(vAlterarEndereco = True, 1, 0) & "', cepentrega = '" & EscapaSql(vCepEntrega) & "', enderecoentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(vEnderecoEntrega)))) & "', numeroentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(vNumeroEntrega)))) & "', complementoentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(vComplementoEntrega)))) & "', referenciaentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(vReferenciaEntrega)))) & "', bairroentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(vBairroEntrega)))) & "', cidadeentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(vCidadeEntrega)))) & "', estadoentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(vEstadoEntrega)))) & "', ufentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(vUfEntrega)))) & "', aceitar_negativo = '" & IIf(vAceitarNegativo = True, 1, 0) & "', valor_maximo = '" & If(vValorMaximo = "", 0, FormataMoedaMysql(CDbl(vValorMaximo))) & "', categoria = '" & EscapaSql(vCategoria) & "', receita_data_abertura= '" & EscapaSql(vReceitaDataAbertura) & "', receita_codigo_atividade= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaCodigoAtividade)))) & "', receita_codigo_atividade_sec= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaCodigoAtividadeSec)))) & "', receita_codigo_natureza_juridica= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaCodigoNaturezaJuridica)))) & "', receita_efr= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaEfr)))) & "', receita_situacao= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaSituacao)))) & "', receita_data_cadastral= '" & EscapaSql(vReceitaDataCadastral) & "', receita_motivo_cadastral= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaMotivoCadastral)))) & "', receita_situacao_especial= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaSituacaoEspecial)))) & "', receita_data_situacao_especial= '" & EscapaSql(vReceitaDataSituacaoEspecial) & "', regiao = '" & EscapaSql(vRegiao) & "', numero_matricula = '" & EscapaSql(vNumeroMatricula) & "', indicador_ie = '" & EscapaSql(vIndicadorIE) & "' where id = '" & EscapaSql(vCodigoCliente) & "'")
            ' Returns the caller's id on update, or the id read back on create.
            Return vCodigoCliente
        Catch ex As Exception
            ' Only Err.Number and Err.Description are logged; the caller gets "".
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes a customer by setting excluido to 1 and stamping the time and operator. It then
    ''' does the same to the linked contacts, which are matched by codigo_setor equal to the
    ''' customer id and descricao_setor equal to Setor within this store. The Double id is
    ''' concatenated directly into the SQL text.
    ''' </summary>
    Public Sub ClienteExcluir(ByVal vCodigoCliente As Double, Setor As String)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET excluido = 1, data_alteracao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' where id = '" & vCodigoCliente & "'")
            ' Only contacts that are still active are marked; the store filter keeps other stores'
            ' contacts with the same code untouched.
            RealizaConecaoMysqlDataTable("update gw_contatos_gerais set excluido = 1 where codigo_setor = '" & vCodigoCliente & "' and descricao_setor = '" & EscapaSql(Setor) & "' and idLoja = '" & Idloja & "' and excluido=0")
        Catch ex As Exception
            ' Errors are logged and swallowed, so callers cannot tell whether either UPDATE ran.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses ClienteExcluir. It restores the customer and every deleted contact for this
    ''' customer, sector and store, whether or not that contact was deleted by ClienteExcluir.
    ''' </summary>
    Public Sub ClienteVoltarExcluido(ByVal vCodigoCliente As Double, Setor As String)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET excluido = 0, data_alteracao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' where id = '" & vCodigoCliente & "'")
            RealizaConecaoMysqlDataTable("update gw_contatos_gerais set excluido = 0 where codigo_setor = '" & vCodigoCliente & "' and descricao_setor = '" & EscapaSql(Setor) & "' and idLoja = '" & Idloja & "' and excluido=1")
        Catch ex As Exception
            ' Errors are logged and swallowed, as in ClienteExcluir.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "Desconto"
    ''' <summary>
    ''' Creates or updates a discount record with the same insert-then-update pattern as
    ''' ClienteCadastro. It returns the id as text, or "" when the id cannot be found or an error
    ''' occurs.
    ''' </summary>
    Public Function DescontoCadastro(vCodigoDesconto As String, vDescricao As String, vTodos As Boolean,
                                     vPorcentagem As Double) As String
        Try
            Dim Tabela As New DataTable

            ' An empty vCodigoDesconto means a new discount; the placeholder row gets store,
            ' register, time and operator only.
            If vCodigoDesconto = "" Then
                RealizaConecaoMysqlDataTable("INSERT INTO gw_caddesconto (idLoja, numero_caixa, data_atualizacao, nome_operador, codigo_operador) VALUES ('" & Idloja & "', '" & NumeroCaixa & "', '" & ObterDataHoraPadraoMysql() & "', '" & EscapaSql(NomeUsuarioAbertura) & "', '" & CodigoUsuarioAbertura & "')")

                ' Reads back the highest non-deleted id for this store and register as the new
                ' row's id.
                Tabela = RealizaConecaoMysqlDataTable("SELECT id FROM gw_caddesconto WHERE excluido = 0 AND idloja = '" & Idloja & "' and numero_caixa = '" & NumeroCaixa & "' ORDER BY id desc limit 0,1")
                If Tabela.Rows.Count > 0 Then
                    vCodigoDesconto = Tabela.Rows(0).Item("id")
                Else
                    MsgBox("Não foi possível encontrar o id do desconto na função de gravação do desconto !", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If
            End If

            ' The description is upper-cased, run through RemoveAcentos and trimmed. vTodos is
            ' stored as 1 or 0, and the percentage goes through FormataMoedaMysql.
            ' data_atualizacao and the operator are refreshed on every save, not only on creation.
            RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto SET descricao = '" & EscapaSql(Trim(RemoveAcentos(UCase(vDescricao)))) & "', todos = '" & IIf(vTodos = True, 1, 0) & "', porcentagem = '" & FormataMoedaMysql(vPorcentagem) & "', data_atualizacao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' where id = '" & EscapaSql(vCodigoDesconto) & "'")
            Return vCodigoDesconto
        Catch ex As Exception
            ' Logs the error and returns "", so a blank result means the save did not complete.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return ""
        End Try
    End Function
#End Region

End Module
