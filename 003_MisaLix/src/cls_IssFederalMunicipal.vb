' Holds one ISS code record (code, iss_federal flag, description, store id) in fields set through
' properties, and reads or writes the non-deleted rows of gw_iss_federal that match the code and
' flag. GravarIss calls ConsultaIss first to choose between update and insert, so CodigoIss and
' IssFederal must be set before saving, checking or deleting. VerificaUsoIss looks in gw_produto
' for active products of the store in IdLojaCadastro that use the code. CarregaDadosLista builds a
' display table of every active code of one kind. Each text value passes through TextoSql before
' it goes into SQL, and each failure is rethrown as "Erro na consulta" with the original as inner
' exception.
Imports MySql.Data.MySqlClient


Public Class cls_IssFederalMunicipal

    Private _codigoIss As String
    Private _IssFederal As String
    Private _descricaoIss As String
    Private _idLojaCadastro As String
    Public Property IdLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property


    Public Property DescricaoIss() As String
        Get
            Return _descricaoIss
        End Get
        Set(ByVal value As String)
            _descricaoIss = value
        End Set
    End Property
    Public Property IssFederal() As String
        Get
            Return _IssFederal
        End Get
        Set(ByVal value As String)
            _IssFederal = value
        End Set
    End Property
    Public Property CodigoIss() As String
        Get
            Return _codigoIss
        End Get
        Set(ByVal value As String)
            _codigoIss = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing becomes empty text, so the quoted SQL literal is still well formed. Other values
    ''' have quotes and special characters escaped by MySqlHelper.EscapeString.
    ''' </summary>
    Private Shared Function TextoSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Both code and flag must match, so the same code stored under another iss_federal value does
    ''' not count as existing.
    ''' </summary>
    Public Function ConsultaIss() As Boolean
        Try

            Dim tbdados As New DataTable
            tbdados = RealizaConecaoMysqlDataTable("select * from gw_iss_federal where codigo='" & TextoSql(_codigoIss) & "' and excluido=0 and iss_federal='" & TextoSql(_IssFederal) & "'")
            If tbdados.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception("Erro na consulta", ex)

        End Try
    End Function
    Public Function CarregaDadosLista() As DataTable
        Try

            Dim tbdados As New DataTable
            Dim tbprint As New DataTable
            ' Código is typed Double, so each codigo read from the database must convert to a
            ' number when the row is added. A value that can't convert throws and is rewrapped
            ' below.
            tbprint.Columns.Add("Código", GetType(Double))
            tbprint.Columns.Add("Inserção", GetType(String))
            tbprint.Columns.Add("Descrição", GetType(String))
            tbprint.Columns.Add("Operador", GetType(String))
            tbprint.Columns.Add("Data", GetType(String))
            tbdados = RealizaConecaoMysqlDataTable("select * from gw_iss_federal where excluido=0 and iss_federal='" & TextoSql(_IssFederal) & "'")
            ' With no matching rows, the caller gets the five-column table with zero rows.
            If tbdados.Rows.Count > 0 Then
                For i = 0 To tbdados.Rows.Count - 1
                    ' A manual value of "0" displays as "Automatico" and any other value as
                    ' "Manual". Rows inserted by GravarIss store "1", so they always show as
                    ' Manual.
                    tbprint.Rows.Add(tbdados.Rows(i).Item("codigo"), IIf(tbdados.Rows(i).Item("manual") = "0", "Automatico", "Manual"), tbdados.Rows(i).Item("descricao"), tbdados.Rows(i).Item("nome_operador"), tbdados.Rows(i).Item("datahora"))
                Next
            End If


            Return tbprint
        Catch ex As Exception
            Throw New Exception("Erro na consulta", ex)

        End Try
    End Function
    Public Function VerificaUsoIss() As Boolean


        Try
            Dim tbdados As New DataTable
            ' A flag of "1" searches codigo_fiscal_servico. Any other flag, including Nothing,
            ' searches iss_codigo_fiscal_proprio. limit 0,1 fetches at most one row because only
            ' existence matters.
            If _IssFederal = "1" Then
                tbdados = RealizaConecaoMysqlDataTable("select id from gw_produto where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and codigo_fiscal_servico='" & TextoSql(_codigoIss) & "' limit 0,1")

            Else
                tbdados = RealizaConecaoMysqlDataTable("select id from gw_produto where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and iss_codigo_fiscal_proprio='" & TextoSql(_codigoIss) & "' limit 0,1")
            End If

            If tbdados.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception("Erro na consulta", ex)

        End Try
    End Function
    Public Function GravarIss() As Boolean

        Try
            Dim _comando As String = ""

            ' If an active row with this code and flag exists, its description, operator and
            ' timestamp are updated in place. Otherwise a new row is inserted. Example: CodigoIss
            ' "101" with IssFederal "1" and no active match leads to an insert.
            If ConsultaIss() = True Then

                ' On both paths, the description has accents removed and surrounding spaces
                ' trimmed before escaping. The operator code and name come from
                ' CodigoUsuarioAbertura and NomeUsuarioAbertura.
                _comando = "update gw_iss_federal set descricao='" & TextoSql(RTrim(LTrim(RemoveAcentos(_descricaoIss)))) & "',codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and codigo='" & TextoSql(_codigoIss) & "' and iss_federal='" & TextoSql(_IssFederal) & "'"
            Else
                _comando = "insert into gw_iss_federal (codigo,descricao,manual,codigo_operador,nome_operador,datahora,iss_federal) values ('" & TextoSql(_codigoIss) & "','" & TextoSql(RTrim(LTrim(RemoveAcentos(_descricaoIss)))) & "','" & "1" & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & TextoSql(_IssFederal) & "')"

            End If


            ' True means only that the command ran without an exception; the number of affected
            ' rows is not checked.
            RealizaConecaoMysqlDataTable(_comando)
            Return True

        Catch ex As Exception
            Throw New Exception("Erro na consulta", ex)

        End Try

    End Function

    Public Function ExcluirIss() As Boolean
        Try


            ' Soft delete: setting excluido to 1 keeps the row in the table but hides it from
            ' every query here, since they all filter on excluido=0. Returns True even when no row
            ' matched.
            RealizaConecaoMysqlDataTable("update gw_iss_federal set excluido='1',codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and codigo='" & TextoSql(_codigoIss) & "' and iss_federal='" & TextoSql(_IssFederal) & "'")
            Return True

        Catch ex As Exception
            Throw New Exception("Erro na consulta", ex)

        End Try
    End Function


End Class
