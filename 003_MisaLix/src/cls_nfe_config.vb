' Keeps one store's NF-e issuing settings and reads and writes them in MySQL through
' RealizaConecaoMysqlDataTable. The settings are environment, series, next number, version, active
' flag, nature of operation and complementary text. Rows are keyed by store id and by the
' environment text from ObterNomeHambienteNFe, so IdLojaCadastro and Hambiente must be set before
' any keyed call. SelecionaAmbienteAtivo can fill Hambiente from the active row, and
' SelecionaConfig then loads that row into the fields. GravaConfiguracao saves the fields back,
' and CarregaDadosConfig lists every row of the store for display.
Imports DevExpress.XtraEditors
Imports System.Data
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Math
Imports DevExpress.XtraReports.UI

Public Class cls_nfe_config

    ''' <summary>
    ''' Decides which configuration row each keyed query touches, through the text
    ''' ObterNomeHambienteNFe derives from it.
    ''' </summary>
    Private _hambiente As NfeHambiente
    Private _versao As String
    ''' <summary>
    ''' Holds the next note number, which is shown as "Próximo Numero". GravaConfiguracao stores one
    ''' less than this in gw_nota_numero_nota.
    ''' </summary>
    Private _numero As Double
    Private _serie As Double
    ''' <summary>
    ''' Filters every query, and is concatenated into the SQL as a number without escaping.
    ''' </summary>
    Private _idLojaCadastro As Double    
    Private _moduloAtivo As Boolean
    Private _naturezaOperacao As String
    Private _infComplementar As String


    Public Property InfComplementar As String
        Get
            Return _infComplementar
        End Get
        Set(value As String)
            _infComplementar = value
        End Set
    End Property

    Public Property NaturezaOperacao As String
        Get
            Return _naturezaOperacao
        End Get
        Set(value As String)
            _naturezaOperacao = value
        End Set
    End Property

    Public Property ModuloAtivo As Boolean
        Get
            Return _moduloAtivo
        End Get
        Set(value As Boolean)
            _moduloAtivo = value
        End Set
    End Property

    Public Property IdLojaCadastro As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(value As Double)
            _idLojaCadastro = value
        End Set
    End Property


    Public Property Serie As Double
        Get
            Return _serie
        End Get
        Set(value As Double)
            _serie = value
        End Set
    End Property

    Public Property Numero As Double
        Get
            Return _numero
        End Get
        Set(value As Double)
            _numero = value
        End Set
    End Property

    Public Property Versao As String
        Get
            Return _versao
        End Get
        Set(value As String)
            _versao = value
        End Set
    End Property

    Public Property Hambiente As NfeHambiente
        Get
            Return _hambiente
        End Get
        Set(value As NfeHambiente)
            _hambiente = value
        End Set
    End Property

    ''' <summary>
    ''' Validates the fields, then finds or creates the row for this store and environment and
    ''' overwrites it. It then replaces the number and series rows with a delete followed by an
    ''' insert. For example, with Numero 101 and Serie 1, numero_nota is saved as 101 and numero_nfe
    ''' as 100.
    ''' </summary>
    Public Sub GravaConfiguracao()
        Try

            ' Checks the in-memory fields only, so a zero or negative series stops the save before
            ' any SQL runs.
            If _serie <= 0 Then
                Throw New Exception("Necessário informar o numero de série da nfe,operação cancelada!")
            End If

            If _numero <= 0 Then
                Throw New Exception("Necessário informar o numero da nota fiscal,operação cancelada!")
            End If

            ' In VB a Nothing string equals "", so a version that was never set is rejected here
            ' as well.
            If _versao = "" Then
                Throw New Exception("Necessário informar a versão da nfe,operação cancelada!")
            End If



            Dim TableNext As New DataTable
            Dim intNextId As Double = 0

            ' When more than one row matches store and environment, only the first row's id is
            ' used.
            TableNext = RealizaConecaoMysqlDataTable("select id from gw_nota_configuracao where idloja='" & _idLojaCadastro & "' and ambiente='" & ObterNomeHambienteNFe() & "'")

            If TableNext.Rows.Count > 0 Then
                'CONFIG ENCONTRADA ENTÃO PROSSEGUIMOS
                intNextId = TableNext.Rows(0)("id")
            Else
                'Não existe ainda entao criarmos
                RealizaConecaoMysqlDataTable("insert into gw_nota_configuracao (idloja,numero_caixa,ambiente) values ('" & _idLojaCadastro & "','" & TextoSql(NumeroCaixa) & "','" & ObterNomeHambienteNFe() & "')")

                ' Selects again after the insert to obtain the id the database assigned. If the
                ' row still cannot be found, the save stops at the throw below.
                TableNext = RealizaConecaoMysqlDataTable("select id from gw_nota_configuracao where idloja='" & _idLojaCadastro & "' and ambiente='" & ObterNomeHambienteNFe() & "'")

                If TableNext.Rows.Count > 0 Then
                    'CONFIG ENCONTRADA ENTÃO PROSSEGUIMOS
                    intNextId = TableNext.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar a configuração,operação cancelada!")
                End If
            End If

            ' Resets every active row of the store, including this one. The update that follows
            ' sets this row back to 1, which leaves it as the only active row for the store.
            If _moduloAtivo = True Then
                'Desativamos qualquer outra configuração
                RealizaConecaoMysqlDataTable("update gw_nota_configuracao set ativo=0 where idloja='" & _idLojaCadastro & "' and ativo=1")
            End If

            ' Writes all fields onto the chosen id, together with the opening operator and a
            ' timestamp, and fixes modelo_documento at "55". If(x, "") turns a Nothing text into
            ' an empty string before it is escaped.
            RealizaConecaoMysqlDataTable("update gw_nota_configuracao set codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & _
              "',datahora='" & ObterDataHoraPadraoMysql() & "',ambiente='" & ObterNomeHambienteNFe() & _
              "',numero_nota='" & _numero & _
              "',numero_serie='" & _serie & _
              "',versao='" & MySqlHelper.EscapeString(If(_versao, "")) & _
              "',ativo='" & IIf(_moduloAtivo, "1", "0") & _
              "',estado='" & TextoSql(EstadoEmpresa) & _
              "',modelo_documento='" & "55" & _
              "',natureza_operacao='" & MySqlHelper.EscapeString(If(_naturezaOperacao, "")) & _
              "',inf_complementar='" & MySqlHelper.EscapeString(If(_infComplementar, "")) & _
              "' where id='" & intNextId & "'")

            'Numeracao de Nota Fiscal
            'salvamos o número da nota atual
            'Deletamos qualquer número da nota desta empresa e ambiente registrado
            RealizaConecaoMysqlDataTable("delete from gw_nota_numero_nota where idloja='" & _idLojaCadastro & "' and ambiente='" & ObterNomeHambienteNFe() & "'")

            'atualizamos o numero da nota
            RealizaConecaoMysqlDataTable("insert into gw_nota_numero_nota (numero_caixa,idloja,numero_nfe,serie_nfe,ambiente) values ('" & TextoSql(NumeroCaixa) & "','" & _idLojaCadastro & "','" & _numero - 1 & "','" & _serie & "','" & ObterNomeHambienteNFe() & "')")

            'Salvamos a serie atual
            'Deletamos qualquer serie desta empresa e ambiente registrado
            RealizaConecaoMysqlDataTable("delete from gw_nota_numero_serie where idloja='" & _idLojaCadastro & "' and ambiente='" & ObterNomeHambienteNFe() & "'")

            'atualizamos a serie da nota
            RealizaConecaoMysqlDataTable("insert into gw_nota_numero_serie (numero_caixa,idloja,serie_nfe,ambiente) values ('" & TextoSql(NumeroCaixa) & "','" & _idLojaCadastro & "','" & _serie & "','" & ObterNomeHambienteNFe() & "')")

        Catch ex As Exception
            ' Callers receive a new Exception that carries only the original message, without its
            ' type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the store's active row, whatever its environment, and sets _hambiente from it. It
    ''' throws when the store has no active row.
    ''' </summary>
    Public Sub SelecionaAmbienteAtivo()
        Try
            Dim TableConfig As New DataTable

            TableConfig = RealizaConecaoMysqlDataTable("select * from gw_nota_configuracao where ativo=1 and idloja='" & _idLojaCadastro & "'")

            If TableConfig.Rows.Count > 0 Then
                ' Only the exact text "PRODUÇÃO" maps to PRODUCAO. Any other stored value becomes
                ' HOMOLOGACAO.
                _hambiente = IIf(TableConfig.Rows(0)("ambiente") = "PRODUÇÃO", NfeHambiente.PRODUCAO, NfeHambiente.HOMOLOGACAO)
            Else
                Throw New Exception("Nenhum ambiente foi configurado,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the row for the store and the current environment into the fields and returns True.
    ''' When no row matches, it returns False and leaves the fields unchanged.
    ''' </summary>
    Public Function SelecionaConfig() As Boolean
        Try

            Dim TableConfig As New DataTable

            TableConfig = RealizaConecaoMysqlDataTable("select * from gw_nota_configuracao where idloja='" & _idLojaCadastro & "' and ambiente='" & ObterNomeHambienteNFe() & "'")

            If TableConfig.Rows.Count > 0 Then
                ' These assignments convert late-bound values. A NULL column makes the conversion
                ' fail, and the failure surfaces as the rethrown exception.
                _serie = TableConfig.Rows(0)("numero_serie")
                _numero = TableConfig.Rows(0)("numero_nota")
                _hambiente = IIf(TableConfig.Rows(0)("ambiente") = "PRODUÇÃO", NfeHambiente.PRODUCAO, NfeHambiente.HOMOLOGACAO)
                _versao = TableConfig.Rows(0)("versao")


                ' The stored 0 or 1 converts to False or True.
                _moduloAtivo = TableConfig.Rows(0)("ativo")

                _naturezaOperacao = TableConfig.Rows(0)("natureza_operacao")
                _infComplementar = TableConfig.Rows(0)("inf_complementar")


                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a display table with fixed Portuguese headers and one row per configuration of the
    ''' store, across all environments. When the store has none, the result is an empty table that
    ''' still has its columns.
    ''' </summary>
    Public Function CarregaDadosConfig() As DataTable
        Try

            Dim tableConfig As New DataTable

            Dim tableImpIndex As New DataTable

            tableImpIndex.Columns.Add("Módulo", GetType(String))
            tableImpIndex.Columns.Add("Ambiente", GetType(String))
            tableImpIndex.Columns.Add("Versão", GetType(String))
            tableImpIndex.Columns.Add("Série", GetType(Double))
            tableImpIndex.Columns.Add("Próximo Numero", GetType(Double))
            tableImpIndex.Columns.Add("Data Alteração", GetType(String))
            tableImpIndex.Columns.Add("Operador", GetType(String))


            tableConfig = RealizaConecaoMysqlDataTable("select * from gw_nota_configuracao where idloja='" & _idLojaCadastro & "'")

            If tableConfig.Rows.Count > 0 Then

                For intC As Integer = 0 To tableConfig.Rows.Count - 1


                    tableImpIndex.Rows.Add( _
                    IIf(tableConfig.Rows(intC)("ativo") = "1", "ATIVO", "DESATIVADO"), _
                    tableConfig.Rows(intC)("ambiente"), _
                    tableConfig.Rows(intC)("versao"), _
                    tableConfig.Rows(intC)("numero_serie"), _
                    tableConfig.Rows(intC)("numero_nota"), _
                    tableConfig.Rows(intC)("datahora"), _
                    tableConfig.Rows(intC)("nome_operador"))

                Next
                ' Clears only the local reference, and the returned table does not depend on it.
                tableConfig = Nothing
            End If

            Return tableImpIndex

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Converts any value to text, with Nothing giving "", and escapes it for use inside a quoted
    ''' MySQL literal.
    ''' </summary>
    Private Shared Function TextoSql(valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    'função de obtenção do nome do ambiente atual
    Public Function ObterNomeHambienteNFe() As String
        Try
            'variavel que armazena o nome do ambiente
            Dim strTipoAmbiente As String

            ' An enum value matched by neither case leaves strTipoAmbiente as Nothing. The keyed
            ' queries then compare ambiente with an empty string.
            Select Case _hambiente
                Case NfeHambiente.HOMOLOGACAO
                    strTipoAmbiente = "HOMOLOGAÇÃO"
                Case NfeHambiente.PRODUCAO
                    strTipoAmbiente = "PRODUÇÃO"
            End Select

            'retornamos o nome do ambiente de NFe
            Return strTipoAmbiente
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
