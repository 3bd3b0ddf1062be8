''' <summary>
''' Holds one store's receiving method as plain fields and reads or writes them against the
''' gw_formas_recebimento MySQL table. GravaFormaRecebimento finds or inserts a row keyed by store,
''' description and type, looks its id up again, then overwrites its columns from the fields. The
''' two loaders copy a matching row back into the fields, and CarregaInformacaoGrid returns every
''' non-deleted row of the store as a display table. Callers set IdLojaCadastro, plus description
''' and type or IdFormaRecebimento, before calling. Queries are built as SQL text, with most field
''' values passed through EscaparSql, and errors come back as new exceptions carrying only the
''' original message.
''' </summary>
Public Class cls_cadastro_formas_recebimento
    ''' <summary>
    ''' Store key that scopes every query except the load by id in
    ''' CarregaVariaveisFormaRecebimento(False).
    ''' </summary>
    Private _idLojaCadastro As String
    Public Property IdLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property
    Private _descricaoFormaRecebimento As String
    Public Property DescricaoFormaRecebimento() As String
        Get
            Return _descricaoFormaRecebimento
        End Get
        Set(ByVal value As String)
            _descricaoFormaRecebimento = value
        End Set
    End Property
    Private _tipoFormaRecebimento As String
    Public Property TipoFormaRecebimento() As String
        Get
            Return _tipoFormaRecebimento
        End Get
        Set(ByVal value As String)
            _tipoFormaRecebimento = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as text; GravaFormaRecebimento replaces a non-numeric value with "0" before saving.
    ''' </summary>
    Private _diasRecebimentos As String
    Public Property DiasRecebimentos() As String
        Get
            Return _diasRecebimentos
        End Get
        Set(ByVal value As String)
            _diasRecebimentos = value
        End Set
    End Property
    Private _taxaDesconto As String
    Public Property TaxaDesconto() As String
        Get
            Return _taxaDesconto
        End Get
        Set(ByVal value As String)
            _taxaDesconto = value
        End Set
    End Property
    ''' <summary>
    ''' The four plan fields and their PlanoNDesconto counterparts are stored verbatim as escaped
    ''' text, with no numeric check.
    ''' </summary>
    Private _plano1 As String
    Public Property Plano1() As String
        Get
            Return _plano1
        End Get
        Set(ByVal value As String)
            _plano1 = value
        End Set
    End Property
    Private _plano2 As String
    Public Property Plano2() As String
        Get
            Return _plano2
        End Get
        Set(ByVal value As String)
            _plano2 = value
        End Set
    End Property
    Private _plano3 As String
    Public Property Plano3() As String
        Get
            Return _plano3
        End Get
        Set(ByVal value As String)
            _plano3 = value
        End Set
    End Property
    Private _plano4 As String
    Public Property Plano4() As String
        Get
            Return _plano4
        End Get
        Set(ByVal value As String)
            _plano4 = value
        End Set
    End Property
    Private _idBanco As String
    Public Property IdBanco() As String
        Get
            Return _idBanco
        End Get
        Set(ByVal value As String)
            _idBanco = value
        End Set
    End Property
    Private _banco As String
    Public Property Banco() As String
        Get
            Return _banco
        End Get
        Set(ByVal value As String)
            _banco = value
        End Set
    End Property
    ''' <summary>
    ''' Filled from the dia_semanda column by both loaders, but GravaFormaRecebimento writes that
    ''' column from DiaSemana instead, so a load-then-save round trip must copy this value into
    ''' DiaSemana.
    ''' </summary>
    Private _diaSemanaTicket As String
    Public Property DiaSemanaTicket() As String
        Get
            Return _diaSemanaTicket
        End Get
        Set(ByVal value As String)
            _diaSemanaTicket = value
        End Set
    End Property
    ''' <summary>
    ''' Key for CarregaVariaveisFormaRecebimento(False); set from the row on a successful load by
    ''' that method, never by GravaFormaRecebimento.
    ''' </summary>
    Private _idFormaRecebimento As String
    Public Property IdFormaRecebimento() As String
        Get
            Return _idFormaRecebimento
        End Get
        Set(ByVal value As String)
            _idFormaRecebimento = value
        End Set
    End Property
    Private _plano1Desconto As String
    Public Property Plano1Desconto() As String
        Get
            Return _plano1Desconto
        End Get
        Set(ByVal value As String)
            _plano1Desconto = value
        End Set
    End Property
    Private _plano2Desconto As String
    Public Property Plano2Desconto() As String
        Get
            Return _plano2Desconto
        End Get
        Set(ByVal value As String)
            _plano2Desconto = value
        End Set
    End Property
    Private _plano3Desconto As String
    Public Property Plano3Desconto() As String
        Get
            Return _plano3Desconto
        End Get
        Set(ByVal value As String)
            _plano3Desconto = value
        End Set
    End Property
    Private _plano4Desconto As String
    Public Property Plano4Desconto() As String
        Get
            Return _plano4Desconto
        End Get
        Set(ByVal value As String)
            _plano4Desconto = value
        End Set
    End Property
    ''' <summary>
    ''' Written to observacao on save, but neither loader fills it back.
    ''' </summary>
    Private _observacao As String
    Public Property Observacao() As String
        Get
            Return _observacao
        End Get
        Set(ByVal value As String)
            _observacao = value
        End Set
    End Property
    Private _diaSemana As String
    Public Property DiaSemana() As String
        Get
            Return _diaSemana
        End Get
        Set(ByVal value As String)
            _diaSemana = value
        End Set
    End Property

    ''' <summary>
    ''' Text flag saved to visualizar_pdv after being forced to "0" when non-numeric; the loaders
    ''' leave it untouched.
    ''' </summary>
    Private _visualizarPdv As String
    Public Property VisualizarPdv() As String
        Get
            Return _visualizarPdv
        End Get
        Set(ByVal value As String)
            _visualizarPdv = value
        End Set
    End Property
    ''' <summary>
    ''' Loaded from nao_visualizar_pdv by CarregaVariaveisFormaRecebimento only;
    ''' GravaFormaRecebimento does not write it, and the same holds for NaoVisualizarOrcamento.
    ''' </summary>
    Private _naoVisualizarPdv As Boolean
    Public Property NaoVisualizarPdv() As Boolean
        Get
            Return _naoVisualizarPdv
        End Get
        Set(ByVal value As Boolean)
            _naoVisualizarPdv = value
        End Set
    End Property

    Private _naoVisualizarOrcamento As Boolean
    Public Property NaoVisualizarOrcamento() As Boolean
        Get
            Return _naoVisualizarOrcamento
        End Get
        Set(ByVal value As Boolean)
            _naoVisualizarOrcamento = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing becomes an empty string so concatenation yields '' in the SQL; otherwise
    ''' MySqlHelper.EscapeString backslash-escapes quotes and similar characters, so O'Brien becomes
    ''' O\'Brien and stays inside its quoted literal.
    ''' </summary>
    Private Shared Function EscaparSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function

    Public Sub GravaFormaRecebimento()
        Try

            ' In VB, Nothing = "" is True, so an unset description or type is rejected as well as
            ' an empty one.
            If _descricaoFormaRecebimento = "" Then Throw New Exception("Descrição inválida!")
            If _tipoFormaRecebimento = "" Then Throw New Exception("Tipo inválido!")
            ' These defaults change the fields themselves, so after the call the caller sees "0"
            ' wherever it had left "", Nothing or text such as "abc".
            If Not IsNumeric(_diasRecebimentos) Then _diasRecebimentos = "0"
            If Not IsNumeric(_taxaDesconto) Then _taxaDesconto = "0"
            If Not IsNumeric(_idBanco) Then _idBanco = "0"
            If Not IsNumeric(_visualizarPdv) Then _visualizarPdv = "0"

            Dim dtLocal As New DataTable
            Dim idLocal As Double = 0
            ' Reusing a non-deleted row with the same store, description and type makes a second
            ' save of the same pair update that row instead of adding a duplicate.
            dtLocal = RealizaConecaoMysqlDataTable("select id from gw_formas_recebimento where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and descricao='" & EscaparSql(_descricaoFormaRecebimento) & "' and tipo='" & EscaparSql(_tipoFormaRecebimento) & "' limit 0,1")
            If dtLocal.Rows.Count > 0 Then
                idLocal = dtLocal.Rows(0)("id")
            Else
                ' Only the key columns and the register number go in here; every other column is
                ' filled by the update below.
                RealizaConecaoMysqlDataTable("insert into gw_formas_recebimento (idloja,numero_caixa,descricao,tipo) values ('" & EscaparSql(_idLojaCadastro) & "','" & NumeroCaixa & "','" & EscaparSql(_descricaoFormaRecebimento) & "','" & EscaparSql(_tipoFormaRecebimento) & "')")
            End If

            ' The insert's result is discarded, so the new id is found by repeating the same
            ' lookup; for an existing row this simply finds it again.
            dtLocal = RealizaConecaoMysqlDataTable("select id from gw_formas_recebimento where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and descricao='" & EscaparSql(_descricaoFormaRecebimento) & "' and tipo='" & EscaparSql(_tipoFormaRecebimento) & "' limit 0,1")
            If dtLocal.Rows.Count > 0 Then
                idLocal = dtLocal.Rows(0)("id")
            Else
                ' Stops before the update when no row can be found even after the insert.
                Throw New Exception("Não foi possível selecionar o id da forma de pagamento,operação cancelada!")
            End If

            ' Overwrites the columns with the current fields: desconto goes through
            ' FormataMoedaMysql, tipo_desconto is always "%", datahora and the operator come from
            ' shared session values, and dia_semanda takes DiaSemana.
            RealizaConecaoMysqlDataTable("update gw_formas_recebimento set numero_caixa='" & NumeroCaixa & "',descricao='" & EscaparSql(_descricaoFormaRecebimento) & "',tipo='" & EscaparSql(_tipoFormaRecebimento) & "',dias='" & EscaparSql(_diasRecebimentos) & "',desconto='" & FormataMoedaMysql(_taxaDesconto) & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscaparSql(NomeUsuarioAbertura) & "',plano1='" & EscaparSql(_plano1) & "',plano2='" & EscaparSql(_plano2) & "',plano3='" & EscaparSql(_plano3) & "',plano4='" & EscaparSql(_plano4) & "',banco='" & EscaparSql(_banco) & "',idbanco='" & EscaparSql(_idBanco) & "',plano1desconto='" & EscaparSql(_plano1Desconto) & "',plano2desconto='" & EscaparSql(_plano2Desconto) & "',plano3desconto='" & EscaparSql(_plano3Desconto) & "',plano4desconto='" & EscaparSql(_plano4Desconto) & "',observacao='" & EscaparSql(_observacao) & "',tipo_desconto='" & "%" & "',visualizar_pdv='" & EscaparSql(_visualizarPdv) & "',dia_semanda='" & EscaparSql(_diaSemana) & "' where id='" & idLocal & "'")
        Catch ex As Exception
            ' Callers receive a plain Exception with the original message; the original type and
            ' stack trace are not kept.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a table with fixed display headers and copies the store's non-deleted rows in
    ''' description order; with no rows it returns the table with columns only. The id, Dias and
    ''' Desconto% columns are typed Double, so each row value is converted on Add.
    ''' </summary>
    Public Function CarregaInformacaoGrid() As DataTable
        Try
            Dim dtLocal As New DataTable
            Dim dtGrid As New DataTable

            dtGrid.Columns.Add("id", GetType(Double))
            dtGrid.Columns.Add("Descrição", GetType(String))
            dtGrid.Columns.Add("Tipo", GetType(String))
            dtGrid.Columns.Add("Dias", GetType(Double))
            dtGrid.Columns.Add("Desconto%", GetType(Double))
            dtGrid.Columns.Add("Dia Depósito", GetType(String))
            dtGrid.Columns.Add("id Banco", GetType(String))
            dtGrid.Columns.Add("Banco", GetType(String))
            dtGrid.Columns.Add("Plano1", GetType(String))
            dtGrid.Columns.Add("Plano2", GetType(String))
            dtGrid.Columns.Add("Plano3", GetType(String))
            dtGrid.Columns.Add("Plano4", GetType(String))

            ' excluido=0 hides soft-deleted methods, matching the filter used when saving and
            ' loading.
            dtLocal = RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' order by descricao asc")
            If dtLocal.Rows.Count > 0 Then
                For i As Integer = 0 To dtLocal.Rows.Count - 1
                    ' Values are positional, so their order must match the column order above;
                    ' dia_semanda lands in "Dia Depósito".
                    dtGrid.Rows.Add(dtLocal.Rows(i)("id"), dtLocal.Rows(i)("descricao"), dtLocal.Rows(i)("tipo"), dtLocal.Rows(i)("dias"), dtLocal.Rows(i)("desconto"), dtLocal.Rows(i)("dia_semanda"), dtLocal.Rows(i)("idbanco"), dtLocal.Rows(i)("banco"), dtLocal.Rows(i)("plano1"), dtLocal.Rows(i)("plano2"), dtLocal.Rows(i)("plano3"), dtLocal.Rows(i)("plano4"))
                Next
            End If

            Return dtGrid
        Catch ex As Exception
            ' Any failure, including a value that cannot convert to a Double column, surfaces as
            ' ArgumentException with the original message.
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True searches by store, description and type; False searches by id alone, across stores.
    ''' Only the first row returned is used, and the result tells whether one was found.
    ''' </summary>
    Public Function CarregaVariaveisFormaRecebimento(ByVal PelaDescricaoTipo As Boolean) As Boolean
        Try
            Dim dtLocal As New DataTable
            If PelaDescricaoTipo Then
                dtLocal = RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and descricao='" & EscaparSql(_descricaoFormaRecebimento) & "' and tipo='" & EscaparSql(_tipoFormaRecebimento) & "'")
            Else
                dtLocal = RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 and id='" & EscaparSql(_idFormaRecebimento) & "'")
            End If
            ' Fields are cleared before the result is checked, so a miss returns False with the
            ' description and type searched for wiped too; IdFormaRecebimento, Observacao,
            ' DiaSemana and VisualizarPdv are not reset.
            _descricaoFormaRecebimento = ""
            _tipoFormaRecebimento = ""
            ' Integer 0 assigned to a String field is converted to "0" by VB's implicit
            ' conversion.
            _diasRecebimentos = 0
            _plano1 = ""
            _plano2 = ""
            _plano3 = ""
            _plano4 = ""
            _idBanco = 0
            _banco = ""
            _diaSemanaTicket = ""
            _taxaDesconto = 0
            _plano1Desconto = ""
            _plano2Desconto = ""
            _plano3Desconto = ""
            _plano4Desconto = ""
            _naoVisualizarOrcamento = False
            _naoVisualizarPdv = False

            If dtLocal.Rows.Count > 0 Then
                ' Each assignment relies on implicit conversion from the row's value; a NULL in
                ' any of these columns fails to convert and is rethrown below as
                ' ArgumentException.
                _idFormaRecebimento = dtLocal.Rows(0)("id")
                _naoVisualizarOrcamento = dtLocal.Rows(0)("nao_visualizar_orcamento")
                _naoVisualizarPdv = dtLocal.Rows(0)("nao_visualizar_pdv")
                _descricaoFormaRecebimento = dtLocal.Rows(0)("descricao")
                _tipoFormaRecebimento = dtLocal.Rows(0)("tipo")
                _diasRecebimentos = dtLocal.Rows(0)("dias")
                _plano1 = dtLocal.Rows(0)("plano1")
                _plano2 = dtLocal.Rows(0)("plano2")
                _plano3 = dtLocal.Rows(0)("plano3")
                _plano4 = dtLocal.Rows(0)("plano4")

                _idBanco = dtLocal.Rows(0)("idbanco")
                _banco = dtLocal.Rows(0)("banco")
                _diaSemanaTicket = dtLocal.Rows(0)("dia_semanda")
                _taxaDesconto = dtLocal.Rows(0)("desconto")

                _plano1Desconto = dtLocal.Rows(0)("plano1desconto")
                _plano2Desconto = dtLocal.Rows(0)("plano2desconto")
                _plano3Desconto = dtLocal.Rows(0)("plano3desconto")
                _plano4Desconto = dtLocal.Rows(0)("plano4desconto")

                dtLocal = Nothing

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Matches on store and type only with no ordering, so when several methods share a type, which
    ''' row comes first depends on the database.
    ''' </summary>
    Public Function CarregaVariaveisFormaRecebimentoSomentePelaTipoDaForma() As Boolean
        Try
            Dim dtLocal As New DataTable
            dtLocal = RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 and idloja='" & EscaparSql(_idLojaCadastro) & "' and tipo='" & EscaparSql(_tipoFormaRecebimento) & "' limit 0,1")
            ' Unlike the other loader, nothing is cleared on a miss, and the id, plan discounts
            ' and visibility flags are not loaded, so those keep whatever values they held before.
            If dtLocal.Rows.Count > 0 Then
                _descricaoFormaRecebimento = dtLocal.Rows(0)("descricao")
                _tipoFormaRecebimento = dtLocal.Rows(0)("tipo")
                _diasRecebimentos = dtLocal.Rows(0)("dias")
                _plano1 = dtLocal.Rows(0)("plano1")
                _plano2 = dtLocal.Rows(0)("plano2")
                _plano3 = dtLocal.Rows(0)("plano3")
                _plano4 = dtLocal.Rows(0)("plano4")

                _idBanco = dtLocal.Rows(0)("idbanco")
                _banco = dtLocal.Rows(0)("banco")
                _diaSemanaTicket = dtLocal.Rows(0)("dia_semanda")
                _taxaDesconto = dtLocal.Rows(0)("desconto")

                dtLocal = Nothing

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

End Class
