Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Utils
Imports MySql.Data.MySqlClient

''' <summary>
''' Supplier registration object: a form fills the public properties, calls Gravar to insert or
''' update the supplier row, the bank row and an optional contact, and calls
''' CarregaInformacoesFornecedores to read one supplier back into the same fields. Other methods
''' fill DevExpress combo boxes, run lookups and soft deletes, and build the display tables for the
''' supplier list tabs. All SQL is built by concatenation, with text values escaped by TextoSql.
''' Most catch blocks rethrow as ArgumentException carrying only the original message.
''' </summary>
Public Class cls_cadastro_fornecedor

    ''' <summary>
    ''' Contact writer reused by Gravar. It gets the store id, the supplier code as its sector id,
    ''' and the trimmed, upper-cased contact fields, but only when both a contact name and a contact
    ''' type were set.
    ''' </summary>
    Private Contato As New cls_cadastro_contato
    ''' <summary>
    ''' Full gw_fornecedores result shared between the list-tab methods.
    ''' CarregaInformacoesListaDadosFornecedores and CarregaInformacoesListaSintegraFornecedor
    ''' reload it. The address, fiscal, financial and observation tabs only read it, so one of those
    ''' two loaders must run first in each refresh.
    ''' </summary>
    Private DadosInformacaoFornecedor As DataTable

    ''' <summary>
    ''' Store id that most inserts and lookups filter on. The single-supplier load, the soft delete
    ''' and restore, and the list queries match on codigo alone and ignore it.
    ''' </summary>
    Private _idLojaCadastro As String
    'Dados da aba DADOS basico
    Private _cnpjCpf As String
    Private _razaoSocial As String
    ''' <summary>
    ''' _CodigoFornecedor decides the write path in Gravar and ConsultaUtilizacaoCodigoCNPJ. A
    ''' numeric value means an existing row; anything else, including Nothing or an empty string,
    ''' means a new supplier.
    ''' </summary>
    Private _Nome, _InscricaoEstadual, _CodigoFornecedor As String
    Private _NomeContato As String
    Private _idContato As String
    Private _Tipo, _DDD, _Telefone, _RamoAtividade, _Site, _Email As String
    Private _CEP, _Endereco, _Numero, _Complemento, _Referencia, _Bairro, _Cidade, _Estado As String
    Private _CodigoMunicipio As String
    Private _Observacao As String
    ''' <summary>
    ''' _IndicadorIE is kept as text. The load sets it to "-1" when the column is blank or sorts
    ''' below "0", and when no supplier is found.
    ''' </summary>
    Private _IndicadorIE, _InscricaoMunicipal, _InscricaoEstadualSubsTributaria As String

    Private _DataAbertura, _AtividadeEconomicaPrincipal, _CodigoAtividadeSecundaria, _CodigoNaturezaJuridica, _efr As String
    Private _SituacaoCadastral, _DataSituacaoCadastral, _MotivoSituacaoCadastral, _DataSituacaoEspecial, _SituacaoEspecial As String

    Private _Plano1Despesas, _Plano2Despesas, _Plano3Despesas, _Plano4Despesas As String
    Private _Plano1Receitas, _Plano2Receitas, _Plano3Receitas, _Plano4Receitas As String
    Private _DiasPagamento As String
    ''' <summary>
    ''' _PrazoEntrega and _ValorMinimoEntrega are the only Double fields. They are reset to 0 when a
    ''' load finds no supplier.
    ''' </summary>
    Private _PrazoEntrega As Double, _ValorMinimoEntrega As Double
    ''' <summary>
    ''' _Desabilitado is copied raw from the desativado column on load and set to -1 when nothing is
    ''' found. Gravar writes desativado = 1 only for -1 and 0 for every other value.
    ''' </summary>
    Private _Desabilitado As Integer
    Private _TipoContato As String
    Private _Conexao As String
    Private _Setor As String
    Private _DDDContato As String
    Private _TelefoneContato As String
    Private _ramalContato As String
    Private _EmailContato As String
    Private _redeSocialContato As String
    ''' <summary>
    ''' _complementoPesquisa is raw SQL text placed between "excluido = 0 " and " order by" in the
    ''' list queries, without escaping. An empty value lists every non-deleted supplier; otherwise
    ''' it must be a complete condition fragment such as one starting with "and".
    ''' </summary>
    Private _complementoPesquisa As String
    ''' <summary>
    ''' _codigoBanco is filled from gw_fornecedores_banco or from the codigo_banco column of
    ''' gw_fornecedores. Gravar treats a numeric value as "has a bank" and anything else as "clear
    ''' the bank".
    ''' </summary>
    Private _codigoBanco As String
    Private _nomeBanco As String
    ''' <summary>
    ''' _opcaoProcura picks the column that ConsultaFornecedorProcura filters on, compared as exact
    ''' text against its case labels.
    ''' </summary>
    Private _opcaoProcura As String
    ''' <summary>
    ''' _criterioProcura is the value searched in ConsultaFornecedorProcura: a substring for name
    ''' searches, an exact match for the others.
    ''' </summary>
    Private _criterioProcura As String


    ''' <summary>
    ''' Optional progress helper. ConsultaFornecedorProcura reports to it only when it is set, so
    ''' leaving it Nothing just runs the search without progress.
    ''' </summary>
    Private _utilitarioBarra As cls_utilitarios
