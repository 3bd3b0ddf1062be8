Imports MySql.Data.MySqlClient

Public Class cls_cadastro_cliente
    ''' <summary>
    ''' Created together with each instance. CarregaInformacoesClientes reuses it to read the
    ''' client's contact record, and only re-creates it if it has become Nothing.
    ''' </summary>
    Private cadastroContato As New cls_cadastro_contato
    ''' <summary>
    ''' Starts as Nothing. CarregaInformacoesClientes creates it at the start of each call and sets
    ''' it back to Nothing at the end, whether or not the client was found, so every load runs its
    ''' queries through a new cls_utilitarios.
    ''' </summary>
    Private utilitario As cls_utilitarios

    ''' <summary>
    ''' Store id for this record. Gravar writes it into new rows, and uses it with NumeroCaixa to
    ''' find the id just inserted. CarregaTabelaPrecoCombo, VerificaHistoricoVendaCliente and the
    ''' contact lookup also filter by it. CarregaListaHistorico and CarregaListaClientes filter by
    ''' the global Idloja instead, so both should hold the same store for the screens to agree.
    ''' </summary>
    Private _idLojaCadastro As String
    Public Property idLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(value As String)
            _idLojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Register number written into the initial INSERT of a new client. Gravar then looks for the
    ''' highest non-deleted id with this store and register, so it must be set before saving a new
    ''' client.
    ''' </summary>
    Private _NumeroCaixa As String
    Public Property NumeroCaixa() As String
        Get
            Return _NumeroCaixa
        End Get
        Set(value As String)
            _NumeroCaixa = value
        End Set
    End Property

    ''' <summary>
    ''' Client id kept as text. Excluir, VoltarExcluido, GravarLocalizacao,
    ''' VerificaHistoricoVendaCliente, VerificaExclusaoCliente and the default lookup in
    ''' CarregaInformacoesClientes all target the row whose id equals this value. Gravar instead
    ''' takes the id as its argument. A successful load overwrites this value with the stored id,
    ''' which matters when the lookup was made by CPF.
    ''' </summary>
    Private _Codigo As String
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            _Codigo = value
        End Set
    End Property

    ''' <summary>
    ''' Gravar stores this text in tipo_cliente exactly as given. CarregaTipoFiscal offers JURIDICA
    ''' and FISICA as the choices.
    ''' </summary>
    Private _TipoCliente As String
    Public Property TipoCliente() As String
        Get
            Return _TipoCliente
        End Get
        Set(value As String)
            _TipoCliente = value
        End Set
    End Property

    Private _TituloCliente As String
    Public Property TituloCliente() As String
        Get
            Return _TituloCliente
        End Get
        Set(value As String)
            _TituloCliente = value
        End Set
    End Property

    ''' <summary>
    ''' Gravar saves this in nome upper-cased, without accents and trimmed. Reading the client back
    ''' therefore returns the normalised form, which may differ from what was assigned.
    ''' SobrenomeRazaoSocial gets the same treatment in sobrenome.
    ''' </summary>
    Private _NomeFantasia As String
    Public Property NomeFantasia() As String
        Get
            Return _NomeFantasia
        End Get
        Set(value As String)
            _NomeFantasia = value
        End Set
    End Property

    Private _SobrenomeRazaoSocial As String
    Public Property SobrenomeRazaoSocial() As String
        Get
            Return _SobrenomeRazaoSocial
        End Get
        Set(value As String)
            _SobrenomeRazaoSocial = value
        End Set
    End Property

    ''' <summary>
    ''' Gravar appends this Boolean to the UPDATE without quotes, which produces the text True or
    ''' False, and MySQL reads those as TRUE and FALSE. CarregaListaClientes shows a desativado of 0
    ''' as NAO and any other value as SIM.
    ''' </summary>
    Private _Desabilitado As Boolean
    Public Property Desabilitado() As Boolean
        Get
            Return _Desabilitado
        End Get
        Set(value As Boolean)
            _Desabilitado = value
        End Set
    End Property

    Private _DDDCliente As String
    Public Property DDDCliente() As String
        Get
            Return _DDDCliente
        End Get
        Set(value As String)
            _DDDCliente = value
        End Set
    End Property

    Private _TelefoneCliente As String
    Public Property TelefoneCliente() As String
        Get
            Return _TelefoneCliente
        End Get
        Set(value As String)
            _TelefoneCliente = value
        End Set
    End Property

    Private _SiteCliente As String
    Public Property SiteCliente() As String
        Get
            Return _SiteCliente
        End Get
        Set(value As String)
            _SiteCliente = value
        End Set
    End Property

    Private _EmailCliente As String
    Public Property EmailCliente() As String
        Get
            Return _EmailCliente
        End Get
        Set(value As String)
            _EmailCliente = value
        End Set
    End Property

    ''' <summary>
    ''' Held as display text. Gravar converts it with FormataDataHoraMysql before writing
    ''' data_aniversario, and loading converts the stored value back with FormataDataBrasil.
    ''' Changing the format on one side requires the matching change on the other.
    ''' </summary>
    Private _AniversarioCliente As String
    Public Property AniversarioCliente() As String
        Get
            Return _AniversarioCliente
        End Get
        Set(value As String)
            _AniversarioCliente = value
        End Set
    End Property

    Private _CategoriaCliente As String
    Public Property CategoriaCliente() As String
        Get
            Return _CategoriaCliente
        End Get
        Set(value As String)
            _CategoriaCliente = value
        End Set
    End Property

    Private _NumeroIdentificacaoCliente As String
    Public Property NumeroIdentificacaoCliente() As String
        Get
            Return _NumeroIdentificacaoCliente
        End Get
        Set(value As String)
            _NumeroIdentificacaoCliente = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a price-table title chosen from CarregaTabelaPrecoCombo. Gravar stores the text in
    ''' tabela_venda, so choosing the blank first entry saves an empty string.
    ''' </summary>
    Private _TabelaPrecoCliente As String
    Public Property TabelaPrecoCliente() As String
        Get
            Return _TabelaPrecoCliente
        End Get
        Set(value As String)
            _TabelaPrecoCliente = value
        End Set
    End Property

    Private _CEPCliente As String
    Public Property CEPCliente() As String
        Get
            Return _CEPCliente
        End Get
        Set(value As String)
            _CEPCliente = value
        End Set
    End Property

    Private _EnderecoCliente As String
    Public Property EnderecoCliente() As String
        Get
            Return _EnderecoCliente
        End Get
        Set(value As String)
            _EnderecoCliente = value
        End Set
    End Property
    Private _NumeroCliente As String
    Public Property NumeroCliente() As String
        Get
            Return _NumeroCliente
        End Get
        Set(value As String)
            _NumeroCliente = value
        End Set
    End Property

    Private _ComplementoCliente As String
    Public Property ComplementoCliente() As String
        Get
            Return _ComplementoCliente
        End Get
        Set(value As String)
            _ComplementoCliente = value
        End Set
    End Property

    Private _ReferenciaCliente As String
    Public Property ReferenciaCliente() As String
        Get
            Return _ReferenciaCliente
        End Get
        Set(value As String)
            _ReferenciaCliente = value
        End Set
    End Property
    Private _RegiaoCliente As String
    Public Property RegiaoCliente() As String
        Get
            Return _RegiaoCliente
        End Get
        Set(value As String)
            _RegiaoCliente = value
        End Set
    End Property

    Private _BairroCliente As String
    Public Property BairroCliente() As String
        Get
            Return _BairroCliente
        End Get
        Set(value As String)
            _BairroCliente = value
        End Set
    End Property

    Private _CidadeCliente As String
    Public Property CidadeCliente() As String
        Get
            Return _CidadeCliente
        End Get
        Set(value As String)
            _CidadeCliente = value
        End Set
    End Property
    ''' <summary>
    ''' Gravar writes this value twice, to estado and to uf. Loading reads it from uf, and together
    ''' with CidadeCliente it is the key used to look up CodigoMunicipalCliente.
    ''' </summary>
    Private _EstadoCliente As String
    Public Property EstadoCliente() As String
        Get
            Return _EstadoCliente
        End Get
        Set(value As String)
            _EstadoCliente = value
        End Set
    End Property


    ''' <summary>
    ''' Gravar never writes this. CarregaInformacoesClientes resets it to 0, then replaces it with
    ''' the codigo of the gw_cadastro_municipio row whose uf and municipio equal the client's state
    ''' and city. A city spelled differently from that table therefore leaves it at 0.
    ''' </summary>
    Private _CodigoMunicipalCliente As Double
    Public Property CodigoMunicipalCliente() As Double
        Get
            Return _CodigoMunicipalCliente
        End Get
        Set(value As Double)
            _CodigoMunicipalCliente = value
        End Set
    End Property

    ''' <summary>
    ''' Saved through IIf as 1 or 0 in alterar_endereco. Desabilitado and PossuiDelivery, by
    ''' contrast, are written as Boolean text.
    ''' </summary>
    Private _AlteraEnderecoEntrega As Boolean
    Public Property AlteraEnderecoEntrega() As Boolean
        Get
            Return _AlteraEnderecoEntrega
        End Get
        Set(value As Boolean)
            _AlteraEnderecoEntrega = value
        End Set
    End Property

    Private _CEPEntrega As String
    Public Property CEPEntrega() As String
        Get
            Return _CEPEntrega
        End Get
        Set(value As String)
            _CEPEntrega = value
        End Set
    End Property

    Private _EnderecoEntrega As String
    Public Property EnderecoEntrega() As String
        Get
            Return _EnderecoEntrega
        End Get
        Set(value As String)
            _EnderecoEntrega = value
        End Set
    End Property
    Private _NumeroEntrega As String
    Public Property NumeroEntrega() As String
        Get
            Return _NumeroEntrega
        End Get
        Set(value As String)
            _NumeroEntrega = value
        End Set
    End Property
    Private _ComplementoEntrega As String
    Public Property ComplementoEntrega() As String
        Get
            Return _ComplementoEntrega
        End Get
        Set(value As String)
            _ComplementoEntrega = value
        End Set
    End Property

    Private _RefernciaEntrega As String
    Public Property RefernciaEntrega() As String
        Get
            Return _RefernciaEntrega
        End Get
        Set(value As String)
            _RefernciaEntrega = value
        End Set
    End Property

    Private _BairroEntrega As String
    Public Property BairroEntrega() As String
        Get
            Return _BairroEntrega
        End Get
        Set(value As String)
            _BairroEntrega = value
        End Set
    End Property

    Private _CidadeEntrega As String
    Public Property CidadeEntrega() As String
        Get
            Return _CidadeEntrega
        End Get
        Set(value As String)
            _CidadeEntrega = value
        End Set
    End Property
    Private _EstadoEntrega As String
    Public Property EstadoEntrega() As String
        Get
            Return _EstadoEntrega
        End Get
        Set(value As String)
            _EstadoEntrega = value
        End Set
    End Property

    ''' <summary>
    ''' Derived the same way as CodigoMunicipalCliente, but from ufentrega and cidadeentrega. It
    ''' stays 0 when no municipality row matches.
    ''' </summary>
    Private _CodigoMunicipalEntrega As Double
    Public Property CodigoMunicipalEntrega() As Double
        Get
            Return _CodigoMunicipalEntrega
        End Get
        Set(value As Double)
            _CodigoMunicipalEntrega = value
        End Set
    End Property

    ''' <summary>
    ''' Stored in the cpf column. CarregaInformacoesClientes called with peloCNPJ True finds the
    ''' client by exact equality on this value, while the list and search methods match any part of
    ''' it with LIKE.
    ''' </summary>
    Private _CPFCNPJ As String
    Public Property CPFCNPJ() As String
        Get
            Return _CPFCNPJ
        End Get
        Set(value As String)
            _CPFCNPJ = value
        End Set
    End Property

    Private _IndicadorIE As String
    Public Property IndicadorIE() As String
        Get
            Return _IndicadorIE
        End Get
        Set(value As String)
            _IndicadorIE = value
        End Set
    End Property

    Private _InscricaoEstadual As String
    Public Property InscricaoEstadual() As String
        Get
            Return _InscricaoEstadual
        End Get
        Set(value As String)
            _InscricaoEstadual = value
        End Set
    End Property

    Private _InscricaoMunicipal As String
    Public Property InscricaoMunicipal() As String
        Get
            Return _InscricaoMunicipal
        End Get
        Set(value As String)
            _InscricaoMunicipal = value
        End Set
    End Property

    Private _InscricaoEstadualSubsTributaria As String
    Public Property InscricaoEstadualSubsTributaria() As String
        Get
            Return _InscricaoEstadualSubsTributaria
        End Get
        Set(value As String)
            _InscricaoEstadualSubsTributaria = value
        End Set
    End Property


    Private _DataAbertura As String
    Public Property DataAbertura() As String
        Get
            Return _DataAbertura
        End Get
        Set(value As String)
            _DataAbertura = value
        End Set
    End Property

    Private _AtividadeEconomicaPrincipal As String
    Public Property AtividadeEconomicaPrincipal() As String
        Get
            Return _AtividadeEconomicaPrincipal
        End Get
        Set(value As String)
            _AtividadeEconomicaPrincipal = value
        End Set
    End Property

    Private _CodigoAtividadeSecundaria As String
    Public Property CodigoAtividadeSecundaria() As String
        Get
            Return _CodigoAtividadeSecundaria
        End Get
        Set(value As String)
            _CodigoAtividadeSecundaria = value
        End Set
    End Property

    Private _CodigoNaturezaJuridica As String
    Public Property CodigoNaturezaJuridica() As String
        Get
            Return _CodigoNaturezaJuridica
        End Get
        Set(value As String)
            _CodigoNaturezaJuridica = value
        End Set
    End Property

    ''' <summary>
    ''' Gravar writes 0 to receita_efr when this is an empty string. Otherwise it writes the value
    ''' upper-cased, without accents and trimmed.
    ''' </summary>
    Private _efr As String
    Public Property efr() As String
        Get
            Return _efr
        End Get
        Set(value As String)
            _efr = value
        End Set
    End Property
    Private _DataSituacaoCadastral As String
    Public Property DataSituacaoCadastral() As String
        Get
            Return _DataSituacaoCadastral
        End Get
        Set(value As String)
            _DataSituacaoCadastral = value
        End Set
    End Property

    Private _SituacaoCadastral As String
    Public Property SituacaoCadastral() As String
        Get
            Return _SituacaoCadastral
        End Get
        Set(value As String)
            _SituacaoCadastral = value
        End Set
    End Property

    Private _MotivoSituacaoCadastral As String
    Public Property MotivoSituacaoCadastral() As String
        Get
            Return _MotivoSituacaoCadastral
        End Get
        Set(value As String)
            _MotivoSituacaoCadastral = value
        End Set
    End Property

    Private _DataSituacaoEspecial As String
    Public Property DataSituacaoEspecial() As String
        Get
            Return _DataSituacaoEspecial
        End Get
        Set(value As String)
            _DataSituacaoEspecial = value
        End Set
    End Property

    Private _SituacaoEspecial As String
    Public Property SituacaoEspecial() As String
        Get
            Return _SituacaoEspecial
        End Get
        Set(value As String)
            _SituacaoEspecial = value
        End Set
    End Property

    Private _ObservacaoCliente As String
    Public Property ObservacaoCliente() As String
        Get
            Return _ObservacaoCliente
        End Get
        Set(value As String)
            _ObservacaoCliente = value
        End Set
    End Property

    ''' <summary>
    ''' Passed to the cls_cadastro_contato constructor in Gravar together with the other contact
    ''' fields. CarregaInformacoesClientes does not set it.
    ''' </summary>
    Private _IdContato As Double
    Public Property IdContato() As Double
        Get
            Return _IdContato
        End Get
        Set(value As Double)
            _IdContato = value
        End Set
    End Property

    ''' <summary>
    ''' Gravar builds the contact object only when NomeContato, TipoContato and TelefoneContato are
    ''' all non-empty. An unset property compares equal to "" in Visual Basic, so it counts as empty
    ''' here.
    ''' </summary>
    Private _TipoContato As String
    Public Property TipoContato() As String
        Get
            Return _TipoContato
        End Get
        Set(value As String)
            _TipoContato = value
        End Set
    End Property

    Private _DDContato As String
    Public Property DDContato() As String
        Get
            Return _DDContato
        End Get
        Set(value As String)
            _DDContato = value
        End Set
    End Property

    Private _TelefoneContato As String
    Public Property TelefoneContato() As String
        Get
            Return _TelefoneContato
        End Get
        Set(value As String)
            _TelefoneContato = value
        End Set
    End Property

    Private _RamalContato As String
    Public Property RamalContato() As String
        Get
            Return _RamalContato
        End Get
        Set(value As String)
            _RamalContato = value
        End Set
    End Property

    Private _EmailContato As String
    Public Property EmailContato() As String
        Get
            Return _EmailContato
        End Get
        Set(value As String)
            _EmailContato = value
        End Set
    End Property

    Private _RedeSocialContato As String
    Public Property RedeSocialContato() As String
        Get
            Return _RedeSocialContato
        End Get
        Set(value As String)
            _RedeSocialContato = value
        End Set
    End Property

    ''' <summary>
    ''' On load, this comes from the contact record when CarregaInformacoesContatoCompleto returns a
    ''' row. Otherwise it comes from nome_contato and sobrenome_contato of the client row, joined by
    ''' one space.
    ''' </summary>
    Private _NomeContato As String
    Public Property NomeContato() As String
        Get
            Return _NomeContato
        End Get
        Set(value As String)
            _NomeContato = value
        End Set
    End Property

    ''' <summary>
    ''' The four revenue and four expense plan values go to plano1..plano4 and
    ''' plano1Despesa..plano4Despesa, all normalised to upper case without accents.
    ''' </summary>
    Private _Plano1Receitas As String
    Public Property Plano1Receitas() As String
        Get
            Return _Plano1Receitas
        End Get
        Set(value As String)
            _Plano1Receitas = value
        End Set
    End Property

    Private _Plano2Receitas As String
    Public Property Plano2Receitas() As String
        Get
            Return _Plano2Receitas
        End Get
        Set(value As String)
            _Plano2Receitas = value
        End Set
    End Property

    Private _Plano3Receitas As String
    Public Property Plano3Receitas() As String
        Get
            Return _Plano3Receitas
        End Get
        Set(value As String)
            _Plano3Receitas = value
        End Set
    End Property

    Private _Plano4Receitas As String
    Public Property Plano4Receitas() As String
        Get
            Return _Plano4Receitas
        End Get
        Set(value As String)
            _Plano4Receitas = value
        End Set
    End Property

    Private _Plano1Despesas As String
    Public Property Plano1Despesas() As String
        Get
            Return _Plano1Despesas
        End Get
        Set(value As String)
            _Plano1Despesas = value
        End Set
    End Property

    Private _Plano2Despesas As String
    Public Property Plano2Despesas() As String
        Get
            Return _Plano2Despesas
        End Get
        Set(value As String)
            _Plano2Despesas = value
        End Set
    End Property

    Private _Plano3Despesas As String
    Public Property Plano3Despesas() As String
        Get
            Return _Plano3Despesas
        End Get
        Set(value As String)
            _Plano3Despesas = value
        End Set
    End Property

    Private _Plano4Despesas As String
    Public Property Plano4Despesas() As String
        Get
            Return _Plano4Despesas
        End Get
        Set(value As String)
            _Plano4Despesas = value
        End Set
    End Property

    ''' <summary>
    ''' Gravar writes this to valor_maximo after formatting it with FormataMoedaMysql.
    ''' AceitarVendaSaldoNegativo goes alongside it to aceitar_negativo as 1 or 0, and is read back
    ''' as True only when that column equals 1.
    ''' </summary>
    Private _ValorMaximoAceito As Double
    Public Property ValorMaximoAceito() As Double
        Get
            Return _ValorMaximoAceito
        End Get
        Set(value As Double)
            _ValorMaximoAceito = value
        End Set
    End Property

    ''' <summary>
    ''' Loaded from the saldo column. Gravar writes neither this value nor SaldoLiquido,
    ''' CodigoEmpresa or RazaoEmpresa, so changes to them are not saved by this class.
    ''' </summary>
    Private _ConsumoCompras As Double
    Public Property ConsumoCompras() As Double
        Get
            Return _ConsumoCompras
        End Get
        Set(value As Double)
            _ConsumoCompras = value
        End Set
    End Property

    Private _SaldoLiquido As Double
    Public Property SaldoLiquido() As Double
        Get
            Return _SaldoLiquido
        End Get
        Set(value As Double)
            _SaldoLiquido = value
        End Set
    End Property

    Private _CodigoEmpresa As Double
    Public Property CodigoEmpresa() As Double
        Get
            Return _CodigoEmpresa
        End Get
        Set(value As Double)
            _CodigoEmpresa = value
        End Set
    End Property

    Private _RazaoEmpresa As String
    Public Property RazaoEmpresa() As String
        Get
            Return _RazaoEmpresa
        End Get
        Set(value As String)
            _RazaoEmpresa = value
        End Set
    End Property

    ''' <summary>
    ''' Search text for CarregaListaClientes and ConsultaCliente. The two methods expect different
    ''' spellings of OpcaoPessquisa. CarregaListaClientes uses upper-case keys such as FANTASIA or
    ''' CÓDIGO, and ConsultaCliente uses mixed-case keys such as Fantasia or Código.
    ''' </summary>
    Private _PalavraPesquisa As String
    Public Property PalavraPesquisa() As String
        Get
            Return _PalavraPesquisa
        End Get
        Set(value As String)
            _PalavraPesquisa = value
        End Set
    End Property

    Private _OpcaoPessquisa As String
    Public Property OpcaoPessquisa() As String
        Get
            Return _OpcaoPessquisa
        End Get
        Set(value As String)
            _OpcaoPessquisa = value
        End Set
    End Property

    Private _AceitarVendaSaldoNegativo As Boolean
    Public Property AceitarVendaSaldoNegativo() As Boolean
        Get
            Return _AceitarVendaSaldoNegativo
        End Get
        Set(value As Boolean)
            _AceitarVendaSaldoNegativo = value
        End Set
    End Property

    ''' <summary>
    ''' Most text placed between quotes in the SQL of this class passes through here. Nothing
    ''' becomes an empty string first, so an unset property is written as an empty literal instead
    ''' of raising an error. MySqlHelper.EscapeString then escapes quotes and backslashes so the
    ''' text stays inside its quoted literal.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Clears the combo and offers the two fiscal types that Gravar later stores in tipo_cliente.
    ''' Any error is rethrown as an ArgumentException carrying only the original message, a pattern
    ''' most methods below repeat. Callers therefore see one exception type whatever failed.
    ''' </summary>
    Public Sub CarregaTipoFiscal(Combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            Combo.Properties.Items.Clear()
            Combo.Properties.Items.Add("JURIDICA")
            Combo.Properties.Items.Add("FISICA")
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the combo items with the two title forms. Gravar stores the selected text in titulo
    ''' unchanged.
    ''' </summary>
    Public Sub CarregaTitulosCombo(Combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            Combo.Properties.Items.Clear()
            Combo.Properties.Items.Add("Sr(o),")
            Combo.Properties.Items.Add("Sr(a),")
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the combo with the titles of non-deleted price tables for idLojaCadastro. An empty
    ''' first entry lets the user leave a client without a table. Only titulo is used from the
    ''' selected columns. When the store has no tables, the blank entry is the only item.
    ''' </summary>
    Public Sub CarregaTabelaPrecoCombo(Combo As DevExpress.XtraEditors.ComboBoxEdit)

        Try

            Dim dtTabela As New DataTable

            Combo.Properties.Items.Clear()
            Combo.Properties.Items.Add("")
            dtTabela = RealizaConecaoMysqlDataTable("SELECT id, titulo, acrescimo_desconto, fator, valor, numero_tabela, ponto_venda FROM gw_produto_tabela WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "'")

            If dtTabela.Rows.Count > 0 Then
                For i As Integer = 0 To dtTabela.Rows.Count - 1

                    Combo.Properties.Items.Add(dtTabela.Rows(i).Item("titulo"))

                Next
            End If

        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in gw_clientes with excluido = 1, stamped with the current time
    ''' and operator. CarregaListaHistorico lists such rows and VoltarExcluido restores them. This
    ''' method does not call VerificaExclusaoCliente, so callers run that check first.
    ''' </summary>
    Public Sub Excluir()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET excluido = 1, data_alteracao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' where id = '" & EscapaSql(_Codigo) & "'")
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses Excluir by setting excluido back to 0 with a new time and operator stamp. The
    ''' client reappears in the list and load queries, which all require excluido = 0.
    ''' </summary>
    Public Sub VoltarExcluido()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET excluido = 0, data_alteracao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' where id = '" & EscapaSql(_Codigo) & "'")
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the grid of deleted clients for the global Idloja, newest change first. It copies id,
    ''' names, change time, operator and cpf into a table with display column names.
    ''' </summary>
    Public Function CarregaListaHistorico() As DataTable

        Try

            Dim dtTCadastro As New DataTable
            Dim dtListaHistorico As New DataTable

            Dim i As Integer = 0

            dtListaHistorico.Columns.Add("Código", GetType(Double))
            dtListaHistorico.Columns.Add("Nome/Fantasia", GetType(String))
            dtListaHistorico.Columns.Add("Sobrenome/Razão Social", GetType(String))
            dtListaHistorico.Columns.Add("Data Atualização", GetType(Date))
            dtListaHistorico.Columns.Add("Operador", GetType(String))
            dtListaHistorico.Columns.Add("CNPJ", GetType(String))

            'Carrega os dados do banco
            dtTCadastro = RealizaConecaoMysqlDataTable("SELECT id, nome, sobrenome, data_alteracao, nome_operador, cpf FROM gw_clientes WHERE excluido = 1 AND idloja = '" & Idloja & "' order by data_alteracao desc")

            ' Each data_alteracao goes through FormatDateTime with GeneralDate before entering the
            ' Date column. That call needs a date value, so a row whose change time is NULL makes
            ' the method fail with an ArgumentException.
            If dtTCadastro.Rows.Count > 0 Then
                For i = 0 To dtTCadastro.Rows.Count - 1
                    dtListaHistorico.Rows.Add(dtTCadastro.Rows(i).Item("id"), dtTCadastro.Rows(i).Item("nome"), dtTCadastro.Rows(i).Item("sobrenome"), FormatDateTime(dtTCadastro.Rows(i).Item("data_alteracao"), DateFormat.GeneralDate), dtTCadastro.Rows(i).Item("nome_operador"), dtTCadastro.Rows(i).Item("cpf"))
                Next
            End If

            dtTCadastro = Nothing

            ' In Visual Basic the function name acts as the return variable, so the last
            ' assignment is what the caller receives.
            CarregaListaHistorico = Nothing
            CarregaListaHistorico = dtListaHistorico

        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds the main client grid for the global Idloja, ordered by id. An optional filter comes
    ''' from PalavraPesquisa and OpcaoPessquisa.
    ''' </summary>
    Public Function CarregaListaClientes() As DataTable

        Try

            Dim dtTCadastro As New DataTable
            Dim dtListaCadastro As New DataTable
            Dim cSQL As String
            Dim i As Integer = 0

            dtListaCadastro.Columns.Add("Código", GetType(Double))
            dtListaCadastro.Columns.Add("Tipo", GetType(String))
            dtListaCadastro.Columns.Add("Titulo", GetType(String))
            dtListaCadastro.Columns.Add("Nome/Fantasia", GetType(String))
            dtListaCadastro.Columns.Add("Sobrenome/Razão", GetType(String))
            dtListaCadastro.Columns.Add("DDD Tel.", GetType(String))
            dtListaCadastro.Columns.Add("Tel. Fixo", GetType(String))
            dtListaCadastro.Columns.Add("E-mail", GetType(String))
            dtListaCadastro.Columns.Add("Site da Empresa", GetType(String))
            dtListaCadastro.Columns.Add("CPF/CNPJ", GetType(String))
            dtListaCadastro.Columns.Add("Data Aniversário", GetType(String))
            dtListaCadastro.Columns.Add("Desativado", GetType(String))
            dtListaCadastro.Columns.Add("Excluir", GetType(String))

            ' cSQL starts empty, so an empty search word, or an option not listed below, adds no
            ' condition and every active client of the store is returned.
            cSQL = ""

            If _PalavraPesquisa <> "" Then
                Select Case _OpcaoPessquisa
                    ' CÓDIGO matches the id exactly. Every other option wraps the word in % on
                    ' both sides. For example, the word 12 under CNPJ matches any cpf containing
                    ' 12 anywhere.
                    Case "CÓDIGO"
                        cSQL = " and id='" & EscapaSql(_PalavraPesquisa) & "'"
                    Case "FANTASIA"
                        cSQL = " and nome LIKE '%" & EscapaSql(_PalavraPesquisa) & "%'"
                    Case "RAZÃO SOCIAL"
                        cSQL = " and sobrenome LIKE '%" & EscapaSql(_PalavraPesquisa) & "%'"
                    ' CONTATO goes through the contacts table. It keeps the client ids found in
                    ' codigo_setor for non-deleted contacts of the same store in the CLIENTES
                    ' sector whose name contains the word.
                    Case "CONTATO"
                        cSQL = " and id in (select codigo_setor from gw_contatos_gerais where excluido = 0 and idloja = '" & Idloja & "' and descricao_setor = 'CLIENTES' and nome_contato like '%" & EscapaSql(_PalavraPesquisa) & "%')"
                    Case "CNPJ"
                        cSQL = " and cpf LIKE '%" & EscapaSql(_PalavraPesquisa) & "%'"
                    Case "IM"
                        cSQL = " and inscricao_municipal LIKE '%" & EscapaSql(_PalavraPesquisa) & "%'"
                    Case "IE"
                        cSQL = " and inscricao_estadual LIKE '%" & EscapaSql(_PalavraPesquisa) & "%'"
                    Case "EMAIL"
                        cSQL = " and email LIKE '%" & EscapaSql(_PalavraPesquisa) & "%'"
                    Case "ENDEREÇO"
                        cSQL = " and endereco LIKE '%" & EscapaSql(_PalavraPesquisa) & "%'"
                    Case "CIDADE"
                        cSQL = " and cidade LIKE '%" & EscapaSql(_PalavraPesquisa) & "%'"
                    Case "ESTADO"
                        cSQL = " and estado LIKE '%" & EscapaSql(_PalavraPesquisa) & "%'"
                    Case "BAIRRO"
                        cSQL = " and bairro LIKE '%" & EscapaSql(_PalavraPesquisa) & "%'"
                    Case "TELEFONE"
                        cSQL = " and telefone LIKE '%" & EscapaSql(_PalavraPesquisa) & "%'"
                End Select
            End If

            'Carrega os dados do banco
            dtTCadastro = RealizaConecaoMysqlDataTable("select * from gw_clientes where excluido = 0 AND idloja = '" & Idloja & "' " & cSQL & " order by id asc")

            ' The grid has 13 columns but each row supplies 12 values, so Excluir is left without
            ' a value. desativado equal to 0 shows as NAO and any other value as SIM.
            If dtTCadastro.Rows.Count > 0 Then
                For i = 0 To dtTCadastro.Rows.Count - 1
                    dtListaCadastro.Rows.Add(dtTCadastro.Rows(i).Item("id"), dtTCadastro.Rows(i).Item("tipo_cliente"), dtTCadastro.Rows(i).Item("titulo"), dtTCadastro.Rows(i).Item("nome"), dtTCadastro.Rows(i).Item("Sobrenome"), dtTCadastro.Rows(i).Item("dddfixo"), dtTCadastro.Rows(i).Item("telefone"), dtTCadastro.Rows(i).Item("email"), dtTCadastro.Rows(i).Item("site"), dtTCadastro.Rows(i).Item("cpf"), dtTCadastro.Rows(i).Item("data_aniversario"), IIf(dtTCadastro.Rows(i).Item("desativado") = 0, "NAO", "SIM"))
                Next
            End If

            dtTCadastro = Nothing

            CarregaListaClientes = Nothing
            CarregaListaClientes = dtListaCadastro

        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try

    End Function

    ''' <summary>
    ''' Optional progress reporter. ConsultaCliente calls it only when it has been assigned, so
    ''' searches also work without one.
    ''' </summary>
    Private _utilitariosBarra As cls_utilitarios
    Public Property UtilitariosBarra() As cls_utilitarios
        Get
            Return _utilitariosBarra
        End Get
        Set(value As cls_utilitarios)
            _utilitariosBarra = value
        End Set
    End Property

    Private _revendaSistema As String
    Public Property RevendaSistema() As String
        Get
            Return _revendaSistema
        End Get
        Set(value As String)
            _revendaSistema = value
        End Set
    End Property

    Private _codigoVendedor As Double
    Public Property CodigoVendedor() As Double
        Get
            Return _codigoVendedor
        End Get
        Set(value As Double)
            _codigoVendedor = value
        End Set
    End Property

    Private _nomeVendedor As String
    Public Property NomeVendedor() As String
        Get
            Return _nomeVendedor
        End Get
        Set(value As String)
            _nomeVendedor = value
        End Set
    End Property

    ''' <summary>
    ''' Appended to the UPDATE in Gravar without quotes. On load it is read back by converting
    ''' consumidor_final with CInt.
    ''' </summary>
    Private _consumidorFinal As NFeConsumidorFinal
    Public Property ConsumidorFinal() As NFeConsumidorFinal
        Get
            Return _consumidorFinal
        End Get
        Set(value As NFeConsumidorFinal)
            _consumidorFinal = value
        End Set
    End Property

    Private _codigoRevenda As Integer
    Public Property CodigoRevenda() As Integer
        Get
            Return _codigoRevenda
        End Get
        Set(value As Integer)
            _codigoRevenda = value
        End Set
    End Property

    Private _fantasiaRevenda As String
    Public Property FantasiaRevenda() As String
        Get
            Return _fantasiaRevenda
        End Get
        Set(value As String)
            _fantasiaRevenda = value
        End Set
    End Property

    Private _razaoRevenda As String
    Public Property RazaoRevenda() As String
        Get
            Return _razaoRevenda
        End Get
        Set(value As String)
            _razaoRevenda = value
        End Set
    End Property


    ''' <summary>
    ''' Gravar and GravarLocalizacao store Latitude and Longitude separately in lat and lng, and
    ''' also joined as latitude;longitude in latlog. For example, -23.5 and -46.6 give -23.5;-46.6.
    ''' </summary>
    Private _latitude As String
    Public Property Latitude() As String
        Get
            Return _latitude
        End Get
        Set(value As String)
            _latitude = value
        End Set
    End Property

    Private _longitude As String
    Public Property Longitude() As String
        Get
            Return _longitude
        End Get
        Set(value As String)
            _longitude = value
        End Set
    End Property

    ''' <summary>
    ''' Written to distancia after FormataMoedaMysql formatting. DistanciaTexto and MediaTempo are
    ''' stored as given in distancia_texto and distancia_tempo.
    ''' </summary>
    Private _distanciaValor As Double
    Public Property DistanciaValor() As Double
        Get
            Return _distanciaValor
        End Get
        Set(value As Double)
            _distanciaValor = value
        End Set
    End Property

    Private _distanciaTexto As String
    Public Property DistanciaTexto() As String
        Get
            Return _distanciaTexto
        End Get
        Set(value As String)
            _distanciaTexto = value
        End Set
    End Property

    Private _mediaTempo As String
    Public Property MediaTempo() As String
        Get
            Return _mediaTempo
        End Get
        Set(value As String)
            _mediaTempo = value
        End Set
    End Property

    ''' <summary>
    ''' Like Desabilitado, this is written as Boolean text without quotes in possui_delivery, and is
    ''' read back directly from that column.
    ''' </summary>
    Private _possuiDelivery As Boolean
    Public Property PossuiDelivery() As Boolean
        Get
            Return _possuiDelivery
        End Get
        Set(value As Boolean)
            _possuiDelivery = value
        End Set
    End Property

    ''' <summary>
    ''' Rewrites only the location and distance columns of the row whose id is Codigo, using the
    ''' same expressions as Gravar. This lets a location be refreshed without saving the whole
    ''' record. It returns True on success and rethrows any failure as a plain Exception carrying
    ''' the message.
    ''' </summary>
    Public Function GravarLocalizacao() As Boolean
        Try
            RealizaConecaoMysqlDataTable("update gw_clientes set latlog='" & EscapaSql(_latitude) & ";" & EscapaSql(_longitude) & "',distancia='" & FormataMoedaMysql(_distanciaValor) & "',lat='" & EscapaSql(_latitude) & "',lng='" & EscapaSql(_longitude) & "',distancia_texto='" & EscapaSql(_distanciaTexto) & "',distancia_tempo='" & EscapaSql(_mediaTempo) & "' where id = '" & EscapaSql(_Codigo) & "'")

            Return True
        Catch erro As Exception
            Throw New Exception(erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves the record and returns its id. With an empty vCodigoCliente, a row is inserted first
    ''' and its id looked up. With a given id, the existing row is updated. An empty string is
    ''' returned when the new id cannot be found.
    ''' </summary>
    Public Function Gravar(vCodigoCliente As String) As String

        Try

            Dim dtUltimoCodigo As New DataTable
            Dim classeCadastroContato As cls_cadastro_contato


            ' New client path: insert a row holding only store, register, creation time and
            ' operator. Then read back the highest non-deleted id for that store and register, and
            ' treat it as the new client's id.
            If vCodigoCliente = "" Then

                RealizaConecaoMysqlDataTable("INSERT INTO gw_clientes (idLoja, numero_caixa, data_cadastro, nome_operador, codigo_operador) VALUES ('" & _idLojaCadastro & "', '" & _NumeroCaixa & "', '" & ObterDataHoraPadraoMysql() & "', '" & EscapaSql(NomeUsuarioAbertura) & "', '" & CodigoUsuarioAbertura & "')")
                dtUltimoCodigo = RealizaConecaoMysqlDataTable("SELECT id FROM gw_clientes WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' and numero_caixa = '" & _NumeroCaixa & "' ORDER BY id desc limit 0,1")

                ' If that lookup finds no row, the user gets an error box and the method returns
                ' "". Callers must treat an empty result as failure. The inserted row stays in the
                ' table with only its initial columns.
                If dtUltimoCodigo.Rows.Count > 0 Then
                    vCodigoCliente = dtUltimoCodigo.Rows(0).Item("id")
                Else
                    MsgBox("Não foi possível encontrar o id do cliente na função de gravação do cliente !", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If

            End If

            ' A single UPDATE writes every field. Most text is upper-cased, stripped of accents by
            ' RemoveAcentos, trimmed and escaped. Codes, phone, CEP and CPF are only escaped.
            ' Observacao keeps its case but loses single quotes. alterar_endereco and
            ' aceitar_negativo are quoted 1 or 0, while possui_delivery, desativado and
            ' consumidor_final are appended unquoted. Money-like values use FormataMoedaMysql, and
            ' change time and operator are stamped on every save.
            RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET " & _
                              "titulo = '" & EscapaSql(_TituloCliente) & _
                              "', nome = '" & EscapaSql(Trim(RemoveAcentos(UCase(_NomeFantasia)))) & _
                              "', sobrenome = '" & EscapaSql(Trim(RemoveAcentos(UCase(_SobrenomeRazaoSocial)))) & _
                              "', cep = '" & EscapaSql(_CEPCliente) & _
                              "', endereco = '" & EscapaSql(Trim(RemoveAcentos(UCase(_EnderecoCliente)))) & _
                              "', numero = '" & EscapaSql(Trim(RemoveAcentos(UCase(_NumeroCliente)))) & _
                              "', complemento = '" & EscapaSql(Trim(RemoveAcentos(UCase(_ComplementoCliente)))) & _
                              "', referencia = '" & EscapaSql(Trim(RemoveAcentos(UCase(_ReferenciaCliente)))) & _
                              "', bairro = '" & EscapaSql(Trim(RemoveAcentos(UCase(_BairroCliente)))) & _
                              "', cidade = '" & EscapaSql(Trim(RemoveAcentos(UCase(_CidadeCliente)))) & _
                              "', estado = '" & EscapaSql(Trim(RemoveAcentos(UCase(_EstadoCliente)))) & _
                              "', uf = '" & EscapaSql(Trim(RemoveAcentos(UCase(_EstadoCliente)))) & _
                              "', dddfixo = '" & EscapaSql(_DDDCliente) & _
                              "', telefone = '" & EscapaSql(_TelefoneCliente) & _
                              "', email = '" & EscapaSql(Trim(RemoveAcentos(UCase(_EmailCliente)))) & _
                              "', observacao = '" & EscapaSql(Trim(Replace(_ObservacaoCliente, "'", ""))) & _
                              "', data_aniversario = '" & FormataDataHoraMysql(_AniversarioCliente) & _
                              "', data_alteracao = '" & ObterDataHoraPadraoMysql() & _
                              "', codigo_operador = '" & CodigoUsuarioAbertura & _
                              "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & _
                              "', cpf = '" & EscapaSql(_CPFCNPJ) & _
                              "', tipo_cliente = '" & EscapaSql(_TipoCliente) & _
                              "', inscricao_estadual = '" & EscapaSql(_InscricaoEstadual) & _
                              "', inscricao_municipal = '" & EscapaSql(_InscricaoMunicipal) & _
                              "', ins_est_sub_trib = '" & EscapaSql(_InscricaoEstadualSubsTributaria) & _
                              "', site = '" & EscapaSql(Trim(RemoveAcentos(UCase(_SiteCliente)))) & _
                              "', plano1 = '" & EscapaSql(Trim(RemoveAcentos(UCase(_Plano1Receitas)))) & _
                              "', plano2 = '" & EscapaSql(Trim(RemoveAcentos(UCase(_Plano2Receitas)))) & _
                              "', plano3 = '" & EscapaSql(Trim(RemoveAcentos(UCase(_Plano3Receitas)))) & _
                              "', plano4 = '" & EscapaSql(Trim(RemoveAcentos(UCase(_Plano4Receitas)))) & _
                              "', plano1Despesa = '" & EscapaSql(Trim(RemoveAcentos(UCase(Plano1Despesas)))) & _
                              "', plano2Despesa = '" & EscapaSql(Trim(RemoveAcentos(UCase(Plano2Despesas)))) & _
                              "', plano3Despesa = '" & EscapaSql(Trim(RemoveAcentos(UCase(Plano3Despesas)))) & _
                              "', plano4Despesa = '" & EscapaSql(Trim(RemoveAcentos(UCase(Plano4Despesas)))) & _
                              "', alterar_endereco = '" & IIf(_AlteraEnderecoEntrega = True, 1, 0) & _
                              "', cepentrega = '" & EscapaSql(_CEPEntrega) & _
                              "', enderecoentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(_EnderecoEntrega)))) & _
                              "', numeroentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(_NumeroEntrega)))) & _
                              "', complementoentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(_ComplementoEntrega)))) & _
                              "', referenciaentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(_RefernciaEntrega)))) & _
                              "', bairroentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(_BairroEntrega)))) & _
                              "', cidadeentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(_CidadeEntrega)))) & _
                              "', estadoentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(_EstadoEntrega)))) & _
                              "', ufentrega = '" & EscapaSql(Trim(RemoveAcentos(UCase(_EstadoEntrega)))) & _
                              "', aceitar_negativo = '" & IIf(_AceitarVendaSaldoNegativo = True, 1, 0) & _
                              "', valor_maximo = '" & FormataMoedaMysql(_ValorMaximoAceito) & _
                              "', categoria = '" & EscapaSql(_CategoriaCliente) & _
                              "', receita_data_abertura= '" & EscapaSql(_DataAbertura) & _
                              "', receita_codigo_atividade= '" & EscapaSql(Trim(RemoveAcentos(UCase(_AtividadeEconomicaPrincipal)))) & _
                              "', receita_codigo_atividade_sec= '" & EscapaSql(Trim(RemoveAcentos(UCase(_CodigoAtividadeSecundaria)))) & _
                              "', receita_codigo_natureza_juridica= '" & EscapaSql(Trim(RemoveAcentos(UCase(_CodigoNaturezaJuridica)))) & _
                              "', receita_efr= '" & EscapaSql(Trim(RemoveAcentos(UCase(IIf(_efr = "", 0, _efr))))) & _
                              "', receita_situacao= '" & EscapaSql(Trim(RemoveAcentos(UCase(_SituacaoCadastral)))) & _
                              "', receita_data_cadastral= '" & EscapaSql(_DataSituacaoCadastral) & _
                              "', receita_motivo_cadastral= '" & EscapaSql(Trim(RemoveAcentos(UCase(_MotivoSituacaoCadastral)))) & _
                              "', receita_situacao_especial= '" & EscapaSql(Trim(RemoveAcentos(UCase(_SituacaoEspecial)))) & _
                              "', receita_data_situacao_especial= '" & EscapaSql(_DataSituacaoEspecial) & _
                              "', regiao = '" & EscapaSql(_RegiaoCliente) & _
                              "', numero_matricula = '" & EscapaSql(_NumeroIdentificacaoCliente) & _
                              "', indicador_ie = '" & EscapaSql(_IndicadorIE) & _
                              "', tabela_venda = '" & EscapaSql(_TabelaPrecoCliente) & _
                              "',consumidor_final=" & _consumidorFinal & _
                              ",codigo_vendedor='" & _codigoVendedor & _
                              "',nome_vendedor='" & EscapaSql(_nomeVendedor) & _
                              "',id_revenda='" & _codigoRevenda & _
                              "',fantasia_revenda='" & EscapaSql(_fantasiaRevenda) & _
                              "',razao_revenda='" & EscapaSql(_razaoRevenda) & _
                              "',latlog='" & EscapaSql(_latitude) & ";" & EscapaSql(_longitude) & _
                              "',distancia='" & FormataMoedaMysql(_distanciaValor) & _
                              "',lat='" & EscapaSql(_latitude) & _
                              "',lng='" & EscapaSql(_longitude) & _
                              "',distancia_texto='" & EscapaSql(_distanciaTexto) & _
                              "',distancia_tempo='" & EscapaSql(_mediaTempo) & _
                              "',possui_delivery=" & _possuiDelivery & ",desativado=" & _Desabilitado & " where id = '" & EscapaSql(vCodigoCliente) & "'")

            ' The contact object is built only with a name, type and phone, using the same
            ' uppercase and accent-free normalisation as the client fields. It is tied to the
            ' client through the store, the Clientes sector and vCodigoCliente, which at this
            ' point also holds a newly inserted id.
            If (_NomeContato <> "" And _TipoContato <> "" And _TelefoneContato <> "") Then
                classeCadastroContato = New cls_cadastro_contato(_idLojaCadastro, SetorCadastroContatos.Clientes, vCodigoCliente, _IdContato, Trim(RemoveAcentos(UCase(_NomeContato))), _DDContato, Trim(RemoveAcentos(UCase(_TelefoneContato))), Trim(RemoveAcentos(UCase(_RamalContato))), Trim(RemoveAcentos(UCase(_TipoContato))), Trim(RemoveAcentos(UCase(_EmailContato))), Trim(RemoveAcentos(UCase(_RedeSocialContato))))
            End If

            ' Returns either the id passed in or the one found after the insert, so a caller
            ' saving a new client learns its id here.
            Return vCodigoCliente

        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks for non-deleted gw_produto_mov rows of Codigo in idLojaCadastro. It returns a new
    ''' empty DataTable when at least one exists and Nothing when none do. Callers should test the
    ''' result for Nothing and not count its rows.
    ''' </summary>
    Public Function VerificaHistoricoVendaCliente() As DataTable
        Try

            Dim dtVenda As New DataTable
            Dim dtRetorno As New DataTable

            dtVenda = RealizaConecaoMysqlDataTable("select id from gw_produto_mov where codigo_cliente='" & EscapaSql(_Codigo) & "' and excluido = 0 and idloja = '" & _idLojaCadastro & "'")

            If dtVenda.Rows.Count > 0 Then
                Return dtRetorno
            Else
                Return Nothing
            End If

        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks whether the client can be deleted. With no declared return type it returns an Object,
    ''' True whenever no blocking condition is found. A blocking condition surfaces as an
    ''' ArgumentException carrying the reason. The checks run only when the client exists undeleted
    ''' and IntegracaoSistemaGw equals "1"; otherwise the method goes straight to True.
    ''' </summary>
    Public Function VerificaExclusaoCliente()

        Try

            Dim dtCliente As New DataTable
            Dim dtLicenca As New DataTable
            Dim dtManutencao As New DataTable
            Dim dtFinanceiro As New DataTable

            'Localizar o cliente para excluir
            dtCliente = RealizaConecaoMysqlDataTable("select id from gw_clientes where excluido=0 and id='" & EscapaSql(_Codigo) & "'")
            If dtCliente.Rows.Count > 0 Then

                If IntegracaoSistemaGw = "1" Then 'Verifica se este cliente possui alguma licença GW lançada.

                    ' Any licence row for the client blocks deletion, and so does any maintenance
                    ' row below. Neither query filters on excluido.
                    dtLicenca = RealizaConecaoMysqlDataTable("select id from gw_sistema_licenca where codigo_cliente='" & EscapaSql(_Codigo) & "'")
                    If dtLicenca.Rows.Count > 0 Then
                        Throw New ArgumentException("Este cliente possui licença GW lançada não é possível a sua exclusão,operação cancelada!")
                    End If

                    dtManutencao = RealizaConecaoMysqlDataTable("select id from gw_ms_manutencao where codigo_cliente='" & EscapaSql(_Codigo) & "'")
                    If dtManutencao.Rows.Count > 0 Then
                        Throw New ArgumentException("Este cliente possui manutenção na empresa não é possível a sua exclusão,operação cancelada!")
                    End If

                    'Verifica se existe contas pendentes com o cliente, se existir não é possível exluir
                    dtFinanceiro = RealizaConecaoMysqlDataTable("select count(id) as total from gw_financeiro_contas where excluido=0 and compensado=0 and setor_financeiro='CREDITO' and setor_cadastro='CLIENTES' and codigo_credordevedor='" & EscapaSql(_Codigo) & "'")
                    ' Counts open credits: not deleted, not compensado, CREDITO sector, owed by
                    ' this client in the CLIENTES sector. The alias is total but the code reads
                    ' Total, which still works because DataTable column lookup falls back to a
                    ' case-insensitive match. A total of 3 yields the message Existe 3 conta(s)
                    ' pendente(s).
                    If dtFinanceiro.Rows.Count > 0 Then
                        If IsNumeric(dtFinanceiro.Rows(0).Item("Total")) Then
                            If dtFinanceiro.Rows(0).Item("Total") > 0 Then
                                Throw New ArgumentException("Existe " & dtFinanceiro.Rows(0).Item("Total") & " conta(s) pendente(s) deste cliente,operação cancelada!")
                            End If
                        End If
                    End If

                    dtCliente = Nothing
                    dtLicenca = Nothing
                    dtManutencao = Nothing
                    dtFinanceiro = Nothing

                End If

            End If

            ' Also reached when the client was not found or the integration flag is off, so True
            ' means no check failed, not that the client exists.
            VerificaExclusaoCliente = True

        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills this object's properties from one gw_clientes row. The row is found by Codigo, or by
    ''' exact CPFCNPJ when peloCNPJ is True. The method returns True when a non-deleted row was
    ''' found and False otherwise. On False the properties keep their previous values.
    ''' </summary>
    Public Function CarregaInformacoesClientes(Optional peloCNPJ As Boolean = False) As Boolean

        Try

            Dim dt As New DataTable
            Dim dr As New DataTable
            Dim dtMunicipio As New DataTable

            If IsNothing(utilitario) Then
                utilitario = New cls_utilitarios
            End If

            ' Only non-deleted rows qualify. When several clients share the same cpf, the first
            ' row returned is used.
            If Not peloCNPJ Then
                dt = utilitario.RealizaConexaoBd("SELECT * FROM gw_clientes WHERE excluido = 0 AND id= '" & EscapaSql(_Codigo) & "'")
            Else
                dt = utilitario.RealizaConexaoBd("SELECT * FROM gw_clientes WHERE excluido = 0 AND cpf= '" & EscapaSql(_CPFCNPJ) & "'")
            End If

            If dt.Rows.Count > 0 Then

                ' Each column is assigned straight into a typed field, so a NULL in any column
                ' read here fails the conversion. That error reaches the caller as an
                ' ArgumentException.
                _Desabilitado = dt.Rows(0).Item("desativado")
                _possuiDelivery = dt.Rows(0).Item("possui_delivery")

                _latitude = dt.Rows(0).Item("lat")
                _longitude = dt.Rows(0).Item("lng")
                _mediaTempo = dt.Rows(0).Item("distancia_tempo")
                _distanciaTexto = dt.Rows(0).Item("distancia_texto")
                _distanciaValor = dt.Rows(0).Item("distancia")

                _codigoRevenda = dt.Rows(0).Item("id_revenda")
                _fantasiaRevenda = dt.Rows(0).Item("fantasia_revenda")
                _razaoRevenda = dt.Rows(0).Item("razao_revenda")

                _consumidorFinal = CInt(dt.Rows(0).Item("consumidor_final"))
                _codigoVendedor = dt.Rows(0).Item("codigo_vendedor")
                _nomeVendedor = dt.Rows(0).Item("nome_vendedor")
                ' RevendaSistema receives the same fantasia_revenda value as FantasiaRevenda.
                _revendaSistema = dt.Rows(0).Item("fantasia_revenda")

                _Codigo = dt.Rows(0).Item("id")
                _TipoCliente = dt.Rows(0).Item("tipo_cliente")
                _TituloCliente = dt.Rows(0).Item("titulo")
                _NomeFantasia = dt.Rows(0).Item("nome")
                _SobrenomeRazaoSocial = dt.Rows(0).Item("sobrenome")

                _DDDCliente = dt.Rows(0).Item("dddfixo")
                _TelefoneCliente = dt.Rows(0).Item("telefone")
                _SiteCliente = dt.Rows(0).Item("site")
                _EmailCliente = dt.Rows(0).Item("email")
                ' Converts the stored birthday back to display form. This is the inverse of the
                ' FormataDataHoraMysql call in Gravar.
                _AniversarioCliente = FormataDataBrasil(dt.Rows(0).Item("data_aniversario"))

                _CategoriaCliente = dt.Rows(0).Item("categoria")
                _NumeroIdentificacaoCliente = dt.Rows(0).Item("numero_matricula")
                _CEPCliente = dt.Rows(0).Item("cep")
                _EnderecoCliente = dt.Rows(0).Item("endereco")
                _NumeroCliente = dt.Rows(0).Item("numero")
                _ComplementoCliente = dt.Rows(0).Item("complemento")
                _ReferenciaCliente = dt.Rows(0).Item("referencia")
                _RegiaoCliente = dt.Rows(0).Item("regiao")
                _BairroCliente = dt.Rows(0).Item("bairro")
                _CidadeCliente = dt.Rows(0).Item("cidade")
                ' The state is read from uf, not estado, even though Gravar writes the same value
                ' to both.
                _EstadoCliente = dt.Rows(0).Item("uf")
                ' Reset before the lookup so that a code from a previously loaded client does not
                ' remain when this city finds no match.
                _CodigoMunicipalCliente = 0

                dtMunicipio = New DataTable
                dtMunicipio = utilitario.RealizaConexaoBd("SELECT * FROM gw_cadastro_municipio WHERE uf = '" & EscapaSql(_EstadoCliente) & "' and municipio = '" & EscapaSql(_CidadeCliente) & "'")
                If dtMunicipio.Rows.Count > 0 Then
                    _CodigoMunicipalCliente = dtMunicipio.Rows(0).Item("codigo")
                End If
                dtMunicipio = Nothing

                'Carrega informações do contato
                If IsNothing(cadastroContato) Then
                    cadastroContato = New cls_cadastro_contato
                End If

                ' The contact query needs the store, the Clientes sector and the client id set
                ' before CarregaInformacoesContatoCompleto is called. The id comes from the row
                ' just read, not from Codigo.
                cadastroContato.IdLojaCadastro = _idLojaCadastro
                cadastroContato.Setor = SetorCadastroContatos.Clientes
                cadastroContato.IdSetorCadastro = dt.Rows(0).Item("id")

                dr = cadastroContato.CarregaInformacoesContatoCompleto

                ' Only the name and email come from the contact record. Phone, type and other
                ' contact fields are not loaded here.
                If dr.Rows.Count > 0 Then
                    _NomeContato = dr.Rows(0).Item("Nome")
                    _EmailContato = dr.Rows(0).Item("Email")
                Else
                    _NomeContato = dt.Rows(0).Item("nome_contato") & " " & dt.Rows(0).Item("sobrenome_contato")
                    _EmailContato = dt.Rows(0).Item("email_contato")
                End If

                _AlteraEnderecoEntrega = dt.Rows(0).Item("alterar_endereco")
                _CEPEntrega = dt.Rows(0).Item("cepentrega")
                _EnderecoEntrega = dt.Rows(0).Item("enderecoentrega")
                _NumeroEntrega = dt.Rows(0).Item("numeroentrega")
                _ComplementoEntrega = dt.Rows(0).Item("complementoentrega")
                _RefernciaEntrega = dt.Rows(0).Item("referenciaentrega")
                _BairroEntrega = dt.Rows(0).Item("bairroentrega")
                _CidadeEntrega = dt.Rows(0).Item("cidadeentrega")
                _EstadoEntrega = dt.Rows(0).Item("ufentrega")
                ' Delivery municipality code, reset and looked up the same way as the client's,
                ' from ufentrega and cidadeentrega.
                _CodigoMunicipalEntrega = 0

                dtMunicipio = New DataTable
                dtMunicipio = utilitario.RealizaConexaoBd("SELECT * FROM gw_cadastro_municipio WHERE uf = '" & EscapaSql(_EstadoEntrega) & "' and municipio = '" & EscapaSql(_CidadeEntrega) & "'")
                If dtMunicipio.Rows.Count > 0 Then
                    _CodigoMunicipalEntrega = dtMunicipio.Rows(0).Item("codigo")
                End If
                dtMunicipio = Nothing

                _CPFCNPJ = dt.Rows(0).Item("cpf")
                _IndicadorIE = dt.Rows(0).Item("indicador_ie")
                _InscricaoEstadual = dt.Rows(0).Item("inscricao_estadual")
                _InscricaoMunicipal = dt.Rows(0).Item("inscricao_municipal")
                _InscricaoEstadualSubsTributaria = dt.Rows(0).Item("ins_est_sub_trib")
                _DataAbertura = dt.Rows(0).Item("receita_data_abertura")
                _AtividadeEconomicaPrincipal = dt.Rows(0).Item("receita_codigo_atividade")
                _CodigoAtividadeSecundaria = dt.Rows(0).Item("receita_codigo_atividade_sec")
                _CodigoNaturezaJuridica = dt.Rows(0).Item("receita_codigo_natureza_juridica")
                _efr = dt.Rows(0).Item("receita_efr")
                _SituacaoCadastral = dt.Rows(0).Item("receita_situacao")
                _DataSituacaoCadastral = dt.Rows(0).Item("receita_data_cadastral")
                _MotivoSituacaoCadastral = dt.Rows(0).Item("receita_motivo_cadastral")
                _DataSituacaoEspecial = dt.Rows(0).Item("receita_data_situacao_especial")
                _SituacaoEspecial = dt.Rows(0).Item("receita_situacao_especial")
                _ObservacaoCliente = dt.Rows(0).Item("observacao")

                _Plano1Receitas = dt.Rows(0).Item("plano1")
                _Plano2Receitas = dt.Rows(0).Item("plano2")
                _Plano3Receitas = dt.Rows(0).Item("plano3")
                _Plano4Receitas = dt.Rows(0).Item("plano4")
                ' Assigned through the public properties instead of the backing fields. Since
                ' those setters only store the value, the effect is the same.
                Plano1Despesas = dt.Rows(0).Item("plano1despesa")
                Plano2Despesas = dt.Rows(0).Item("plano2despesa")
                Plano3Despesas = dt.Rows(0).Item("plano3despesa")
                Plano4Despesas = dt.Rows(0).Item("plano4despesa")

                ' aceitar_negativo becomes True only for the value 1; any other number gives
                ' False.
                _AceitarVendaSaldoNegativo = IIf(dt.Rows(0).Item("aceitar_negativo") = 1, True, False)
                _ValorMaximoAceito = dt.Rows(0).Item("valor_maximo")
                ' The saldo column feeds ConsumoCompras. This value, and the convenio fields
                ' below, are read-only from this class's point of view.
                _ConsumoCompras = dt.Rows(0).Item("saldo")
                _SaldoLiquido = dt.Rows(0).Item("saldo_liquido")
                _CodigoEmpresa = dt.Rows(0).Item("id_empresa_convenio")
                _RazaoEmpresa = dt.Rows(0).Item("razao_social_convenio")
                _TabelaPrecoCliente = dt.Rows(0).Item("tabela_venda")

                ' Released on both branches, so the next call to this method creates a new
                ' cls_utilitarios.
                utilitario = Nothing

                dt = Nothing
                CarregaInformacoesClientes = True

            Else

                utilitario = Nothing
                CarregaInformacoesClientes = False

            End If

        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try

    End Function

    ''' <summary>
    ''' Searches clients for a picker grid, with the phone shown as (dddfixo) telefone. Unlike
    ''' CarregaListaClientes, these queries have no idloja filter, so matches from every store are
    ''' returned.
    ''' </summary>
    Public Function ConsultaCliente() As DataTable

        Try

            Dim dtTCadastro As New DataTable
            Dim dtListaCadastro As New DataTable

            Dim i As Integer = 0
            Dim sqlCad As String

            dtListaCadastro.Columns.Add("Código", GetType(Double))
            dtListaCadastro.Columns.Add("Fantasia", GetType(String))
            dtListaCadastro.Columns.Add("Razão", GetType(String))
            dtListaCadastro.Columns.Add("Telefone", GetType(String))
            dtListaCadastro.Columns.Add("Contato", GetType(String))
            dtListaCadastro.Columns.Add("Cnpj", GetType(String))
            dtListaCadastro.Columns.Add("Ie", GetType(String))
            dtListaCadastro.Columns.Add("Endereço", GetType(String))
            dtListaCadastro.Columns.Add("Nº", GetType(String))
            dtListaCadastro.Columns.Add("Complemento", GetType(String))
            dtListaCadastro.Columns.Add("Bairro", GetType(String))
            dtListaCadastro.Columns.Add("Cidade", GetType(String))
            dtListaCadastro.Columns.Add("Estado", GetType(String))

            sqlCad = ""

            ' Código must be numeric, or the search stops with an exception. The other keys use a
            ' LIKE match on both sides. Any option not listed leaves sqlCad as an empty string.
            Select Case _OpcaoPessquisa

                Case "Código"
                    If Not IsNumeric(_PalavraPesquisa) Then
                        Throw New Exception("Código inválida,operação cancelada!")
                    End If
                    sqlCad = "select * from gw_clientes where excluido=0 and id='" & EscapaSql(_PalavraPesquisa) & "'"
                Case "Fantasia"
                    sqlCad = "select * from gw_clientes where excluido=0 and nome like'%" & EscapaSql(_PalavraPesquisa) & "%'"
                Case "Razão"
                    sqlCad = "select * from gw_clientes where excluido=0 and sobrenome like'%" & EscapaSql(_PalavraPesquisa) & "%'"
                Case "Cnpj"
                    sqlCad = "select * from gw_clientes where excluido=0 and cpf like'%" & EscapaSql(_PalavraPesquisa) & "%'"
                Case "Ie"
                    sqlCad = "select * from gw_clientes where excluido=0 and inscricao_estadual like'%" & EscapaSql(_PalavraPesquisa) & "%'"
                Case "Telefone"
                    sqlCad = "select * from gw_clientes where excluido=0 and telefone like'%" & EscapaSql(_PalavraPesquisa) & "%'"

            End Select

            ' The first progress call reports step 1 of 2 while the query runs. The row loop then
            ' switches the scale to the row count.
            If Not IsNothing(UtilitariosBarra) Then
                UtilitariosBarra.BarraProgressoEditaValor(2, 1, "Conectando no banco de dados aguarde...")
            End If

            'Carrega os dados do banco
            dtTCadastro = RealizaConecaoMysqlDataTable(sqlCad)

            ' Progress is reported as i + 1 of the row count, so with 40 rows the last update
            ' reads 40 of 40. With no rows, the loop body never runs and an empty grid is
            ' returned.
            For i = 0 To dtTCadastro.Rows.Count - 1

                If Not IsNothing(UtilitariosBarra) Then
                    UtilitariosBarra.BarraProgressoEditaValor(dtTCadastro.Rows.Count, i + 1, "Carregando dados aguarde...")
                End If

                dtListaCadastro.Rows.Add(dtTCadastro.Rows(i).Item("id"), dtTCadastro.Rows(i).Item("nome"), dtTCadastro.Rows(i).Item("sobrenome"), "(" & dtTCadastro.Rows(i).Item("dddfixo") & ") " & dtTCadastro.Rows(i).Item("telefone"), dtTCadastro.Rows(i).Item("nome_contato"), dtTCadastro.Rows(i).Item("cpf"), dtTCadastro.Rows(i).Item("inscricao_estadual"), dtTCadastro.Rows(i).Item("endereco"), dtTCadastro.Rows(i).Item("numero"), dtTCadastro.Rows(i).Item("complemento"), dtTCadastro.Rows(i).Item("bairro"), dtTCadastro.Rows(i).Item("cidade"), dtTCadastro.Rows(i).Item("estado"))
            Next

            ConsultaCliente = Nothing
            ConsultaCliente = dtListaCadastro

        Catch erro As Exception
            ' This method rethrows as a plain Exception instead of ArgumentException, so callers
            ' catching only ArgumentException will not intercept its errors.
            Throw New Exception(erro.Message)
        End Try

        ' Returns the function variable set inside the Try block. An exception leaves the method
        ' before this line.
        Return ConsultaCliente

    End Function


End Class
