' Keeps one store's bank-slip wallet settings and moves them between MySQL tables.
' CarregaVariaveisCarteira finds the wallet named by NomeCarteira for store IdLojaCadastro and
' fills the fields from it. ObterSiglaEspecie then turns the loaded bank name and full
' document-species text into a short code. GravaInstrucoesBoleto copies the wallet's instructions
' onto the account in NumeroConta, and CarregaInstrucoesBoleto reads those account rows back.
' IdLojaCadastro and NomeCarteira must be set before loading or copying, and NumeroConta before
' the instruction methods run.
Imports Boleto.Net
Public Class cls_financeiro_boletos

    ''' <summary>
    ''' Store id that every query here filters on, both for wallet lookups and for account
    ''' instruction rows.
    ''' </summary>
    Private _idLojaCadastro As Integer
    Private _codigoBanco As Integer
    Private _nomeCarteira As String
    ''' <summary>
    ''' Account key for gw_financeiro_boleto_instrucao: instructions are written and read per store
    ''' plus this value, not per wallet.
    ''' </summary>
    Private _numeroConta As String
    ''' <summary>
    ''' Bank name read from banco_homologado; ObterSiglaEspecie and the bank-code mapping both
    ''' branch on its exact text.
    ''' </summary>
    Private _nomeBancoHomologado As String
    Private _codigoCarteira As String
    ''' <summary>
    ''' Only the two leading characters of the species description, e.g. "01"; the full text is kept
    ''' separately in _descricaoEspecieDocCompleta.
    ''' </summary>
    Private _especieDocumento As String
    Private _aceita As String
    Private _codigoCedente As String
    Private _juros As Decimal
    Private _multa As Decimal
    Private _diasProtestoCorridos As Integer
    Private _mensagem1 As String
    Private _mensagem2 As String
    Private _mensagem3 As String
    ''' <summary>
    ''' Three-digit bank code derived from the bank name when a wallet loads; no shown method reads
    ''' it.
    ''' </summary>
    Private _codigoBancoGoverno As String
    Private _diasUteisProtesto As Integer
    Private _diasNaoReceber As Integer
    Private _diasDevolver As Integer
    Private _descontoDiaValor As Decimal
    Private _descontoPorcentagem As Decimal
    ''' <summary>
    ''' Full species text such as "01 Duplicata Mercantil", the only key ObterSiglaEspecie uses
    ''' within a bank.
    ''' </summary>
    Private _descricaoEspecieDocCompleta As String

    ''' <summary>
    ''' The text must match a case string in ObterSiglaEspecie exactly, including the numeric prefix
    ''' and spacing, or no abbreviation is found.
    ''' </summary>
    Public Property DescricaoEspecieDocCompleta() As String
        Get
            Return _descricaoEspecieDocCompleta
        End Get
        Set(ByVal value As String)
            _descricaoEspecieDocCompleta = value
        End Set
    End Property

    Public Property DescontoPorcentagem() As Decimal
        Get
            Return _descontoPorcentagem
        End Get
        Set(ByVal value As Decimal)
            _descontoPorcentagem = value
        End Set
    End Property

    Public Property DescontoDiaValor() As Decimal
        Get
            Return _descontoDiaValor
        End Get
        Set(ByVal value As Decimal)
            _descontoDiaValor = value
        End Set
    End Property

    Public Property DiasDevolver() As Integer
        Get
            Return _diasDevolver
        End Get
        Set(ByVal value As Integer)
            _diasDevolver = value
        End Set
    End Property

    Public Property DiasNaoReceber() As Integer
        Get
            Return _diasNaoReceber
        End Get
        Set(ByVal value As Integer)
            _diasNaoReceber = value
        End Set
    End Property

    Public Property DiasUteisProtesto() As Integer
        Get
            Return _diasUteisProtesto
        End Get
        Set(ByVal value As Integer)
            _diasUteisProtesto = value
        End Set
    End Property

    Public Property CodigoBancoGoverno() As String
        Get
            Return _codigoBancoGoverno
        End Get
        Set(ByVal value As String)
            _codigoBancoGoverno = value
        End Set
    End Property

    Public Property Mensagem3() As String
        Get
            Return _mensagem3
        End Get
        Set(ByVal value As String)
            _mensagem3 = value
        End Set
    End Property

    Public Property Mensagem2() As String
        Get
            Return _mensagem2
        End Get
        Set(ByVal value As String)
            _mensagem2 = value
        End Set
    End Property

    Public Property Mensagem1() As String
        Get
            Return _mensagem1
        End Get
        Set(ByVal value As String)
            _mensagem1 = value
        End Set
    End Property

    Public Property DiasProtestoCorridos() As Integer
        Get
            Return _diasProtestoCorridos
        End Get
        Set(ByVal value As Integer)
            _diasProtestoCorridos = value
        End Set
    End Property

    Public Property Multa() As Decimal
        Get
            Return _multa
        End Get
        Set(ByVal value As Decimal)
            _multa = value
        End Set
    End Property

    Public Property Juros() As Decimal
        Get
            Return _juros
        End Get
        Set(ByVal value As Decimal)
            _juros = value
        End Set
    End Property

    Public Property CodigoCedente() As String
        Get
            Return _codigoCedente
        End Get
        Set(ByVal value As String)
            _codigoCedente = value
        End Set
    End Property

    Public Property Aceita() As String
        Get
            Return _aceita
        End Get
        Set(ByVal value As String)
            _aceita = value
        End Set
    End Property

    Public Property EspecieDocumento() As String
        Get
            Return _especieDocumento
        End Get
        Set(ByVal value As String)
            _especieDocumento = value
        End Set
    End Property

    Public Property CodigoCarteira() As String
        Get
            Return _codigoCarteira
        End Get
        Set(ByVal value As String)
            _codigoCarteira = value
        End Set
    End Property

    Public Property NomeBancoHomologado() As String
        Get
            Return _nomeBancoHomologado
        End Get
        Set(ByVal value As String)
            _nomeBancoHomologado = value
        End Set
    End Property

    Public Property NumeroConta() As String
        Get
            Return _numeroConta
        End Get
        Set(ByVal value As String)
            _numeroConta = value
        End Set
    End Property

    Public Property NomeCarteira() As String
        Get
            Return _nomeCarteira
        End Get
        Set(ByVal value As String)
            _nomeCarteira = value
        End Set
    End Property

    ''' <summary>
    ''' Not assigned by any method in this class; only the caller sets it.
    ''' </summary>
    Public Property CodigoBanco() As Integer
        Get
            Return _codigoBanco
        End Get
        Set(ByVal value As Integer)
            _codigoBanco = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Integer
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Integer)
            _idLojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Null or empty input is returned unchanged. Any other text goes through
    ''' MySqlHelper.EscapeString so it can sit between the single quotes of the SQL strings built
    ''' below. Numeric values are concatenated without this call.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If String.IsNullOrEmpty(valor) Then Return valor
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Replaces the account's active instructions with the wallet's current list. Each write is a
    ''' separate statement. If one fails partway, the old rows stay marked excluded and only the
    ''' inserts done so far remain.
    ''' </summary>
    Public Sub GravaInstrucoesBoleto()
        Try
            Dim _dInstrucao As New DataTable
            Dim i As Integer
            ' The soft-delete must run before the inserts. Run after them, its filter on
            ' excluido=0 would also mark the rows just added. It stamps operator code, name and
            ' time on the retired rows.
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_financeiro_boleto_instrucao set excluido=1,codigo_operador='" & MdlFuncoesGerais.CodigoUsuarioAbertura & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',datahora_operacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_conta='" & EscapaSql(_numeroConta) & "'")

            ' Source rows are picked by store and wallet description, not by account, so every
            ' account sharing this wallet receives the same instruction set.
            _dInstrucao = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_banco_carteira_instrucao where excluido=0 and idloja='" & _idLojaCadastro & "' and descricao_carteira='" & EscapaSql(_nomeCarteira) & "'")

            ' With zero wallet instructions the loop body never runs, and the account is left with
            ' no active instructions.
            For i = 0 To _dInstrucao.Rows.Count - 1
                ' Each new row records the till number, operator and time of the copy, plus the
                ' instruction's code and escaped description.
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_financeiro_boleto_instrucao (idloja,numero_caixa,codigo_operador,nome_operador,datahora_operacao,numero_conta,codigo_instrucao,descricao_instrucao) values ('" & _idLojaCadastro & "','" & mdllicenca.NumeroCaixa & "','" & MdlFuncoesGerais.CodigoUsuarioAbertura & "','" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "','" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "','" & EscapaSql(_numeroConta) & "','" & _dInstrucao.Rows(i).Item("codigo_instrucao") & "','" & EscapaSql(_dInstrucao.Rows(i).Item("descricao_instrucao").ToString()) & "')")

            Next

        Catch ex As Exception
            ' Callers get a plain Exception carrying only the original message; the original
            ' exception type and inner exception are not kept.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Two nested Select Case blocks choose the abbreviation: first by bank name, then by the exact
    ''' full species text. Identical texts can map differently per bank, e.g. "02 Nota Promissoria"
    ''' gives "NP" at CAIXA ECONOMICA, while at BANCO DO BRASIL "02 Duplicata Mercantil" gives "DM".
    ''' If the bank or text matches no case, no Return runs and the function yields Nothing.
    ''' </summary>
    Public Function ObterSiglaEspecie() As String
        Try
            ' Run CarregaVariaveisCarteira first, since both compared fields are filled there.
            ' Otherwise they hold whatever the properties were last set to.
            Select Case _nomeBancoHomologado
                Case Is = "ITAU"
                    Select Case _descricaoEspecieDocCompleta
                        Case Is = "01 Duplicata Mercantil" : Return "DM"
                        Case Is = "02 Nota Promissoria" : Return "NP"
                        Case Is = "03 Nota Seguro" : Return "NS"
                        Case Is = "04 Mensalidade Escolar" : Return "ME"
                        Case Is = "05 Recibo" : Return "R"
                        Case Is = "06 Contrato" : Return "C"
                        Case Is = "07 Cosseguros" : Return "DM"
                        Case Is = "08 Duplicata Servico" : Return "DS"
                        Case Is = "09 Letra Cambio" : Return "LC"
                        Case Is = "13 Nota Debito" : Return "ND"
                        Case Is = "15 Documento Divida" : Return "DD"
                        Case Is = "16 Encargos Condominais" : Return "EC"
                        Case Is = "99 Diversos" : Return "D"
                    End Select
                Case Is = "CAIXA ECONOMICA"
                    Select Case _descricaoEspecieDocCompleta
                        Case Is = "01 Duplicata Mercantil" : Return "DM"
                        Case Is = "02 Nota Promissoria" : Return "NP"
                        Case Is = "03 Duplicata Servico" : Return "DS"
                        Case Is = "05 Nota Seguro" : Return "NS"
                        Case Is = "06 Letra Cambio" : Return "LC"
                        Case Is = "09 Outros" : Return "OT"
                    End Select
                Case Is = "BANCO DO BRASIL"
                    Select Case _descricaoEspecieDocCompleta
                        Case Is = "01 Cheque" : Return "DH"
                        Case Is = "02 Duplicata Mercantil" : Return "DM"
                        Case Is = "03 Duplicata Mercantil Indicacao" : Return "DMI"
                        Case Is = "04 Duplicata Servico" : Return "DS"
                        Case Is = "05 Duplicata Servico Indicacao" : Return "DSI"
                        Case Is = "06 Duplicata Rural" : Return "DR"
                        Case Is = "07 Letra Cambio" : Return "LC"
                        Case Is = "08 Nota Credito Comercial" : Return "NCC"
                        Case Is = "09 Nota Credito Exportacao" : Return "NCE"
                        Case Is = "10 Nota Credito Industrial" : Return "NCI"
                        Case Is = "11 Nota Credito Rural" : Return "NCR"
                        Case Is = "12 Nota Promissoria" : Return "NP"
                        Case Is = "13 Nota Promissoria Rural" : Return "NPR"
                        Case Is = "14 Triplicata Mercantil" : Return "TM"
                        Case Is = "15 Triplicata Servico" : Return "TS"
                        Case Is = "16 Nota Seguro" : Return "NS"
                        Case Is = "17 Recibo" : Return "R"
                        Case Is = "18 Fatura" : Return "F"
                        Case Is = "19 Nota Debito" : Return "ND"
                        Case Is = "20 Apolice Seguro" : Return "AS"
                        Case Is = "21 Mensalidade Escolar" : Return "ME"
                        Case Is = "22 Parcela Consorcio" : Return "PC"
                        Case Is = "23 Outros" : Return "O"
                    End Select
                ' For BRADESCO, "99 Outros" returns the digit "0", not a letter code.
                Case Is = "BRADESCO"
                    Select Case _descricaoEspecieDocCompleta
                        Case Is = "01 Duplicata Mercantil" : Return "DM"
                        Case Is = "02 Nota Promissoria" : Return "NP"
                        Case Is = "03 Nota Seguro" : Return "NS"
                        Case Is = "04 Cobranca Seriada" : Return "CS"
                        Case Is = "05 Recibo" : Return "R"
                        Case Is = "10 Letra Cambio" : Return "LC"
                        Case Is = "11 Nota Debito" : Return "ND"
                        Case Is = "12 Duplicata Servico" : Return "DS"
                        Case Is = "99 Outros" : Return "0"
                    End Select
                ' Santander has two distinct Letra Cambio entries, 07 and 30, that both resolve to
                ' "LC".
                Case Is = "SANTANDER"
                    Select Case _descricaoEspecieDocCompleta
                        Case Is = "02 Duplicata Mercantil" : Return "DM"
                        Case Is = "04 Duplicata Servico" : Return "DS"
                        Case Is = "07 Letra Cambio 353" : Return "LC"
                        Case Is = "12 Nota Promissoria" : Return "NP"
                        Case Is = "13 Nota Promissoria Rural" : Return "NPR"
                        Case Is = "17 Recibo" : Return "R"
                        Case Is = "20 Apolice Seguro" : Return "AS"
                        Case Is = "30 Letra Cambio 008" : Return "LC"
                        Case Is = "97 Cheque" : Return "CH"
                        Case Is = "98 Nota Promissoaria Direta" : Return "NPD"
                    End Select
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True after copying the wallet's settings into the fields. Returns False when no
    ''' active wallet matches the store and description, and then leaves every field as it was. If
    ''' several rows match, only the first one is read.
    ''' </summary>
    Public Function CarregaVariaveisCarteira() As Boolean
        Try
            Dim _dCarteira As New DataTable
            _dCarteira = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_banco_carteira where excluido=0 and idloja='" & _idLojaCadastro & "' and descricao_carteira='" & EscapaSql(_nomeCarteira) & "'")
            If _dCarteira.Rows.Count > 0 Then
                ' Each column is converted implicitly to the field's type. A NULL column (DBNull)
                ' or non-numeric text in a numeric column raises an exception, which is rethrown
                ' below as a plain Exception.
                _nomeBancoHomologado = _dCarteira.Rows(0).Item("banco_homologado")
                _codigoCarteira = _dCarteira.Rows(0).Item("codigo_carteira")
                ' The untrimmed description is stored for ObterSiglaEspecie, which needs the whole
                ' string and not just the prefix.
                _descricaoEspecieDocCompleta = _dCarteira.Rows(0).Item("especie_documento")
                ' Mid is 1-based, so positions 1 to 2 keep the prefix, e.g. "12 Nota Promissoria"
                ' gives "12". A shorter value returns what is there.
                _especieDocumento = Mid(_dCarteira.Rows(0).Item("especie_documento"), 1, 2)
                _aceita = _dCarteira.Rows(0).Item("aceite")
                _codigoCedente = _dCarteira.Rows(0).Item("codigo_cedente")
                ' Interest, fine and the two discount columns go into Decimal fields as stored; no
                ' scaling or percentage conversion happens here.
                _juros = _dCarteira.Rows(0).Item("juros_mora")
                _multa = _dCarteira.Rows(0).Item("multa")
                _diasProtestoCorridos = _dCarteira.Rows(0).Item("dias_protesto")
                _mensagem1 = _dCarteira.Rows(0).Item("mensagem1")
                _mensagem2 = _dCarteira.Rows(0).Item("mensagem2")
                _mensagem3 = _dCarteira.Rows(0).Item("mensagem3")
                _diasUteisProtesto = _dCarteira.Rows(0).Item("dias_protesto_uteis")
                _diasNaoReceber = _dCarteira.Rows(0).Item("dias_nao_receber")
                _diasDevolver = _dCarteira.Rows(0).Item("dias_devolver")
                _descontoDiaValor = _dCarteira.Rows(0).Item("desconto_dia_valor")
                _descontoPorcentagem = _dCarteira.Rows(0).Item("desconto_dia_porcentagem")
                ' Maps the bank name to its three-digit code, e.g. "ITAU" gives "341" and "BANCO
                ' DO BRASIL" gives "001" with its leading zeros kept as text. An unlisted name
                ' leaves _codigoBancoGoverno at its previous value.
                Select Case _dCarteira.Rows(0).Item("banco_homologado")
                    Case Is = "ITAU" : _codigoBancoGoverno = "341"
                    Case Is = "CAIXA ECONOMICA" : _codigoBancoGoverno = "104"
                    Case Is = "BANCO DO BRASIL" : _codigoBancoGoverno = "001"
                    Case Is = "BRADESCO" : _codigoBancoGoverno = "237"
                    Case Is = "SANTANDER" : _codigoBancoGoverno = "033"
                End Select
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns the account's active instruction rows as GravaInstrucoesBoleto wrote them, filtered
    ''' by store and NumeroConta. Running GravaInstrucoesBoleto again replaces what this returns.
    ''' </summary>
    Public Function CarregaInstrucoesBoleto() As DataTable
        Try
            Return MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_financeiro_boleto_instrucao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_conta='" & EscapaSql(_numeroConta) & "'")

        Catch ex As Exception
            ' As in the other methods, only the message of the underlying failure reaches the
            ' caller.
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
