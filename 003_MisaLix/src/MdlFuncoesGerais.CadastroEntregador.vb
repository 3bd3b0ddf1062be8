' Keeps courier data for the current store in MySQL: it saves a courier record, adds contact rows,
' soft-deletes couriers, contacts and profiles, and fills a combo with the Brazilian state
' abbreviations. Each query is built by string concatenation, with text values passed through
' TextoSql, and all but the contact delete are limited to the shared Idloja. Queries run through
' RealizaConecaoMysql or RealizaConecaoMysql2, and results are read and closed through the shared
' RsTabela and RsTabela2 readers. The save and delete functions report success as True; on any
' exception they log it with GravaErroGeral and return False.
Imports MisaLix.MdlEstoque
Imports MisaLix.mdllicenca
Imports MisaLix.FrmAberturaSistema
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Imports MisaLix.MDLSINTEGRA
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel
Imports System.Reflection
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Data.PivotGrid
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.XtraCharts
Imports MisaLix.Funcoes
Imports MisaLix.DAO
Imports System.Globalization.CultureInfo
Imports System.Net.Mail
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports NReco.PdfGenerator
Imports System.Net.NetworkInformation
Imports DevExpress.XtraScheduler.ICalendar.Components
Imports DevExpress.XtraScheduler

Partial Module MdlFuncoesGerais

    ''' <summary>
    ''' Nothing becomes an empty string before escaping, so a missing argument is written as ''
    ''' instead of failing; the escaped result is only meant to go inside single quotes in the SQL
    ''' text.
    ''' </summary>
    Private Function TextoSql(ByVal Valor As String) As String
        Return MySqlHelper.EscapeString(If(Valor, ""))
    End Function

    ''' <summary>
    ''' Works as an upsert keyed on codigo plus the current store among non-deleted rows. Name and
    ''' address fields are uppercased and have apostrophes removed before escaping, while the CPF,
    ''' RG, CNH, CEP and estado values are stored as passed.
    ''' </summary>
    Public Function CadastroEntregador(ByVal CodigoEntregador As String, ByVal NomeEntregador As String, ByVal SobreNomeEntregador As String, ByVal CPFEntregador As String,
                                       ByVal RGEntregador As String, ByVal CNHEntregador As String, ByVal CEPEntregador As String, ByVal EnderecoEntregador As String,
                                       ByVal NumeroEntregador As String, ByVal ComplementoEntregador As String, ByVal BairroEntregador As String, ByVal CidadeEntregador As String,
                                       ByVal EstadoEntregador As String, ByVal Observacao As String) As Boolean
        Try
            'Função para cadastrar o entregador.

            Sql = "select * from gw_entregadores where codigo = '" & TextoSql(CodigoEntregador) & "' and idloja ='" & Idloja & "' and excluido=0"
            ' The branch below reads RsTabela.HasRows, so it relies on this call filling the
            ' shared reader with the lookup result.
            RealizaConecaoMysql(Sql)

            ' For example, code "E01" already active in this store takes the update path. If the
            ' only matching row has excluido=1, it does not count, and a new row is inserted.
            If RsTabela.HasRows Then
                ' The update also overwrites datahora and the operator columns with the current
                ' user, so they record the last change, not the creation.
                Sql = "update gw_entregadores set Nome = '" & TextoSql(UCase(Replace(NomeEntregador, "'", ""))) & "', " _
                    & "SobreNome = '" & TextoSql(UCase(Replace(SobreNomeEntregador, "'", ""))) & "', " _
                    & "idloja = " & Idloja & ", " _
                    & "datahora = '" & ObterDataHoraPadraoMysql() & "', " _
                    & "codigo_operador = " & CodigoUsuarioAbertura & ", " _
                    & "nome_operador = '" & TextoSql(UCase(NomeUsuarioAbertura)) & "', " _
                    & "doc_cpf = '" & TextoSql(CPFEntregador) & "', " _
                    & "doc_rg ='" & TextoSql(RGEntregador) & "', " _
                    & "doc_cnh = '" & TextoSql(CNHEntregador) & "', " _
                    & "cep = '" & TextoSql(CEPEntregador) & "', " _
                    & "endereco = '" & TextoSql(UCase(Replace(EnderecoEntregador, "'", ""))) & "', " _
                    & "endereco_numero = '" & TextoSql(UCase(Replace(NumeroEntregador, "'", ""))) & "', " _
                    & "complemento = '" & TextoSql(UCase(Replace(ComplementoEntregador, "'", ""))) & "', " _
                    & "bairro = '" & TextoSql(UCase(Replace(BairroEntregador, "'", ""))) & "', " _
                    & "cidade = '" & TextoSql(UCase(Replace(CidadeEntregador, "'", ""))) & "', " _
                    & "estado = '" & TextoSql(EstadoEntregador) & "', " _
                    & "Observacao = '" & TextoSql(Replace(Observacao, "'", "")) & "' " _
                    & "where codigo = '" & TextoSql(CodigoEntregador) & "' and idloja = " & Idloja & " and excluido=0"

            Else
                ' The column list and the values list must stay in the same order, so a new field
                ' has to be added to both at the same position.
                Sql = "insert into gw_entregadores (codigo, nome, sobrenome, idloja, datahora, codigo_operador, nome_operador, doc_cpf, doc_rg, doc_cnh, " _
                    & "cep, endereco, endereco_numero, complemento," _
                    & "bairro, cidade, estado, observacao) " _
                    & "values('" & TextoSql(UCase(CodigoEntregador)) & "', '" & TextoSql(UCase(Replace(NomeEntregador, "'", ""))) & "', '" & TextoSql(UCase(Replace(SobreNomeEntregador, "'", ""))) & "', " & Idloja & ", '" & ObterDataHoraPadraoMysql() & "', " _
                    & "" & CodigoUsuarioAbertura & ", '" & TextoSql(NomeUsuarioAbertura) & "', '" & TextoSql(CPFEntregador) & "', '" & TextoSql(RGEntregador) & "', '" & TextoSql(CNHEntregador) & "', '" _
                    & "" & TextoSql(CEPEntregador) & "', '" & TextoSql(UCase(Replace(EnderecoEntregador, "'", ""))) & "', '" & TextoSql(UCase(Replace(NumeroEntregador, "'", ""))) & "', '" & TextoSql(UCase(Replace(ComplementoEntregador, "'", ""))) & "', '" _
                    & "" & TextoSql(UCase(Replace(BairroEntregador, "'", ""))) & "', '" & TextoSql(UCase(Replace(CidadeEntregador, "'", ""))) & "', '" & TextoSql(EstadoEntregador) & "', '" _
                    & "" & TextoSql(Replace(Observacao, "'", "")) & "')"
            End If
            ' The insert or update is sent while RsTabela from the lookup is still open. That
            ' reader is closed only after the write.
            RealizaConecaoMysql2(Sql)
            ' This line is reached only on success. If the write throws, control jumps to the
            ' Catch and this Close is skipped.
            RsTabela.Close()

            'Retorna verdadeiro
            Return True

        Catch ex As Exception
            ' Err.Number and Err.Description are read from the VB Err object, which holds the
            ' exception just caught.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' No return type is declared, so the result comes back as Object holding True or False. Each
    ''' call inserts a new row without checking for duplicates, so calling it twice with the same
    ''' data gives two contacts.
    ''' </summary>
    Public Function CadastroContatoEntregador(ByVal CodigoEntregador As String, ByVal TipoContatoEntregador As String, ByVal DDDEntregador As String,
                                              ByVal TelefoneEntregador As String, ByVal Email As String)
        Try
            'Função para cadastrar o contato do entregador.
            Sql = "Insert into gw_entregadores_contato " _
                     & "(codigo_entregador, idloja, datahora, codigo_operador, nome_operador, " _
                     & "tipo_contato, ddd, telefone, email)" _
                     & "values('" & TextoSql(CodigoEntregador) & "', " & Idloja & ", '" & ObterDataHoraPadraoMysql() & "', " _
                     & "" & CodigoUsuarioAbertura & ", '" & TextoSql(NomeUsuarioAbertura) & "', '" & TextoSql(TipoContatoEntregador) & "', '" & TextoSql(DDDEntregador) & "' , '" _
                     & "" & TextoSql(TelefoneEntregador) & "', '" & TextoSql(Replace(Email, "'", "")) & "')"
            RealizaConecaoMysql2(Sql)

            ' Both shared readers are closed here, including RsTabela, which this method does not
            ' fill itself.
            RsTabela2.Close()
            RsTabela.Close()

            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Soft delete: rows are flagged excluido=1 rather than removed, so queries that filter on
    ''' excluido=0 no longer see them. The courier is flagged before its contacts. If the second
    ''' update throws, the courier stays flagged, its contacts do not, and the method returns False.
    ''' </summary>
    Public Function ExcluirEntregador(ByVal CodigoEntregador As String) As Boolean
        Try

            Sql = "update gw_entregadores set excluido = '1' where codigo = '" & TextoSql(CodigoEntregador) & "' and idLoja = '" & Idloja & "' and excluido=0"
            RealizaConecaoMysql(Sql)

            Sql = "update gw_entregadores_contato set excluido = '1' where codigo_entregador = '" & TextoSql(CodigoEntregador) & "' and idLoja = '" & Idloja & "' and excluido=0"
            RealizaConecaoMysql(Sql)

            ' The reader is closed once, after both updates, and not after each one.
            RsTabela.Close()

            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The match is on the row id alone, with no store or excluido filter, so a contact that is
    ''' already deleted is simply flagged again.
    ''' </summary>
    Public Function ExcluirContato(ByVal IdContado As String) As Boolean
        Try

            Sql = "update gw_entregadores_contato set excluido = '1' where id = '" & TextoSql(IdContado) & "'"
            RealizaConecaoMysql(Sql)

            RsTabela.Close()

            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The combo is cleared first so that repeated calls do not duplicate entries, then 26 state
    ''' codes plus DF are added. The combo passed in is changed in place, and because there is no
    ''' Return, the function itself returns Nothing.
    ''' </summary>
    Public Function CarregaEstadosCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit) As DevExpress.XtraEditors.ComboBoxEdit
        Try
            Combo.Properties.Items.Clear()
            Combo.Properties.Items.Add("AC")
            Combo.Properties.Items.Add("AL")
            Combo.Properties.Items.Add("AP")
            Combo.Properties.Items.Add("AM")
            Combo.Properties.Items.Add("BA")
            Combo.Properties.Items.Add("CE")
            Combo.Properties.Items.Add("DF")
            Combo.Properties.Items.Add("ES")
            Combo.Properties.Items.Add("GO")
            Combo.Properties.Items.Add("MA")
            Combo.Properties.Items.Add("MT")
            Combo.Properties.Items.Add("MS")
            Combo.Properties.Items.Add("MG")
            Combo.Properties.Items.Add("PA")
            Combo.Properties.Items.Add("PB")
            Combo.Properties.Items.Add("PR")
            Combo.Properties.Items.Add("PE")
            Combo.Properties.Items.Add("PI")
            Combo.Properties.Items.Add("RJ")
            Combo.Properties.Items.Add("RN")
            Combo.Properties.Items.Add("RS")
            Combo.Properties.Items.Add("RO")
            Combo.Properties.Items.Add("RR")
            Combo.Properties.Items.Add("SC")
            Combo.Properties.Items.Add("SP")
            Combo.Properties.Items.Add("SE")
            Combo.Properties.Items.Add("TO")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Flags the profile and then its company links as deleted for the current store, closing
    ''' RsTabela after each update so the next call starts with the reader closed.
    ''' </summary>
    Public Function ExcluirPerfil(ByVal Perfil As String) As Boolean
        Try
            'As empresas

            Sql = "update gw_perfil set excluido = '1' where Perfil = '" & TextoSql(Perfil) & "' and idLoja = '" & Idloja & "' and excluido = 0"
            RealizaConecaoMysql(Sql)
            RsTabela.Close()

            ' The link table stores the store in idloja_config rather than idloja, so the filter
            ' uses that column and an unquoted number.
            Sql = "update gw_perfil_empresas set excluido = '1' where Perfil = '" & TextoSql(Perfil) & "' and idloja_config = " & Idloja & " and excluido = 0"
            RealizaConecaoMysql(Sql)
            RsTabela.Close()

            'Retorna verdadeiro
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

End Module
