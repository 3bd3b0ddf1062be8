Imports MySql.Data.MySqlClient

''' <summary>
''' Loads discount records from gw_caddesconto, and their subgroup discounts from
''' gw_caddesconto_subgrupo, as DataTables with display headers. Both queries are filtered by
''' OpcaoFiltro and LojaPesquisa.
''' </summary>
Public Class cls_relatorio_cadDesconto
    Private _idlojaCadastro As String
    Public Property idlojaCadastro() As String
        Get
            Return Me._idlojaCadastro
        End Get
        Set(ByVal value As String)
            Me._idlojaCadastro = value
        End Set
    End Property

    Private _OpcaoFiltro As String
    Public Property OpcaoFiltro() As String
        Get
            Return Me._OpcaoFiltro
        End Get
        Set(ByVal value As String)
            Me._OpcaoFiltro = value
        End Set
    End Property

    Private _LojaPesquisa As String
    Public Property LojaPesquisa() As String
        Get
            Return Me._LojaPesquisa
        End Get
        Set(ByVal value As String)
            Me._LojaPesquisa = value
        End Set
    End Property

    ''' <summary>
    ''' Fills the combo with the same two filter labels and preselects "ATIVO". Clearing first
    ''' prevents duplicate items when it is called again.
    ''' </summary>
    Public Sub CarregaCombo(ByVal Combo As ComboBox)
        Try
            Combo.Items.Clear()
            Combo.Items.Add("ATIVO")
            Combo.Items.Add("EXCLUÍDO")
            Combo.Text = "ATIVO"

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies each discount row into a table named "Desconto" with display headers; the Porcentagem
    ''' value goes into the "Valor Desconto" column. Returns Nothing if an exception is caught.
    ''' </summary>
    Public Function CarregaDesconto() As DataTable
        Try
            Dim TabelaRel As New DataTable
            Dim TabelaDesconto As DataTable
            Dim TabelaRelDescontoSubGrupo As New DataTable

            TabelaDesconto = New Data.DataTable("Desconto")

            TabelaDesconto.Columns.Add("id", GetType(Double))
            TabelaDesconto.Columns.Add("Descrição", GetType(String))
            TabelaDesconto.Columns.Add("Valor Desconto", GetType(Double))
            TabelaDesconto.Columns.Add("Data da Atualização", GetType(Date))
            TabelaDesconto.Columns.Add("Operador da Atualização", GetType(String))


            ' LojaPesquisa is added here without parentheses, so a condition containing OR groups
            ' together with the excluido test.
            TabelaRel = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, Descricao, Porcentagem, data_atualizacao, nome_operador FROM gw_caddesconto WHERE excluido = '" & MySqlHelper.EscapeString(OpcaoFiltro & "") & "' AND " & LojaPesquisa & " ORDER BY id ASC")

            If TabelaRel.Rows.Count > 0 Then

                For Index As Integer = 0 To (TabelaRel.Rows.Count - 1)

                    ' FormatDateTime turns data_atualizacao into a string, which the Date column
                    ' then converts back to a Date when the row is added.
                    TabelaDesconto.Rows.Add(TabelaRel.Rows(Index).Item("id"), _
                                             TabelaRel.Rows(Index).Item("Descricao"), _
                                             TabelaRel.Rows(Index).Item("Porcentagem"), _
                                             FormatDateTime(TabelaRel.Rows(Index).Item("data_atualizacao"), DateFormat.GeneralDate), _
                                             TabelaRel.Rows(Index).Item("nome_operador"))

                Next
            End If
            TabelaRel = Nothing
            Return TabelaDesconto

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Gets the subgroup discounts for one parent discount id. If vDescontoSubGrupoCarregado is
    ''' given, the rows are added to that same table and it is returned. For example, calling with
    ''' id 3 and Nothing returns a new table; passing that table back with id 5 returns the same
    ''' object holding the rows for both ids.
    ''' </summary>
    Public Function CarregaDescontoSubGrupo(ByVal vIdReferencia As Double, ByVal vDescontoSubGrupoCarregado As DataTable) As DataTable
        Try
            Dim TabelaDescontoSubGrupo As New DataTable
            Dim DescontoSubGrupo As DataTable

            DescontoSubGrupo = New Data.DataTable("Desconto SubGrupo")

            DescontoSubGrupo.Columns.Add("Codigo", GetType(Double))
            DescontoSubGrupo.Columns.Add("Id Referencia", GetType(Double))
            DescontoSubGrupo.Columns.Add("Descrição", GetType(String))
            DescontoSubGrupo.Columns.Add("Valor Desconto", GetType(Double))
            DescontoSubGrupo.Columns.Add("Data Atualização", GetType(Date))
            DescontoSubGrupo.Columns.Add("Operador da Atualização", GetType(String))

            ' A table passed in replaces the schema built above, so it must have the same six
            ' columns in this order for the positional Rows.Add to line up.
            If Not IsNothing(vDescontoSubGrupoCarregado) Then
                DescontoSubGrupo = vDescontoSubGrupoCarregado
            End If

            ' vIdReferencia is turned into text and quoted; for example, 12 becomes '12'.
            ' LojaPesquisa is wrapped in parentheses so that any OR inside it stays separate from
            ' the other AND conditions.
            TabelaDescontoSubGrupo = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, id_referencia, subgrupo, porcentagem, data_atualizacao, nome_operador FROM gw_caddesconto_subgrupo " & _
                                                  " WHERE id_referencia = '" & vIdReferencia & "' and (" & LojaPesquisa & ") and excluido = '" & MySqlHelper.EscapeString(OpcaoFiltro & "") & "'")

            ' With no matching rows, the table goes back unchanged: either the empty new one or
            ' the caller's table as it was passed in.
            If TabelaDescontoSubGrupo.Rows.Count > 0 Then

                For Index As Integer = 0 To (TabelaDescontoSubGrupo.Rows.Count - 1)

                    DescontoSubGrupo.Rows.Add(TabelaDescontoSubGrupo.Rows(Index).Item("id"), _
                                             TabelaDescontoSubGrupo.Rows(Index).Item("id_referencia"), _
                                             TabelaDescontoSubGrupo.Rows(Index).Item("subgrupo"), _
                                             TabelaDescontoSubGrupo.Rows(Index).Item("porcentagem"), _
                                             FormatDateTime(TabelaDescontoSubGrupo.Rows(Index).Item("data_atualizacao"), DateFormat.GeneralDate), _
                                             TabelaDescontoSubGrupo.Rows(Index).Item("nome_operador"))
                Next
            End If

            TabelaDescontoSubGrupo = Nothing

            Return DescontoSubGrupo

        Catch ex As Exception
            ' The error goes to GravaErroGeral and the function returns Nothing. A table passed in
            ' by the caller may already hold some of the rows added before the failure.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

End Class
