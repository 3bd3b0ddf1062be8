''' <summary>
''' Keeps the sector records of the gw_estoque_requisicao_setor table for one store. Callers set
''' IdLojaCadastro, plus Descricao or IdSetor, and then call a method that builds SQL text and runs
''' it through RealizaConecaoMysqlDataTable. VerificaSeJaEstaCadastrado normalizes Descricao in
''' place, so calling it before GravaSetor means the insert stores the text that was checked.
''' ExcluirSetor only flags a row, and the listing and the duplicate check both skip flagged rows.
''' </summary>
Public Class cls_requisicao_estoque_setor_consumo
    ' dados gerais do setor
    Private _idLojaCadastro As String
    Private _descricao As String
    Private _idSetor As String

#Region "propriedades"
    Public Property IdSetor() As String
        Get
            Return _idSetor
        End Get
        Set(ByVal value As String)
            _idSetor = value
        End Set
    End Property
    Public Property Descricao() As String
        Get
            Return _descricao
        End Get
        Set(ByVal value As String)
            _descricao = value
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
#End Region

    ''' <summary>
    ''' Nothing becomes an empty string, so the SQL gets '' instead of failing; any other value goes
    ''' through MySqlHelper.EscapeString before it is put inside the single-quoted literals.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function

    Public Function CarregaInformacoesGrid() As DataTable
        Try
            Dim dt As New DataTable
            Dim dtGrid As New DataTable

            dtGrid.Columns.Add("id", GetType(Double))
            dtGrid.Columns.Add("Descrição", GetType(String))
            dtGrid.Columns.Add("Operador", GetType(String))
            dtGrid.Columns.Add("Data", GetType(String))

            dt = RealizaConecaoMysqlDataTable("select * from gw_estoque_requisicao_setor where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' order by descricao asc")

            ' Copies four fields per row in query order, sorted by descricao; if no rows match,
            ' the empty four-column table is returned.
            For i = 0 To dt.Rows.Count - 1 Step 1
                dtGrid.Rows.Add(dt.Rows(i).Item("id"), dt.Rows(i).Item("descricao"), dt.Rows(i).Item("nome_operador"), dt.Rows(i).Item("datahora"))
            Next i

            Return dtGrid

        Catch ex As Exception
            ' Callers get a plain Exception that carries only the message, not the original type
            ' or stack trace.
            Throw New System.Exception(ex.Message)
        End Try
    End Function
    Public Function VerificaSeJaEstaCadastrado() As Boolean
        Try
            ' Overwrites _descricao with its trimmed, upper-case form, so names that differ only
            ' in case or outer spaces count as duplicates.
            _descricao = Trim(UCase(RemoveAcentos(_descricao)))
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select id from gw_estoque_requisicao_setor where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and descricao='" & EscapaSql(_descricao) & "'")

            ' Any undeleted match in the same store counts, but rows with excluido=1 do not, so a
            ' deleted name can be registered again.
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Function
    Public Function GravaSetor() As Boolean
        Try
            ' No duplicate check happens here; descricao is stored as it stands.
            RealizaConecaoMysqlDataTable("insert into gw_estoque_requisicao_setor (numero_caixa,idloja,codigo_operador,nome_operador,datahora,descricao) values ('" & EscapaSql(CStr(NumeroCaixa)) & "','" & EscapaSql(_idLojaCadastro) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaSql(_descricao) & "')")

            Return True
        Catch ex As Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Function
    Public Function ExcluirSetor() As Boolean
        Try
            ' Also overwrites operator and datahora, so after this those columns record the
            ' deletion; the row is found by id alone, not by store.
            RealizaConecaoMysqlDataTable("update gw_estoque_requisicao_setor set excluido=1,codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & EscapaSql(_idSetor) & "'")

            Return True

        Catch ex As Exception
            Throw New System.Exception(ex.Message)
        End Try
    End Function
End Class
