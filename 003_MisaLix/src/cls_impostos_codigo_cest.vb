Imports MySql.Data.MySqlClient

Public Class cls_impostos_codigo_cest

    ''' <summary>
    ''' Used only to confirm that an NCM exists before a CEST is stored.
    ''' </summary>
    Dim cadastroNcm As New cls_Ncm

    Public Property IdCodigoCest As String
    Public Property Descricao As String
    Public Property CodigoNcm As String
    Public Property CodigoCest As String

    Private Shared Function EscapaSql(ByVal valor As String) As String
        ' An unset property becomes an empty quoted value in the SQL.
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    Public Sub GravarCest()

        Try


            ' Overwrites the property itself with its first 500 characters after accent removal.
            _descricao = Mid(RemoveAcentos(_descricao), 1, 500)

            ' Checks run in order: both codes must be numeric, then the NCM must be registered,
            ' then the pair must not already be active. Any failure throws before the insert.
            If IsNumeric(_codigoCest) = False Then
                Throw New Exception("Código cest inválido!")
            End If

            If IsNumeric(_codigoNcm) = False Then
                Throw New Exception("Código ncm inválido!")
            End If


            If cadastroNcm.ConsultaNcm(_codigoNcm) = False Then
                Throw New Exception("Código ncm informado não consta no cadastro,operação cancelada!'")
            End If


            ' Duplicates are judged on the CEST and NCM pair, so the same CEST under another NCM
            ' is accepted.
            If VerificaCestCadastrado() = True Then
                Throw New Exception("Código Cest já cadastrado com este ncm,operação cancelada!")
            End If


            RealizaConecaoMysqlDataTable("insert into gw_imposto_cest (cest,ncm,descricao,codigo_operador,nome_operador,datahora,manual) values ('" & EscapaSql(_codigoCest) & "','" & EscapaSql(_codigoNcm) & "','" & EscapaSql(_descricao) & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & "1" & "')")

        Catch ex As Exception
            ' Callers receive a plain Exception with only the message text.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Public Sub ExcluirCodigoCest()

        Try

            ' Soft delete: excluido=1 hides the row from the grid, the duplicate check and the NCM
            ' lookup, so the same pair can be registered again. The operator fields record who
            ' deleted it.
            RealizaConecaoMysqlDataTable("update gw_imposto_cest set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & EscapaSql(_idCodigoCest) & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub


    Public Function CarregaInformacoesGrid() As DataTable

        Try

            Dim dtTable As New DataTable
            Dim dtTable2 As New DataTable

            ' The code columns are String, so grid values keep any leading zeros; GravarCest
            ' stores only codes that pass IsNumeric.
            dtTable2.Columns.Add("id", GetType(Double))
            dtTable2.Columns.Add("Código Cest", GetType(String))
            dtTable2.Columns.Add("Código Ncm", GetType(String))
            dtTable2.Columns.Add("Status", GetType(String))
            dtTable2.Columns.Add("Operador", GetType(String))
            dtTable2.Columns.Add("Data", GetType(String))
            dtTable2.Columns.Add("Descrição", GetType(String))

            dtTable = RealizaConecaoMysqlDataTable("select id,cest,ncm,descricao,manual,nome_operador,datahora from gw_imposto_cest where excluido=0 order by datahora desc")

            For i As Integer = 0 To dtTable.Rows.Count - 1

                ' Rows keep the query's newest-first order. For example, manual '1' shows as
                ' 'Manual' and '0' shows as 'Automático'.
                dtTable2.Rows.Add(dtTable.Rows(i)("id"), dtTable.Rows(i)("cest"), dtTable.Rows(i)("ncm"), IIf(dtTable.Rows(i)("manual") = "1", "Manual", "Automático"), dtTable.Rows(i)("nome_operador"), dtTable.Rows(i)("datahora"), dtTable.Rows(i)("descricao"))

            Next

            Return dtTable2


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    Public Function VerificaCestCadastrado() As Boolean

        Try

            Dim dtTable As New DataTable()
            dtTable = RealizaConecaoMysqlDataTable("select id from gw_imposto_cest where excluido=0 and cest='" & EscapaSql(_codigoCest) & "' and ncm='" & EscapaSql(_codigoNcm) & "'")
            If dtTable.Rows.Count > 0 Then Return True
            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    Public Function CarregaCodigoCestBaseNcm() As DataTable

        Try

            ' An NCM with no active entries yields an empty table.
            Return RealizaConecaoMysqlDataTable("select cest from gw_imposto_cest where excluido=0 and ncm='" & EscapaSql(_codigoNcm) & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
