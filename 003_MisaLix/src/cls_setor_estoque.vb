' Keeps the stock sectors of a store in the gw_setores_estoque table and links them to user
' profiles in gw_perfil_estoque. Callers fill the public properties (store, sector id, name,
' description, disabled flag), run the checks (VerificaExiste, VerifcarProdutoSetorEstoque,
' VerificaExisteExcluido), and then call Gravar, Excluir or VoltarExcluir to write. Deletion is
' logical: excluido is set to 1 and back to 0, and every write stamps the operator and timestamp.
' The other methods build DataTables with display headers for grids and reports. Each method
' rethrows any failure as a new exception that carries only the original message.
Imports System.Data
Imports MySql.Data.MySqlClient
Public Class cls_setor_estoque
    ''' <summary>
    ''' Created on demand by CarregaRelatorioSetorEstoque and set back to Nothing at its end, so it
    ''' never outlives one report call.
    ''' </summary>
    Private utilitarios As cls_utilitarios
    Public Property idLojaCadastro As String
    Public Property codigoSetorEstoque As String
    Public Property descricaoSetorEstoque As String
    Public Property NomeSetor As String
    ''' <summary>
    ''' Holds 1 for a disabled sector and 0 otherwise; Gravar writes it straight into the desativado
    ''' column.
    ''' </summary>
    Public Property desativado As Integer
    ''' <summary>
    ''' Filled by CarregaFormularioSetorEstoque with -1 (the VB value of True) when the name may be
    ''' edited, and 0 when it is locked.
    ''' </summary>
    Public Property NomeSetorEnable As Integer
    Public Property desativadoEnabled As Integer

    ''' <summary>
    ''' Every value placed inside a single-quoted SQL literal in this class goes through here.
    ''' Nothing becomes an empty string so the concatenation still yields a literal, and other
    ''' values get their quotes and backslashes escaped by MySqlHelper.EscapeString.
    ''' </summary>
    Private Shared Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Duplicate-name check used when editing. It runs only when the sector id is numeric, so a new
    ''' sector with an empty id skips it. Its own id is excluded, so saving a sector under its
    ''' unchanged name passes, but another active sector in the same store with that name throws.
    ''' </summary>
    Public Sub VerificaExiste()
        Try
            Dim drSetor As New DataTable
            Dim sql As String
            If IsNumeric(_codigoSetorEstoque) Then
                sql = "select id, descricao from gw_setores_estoque where id <> '" + Escapar(_codigoSetorEstoque) + "' and descricao = '" + Escapar(_NomeSetor) + "' and excluido = 0 and idloja = '" + Escapar(_idLojaCadastro) + "' order by id desc limit 1"
                drSetor = RealizaConecaoMysqlDataTable(sql)

                If drSetor.Rows.Count > 0 Then
                    Throw New ArgumentException("Já existe um setor de estoque cadastrado com essa descrição.")
                End If

                drSetor = Nothing

            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stock history stores the sector by name, not by id, so _NomeSetor must hold the current
    ''' name. A single matching row is enough to block the deletion, which is why the query stops at
    ''' one row.
    ''' </summary>
    Public Sub VerifcarProdutoSetorEstoque()
        Try
            Dim drSetor As New DataTable
            Dim sql As String
                sql = "select setor_estoque from gw_historico_estoque where setor_estoque= '" + Escapar(_NomeSetor) + "' and idloja = '" + Escapar(_idLojaCadastro) + "' order by id desc limit 1"
                drSetor = RealizaConecaoMysqlDataTable(sql)

                If drSetor.Rows.Count > 0 Then
                    Throw New ArgumentException("Não é Permitido Excluir o Setor, Já existe Produtos cadastrados no mesmo!")
                End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Logical delete: the row stays in the table with excluido = 1 and the operator and time of
    ''' the change. The WHERE clause matches on the id alone, with no store filter.
    ''' </summary>
    Public Sub Excluir()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_setores_estoque SET excluido = 1" & _
                                        ", datahora = '" & ObterDataHoraPadraoMysql() & "'" & _
                                        ", codigo_operador = '" & Escapar(CodigoUsuarioAbertura) & "'" & _
                                        ", nome_operador = '" & Escapar(NomeUsuarioAbertura) & "'" & _
                                        " where id = '" & Escapar(_codigoSetorEstoque) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Restores a logically deleted sector by setting excluido back to 0. VerificaExisteExcluido is
    ''' the check that looks for an active sector with the same name.
    ''' </summary>
    Public Sub VoltarExcluir()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_setores_estoque SET excluido = 0" & _
                                        ", datahora = '" & ObterDataHoraPadraoMysql() & "'" & _
                                        ", codigo_operador = '" & Escapar(CodigoUsuarioAbertura) & "'" & _
                                        ", nome_operador = '" & Escapar(NomeUsuarioAbertura) & "'" & _
                                        " where id = '" & Escapar(_codigoSetorEstoque) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Looks for an active sector with _NomeSetor in the store given by Idloja, not
    ''' _idLojaCadastro. If one exists, the exception message quotes the stored description.
    ''' </summary>
    Public Sub VerificaExisteExcluido()
        Try
            Dim dt As New DataTable
            Dim sql As String
            sql = "SELECT id, descricao FROM gw_setores_estoque WHERE excluido = 0 AND idloja = '" + Escapar(Idloja) + "' AND descricao = '" + Escapar(_NomeSetor) + "'"
            dt = RealizaConecaoMysqlDataTable(sql)

            If dt.Rows.Count > 0 Then
                Throw New ArgumentException("Já existe o Setor: " & dt.Rows(0)("descricao") & ".Operação Cancelada")
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the properties for an edit form. The main sector (principal = 1) gets both controls
    ''' locked (0). Any other sector gets both unlocked (-1), and then the name is locked again if
    ''' stock history already uses it. Example: a non-main sector that appears in history ends with
    ''' NomeSetorEnable = 0 and desativadoEnabled = -1. If no row is found, both flags stay 0 and
    ''' the name keeps its previous value.
    ''' </summary>
    Public Sub CarregaFormularioSetorEstoque()
        Try
            Dim drSetor As New DataTable
            Dim drVerificaSetorEstoque As New DataTable
            Dim sql As String
            sql = "select descricao, desativado, principal from gw_setores_estoque where id ='" + Escapar(_codigoSetorEstoque) + "' and excluido=0 and idloja='" + Escapar(_idLojaCadastro) + "'"
            drSetor = RealizaConecaoMysqlDataTable(sql)

            _NomeSetorEnable = 0
            _desativadoEnabled = 0
            If drSetor.Rows.Count > 0 Then
                _NomeSetor = drSetor.Rows(0).Item("descricao")
                ' Any stored value other than 1 becomes 0.
                _desativado = IIf(drSetor.Rows(0).Item("desativado") = 1, 1, 0)
                If drSetor.Rows(0).Item("principal") = 1 Then
                    _NomeSetorEnable = 0
                    _desativadoEnabled = 0
                Else
                    _NomeSetorEnable = -1
                    _desativadoEnabled = -1
                End If

                ' Uses the name just read from the row, because history is keyed by sector name.
                sql = "select setor_estoque from gw_historico_estoque where setor_estoque = '" + Escapar(_NomeSetor) + "' and idloja = '" + Escapar(_idLojaCadastro) + "' order by id desc limit 1"

                drVerificaSetorEstoque = RealizaConecaoMysqlDataTable(sql)

                If drVerificaSetorEstoque.Rows.Count > 0 Then
                    _NomeSetorEnable = 0
                End If

            End If
            drSetor = Nothing
            drVerificaSetorEstoque = Nothing
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Resolves a sector name to its id within _idLojaCadastro and stores both, which is what
    ''' GravaSetorEstoque needs before it inserts a profile link. An unknown name throws, and the
    ''' outer Catch turns that into an ArgumentException with the same message.
    ''' </summary>
    Public Sub CarregaSetorEstoqueDescricao(ByVal vSetorEsoqueDescricao As String)
        Try
            Dim drSetor As New DataTable
            Dim sql As String
            sql = "SELECT id, descricao FROM gw_setores_estoque WHERE excluido = 0 AND idloja = '" + Escapar(_idLojaCadastro) + "' AND descricao = '" + Escapar(vSetorEsoqueDescricao) + "'"
            drSetor = RealizaConecaoMysqlDataTable(sql)

            If drSetor.Rows.Count > 0 Then
                _codigoSetorEstoque = drSetor.Rows(0).Item("id")
                _descricaoSetorEstoque = drSetor.Rows(0).Item("descricao")
            Else
                Throw New Exception("Setor do estoque não esta cadastrado!")
            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works on profile links, not on sectors: it logically deletes every active gw_perfil_estoque
    ''' row for this profile in the store. An empty profile name does nothing.
    ''' </summary>
    Public Sub ExcluiSetorEstoque(ByVal perfilUsuario As String)
        Try
            If perfilUsuario <> "" Then
                RealizaConecaoMysqlDataTable("update gw_perfil_estoque set excluido=1,codigo_operador='" + Escapar(CodigoUsuarioAbertura) + "',nome_operador='" + Escapar(NomeUsuarioAbertura) + "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & Escapar(_idLojaCadastro) & "' and perfil='" & Escapar(perfilUsuario) & "'")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one profile link per call, storing the sector description (not its id) in the
    ''' estoque column, so _descricaoSetorEstoque must be set first. An empty profile name does
    ''' nothing.
    ''' </summary>
    Public Sub GravaSetorEstoque(ByVal perfilUsuario As String)
        Try
            If perfilUsuario <> "" Then
                RealizaConecaoMysqlDataTable("insert into gw_perfil_estoque (numero_caixa,idloja,codigo_operador,nome_operador,datahora,perfil,estoque) values ('" + Escapar(NumeroCaixa) + "','" + Escapar(_idLojaCadastro) + "','" + Escapar(CodigoUsuarioAbertura) + "','" + Escapar(NomeUsuarioAbertura) + "','" & ObterDataHoraPadraoMysql() & "','" & Escapar(perfilUsuario) & "','" & Escapar(_descricaoSetorEstoque) & "')")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a checklist of active, enabled, unfinished sectors, with GROUP BY descricao
    ''' collapsing rows that share a name. Every row starts with Check "0". When a profile is given,
    ''' a row is flagged "1" if any of that profile's active links stores the same name. Example:
    ''' sectors A, B and C with one link to B give Check values 0, 1, 0.
    ''' </summary>
    Public Function CarregaSetorEstoquePerfilListagem(ByVal perfilUsuario As String) As DataTable
        Try
            Dim dt As New DataTable
            Dim dt2 As New DataTable
            dt2.Columns.Add("Check", GetType(String))
            dt2.Columns.Add("Estoque", GetType(String))
            dt2.Columns.Add("Principal", GetType(String))
            dt2.Columns.Add("Data Atualização", GetType(Date))
            dt2.Columns.Add("Operador", GetType(String))

            dt = RealizaConecaoMysqlDataTable("select * from gw_setores_estoque where excluido=0 and idloja='" + Escapar(_idLojaCadastro) + "' and desativado=0 and evento_finalizado=0 group by descricao order by descricao asc")
            For x = 0 To dt.Rows.Count - 1
                dt2.Rows.Add("0", dt.Rows(x)("descricao"), IIf(dt.Rows(x)("principal") = 1, "SIM", "NÃO"), FormatDateTime(dt.Rows(x)("datahora"), DateFormat.GeneralDate), dt.Rows(x)("nome_operador"))
            Next

            If perfilUsuario <> "" Then
                dt = RealizaConecaoMysqlDataTable("select * from gw_perfil_estoque where excluido=0 and idloja='" + Escapar(_idLojaCadastro) + "' and perfil='" + Escapar(perfilUsuario) + "'")
                For y = 0 To dt2.Rows.Count - 1
                    ' An error while comparing one row is swallowed, leaving that row at its
                    ' previous Check value while the loop goes on.
                    Try
                        For z = 0 To dt.Rows.Count - 1
                            If dt.Rows(z)("estoque").ToString = dt2.Rows(y)("Estoque").ToString Then
                                dt2.Rows(y)("Check") = "1"
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                Next
            End If

            Return dt2
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns two different shapes. A non-zero id gives the raw query columns (id, descricao,
    ''' principal…) for that active sector, or an empty table. Zero gives every active sector of the
    ''' store with display headers and principal shown as SIM or NÃO.
    ''' </summary>
    Public Function CarregaSetorEstoque(Optional ByVal vCodigoSetorEstoque As Double = 0) As DataTable
        Try
            Dim drSetorEstoque As New DataTable
            Dim dtRetorno As New DataTable
            Dim sql As String
            If vCodigoSetorEstoque <> 0 Then
                ' The Double id is turned into text with CStr, so 5 becomes "5".
                sql = "SELECT id, descricao, principal, datahora, nome_operador FROM gw_setores_estoque WHERE excluido = 0 and idloja = '" + Escapar(_idLojaCadastro) + "' AND id = '" + CStr(vCodigoSetorEstoque) + "'"
                drSetorEstoque = RealizaConecaoMysqlDataTable(sql)
                Return drSetorEstoque
            Else
                dtRetorno.Columns.Add("Código", GetType(Double))
                dtRetorno.Columns.Add("Nome", GetType(String))
                dtRetorno.Columns.Add("Principal", GetType(String))
                dtRetorno.Columns.Add("Data Atualização", GetType(Date))
                dtRetorno.Columns.Add("Operador", GetType(String))

                sql = "SELECT id, descricao, principal, datahora, nome_operador FROM gw_setores_estoque WHERE excluido = 0 and idloja = '" + Escapar(_idLojaCadastro) + "'"
                drSetorEstoque = RealizaConecaoMysqlDataTable(sql)

                If drSetorEstoque.Rows.Count > 0 Then
                    For x = 0 To drSetorEstoque.Rows.Count - 1
                            dtRetorno.Rows.Add(drSetorEstoque.Rows(x)("id"), drSetorEstoque.Rows(x)("descricao"), IIf(drSetorEstoque.Rows(x)("principal") = 1, "SIM", "NÃO"), FormatDateTime(drSetorEstoque.Rows(x)("datahora"), DateFormat.GeneralDate), drSetorEstoque.Rows(x)("nome_operador"))
                    Next
                End If
                drSetorEstoque = Nothing
                Return dtRetorno
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
       
        End Try
    End Function
    ''' <summary>
    ''' Lists logically deleted sectors of the store held in Idloja, newest change first, in the
    ''' same display layout as the full list from CarregaSetorEstoque.
    ''' </summary>
    Public Function CarregaHistorico() As DataTable
        Try
            Dim drSetorEstoque As New DataTable
            Dim dtRetorno As New DataTable
            dtRetorno.Columns.Add("Código", GetType(Double))
            dtRetorno.Columns.Add("Descrição", GetType(String))
            dtRetorno.Columns.Add("Principal", GetType(String))
            dtRetorno.Columns.Add("Data Atualização", GetType(Date))
            dtRetorno.Columns.Add("Operador", GetType(String))

            drSetorEstoque = RealizaConecaoMysqlDataTable("SELECT id, descricao, principal, datahora, nome_operador FROM gw_setores_estoque WHERE excluido = 1 AND idloja = '" + Escapar(Idloja) + "' order by datahora desc")

            If drSetorEstoque.Rows.Count > 0 Then
                For x = 0 To drSetorEstoque.Rows.Count - 1
                    dtRetorno.Rows.Add(drSetorEstoque.Rows(x)("id"), drSetorEstoque.Rows(x)("descricao"), IIf(drSetorEstoque.Rows(x)("principal") = 1, "SIM", "NÃO"), FormatDateTime(drSetorEstoque.Rows(x)("datahora"), DateFormat.GeneralDate), drSetorEstoque.Rows(x)("nome_operador"))
                Next
            End If
            drSetorEstoque = Nothing
            Return dtRetorno
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Saves in two steps. When the id is empty, a bare row is inserted and LAST_INSERT_ID is read
    ''' in the same command batch to get its id. After that, one UPDATE serves both new and existing
    ''' sectors. It writes _descricaoSetorEstoque, not NomeSetor. It returns the id as text, or ""
    ''' after a message box when no id came back.
    ''' </summary>
    Public Function Gravar() As String
        Try
            Dim dt As New DataTable
            If _codigoSetorEstoque = "" Then 'GRAVAR NOVO
                'INSERE UM VALOR BASICO
                'RESGATA O CODIGO GERADO PELO PROPRIO INSERT
                dt = RealizaConecaoMysqlDataTable("INSERT INTO gw_setores_estoque (idLoja, datahora, nome_operador, codigo_operador) VALUES ('" + Escapar(_idLojaCadastro) + "', '" & ObterDataHoraPadraoMysql() & "', '" & Escapar(NomeUsuarioAbertura) & "', '" & Escapar(CodigoUsuarioAbertura) & "'); SELECT LAST_INSERT_ID() AS id")
                If dt.Rows.Count > 0 Then
                    'BUSCA O CODIGO JA GERADO PARA USAR NO UPDATE
                    _codigoSetorEstoque = dt.Rows(0)("id")
                Else
                    ' On this path the skeleton row may already have been inserted, but nothing
                    ' updates it, so it keeps an empty description.
                    MsgBox("Não foi possível encontrar o id do Setor de Estoque na função de gravação do Setor!", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If
            End If
            'FAZ O UPDATE DOS DADOS ALTERADOS OU NOVOS
            RealizaConecaoMysqlDataTable("UPDATE gw_setores_estoque SET descricao = '" & Escapar(_descricaoSetorEstoque) & _
                                        "', desativado = '" & _desativado & _
                                        "', datahora = '" & ObterDataHoraPadraoMysql() & _
                                        "', codigo_operador = '" & Escapar(CodigoUsuarioAbertura) & _
                                        "', nome_operador = '" & Escapar(NomeUsuarioAbertura) & _
                                        "' WHERE id = '" & Escapar(_codigoSetorEstoque) & "'")

            Return _codigoSetorEstoque
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Report over several stores. vLojas is placed verbatim after WHERE, so it must be a complete
    ''' condition on the table's columns. vExcluido chooses active (0) or deleted (1) sectors. Each
    ''' row triggers a separate company lookup to fill the company name.
    ''' </summary>
    Public Function CarregaRelatorioSetorEstoque(ByVal vLojas As String, ByVal vExcluido As Integer) As DataTable
        Try
            Dim empresa As String = ""
            Dim dtEmpresa As New DataTable
            Dim drSetorEstoque As New DataTable
            Dim dt As New DataTable
            dt.Columns.Add("Descrição", GetType(String))
            dt.Columns.Add("Principal", GetType(String))
            dt.Columns.Add("Data de Atualização", GetType(String))
            dt.Columns.Add("Operador da atualização", GetType(String))
            dt.Columns.Add("Empresa", GetType(String))

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            drSetorEstoque = RealizaConecaoMysqlDataTable("SELECT descricao, principal, datahora, nome_operador, idLoja FROM gw_setores_estoque WHERE " & vLojas & " and excluido='" & vExcluido & "'")
            If drSetorEstoque.Rows.Count > 0 Then

               
                For x = 0 To drSetorEstoque.Rows.Count - 1
                    dtEmpresa = utilitarios.CarregaDadosEmpresa(drSetorEstoque.Rows(x)("idLoja"))
                    ' A Nothing result leaves the company column empty; otherwise the FANTASIA
                    ' value of the first returned row is used.
                    If IsNothing(dtEmpresa) Then
                        empresa = ""
                    Else
                        empresa = dtEmpresa.Rows(0)("FANTASIA")
                    End If

                    ' Here principal 0 maps to "Não" and any other value to "Sim", with the date
                    ' passed through unformatted into a String column.
                    dt.Rows.Add(drSetorEstoque.Rows(x)("descricao"), IIf(drSetorEstoque.Rows(x)("principal") = 0, "Não", "Sim"), drSetorEstoque.Rows(x)("datahora"), drSetorEstoque.Rows(x)("nome_operador"), empresa)
                Next
            End If
            drSetorEstoque = Nothing
            utilitarios = Nothing
            Return dt
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
End Class