#Region "Propriedades"
    Public Property UtilitarioBarra() As cls_utilitarios
        Get
            Return _utilitarioBarra
        End Get
        Set(ByVal value As cls_utilitarios)
            _utilitarioBarra = value
        End Set
    End Property
    Public Property CriterioProcura() As String
        Get
            Return _criterioProcura
        End Get
        Set(ByVal value As String)
            _criterioProcura = value
        End Set
    End Property

    Public Property OpcaoProcura() As String
        Get
            Return _opcaoProcura
        End Get
        Set(ByVal value As String)
            _opcaoProcura = value
        End Set
    End Property


    Public Property NomeBanco() As String
        Get
            Return _nomeBanco
        End Get
        Set(ByVal value As String)
            _nomeBanco = value
        End Set
    End Property

    Public Property CodigoBanco() As String
        Get
            Return _codigoBanco
        End Get
        Set(ByVal value As String)
            _codigoBanco = value
        End Set
    End Property

    Public Property RazaoSocial() As String
        Get
            Return _razaoSocial
        End Get
        Set(ByVal value As String)
            _razaoSocial = value
        End Set
    End Property


    Public Property CnpjCpf() As String
        Get
            Return _cnpjCpf
        End Get
        Set(ByVal value As String)
            _cnpjCpf = value
        End Set
    End Property

    Public Property IdLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property
    Public Property Nome() As String
        Get
            Return _Nome
        End Get
        Set(ByVal value As String)
            _Nome = value
        End Set
    End Property
    Public Property InscricaoEstadual() As String
        Get
            Return _InscricaoEstadual
        End Get
        Set(ByVal value As String)
            _InscricaoEstadual = value
        End Set
    End Property
    ''' <summary>
    ''' CodigoFornecedor holds the key that loads, deletes and saves act on. Gravar replaces it with
    ''' the new auto-increment id when it was not numeric.
    ''' </summary>
    Public Property CodigoFornecedor() As String
        Get
            Return _CodigoFornecedor
        End Get
        Set(ByVal value As String)
            _CodigoFornecedor = value
        End Set
    End Property

    Public Property NomeContato() As String
        Get
            Return _NomeContato
        End Get
        Set(ByVal value As String)
            _NomeContato = value
        End Set
    End Property
    Public Property idContato() As String
        Get
            Return _idContato
        End Get
        Set(ByVal value As String)
            _idContato = value
        End Set
    End Property
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(ByVal value As String)
            _Tipo = value
        End Set
    End Property
    Public Property DDD() As String
        Get
            Return _DDD
        End Get
        Set(ByVal value As String)
            _DDD = value
        End Set
    End Property
    Public Property Telefone() As String
        Get
            Return _Telefone
        End Get
        Set(ByVal value As String)
            _Telefone = value
        End Set
    End Property
    Public Property RamoAtividade() As String
        Get
            Return _RamoAtividade
        End Get
        Set(ByVal value As String)
            _RamoAtividade = value
        End Set
    End Property
    Public Property Site() As String
        Get
            Return _Site
        End Get
        Set(ByVal value As String)
            _Site = value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            _Email = value
        End Set
    End Property
    Public Property CEP() As String
        Get
            Return _CEP
        End Get
        Set(ByVal value As String)
            _CEP = value
        End Set
    End Property
    Public Property Endereco() As String
        Get
            Return _Endereco
        End Get
        Set(ByVal value As String)
            _Endereco = value
        End Set
    End Property
    Public Property Numero() As String
        Get
            Return _Numero
        End Get
        Set(ByVal value As String)
            _Numero = value
        End Set
    End Property
    Public Property Complemento() As String
        Get
            Return _Complemento
        End Get
        Set(ByVal value As String)
            _Complemento = value
        End Set
    End Property
    Public Property Referencia() As String
        Get
            Return _Referencia
        End Get
        Set(ByVal value As String)
            _Referencia = value
        End Set
    End Property
    Public Property Bairro() As String
        Get
            Return _Bairro
        End Get
        Set(ByVal value As String)
            _Bairro = value
        End Set
    End Property
    Public Property Cidade() As String
        Get
            Return _Cidade
        End Get
        Set(ByVal value As String)
            _Cidade = value
        End Set
    End Property
    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property

    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(ByVal value As String)
            _CodigoMunicipio = value
        End Set
    End Property

    Public Property Observacao() As String
        Get
            Return _Observacao
        End Get
        Set(ByVal value As String)
            _Observacao = value
        End Set
    End Property


    ''' <summary>
    ''' IndicadorIE carries the code loaded from indicador_ie, or "-1", and is written back
    ''' unchanged by Gravar.
    ''' </summary>
    Public Property IndicadorIE() As String
        Get
            Return _IndicadorIE
        End Get
        Set(ByVal value As String)
            _IndicadorIE = value
        End Set
    End Property
    Public Property InscricaoMunicipal() As String
        Get
            Return _InscricaoMunicipal
        End Get
        Set(ByVal value As String)
            _InscricaoMunicipal = value
        End Set
    End Property
    Public Property InscricaoEstadualSubsTributaria() As String
        Get
            Return _InscricaoEstadualSubsTributaria
        End Get
        Set(ByVal value As String)
            _InscricaoEstadualSubsTributaria = value
        End Set
    End Property

    Public Property DataAbertura() As String
        Get
            Return _DataAbertura
        End Get
        Set(ByVal value As String)
            _DataAbertura = value
        End Set
    End Property
    Public Property AtividadeEconomicaPrincipal() As String
        Get
            Return _AtividadeEconomicaPrincipal
        End Get
        Set(ByVal value As String)
            _AtividadeEconomicaPrincipal = value
        End Set
    End Property

    Public Property CodigoAtividadeSecundaria() As String
        Get
            Return _CodigoAtividadeSecundaria
        End Get
        Set(ByVal value As String)
            _CodigoAtividadeSecundaria = value
        End Set
    End Property

    Public Property CodigoNaturezaJuridica() As String
        Get
            Return _CodigoNaturezaJuridica
        End Get
        Set(ByVal value As String)
            _CodigoNaturezaJuridica = value
        End Set
    End Property

    Public Property efr() As String
        Get
            Return _efr
        End Get
        Set(ByVal value As String)
            _efr = value
        End Set
    End Property

    Public Property SituacaoCadastral() As String
        Get
            Return _SituacaoCadastral
        End Get
        Set(ByVal value As String)
            _SituacaoCadastral = value
        End Set
    End Property
    Public Property DataSituacaoCadastral() As String
        Get
            Return _DataSituacaoCadastral
        End Get
        Set(ByVal value As String)
            _DataSituacaoCadastral = value
        End Set
    End Property
    Public Property MotivoSituacaoCadastral() As String
        Get
            Return _MotivoSituacaoCadastral
        End Get
        Set(ByVal value As String)
            _MotivoSituacaoCadastral = value
        End Set
    End Property
    Public Property DataSituacaoEspecial() As String
        Get
            Return _DataSituacaoEspecial
        End Get
        Set(ByVal value As String)
            _DataSituacaoEspecial = value
        End Set
    End Property
    Public Property SituacaoEspecial() As String
        Get
            Return _SituacaoEspecial
        End Get
        Set(ByVal value As String)
            _SituacaoEspecial = value
        End Set
    End Property
    Public Property Plano1Despesas() As String
        Get
            Return _Plano1Despesas
        End Get
        Set(ByVal value As String)
            _Plano1Despesas = value
        End Set
    End Property
    Public Property Plano2Despesas() As String
        Get
            Return _Plano2Despesas
        End Get
        Set(ByVal value As String)
            _Plano2Despesas = value
        End Set
    End Property
    Public Property Plano3Despesas() As String
        Get
            Return _Plano3Despesas
        End Get
        Set(ByVal value As String)
            _Plano3Despesas = value
        End Set
    End Property
    Public Property Plano4Despesas() As String
        Get
            Return _Plano4Despesas
        End Get
        Set(ByVal value As String)
            _Plano4Despesas = value
        End Set
    End Property
    Public Property Plano1Receitas() As String
        Get
            Return _Plano1Receitas
        End Get
        Set(ByVal value As String)
            _Plano1Receitas = value
        End Set
    End Property
    Public Property Plano2Receitas() As String
        Get
            Return _Plano2Receitas
        End Get
        Set(ByVal value As String)
            _Plano2Receitas = value
        End Set
    End Property
    Public Property Plano3Receitas() As String
        Get
            Return _Plano3Receitas
        End Get
        Set(ByVal value As String)
            _Plano3Receitas = value
        End Set
    End Property
    Public Property Plano4Receitas() As String
        Get
            Return _Plano4Receitas
        End Get
        Set(ByVal value As String)
            _Plano4Receitas = value
        End Set
    End Property
    Public Property DiasPagamento() As String
        Get
            Return _DiasPagamento
        End Get
        Set(ByVal value As String)
            _DiasPagamento = value
        End Set
    End Property
    Public Property PrazoEntrega() As Double
        Get
            Return _PrazoEntrega
        End Get
        Set(ByVal value As Double)
            _PrazoEntrega = value
        End Set
    End Property
    Public Property ValorMinimoEntrega() As Double
        Get
            Return _ValorMinimoEntrega
        End Get
        Set(ByVal value As Double)
            _ValorMinimoEntrega = value
        End Set
    End Property
    ''' <summary>
    ''' Desabilitado is written as desativado = 1 only when it is -1, so a form must use -1 for
    ''' "disabled".
    ''' </summary>
    Public Property Desabilitado() As Integer
        Get
            Return _Desabilitado
        End Get
        Set(ByVal value As Integer)
            _Desabilitado = value
        End Set
    End Property
    Public Property TipoContato() As String
        Get
            Return _TipoContato
        End Get
        Set(ByVal value As String)
            _TipoContato = value
        End Set
    End Property
    Public Property Conexao() As String
        Get
            Return _Conexao
        End Get
        Set(ByVal value As String)
            _Conexao = value
        End Set
    End Property
    Public Property Setor() As String
        Get
            Return _Setor
        End Get
        Set(ByVal value As String)
            _Setor = value
        End Set
    End Property
    Public Property DDDContato() As String
        Get
            Return _DDDContato
        End Get
        Set(ByVal value As String)
            _DDDContato = value
        End Set
    End Property
    Public Property TelefoneContato() As String
        Get
            Return _TelefoneContato
        End Get
        Set(ByVal value As String)
            _TelefoneContato = value
        End Set
    End Property

    Public Property EmailContato() As String
        Get
            Return _EmailContato
        End Get
        Set(ByVal value As String)
            _EmailContato = value
        End Set
    End Property
    ''' <summary>
    ''' redeSocial exposes _redeSocialContato, which Gravar trims, upper-cases and passes to the
    ''' contact as RedeSocial.
    ''' </summary>
    Public Property redeSocial() As String
        Get
            Return _redeSocialContato
        End Get
        Set(ByVal value As String)
            _redeSocialContato = value
        End Set
    End Property
    ''' <summary>
    ''' complementoPesquisa is the raw SQL filter fragment appended by the list loaders, so it must
    ''' be valid SQL in that position.
    ''' </summary>
    Public Property complementoPesquisa() As String
        Get
            Return _complementoPesquisa
        End Get
        Set(ByVal value As String)
            _complementoPesquisa = value
        End Set
    End Property
    Public Property ramalContato() As String
        Get
            Return _ramalContato
        End Get
        Set(ByVal value As String)
            _ramalContato = value
        End Set
    End Property

#End Region
    ''' <summary>
    ''' Replaces the combo items with the two fiscal person types. Clearing first means repeated
    ''' calls never duplicate them.
    ''' </summary>
    Public Sub carregaTipoFiscal(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            combo.Properties.Items.Clear()
            combo.Properties.Items.Add("JURIDICA")
            combo.Properties.Items.Add("FISICA")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each item is a code, a tab and a description, in the order 1, 2, 9. A caller that needs the
    ''' code must split the text at the tab or use the selected index (0, 1, 2).
    ''' </summary>
    Public Sub carregaIndicadorIE(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            combo.Properties.Items.Clear()
            combo.Properties.Items.Add("1" & ControlChars.Tab & "Contribuinte ICMS")
            combo.Properties.Items.Add("2" & ControlChars.Tab & "Contribuinte isento de Inscrição no cadastro de Contribuintes do ICMS")
            combo.Properties.Items.Add("9" & ControlChars.Tab & "Não Contribuinte, que pode ou não possuir Inscrição Estadual no Cadastro de Contribuintes do ICMS")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the combo with the distinct non-deleted activity branches, sorted ascending and shared
    ''' across stores, since the query has no store filter.
    ''' </summary>
    Public Sub carregaRamo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        Dim dtTabela, dtAuxiliar As DataTable
        Try
            dtTabela = New DataTable
            dtAuxiliar = New DataTable
            combo.Properties.Items.Clear()
            ' A blank first item is added before the database values, so the user can leave the
            ' branch empty; it stays even when the table has no rows.
            combo.Properties.Items.Add("")
            ' GROUP BY ramo collapses duplicate branch names, so each appears once; for example,
            ' two rows named "COMERCIO" give a single item.
            dtTabela = RealizaConecaoMysqlDataTable("select ramo from gw_ramo_atividade where excluido=0 group by ramo order by ramo asc")
            If dtTabela.Rows.Count > 0 Then
                For i As Integer = 0 To dtTabela.Rows.Count - 1
                    combo.Properties.Items.Add(dtTabela.Rows(i)("ramo"))
                Next
            End If

            dtTabela = Nothing
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the items with 27 fixed state abbreviations in the order listed here. Nothing is
    ''' read from the database.
    ''' </summary>
    Public Sub carregaEstadoCombo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            combo.Properties.Items.Clear()
            combo.Properties.Items.Add("AC")
            combo.Properties.Items.Add("AL")
            combo.Properties.Items.Add("AP")
            combo.Properties.Items.Add("AM")
            combo.Properties.Items.Add("BA")
            combo.Properties.Items.Add("CE")
            combo.Properties.Items.Add("DF")
            combo.Properties.Items.Add("ES")
            combo.Properties.Items.Add("GO")
            combo.Properties.Items.Add("MA")
            combo.Properties.Items.Add("MT")
            combo.Properties.Items.Add("MS")
            combo.Properties.Items.Add("MG")
            combo.Properties.Items.Add("PA")
            combo.Properties.Items.Add("PB")
            combo.Properties.Items.Add("PR")
            combo.Properties.Items.Add("PE")
            combo.Properties.Items.Add("PI")
            combo.Properties.Items.Add("RJ")
            combo.Properties.Items.Add("RN")
            combo.Properties.Items.Add("RS")
            combo.Properties.Items.Add("RO")
            combo.Properties.Items.Add("RR")
            combo.Properties.Items.Add("SC")
            combo.Properties.Items.Add("SP")
            combo.Properties.Items.Add("SE")
            combo.Properties.Items.Add("TO")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the 13 search-field labels and preselects "FANTASIA".
    ''' </summary>
    Public Sub carregaOpcoesProcuraCadastroCombo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try

            ' The list is not cleared first, so each extra call appends another 13 items after the
            ' existing ones.
            combo.Properties.Items.Add("FANTASIA")
            combo.Properties.Items.Add("RAZÃO SOCIAL")
            combo.Properties.Items.Add("CONTATO")
            combo.Properties.Items.Add("CNPJ")
            combo.Properties.Items.Add("IM")
            combo.Properties.Items.Add("IE")
            combo.Properties.Items.Add("EMAIL")
            combo.Properties.Items.Add("ENDEREÇO")
            combo.Properties.Items.Add("CIDADE")
            combo.Properties.Items.Add("ESTADO")
            combo.Properties.Items.Add("BAIRRO")
            combo.Properties.Items.Add("TELEFONE")
            combo.Properties.Items.Add("RAMO ATIVIDADE")
            ' Setting Text after the items exist selects the first option without the user
            ' choosing.
            combo.Text = "FANTASIA"

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the combo with the contact types of the current store. With no rows it is left empty,
    ''' because the clear runs first.
    ''' </summary>
    Public Sub CarregaTipoContatoCombo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        Dim dt As DataTable
        Try
            dt = New DataTable
            combo.Properties.Items.Clear()
            ' The store filter depends on _idLojaCadastro being set before the call; Nothing
            ' becomes '' through TextoSql and matches nothing.
            dt = RealizaConecaoMysqlDataTable("select * from gw_tipo_telefone where excluido = 0 and idloja = '" & TextoSql(_idLojaCadastro) & "'")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    combo.Properties.Items.Add(dt.Rows(i)("tipo_contato"))
                Next
            End If

            dt = Nothing
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the combo with the distinct contact sectors of the current store, sorted ascending,
    ''' after clearing it.
    ''' </summary>
    Public Sub carregaSetorCombo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        Dim dtTabela, dtAuxiliar As DataTable

        Try
            dtTabela = New DataTable
            dtAuxiliar = New DataTable
            combo.Properties.Items.Clear()

            dtTabela = RealizaConecaoMysqlDataTable("select setor_empresa from gw_contatos_setores where excluido = 0 and idloja = '" & TextoSql(_idLojaCadastro) & "' group by setor_empresa order by setor_empresa asc")
            If dtTabela.Rows.Count > 0 Then
                For i As Integer = 0 To dtTabela.Rows.Count - 1
                    combo.Properties.Items.Add(dtTabela.Rows(i)("setor_empresa"))

                Next
            End If


            dtTabela = Nothing

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Returns codigo, fantasia, razao, cnpj and plano1 to plano4 of non-deleted suppliers matching
    ''' one field, sorted by fantasia. The code and CNPJ searches are exact; the name and
    ''' company-name searches use LIKE '%text%'.
    ''' </summary>
    Public Function ConsultaFornecedorCampoTabelaEspecifica(ByVal CampoTabela As String, ByVal CriterioConsulta As String) As DataTable
        Dim campos, sql As String
        Dim Tabela As DataTable

        Try
            campos = "codigo,fantasia,razao,cnpj,plano1,plano2,plano3,plano4"
            Tabela = New DataTable

            ' CampoTabela must equal one of the four labels exactly. Any other value returns the
            ' empty DataTable created above, which has no columns.
            Select Case CampoTabela
                Case "CODIGO"
                    Tabela = RealizaConecaoMysqlDataTable("select " & campos & " from gw_fornecedores" & _
                        " where excluido=0 and codigo='" & TextoSql(CriterioConsulta) & "' order by fantasia asc")
                    Exit Select
                Case "Nome/Fantasia"
                    Tabela = RealizaConecaoMysqlDataTable("select " & campos & " from gw_fornecedores" & _
                     " where excluido=0 and fantasia like '%" & TextoSql(CriterioConsulta) & "%' order by fantasia asc")
                    Exit Select
                Case "SobreNome/Razão"
                    Tabela = RealizaConecaoMysqlDataTable("select " & campos & " from gw_fornecedores" & _
                        " where excluido=0 and razao like '%" & TextoSql(CriterioConsulta) & "%' order by fantasia asc")

                    Exit Select
                Case "Cnpj/Cpf"
                    Tabela = RealizaConecaoMysqlDataTable("select " & campos & " from gw_fornecedores" & _
                        " where excluido=0 and cnpj='" & TextoSql(CriterioConsulta) & "' order by fantasia asc")
                    Exit Select

            End Select
            Return Tabela

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads one non-deleted supplier by _CodigoFornecedor into every field and returns True. When
    ''' no row matches, it blanks all fields and returns False. Each column read must be non-NULL,
    ''' because a NULL fails the conversion to the field type and surfaces as ArgumentException.
    ''' Contact fields and the store id are never touched.
    ''' </summary>
    Public Function CarregaInformacoesFornecedores() As Boolean
        Dim dt As DataTable
        Dim dtbanco As DataTable
        Try
            dt = New DataTable
            dtbanco = New DataTable()
            ' Only codigo and excluido filter the supplier; the store id is used only for the bank
            ' lookup that follows.
            dt = RealizaConecaoMysqlDataTable("SELECT * FROM gw_fornecedores WHERE excluido = 0 AND codigo = '" & TextoSql(_CodigoFornecedor) & "'")
            If dt.Rows.Count > 0 Then
                ' Bank data comes from gw_fornecedores_banco for this supplier and store, not from
                ' the bank columns of gw_fornecedores that CarregaVariaveisFornecedor reads.
                dtbanco = RealizaConecaoMysqlDataTable("select codigo_banco,nome_banco from gw_fornecedores_banco where codigo_fornecedor='" & TextoSql(_CodigoFornecedor) & "' and idloja='" & TextoSql(_idLojaCadastro) & "'")
                If dtbanco.Rows.Count > 0 Then
                    ' A bank code of 0 or less is treated like a missing bank row: both bank
                    ' fields become empty strings. Gravar writes codigo_banco = 0 when the bank is
                    ' cleared, which lands here.
                    If dtbanco.Rows(0)("codigo_banco") > 0 Then
                        _codigoBanco = dtbanco.Rows(0)("codigo_banco")
                        _nomeBanco = dtbanco.Rows(0)("nome_banco")
                    Else
                        _codigoBanco = ""
                        _nomeBanco = ""
                    End If
                Else
                    _codigoBanco = ""
                    _nomeBanco = ""
                End If
                ' Reassigning the code from the row keeps the stored form of the key, since the
                ' match was done on the escaped text.
                _CodigoFornecedor = dt.Rows(0)("codigo")
                _Tipo = dt.Rows(0)("tipo_fornecedor")
                _Nome = dt.Rows(0)("fantasia")
                _razaoSocial = dt.Rows(0)("razao")
                _DDD = dt.Rows(0)("dddfixo_empresa")
                _Telefone = dt.Rows(0)("telefone_empresa")
                _RamoAtividade = dt.Rows(0)("ramo")
                _Site = dt.Rows(0)("site")
                _Email = dt.Rows(0)("email_empresa")
                _Desabilitado = dt.Rows(0)("desativado")
                _CEP = dt.Rows(0)("cep")
                _Endereco = dt.Rows(0)("endereco")
                _Numero = dt.Rows(0)("numero")
                _Complemento = dt.Rows(0)("complemento")
                _Referencia = dt.Rows(0)("referencia")
                _Bairro = dt.Rows(0)("bairro")
                _Cidade = dt.Rows(0)("cidade")
                _Estado = dt.Rows(0)("uf")
                _CodigoMunicipio = dt.Rows(0)("codigo_municipio")
                _Observacao = dt.Rows(0)("obs")
                _cnpjCpf = dt.Rows(0)("cnpj")
                ' An empty or whitespace indicator becomes "-1". Otherwise the text is compared as
                ' a string with "0": "2" sorts at or above "0" and is stored as 2; "-1" sorts
                ' below "0" because "-" precedes digits, so it stays "-1".
                If Not Trim(dt.Rows(0)("indicador_ie")) = "" Then
                    ' A non-numeric value that sorts at or above "0", such as a letter, reaches
                    ' CInt and throws, so the whole load fails with ArgumentException.
                    If Trim(dt.Rows(0)("indicador_ie")) >= "0" Then
                        _IndicadorIE = CInt(dt.Rows(0)("indicador_ie"))
                    Else
                        _IndicadorIE = "-1"
                    End If
                Else
                    _IndicadorIE = "-1"
                End If
                _InscricaoEstadual = dt.Rows(0)("ie")
                _InscricaoMunicipal = dt.Rows(0)("inscricao_municipal")
                _InscricaoEstadualSubsTributaria = dt.Rows(0)("ins_est_sub_trib")

                _DataAbertura = dt.Rows(0)("receita_data_abertura")
                _AtividadeEconomicaPrincipal = dt.Rows(0)("receita_codigo_atividade")
                _CodigoAtividadeSecundaria = dt.Rows(0)("receita_codigo_atividade_sec")
                _CodigoNaturezaJuridica = dt.Rows(0)("receita_codigo_natureza_juridica")
                _efr = dt.Rows(0)("receita_efr")
                _SituacaoCadastral = dt.Rows(0)("receita_situacao")
                _DataSituacaoCadastral = dt.Rows(0)("receita_data_cadastral")
                _MotivoSituacaoCadastral = dt.Rows(0)("receita_motivo_cadastral")
                _DataSituacaoEspecial = dt.Rows(0)("receita_data_situacao_especial")
                _SituacaoEspecial = dt.Rows(0)("receita_situacao_especial")

                _Plano1Despesas = dt.Rows(0)("plano1")
                _Plano2Despesas = dt.Rows(0)("plano2")
                _Plano3Despesas = dt.Rows(0)("plano3")
                _Plano4Despesas = dt.Rows(0)("plano4")
                _Plano1Receitas = dt.Rows(0)("plano1_receita")
                _Plano2Receitas = dt.Rows(0)("plano2_receita")
                _Plano3Receitas = dt.Rows(0)("plano3_receita")
                _Plano4Receitas = dt.Rows(0)("plano4_receita")
                _DiasPagamento = dt.Rows(0)("dias_pagamento")

                ' Both values are converted to Double by assignment, so the columns must hold
                ' numbers or numeric text.
                _PrazoEntrega = dt.Rows(0)("prazo_entrega")
                _ValorMinimoEntrega = dt.Rows(0)("minimo_entrega")

                Return True
            Else
                ' Not-found branch: every supplier field is reset, so a form bound to this object
                ' shows a blank record instead of the previous supplier.
                _codigoBanco = ""
                _nomeBanco = ""
                CodigoFornecedor = ""
                _Tipo = ""
                _Nome = ""
                _razaoSocial = ""
                _DDD = ""
                _Telefone = ""
                _RamoAtividade = ""
                _Site = ""
                _Email = ""
                ' -1 here matches the value Gravar turns into desativado = 1. A blank form saved
                ' without touching this flag would therefore be stored as disabled.
                _Desabilitado = -1
                _CEP = ""
                _Endereco = ""
                _Numero = ""
                _Complemento = ""
                _Referencia = ""
                _Bairro = ""
                _Cidade = ""
                _Estado = ""
                _CodigoMunicipio = ""
                _Observacao = ""
                _cnpjCpf = ""
                ' "-1" matches the value used on load for a missing indicator, so both paths give
                ' the same "no indicator" marker.
                _IndicadorIE = "-1"
                _InscricaoEstadual = ""
                _InscricaoMunicipal = ""
                _InscricaoEstadualSubsTributaria = ""
                _DataAbertura = ""
                _AtividadeEconomicaPrincipal = ""
                _CodigoAtividadeSecundaria = ""
                _CodigoNaturezaJuridica = ""
                _efr = ""
                _SituacaoCadastral = ""
                _DataSituacaoCadastral = ""
                _MotivoSituacaoCadastral = ""
                _DataSituacaoEspecial = ""
                _SituacaoEspecial = ""

                _Plano1Despesas = ""
                _Plano2Despesas = ""
                _Plano3Despesas = ""
                _Plano4Despesas = ""
                _Plano1Receitas = ""
                _Plano2Receitas = ""
                _Plano3Receitas = ""
                _Plano4Receitas = ""
                _DiasPagamento = ""
                _PrazoEntrega = 0
                _ValorMinimoEntrega = 0
                Return False
            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft delete: sets excluido = 1 and records the time and operator, matching by supplier code
    ''' only. The row stays, so CarregaInformacoesHistorico can list it and VoltaExcluido can
    ''' restore it.
    ''' </summary>
    Public Sub Excluir()
        'Sql do Banco Objeto
        Try
            ' Every query that loads or lists active suppliers filters excluido = 0, so after this
            ' update the supplier disappears from them.
            RealizaConecaoMysqlDataTable("UPDATE gw_fornecedores SET excluido = 1, data_atualizacao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "' where codigo = '" & TextoSql(_CodigoFornecedor) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Restores a soft-deleted supplier by setting excluido back to 0. It stamps the same operator
    ''' and time columns that Excluir writes.
    ''' </summary>
    Public Sub VoltaExcluido()
        'Sql do Banco Objeto
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_fornecedores SET excluido = 0, data_atualizacao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "' where codigo = '" & TextoSql(CodigoFornecedor) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the code of the first non-deleted supplier with _cnpjCpf, or "" when none exists. It
    ''' checks all stores and includes disabled suppliers.
    ''' </summary>
    Public Function ConsultaFornecedorPeloCnpj() As String
        Dim dt As DataTable
        Try
            dt = New DataTable
            dt = RealizaConecaoMysqlDataTable("select codigo from gw_fornecedores where excluido=0 and cnpj='" & TextoSql(_cnpjCpf) & "'")
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("codigo")
            Else
                Return ""
            End If
        Catch ex As Exception
            ' Unlike most methods here, the original exception is kept as the inner exception
            ' under a generic message.
            Throw New Exception("Erro na consulta", ex)
        End Try
    End Function
    ''' <summary>
    ''' Loads a small subset of fields for an active, enabled supplier, found either by code or by
    ''' CNPJ. It always returns True, so callers must check whether the fields changed to know if a
    ''' row was found.
    ''' </summary>
    Public Function CarregaVariaveisFornecedor(Optional ByVal peloCodigo As Boolean = True) As Boolean
        Dim dt As DataTable
        Try
            dt = New DataTable
            ' peloCodigo defaults to True. Passing False switches the key to _cnpjCpf, which must
            ' then be set beforehand.
            If peloCodigo Then
                dt = RealizaConecaoMysqlDataTable("select * from gw_fornecedores where excluido=0 and codigo='" & TextoSql(_CodigoFornecedor) & "' and desativado=0")
            Else
                dt = RealizaConecaoMysqlDataTable("select * from gw_fornecedores where excluido=0 and cnpj='" & TextoSql(_cnpjCpf) & "' and desativado=0")
            End If
            If dt.Rows.Count > 0 Then
                _CodigoFornecedor = dt.Rows(0)("codigo")
                _Nome = dt.Rows(0)("fantasia")
                _razaoSocial = dt.Rows(0)("razao")
                _Plano1Despesas = dt.Rows(0)("plano1")
                _Plano2Despesas = dt.Rows(0)("plano2")
                _Plano3Despesas = dt.Rows(0)("plano3")
                _Plano4Despesas = dt.Rows(0)("plano4")

                ' Here the bank comes from the codigo_banco and nome_banco columns of
                ' gw_fornecedores, which Gravar keeps in step with gw_fornecedores_banco on every
                ' save.
                _codigoBanco = dt.Rows(0)("codigo_banco")
                _nomeBanco = dt.Rows(0)("nome_banco")
                _Tipo = dt.Rows(0)("tipo_fornecedor")
            End If

            ' When nothing matches, the fields keep their previous values rather than being
            ' cleared.
            Return True
        Catch ex As Exception
            Throw New Exception("Erro na consulta", ex)
        End Try
    End Function
    ''' <summary>
    ''' Looks up the company name of an active, enabled supplier with the current store and CNPJ. It
    ''' sets _razaoSocial to the name, or to "" when absent, and returns True in both cases.
    ''' </summary>
    Public Function ConsultaFornecedor() As Boolean
        Dim dt As DataTable
        Try
            dt = New DataTable
            ' Both _idLojaCadastro and _cnpjCpf must be set first; unset values become '' and
            ' match only rows stored with empty text.
            dt = RealizaConecaoMysqlDataTable("select * from gw_fornecedores where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and cnpj='" & TextoSql(_cnpjCpf) & "' and desativado=0")
            If dt.Rows.Count > 0 Then

                _razaoSocial = dt.Rows(0)("razao")
            Else
                _razaoSocial = ""
            End If

            Return True
        Catch ex As Exception
            Throw New Exception("Erro na consulta", ex)
        End Try
    End Function
    ''' <summary>
    ''' Builds the list of soft-deleted suppliers of the current store, newest update first, with
    ''' typed columns for a grid.
    ''' </summary>
    Public Function CarregaInformacoesHistorico() As DataTable
        Dim Tabela As DataTable
        Dim TabelaAux As DataTable
        Try
            Tabela = New DataTable
            TabelaAux = New DataTable

            ' Código is a Double column, so a grid sorts codes numerically: 9 before 10, not "10"
            ' before "9".
            TabelaAux.Columns.Add("Código", GetType(Double))
            TabelaAux.Columns.Add("Fantasia", GetType(String))
            TabelaAux.Columns.Add("Razão", GetType(String))
            TabelaAux.Columns.Add("Data Atualização", GetType(Date))
            TabelaAux.Columns.Add("Operador", GetType(String))
            TabelaAux.Columns.Add("CNPJ", GetType(String))

            Tabela = RealizaConecaoMysqlDataTable("SELECT codigo, fantasia, razao, data_atualizacao, nome_operador, cnpj FROM " & _
            "gw_fornecedores WHERE excluido = 1 AND idloja = '" & TextoSql(_idLojaCadastro) & "' order by data_atualizacao desc")
            If Tabela.Rows.Count > 0 Then
                For i As Integer = 0 To Tabela.Rows.Count - 1
                    ' The update time is formatted to text with the general date format and placed
                    ' in a Date column, which converts it back to a date value.
                    TabelaAux.Rows.Add(Tabela.Rows(i)("codigo"), Tabela.Rows(i)("fantasia"), Tabela.Rows(i)("razao"), FormatDateTime(Tabela.Rows(i)("data_atualizacao"), DateFormat.GeneralDate), Tabela.Rows(i)("nome_operador"), Tabela.Rows(i)("cnpj"))
                Next
            End If
            ' Dropping the reference only releases the raw query result; the returned table is
            ' independent of it.
            Tabela = Nothing
            Return TabelaAux
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks before saving whether the CNPJ clashes with another supplier of the store and asks
    ''' for confirmation. It returns False when the user declines and True when saving may go ahead.
    ''' It throws ArgumentException when an existing supplier would take a CNPJ already used by
    ''' another supplier.
    ''' </summary>
    Public Function ConsultaUtilizacaoCodigoCNPJ(ByVal VindodoContato As Boolean) As Boolean
        Dim Tabela As DataTable
        Try
            Tabela = New DataTable
            ' The CNPJ checks run only for a numeric _cnpjCpf. A digits-only value takes this
            ' branch; one typed with dots, a slash or a dash is not numeric and skips all
            ' duplicate checks.
            If IsNumeric(_cnpjCpf) Then
                ' New supplier with a numeric CNPJ: any active supplier of the store with the same
                ' CNPJ is offered for loading instead of creating a duplicate.
                If Not IsNumeric(_CodigoFornecedor) Then
                    Tabela = RealizaConecaoMysqlDataTable("SELECT * FROM gw_fornecedores WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND cnpj = '" & TextoSql(_cnpjCpf) & "'")
                    If Tabela.Rows.Count > 0 Then
                        ' DefaultButton2 makes "No" the default, so pressing Enter declines and
                        ' the method returns False.
                        If MsgBox("Já existe um fornecedor cadastrado com esse CNPJ. Fornecedor: " & Tabela.Rows(0)("razao") & ", deseja carregar as informações ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                            ' On "Yes" the form reloads the existing supplier by its code, and the
                            ' method then falls through and returns True.
                            frm_fornecedores.CarregaInformacoesFornecedores(Tabela.Rows(0)("codigo"))
                        Else
                            Return False
                        End If
                    End If
                Else
                    ' Existing supplier: looks for a different code of the same store sharing the
                    ' CNPJ. The supplier's own row is excluded by codigo <>.
                    Tabela = RealizaConecaoMysqlDataTable("SELECT * FROM gw_fornecedores WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "'" & _
                        " AND codigo <> '" & TextoSql(_CodigoFornecedor) & "' and cnpj = '" & TextoSql(_cnpjCpf) & "'")
                    ' No clash found. The update is confirmed with the user unless the call came
                    ' from the contact path, where VindodoContato skips the prompt.
                    If Tabela.Rows.Count = 0 Then
                        If Not VindodoContato Then
                            If MsgBox("Alterar o Cadastro desse fornecedor ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                                Return False
                            End If
                        End If
                    Else
                        ' A clash on an existing supplier is an error, not a question. The catch
                        ' below rethrows it as an ArgumentException with the same message.
                        Throw New ArgumentException("Já existe um fornecedor cadastrado com esse CNPJ. Fornecedor: " & Tabela.Rows(0)("razao") & ".")
                    End If
                End If
            Else
                ' Non-numeric CNPJ: the check only asks for confirmation when the code names an
                ' existing active supplier of the store. A new supplier passes straight through
                ' with True.
                If IsNumeric(_CodigoFornecedor) Then
                    Tabela = RealizaConecaoMysqlDataTable("SELECT * FROM gw_fornecedores WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND codigo = '" & TextoSql(_CodigoFornecedor) & "'")
                    If Tabela.Rows.Count <> 0 Then
                        If Not VindodoContato Then
                            If MsgBox("Alterar o Cadastro desse fornecedor ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                                Return False
                            End If
                        End If
                    End If
                End If
            End If
            Tabela = Nothing
            Return True
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Saves the supplier and returns its code, or "" on any failure. A missing code first inserts
    ''' a bare row to get an id. One UPDATE then writes every column, followed by the bank row and,
    ''' optionally, a contact. Failures are logged, not thrown.
    ''' </summary>
    Public Function Gravar() As String
        Dim dt As DataTable
        Try
            dt = New DataTable
            ' The insert is needed only for a new supplier. After it, the shared UPDATE handles
            ' new and existing suppliers the same way.
            If Not IsNumeric(_CodigoFornecedor) Then
                ' The INSERT and SELECT LAST_INSERT_ID() run in one command on the same
                ' connection. The id returned is the one this insert generated, delivered as the
                ' "codigo" column.
                dt = RealizaConecaoMysqlDataTable("INSERT INTO gw_fornecedores (idLoja, data_cadastro) VALUES ('" & TextoSql(_idLojaCadastro) & "', '" & ObterDataHoraPadraoMysql() & "'); SELECT LAST_INSERT_ID() AS codigo")
                If dt.Rows.Count > 0 Then
                    _CodigoFornecedor = dt.Rows(0)("codigo")
                Else
                    Throw New ArgumentException("Não foi possível encontrar o código do Fornecedor na função de gravação do Fornecedor!")
                End If
            End If
            ' Most free-text fields are trimmed, upper-cased, passed through RemoveAcentos and
            ' then escaped. CEP, CNPJ, inscriptions, plan codes, dates and phone numbers are only
            ' escaped. The observation text is trimmed and has its single quotes removed instead
            ' of being upper-cased, so "d'agua" is stored as "dagua".
            RealizaConecaoMysqlDataTable("UPDATE gw_fornecedores SET fantasia = '" & TextoSql(Trim(RemoveAcentos(UCase(_Nome)))) & "', razao = '" & TextoSql(Trim(RemoveAcentos(UCase(_razaoSocial)))) & _
                "', ramo = '" & TextoSql(Trim(RemoveAcentos(UCase(_RamoAtividade)))) & "', cep = '" & TextoSql(_CEP) & "', endereco = '" & TextoSql(Trim(RemoveAcentos(UCase(_Endereco)))) & _
                "', numero = '" & TextoSql(Trim(RemoveAcentos(UCase(_Numero)))) & "', complemento = '" & TextoSql(Trim(RemoveAcentos(UCase(_Complemento)))) & _
                "', referencia = '" & TextoSql(Trim(RemoveAcentos(UCase(_Referencia)))) & "', bairro = '" & TextoSql(Trim(RemoveAcentos(UCase(_Bairro)))) & _
                "', cidade = '" & TextoSql(Trim(RemoveAcentos(UCase(_Cidade)))) & "', uf = '" & TextoSql(Trim(RemoveAcentos(UCase(_Estado)))) & "', site = '" & TextoSql(Trim(RemoveAcentos(UCase(_Site)))) & _
                "', cnpj = '" & TextoSql(_cnpjCpf) & "', ie = '" & TextoSql(_InscricaoEstadual) & _
                "', plano1 = '" & TextoSql(_Plano1Despesas) & "', plano2 = '" & TextoSql(_Plano2Despesas) & _
                "', obs = '" & TextoSql(Trim(Replace(_Observacao, "'", ""))) & "', minimo_entrega = '" & FormataMoedaMysql(_ValorMinimoEntrega) & _
                "', prazo_entrega = '" & _PrazoEntrega & "', desativado = '" & IIf(_Desabilitado = -1, 1, 0) & _
                "', inscricao_municipal = '" & TextoSql(_InscricaoMunicipal) & "', ins_est_sub_trib = '', plano3 = '" & TextoSql(Plano3Despesas) & "', plano4 = '" & TextoSql(_Plano4Despesas) & "', " & _
                "dddfixo_empresa = '" & TextoSql(_DDD) & "', Telefone_empresa = '" & TextoSql(_Telefone) & "', email_empresa = '" & TextoSql(Trim(RemoveAcentos(UCase(_Email)))) & "', dias_pagamento = '" & TextoSql(_DiasPagamento) & "'" & _
                ", tipo_fornecedor = '" & TextoSql(_Tipo) & "', indicador_ie = '" & TextoSql(_IndicadorIE) & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & _
                "', data_atualizacao = '" & ObterDataHoraPadraoMysql() & _
                "', ins_est_sub_trib= '" & TextoSql(_InscricaoEstadualSubsTributaria) & "', receita_data_abertura= '" & TextoSql(_DataAbertura) & _
                "', receita_codigo_atividade= '" & TextoSql(Trim(RemoveAcentos(UCase(_AtividadeEconomicaPrincipal)))) & "', receita_codigo_atividade_sec= '" & TextoSql(Trim(RemoveAcentos(UCase(_CodigoAtividadeSecundaria)))) & _
                "', receita_codigo_natureza_juridica= '" & TextoSql(Trim(RemoveAcentos(UCase(_CodigoNaturezaJuridica)))) & _
                "', receita_efr= '" & TextoSql(Trim(RemoveAcentos(UCase(_efr)))) & "', receita_situacao= '" & TextoSql(Trim(RemoveAcentos(UCase(_SituacaoCadastral)))) & _
                "', receita_data_cadastral= '" & TextoSql(_DataSituacaoCadastral) & "', receita_motivo_cadastral= '" & TextoSql(Trim(RemoveAcentos(UCase(_MotivoSituacaoCadastral)))) & "', receita_situacao_especial= '" & TextoSql(Trim(RemoveAcentos(UCase(_SituacaoEspecial)))) & _
                 "', receita_data_situacao_especial= '" & TextoSql(_DataSituacaoEspecial) & "', codigo_municipio ='" & TextoSql(_CodigoMunicipio) & "', plano1_receita = '" & TextoSql(_Plano1Receitas) & "' " & _
                ", plano2_receita = '" & TextoSql(_Plano2Receitas) & "', plano3_receita = '" & TextoSql(_Plano3Receitas) & "', plano4_receita = '" & TextoSql(_Plano4Receitas) & "',codigo_banco='" & TextoSql(_codigoBanco) & "',nome_banco='" & TextoSql(_nomeBanco) & _
                 "' WHERE codigo = '" & TextoSql(_CodigoFornecedor) & "'")
            ' A numeric bank code upserts the gw_fornecedores_banco row for this supplier and
            ' store: it updates when a row exists, otherwise it inserts one with operator and
            ' time.
            If IsNumeric(_codigoBanco) Then
                dt = RealizaConecaoMysqlDataTable("select id from gw_fornecedores_banco where codigo_fornecedor='" & TextoSql(CodigoFornecedor) & "' and idloja='" & TextoSql(_idLojaCadastro) & "'")
                If dt.Rows.Count > 0 Then
                    RealizaConecaoMysqlDataTable("update gw_fornecedores_banco set codigo_banco='" & TextoSql(_codigoBanco) & "',nome_banco='" & TextoSql(_nomeBanco) & _
                    "' where codigo_fornecedor='" & TextoSql(_CodigoFornecedor) & "' and idloja='" & TextoSql(_idLojaCadastro) & "'")
                Else
                    RealizaConecaoMysqlDataTable("insert into gw_fornecedores_banco (idloja,codigo_operador,nome_operador,datahora,codigo_banco,nome_banco,codigo_fornecedor) values ('" & TextoSql(_idLojaCadastro) & "','" & CodigoUsuarioAbertura & "','" & _
                    TextoSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & TextoSql(_codigoBanco) & "','" & TextoSql(_nomeBanco) & "','" & TextoSql(_CodigoFornecedor) & "')")
                End If
            Else

                ' Without a numeric bank code, an existing bank row is zeroed rather than deleted;
                ' no row is created when none exists. A bank code of 0 is then read back as "no
                ' bank" by CarregaInformacoesFornecedores.
                RealizaConecaoMysqlDataTable("update gw_fornecedores_banco set codigo_banco=0,nome_banco='' where codigo_fornecedor='" & TextoSql(_CodigoFornecedor) & "' and idloja='" & TextoSql(_idLojaCadastro) & "'")
            End If


            ' The contact is saved only when both name and type are non-empty. In VB, Nothing
            ' compares equal to "", so unset fields count as empty.
            If Not _NomeContato = "" And Not _TipoContato = "" Then
                Contato.IdLojaCadastro = _idLojaCadastro
                Contato.IdContato = _idContato
                ' By this point _CodigoFornecedor is numeric, either given or taken from the
                ' insert, so CDbl succeeds and links the contact to the supplier.
                Contato.IdSetorCadastro = CDbl(_CodigoFornecedor)
                Contato.Setor = SetorCadastroContatos.Fornecedores
                Contato.TipoContato = Trim(RemoveAcentos(UCase(_TipoContato)))
                Contato.DDD = _DDDContato
                Contato.Telefone = Trim(RemoveAcentos(UCase(_TelefoneContato)))
                Contato.Email = Trim(RemoveAcentos(UCase(_EmailContato)))
                Contato.RedeSocial = Trim(RemoveAcentos(UCase(_redeSocialContato)))
                Contato.Nome_Contato = Trim(RemoveAcentos(UCase(_NomeContato)))
                Contato.ramal = Trim(RemoveAcentos(UCase(_ramalContato)))
                Contato.Gravar()
            End If

            ' Returning the code lets a caller switch a new-record form to edit mode; an empty
            ' return means the save failed.
            Return _CodigoFornecedor

        Catch ex As Exception
            ' The error is logged through MdErroGeral and swallowed. If the insert succeeded but a
            ' later step failed, _CodigoFornecedor already holds the new id even though "" is
            ' returned.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Reloads all non-deleted suppliers matching _complementoPesquisa into the shared cache and
    ''' returns the general-data tab table. This call must come before the address, fiscal,
    ''' financial and observation tabs, which read only the cache.
    ''' </summary>
    Public Function CarregaInformacoesListaDadosFornecedores() As DataTable
        Dim Tabela As DataTable
        Dim TabelaAux As DataTable
        Try
            ' Clearing the cache first means a failed query leaves it Nothing. The dependent tab
            ' methods then fail instead of showing rows from an earlier search.
            DadosInformacaoFornecedor = Nothing

            TabelaAux = New DataTable("Fornecedores")

            TabelaAux.Columns.Add("Código", GetType(Double))
            TabelaAux.Columns.Add("Tipo", GetType(String))
            TabelaAux.Columns.Add("Nome/Fantasia", GetType(String))
            TabelaAux.Columns.Add("Sobrenome/Razão", GetType(String))
            TabelaAux.Columns.Add("Ramo Atividade", GetType(String))

            TabelaAux.Columns.Add("DDD Tel.", GetType(String))
            TabelaAux.Columns.Add("Tel. Fixo", GetType(String))
            TabelaAux.Columns.Add("E-mail", GetType(String))

            TabelaAux.Columns.Add("Site da Empresa", GetType(String))
            TabelaAux.Columns.Add("Desativado", GetType(String))
            TabelaAux.Columns.Add("Excluir", GetType(String))

            ' The fragment is inserted as is: an empty complement gives "... excluido = 0  order
            ' by codigo asc", and " and uf='SP'" narrows it to that state.
            DadosInformacaoFornecedor = RealizaConecaoMysqlDataTable("select * from gw_fornecedores where excluido = 0 " & _complementoPesquisa & " order by codigo asc")

            If DadosInformacaoFornecedor.Rows.Count > 0 Then
                For i As Integer = 0 To DadosInformacaoFornecedor.Rows.Count - 1
                    ' Ten values fill the first ten columns. The "Excluir" column receives no
                    ' value and stays null, presumably for a grid action. Desativado shows "NAO"
                    ' only for 0 and "SIM" for any other value.
                    TabelaAux.Rows.Add(DadosInformacaoFornecedor.Rows(i)("codigo"), _
                                       DadosInformacaoFornecedor.Rows(i)("tipo_fornecedor"), _
                                       DadosInformacaoFornecedor.Rows(i)("fantasia"), DadosInformacaoFornecedor.Rows(i)("razao"), _
                                       DadosInformacaoFornecedor.Rows(i)("ramo"), DadosInformacaoFornecedor.Rows(i)("dddfixo_empresa"), DadosInformacaoFornecedor.Rows(i)("telefone_empresa"), DadosInformacaoFornecedor.Rows(i)("email_empresa"), _
                                       DadosInformacaoFornecedor.Rows(i)("site"), _
                                       IIf(DadosInformacaoFornecedor.Rows(i)("desativado") = 0, "NAO", "SIM"))
                Next
            End If

            Return TabelaAux

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the address tab from the cached supplier rows. Declared without a return type, so
    ''' callers receive the DataTable as Object.
    ''' </summary>
    Public Function CarregaInformacoesListaEnderecoFornecedores()
        Dim TabelaAux As DataTable

        Try
            TabelaAux = New DataTable("Endereço")

            TabelaAux.Columns.Add("Código", GetType(Double))
            TabelaAux.Columns.Add("Cep", GetType(String))
            TabelaAux.Columns.Add("Endereço", GetType(String))
            TabelaAux.Columns.Add("Número", GetType(String))
            TabelaAux.Columns.Add("Complemento", GetType(String))
            TabelaAux.Columns.Add("Referência", GetType(String))
            TabelaAux.Columns.Add("Bairro", GetType(String))
            TabelaAux.Columns.Add("Cidade", GetType(String))
            TabelaAux.Columns.Add("Estado", GetType(String))

            ' The cache must already be loaded; if it is Nothing, this line throws and the error
            ' is rethrown as ArgumentException.
            If DadosInformacaoFornecedor.Rows.Count > 0 Then
                For i As Integer = 0 To DadosInformacaoFornecedor.Rows.Count - 1
                    TabelaAux.Rows.Add(DadosInformacaoFornecedor.Rows(i)("codigo"), _
                                        DadosInformacaoFornecedor.Rows(i)("cep"), _
                                       DadosInformacaoFornecedor.Rows(i)("endereco"), DadosInformacaoFornecedor.Rows(i)("numero"), _
                                       DadosInformacaoFornecedor.Rows(i)("complemento"), DadosInformacaoFornecedor.Rows(i)("referencia"), _
                                       DadosInformacaoFornecedor.Rows(i)("bairro"), DadosInformacaoFornecedor.Rows(i)("cidade"), DadosInformacaoFornecedor.Rows(i)("uf"))
                Next
            End If

            Return TabelaAux

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the fiscal tab from the cached rows, turning the stored indicator into a
    ''' code-and-description label.
    ''' </summary>
    Public Function CarregaInformacoesListaFiscalFornecedores() As DataTable
        Dim TabelaAux As DataTable
        Try

            TabelaAux = New DataTable("Dados Fiscais")

            TabelaAux.Columns.Add("Código", GetType(Double))
            TabelaAux.Columns.Add("CPF/CNPJ", GetType(String))
            TabelaAux.Columns.Add("Ind. IE", GetType(String))
            TabelaAux.Columns.Add("Inscrição Estadual", GetType(String))
            TabelaAux.Columns.Add("Inscrição Municipal", GetType(String))
            TabelaAux.Columns.Add("Inscrição Estadual Subs. Trib", GetType(String))


            If DadosInformacaoFornecedor.Rows.Count > 0 Then
                For i As Integer = 0 To DadosInformacaoFornecedor.Rows.Count - 1
                    ' The stored indicator maps as "0" to "1 - ...", "1" to "2 - ..." and "2" to
                    ' "9 - ...", the same order as the items of carregaIndicadorIE. Any other
                    ' value, including "-1", shows an empty string. IIf evaluates every branch, so
                    ' all three comparisons run for each row.
                    TabelaAux.Rows.Add(DadosInformacaoFornecedor.Rows(i)("codigo"), _
                                        DadosInformacaoFornecedor.Rows(i)("cnpj"), _
                                       IIf(DadosInformacaoFornecedor.Rows(i)("indicador_ie") = "0", "1 - Contribuinte ICMS", _
                                       IIf(DadosInformacaoFornecedor.Rows(i)("indicador_ie") = "1", "2 - Contribuinte isento de Inscrição no cadastro de Contribuintes do ICMS", _
                                       IIf(DadosInformacaoFornecedor.Rows(i)("indicador_ie") = "2", "9 - Não Contribuinte, que pode ou não possuir Inscrição Estadual no Cadastro de Contribuintes do ICMS", ""))), _
                                       DadosInformacaoFornecedor.Rows(i)("ie"), _
                                       DadosInformacaoFornecedor.Rows(i)("inscricao_municipal"), DadosInformacaoFornecedor.Rows(i)("ins_est_sub_trib"))
                Next
            End If

            Return TabelaAux

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the financial tab from the cached rows: four expense plans, four revenue plans,
    ''' payment days, delivery time and minimum order.
    ''' </summary>
    Public Function CarregaInformacoesListaFinanceiroFornecedor() As DataTable
        Dim TabelaAux As DataTable
        Try

            TabelaAux = New DataTable("Financeiro")

            TabelaAux.Columns.Add("Código", GetType(Double))
            TabelaAux.Columns.Add("Plano 1 Despesas", GetType(String))
            TabelaAux.Columns.Add("Plano 2 Despesas", GetType(String))
            TabelaAux.Columns.Add("Plano 3 Despesas", GetType(String))
            TabelaAux.Columns.Add("Plano 4 Despesas", GetType(String))

            TabelaAux.Columns.Add("Plano 1 Receitas", GetType(String))
            TabelaAux.Columns.Add("Plano 2 Receitas", GetType(String))
            TabelaAux.Columns.Add("Plano 3 Receitas", GetType(String))
            TabelaAux.Columns.Add("Plano 4 Receitas", GetType(String))

            TabelaAux.Columns.Add("Dias Pag", GetType(String))
            ' The delivery time and minimum order go into Double columns. The stored values must
            ' therefore convert to numbers, or the row add throws.
            TabelaAux.Columns.Add("Prazo Entrega", GetType(Double))
            TabelaAux.Columns.Add("V. Min. Enterga", GetType(Double))


            If DadosInformacaoFornecedor.Rows.Count > 0 Then
                For i As Integer = 0 To DadosInformacaoFornecedor.Rows.Count - 1
                    TabelaAux.Rows.Add(DadosInformacaoFornecedor.Rows(i)("codigo"), _
                                        DadosInformacaoFornecedor.Rows(i)("plano1"), _
                                        DadosInformacaoFornecedor.Rows(i)("plano2"), _
                                        DadosInformacaoFornecedor.Rows(i)("plano3"), _
                                        DadosInformacaoFornecedor.Rows(i)("plano4"), _
                                        DadosInformacaoFornecedor.Rows(i)("plano1_receita"), _
                                        DadosInformacaoFornecedor.Rows(i)("plano2_receita"), _
                                        DadosInformacaoFornecedor.Rows(i)("plano3_receita"), _
                                        DadosInformacaoFornecedor.Rows(i)("plano4_receita"), _
                                        DadosInformacaoFornecedor.Rows(i)("dias_pagamento"), _
                                        DadosInformacaoFornecedor.Rows(i)("prazo_entrega"), _
                                        DadosInformacaoFornecedor.Rows(i)("minimo_entrega"))
                Next
            End If

            Return TabelaAux

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the registry-data tab. Unlike the other tabs, it reruns the list query itself and
    ''' replaces the shared cache, so it can be called without the general-data loader.
    ''' </summary>
    Public Function CarregaInformacoesListaSintegraFornecedor() As DataTable
        Dim TabelaAux As DataTable
        Try


            TabelaAux = New DataTable("Dados Sintegra")

            TabelaAux.Columns.Add("Código", GetType(Double))
            TabelaAux.Columns.Add("Data Abertura", GetType(String))
            TabelaAux.Columns.Add("Cnae", GetType(String))
            TabelaAux.Columns.Add("Cnae Seg.", GetType(String))
            TabelaAux.Columns.Add("Cnae Juríd.", GetType(String))
            TabelaAux.Columns.Add("Data da Situação Cadastral", GetType(String))
            TabelaAux.Columns.Add("(EFR)", GetType(String))
            TabelaAux.Columns.Add("Situação Cadatral", GetType(String))
            TabelaAux.Columns.Add("Data Situação Especial", GetType(String))
            TabelaAux.Columns.Add("Motivo de Situação Cadastral", GetType(String))
            TabelaAux.Columns.Add("Situação Especial", GetType(String))

            ' Same query and filter as the general-data loader; the cache afterwards serves the
            ' remaining tabs exactly as that loader would leave it.
            DadosInformacaoFornecedor = RealizaConecaoMysqlDataTable("select * from gw_fornecedores where excluido = 0 " & _complementoPesquisa & " order by codigo asc")

            If DadosInformacaoFornecedor.Rows.Count > 0 Then
                For i As Integer = 0 To DadosInformacaoFornecedor.Rows.Count - 1
                    TabelaAux.Rows.Add(DadosInformacaoFornecedor.Rows(i)("codigo"), _
                                        DadosInformacaoFornecedor.Rows(i)("receita_data_abertura"), _
                                        DadosInformacaoFornecedor.Rows(i)("receita_codigo_atividade"), _
                                       DadosInformacaoFornecedor.Rows(i)("receita_codigo_atividade_sec"), DadosInformacaoFornecedor.Rows(i)("receita_codigo_natureza_juridica"), _
                                       DadosInformacaoFornecedor.Rows(i)("receita_data_cadastral"), DadosInformacaoFornecedor.Rows(i)("receita_efr"), _
                                       DadosInformacaoFornecedor.Rows(i)("receita_situacao"), DadosInformacaoFornecedor.Rows(i)("receita_data_situacao_especial"), _
                                       DadosInformacaoFornecedor.Rows(i)("receita_motivo_cadastral"), DadosInformacaoFornecedor.Rows(i)("receita_situacao_especial"))
                Next
            End If

            Return TabelaAux

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the observation tab from the cached rows, pairing each code with its free-text note.
    ''' </summary>
    Public Function CarregaInformacoesListaObservacaoFornecedores() As DataTable
        Dim TabelaAux As DataTable
        Try


            TabelaAux = New DataTable("Observação")

            TabelaAux.Columns.Add("Código", GetType(Double))
            TabelaAux.Columns.Add("Observação", GetType(String))

            If DadosInformacaoFornecedor.Rows.Count > 0 Then
                For i As Integer = 0 To DadosInformacaoFornecedor.Rows.Count - 1
                    TabelaAux.Rows.Add(DadosInformacaoFornecedor.Rows(i)("codigo"), _
                                        DadosInformacaoFornecedor.Rows(i)("obs"))
                Next
            End If

            Return TabelaAux

        Catch ex As Exception
            ' Errors are logged rather than rethrown, so on failure the function ends without a
            ' Return and the caller receives Nothing.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function
    ''' <summary>
    ''' Lists the general contacts linked to the current supplier and store, registered under the
    ''' description "Cadastro Fornecedores".
    ''' </summary>
    Public Function CarregaInformacoesListaContatoFornecedores() As DataTable
        Dim dt As DataTable
        Dim TabelaAux As DataTable
        Try
            dt = New DataTable
            TabelaAux = New DataTable("Contato")

            TabelaAux.Columns.Add("Código", GetType(Double))
            TabelaAux.Columns.Add("Nome", GetType(String))
            TabelaAux.Columns.Add("Tipo Contato", GetType(String))
            TabelaAux.Columns.Add("Conexão", GetType(String))
            TabelaAux.Columns.Add("Setor", GetType(String))
            TabelaAux.Columns.Add("DDD", GetType(String))
            TabelaAux.Columns.Add("Telefone", GetType(String))
            TabelaAux.Columns.Add("Ramal", GetType(String))
            TabelaAux.Columns.Add("Email", GetType(String))
            TabelaAux.Columns.Add("Rede Social", GetType(String))


            ' A contact belongs to this supplier when codigo_setor equals the supplier code and
            ' the description text matches exactly.
            dt = RealizaConecaoMysqlDataTable("SELECT codigo_setor, id, tipo_contato, setor_empresa, nome_contato, conexao, ddd, telefone, ramal, email, rede_social " & _
                                              "FROM gw_contatos_gerais WHERE excluido = 0 AND idloja='" & TextoSql(_idLojaCadastro) & "' AND codigo_setor= '" & TextoSql(_CodigoFornecedor) & "' AND descricao_setor = 'Cadastro Fornecedores'")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' The Código column shows codigo_setor, which is the supplier code, so every
                    ' row of one result carries the same code.
                    TabelaAux.Rows.Add(dt.Rows(i)("codigo_setor"), _
                                       dt.Rows(i)("nome_contato"), _
                                       dt.Rows(i)("tipo_contato"), _
                                       dt.Rows(i)("conexao"), _
                                       dt.Rows(i)("setor_empresa"), _
                                       dt.Rows(i)("ddd"), _
                                       dt.Rows(i)("telefone"), _
                                       dt.Rows(i)("ramal"), _
                                       dt.Rows(i)("email"), _
                                       dt.Rows(i)("rede_social"))
                Next
            End If

            Return TabelaAux

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' True only when an active, enabled supplier has exactly this code and this trade name. A name
    ''' that differs in any character, such as extra spaces, gives False.
    ''' </summary>
    Public Function FornecedorExiste(ByVal vCodigoFornecedor As Double, ByVal vFantasia As String) As Boolean
        Dim data As DataTable
        Try
            data = New DataTable
            ' The Double code is concatenated directly, so 15 becomes '15'; the name is escaped
            ' and compared with =, not LIKE.
            data = RealizaConecaoMysqlDataTable("SELECT codigo, fantasia, razao FROM gw_fornecedores WHERE excluido = 0 AND desativado = 0 AND codigo = '" & vCodigoFornecedor & "' AND fantasia = '" & TextoSql(vFantasia) & "'")
            If data.Rows.Count > 0 Then
                data = Nothing
                Return True
            End If
            data = Nothing
            Return False
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the code of the first active, enabled supplier whose trade name equals vFantasia, or
    ''' 0 when none matches. 0 serves as "not found".
    ''' </summary>
    Public Function ConsultaFornecedorPelaFantasia(ByVal vFantasia As String) As Double
        Dim data As DataTable
        Try
            data = New DataTable
            data = RealizaConecaoMysqlDataTable("SELECT codigo, fantasia, razao FROM gw_fornecedores WHERE excluido = 0 AND desativado = 0 AND fantasia = '" & TextoSql(vFantasia) & "'")
            If data.Rows.Count > 0 Then
                ' With duplicate trade names, the database's first row wins; the query has no
                ' ORDER BY to fix which one that is.
                Return data.Rows(0)("codigo")
            End If

            Return 0
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns codigo, fantasia and razao of every non-deleted supplier whose trade name equals
    ''' _Nome. Disabled suppliers are included, unlike ConsultaFornecedorPelaFantasia.
    ''' </summary>
    Public Function CarregaDadosFornecedorPelaFantasia() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT codigo, fantasia, razao FROM gw_fornecedores WHERE excluido = 0 AND fantasia = '" & TextoSql(_Nome) & "'")

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads the bank of the current supplier and store from gw_fornecedores_banco. It returns True
    ''' after filling the bank fields, or False and leaves them unchanged when there is no row.
    ''' </summary>
    Public Function ConsultaBancoFornecedor() As Boolean
        Dim dt As DataTable
        Try
            dt = New DataTable
            dt = RealizaConecaoMysqlDataTable("select codigo_banco,nome_banco from gw_fornecedores_banco where codigo_fornecedor='" & TextoSql(CodigoFornecedor) & "' and idloja='" & TextoSql(_idLojaCadastro) & "'")
            If dt.Rows.Count > 0 Then
                ' No check against 0 here, so a cleared bank row returns True with codigo 0 and an
                ' empty name, unlike the load in CarregaInformacoesFornecedores.
                _codigoBanco = dt.Rows(0)("codigo_banco")
                _nomeBanco = dt.Rows(0)("nome_banco")
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs a supplier search chosen by _opcaoProcura and _criterioProcura and returns a
    ''' twelve-column result table, reporting progress when a helper is set.
    ''' </summary>
    Public Function ConsultaFornecedorProcura() As DataTable
        Dim dt, dtTabela As DataTable
        Dim sql As String
        Try
            sql = ""
            dt = New DataTable
            dtTabela = New DataTable()

            dtTabela.Columns.Add("Código", GetType(Double))
            dtTabela.Columns.Add("Fantasia", GetType(String))
            dtTabela.Columns.Add("Razão Social", GetType(String))
            dtTabela.Columns.Add("Telefone", GetType(String))
            dtTabela.Columns.Add("Cnpj", GetType(String))
            dtTabela.Columns.Add("Ie", GetType(String))
            dtTabela.Columns.Add("Endereço", GetType(String))
            dtTabela.Columns.Add("Nº", GetType(String))
            dtTabela.Columns.Add("Complemento", GetType(String))
            dtTabela.Columns.Add("Bairro", GetType(String))
            dtTabela.Columns.Add("Cidade", GetType(String))
            dtTabela.Columns.Add("Estado", GetType(String))

            ' The labels compare as exact text. Fantasia and Razão use LIKE '%criterion%'; Cnpj,
            ' Ie, Telefone and Código need an exact match.
            Select Case _opcaoProcura
                Case "Fantasia"
                    sql = "select * from gw_fornecedores where excluido=0 and fantasia like '%" & TextoSql(_criterioProcura) & "%'"
                    Exit Select
                Case "Razão"
                    sql = "select * from gw_fornecedores where excluido=0 and razao like '%" & TextoSql(_criterioProcura) & "%'"
                    Exit Select
                Case "Cnpj"
                    sql = "select * from gw_fornecedores where excluido=0 and cnpj='" & TextoSql(_criterioProcura) & "'"
                    Exit Select
                Case "Ie"
                    sql = "select * from gw_fornecedores where excluido=0 and ie='" & TextoSql(_criterioProcura) & "'"
                    Exit Select
                Case "Telefone"
                    sql = "select * from gw_fornecedores where excluido=0 and telefone_empresa='" & TextoSql(_criterioProcura) & "'"
                    Exit Select
                Case "Código"
                    sql = "select * from gw_fornecedores where excluido=0 and codigo='" & TextoSql(_criterioProcura) & "'"
                    Exit Select

                ' Any unlisted option, or Nothing, falls back to the trade-name substring search.
                ' An empty criterion then gives '%%', which lists every non-deleted supplier.
                Case Else
                    sql = "select * from gw_fornecedores where excluido=0 and fantasia like '%" & TextoSql(_criterioProcura) & "%'"
            End Select

            ' One progress report before the query: the helper receives 2 and 1 with a connecting
            ' message.
            If Not IsNothing(_utilitarioBarra) Then
                _utilitarioBarra.BarraProgressoEditaValor(2, 1, "Conectando no banco de dados Aguarde...")
            End If

            dt = RealizaConecaoMysqlDataTable(sql)
            For i As Integer = 0 To dt.Rows.Count - 1
                If Not IsNothing(_utilitarioBarra) Then
                    ' Progress advances per row with the row count as total: for 4 rows it reports
                    ' 1, 2, 3 and 4 of 4. With no rows, it never reports beyond the connecting
                    ' step.
                    _utilitarioBarra.BarraProgressoEditaValor(dt.Rows.Count, i + 1, "Consultando Aguarde...")
                End If
                ' The phone is joined as "(" + DDD + ")" + number: DDD "11" and number "5555-0000"
                ' give "(11)5555-0000", and an empty DDD gives "()5555-0000".
                dtTabela.Rows.Add(dt.Rows(i)("codigo"), dt.Rows(i)("fantasia"), dt.Rows(i)("razao"), "(" & dt.Rows(i)("dddfixo_empresa") & ")" & dt.Rows(i)("telefone_empresa"), dt.Rows(i)("cnpj"), dt.Rows(i)("ie"), dt.Rows(i)("endereco"), dt.Rows(i)("numero"), dt.Rows(i)("complemento"), dt.Rows(i)("bairro"), dt.Rows(i)("cidade"), dt.Rows(i)("uf"))
            Next
            Return dtTabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prepares text for use inside a single-quoted SQL literal. Each call in this class places its
    ''' result between single quotes.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        ' MySqlHelper.EscapeString escapes quotes and backslashes but not % or _. In the LIKE
        ' searches, those characters typed by the user still act as wildcards.
        Return MySqlHelper.EscapeString(valor)
    End Function
End Class
