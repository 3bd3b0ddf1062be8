Imports System.IO
Imports MySql.Data.MySqlClient
Imports GwDllEstoque
Imports DevExpress.XtraReports.UI

''' <summary>
''' Produces bank-account listings from gw_banco, either as a DevExpress print preview or as a
''' DataTable. OpcaoFiltro and LojaPesquisa must be set before either method is called, because both
''' queries are built from them.
''' </summary>
Public Class cls_relatorio_bancos
    Private _idlojaCadastro As String
    Public Property idlojaCadastro() As String
        Get
            Return Me._idlojaCadastro
        End Get
        Set(ByVal value As String)
            Me._idlojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Compared with the excluido column inside quotes after escaping. A Nothing value becomes an
    ''' empty string through the &amp; "" concatenation.
    ''' </summary>
    Private _OpcaoFiltro As String
    Public Property OpcaoFiltro() As String
        Get
            Return Me._OpcaoFiltro
        End Get
        Set(ByVal value As String)
            Me._OpcaoFiltro = value
        End Set
    End Property

    ''' <summary>
    ''' Appended as-is after AND as a whole SQL condition, so it must be a complete boolean
    ''' expression. If it is empty, the query ends in "AND  ORDER BY" and fails, and the calling
    ''' method catches that failure.
    ''' </summary>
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
    ''' Clearing first means repeated calls leave exactly the two filter labels, with "ATIVO"
    ''' preselected. Any failure is rethrown as an ArgumentException that carries only the message.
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
    ''' Runs the filtered gw_banco query, binds the result to rpt_Bancos with a contacts subreport,
    ''' resolves a logo image and opens the ribbon preview. NomeEmpresas reaches the printout as a
    ''' report parameter.
    ''' </summary>
    Public Sub CarregaImpressaoBancos(ByVal NomeEmpresas As String)
        Try
            Dim TabelaRel As New DataTable
            Dim TabelaBanco As New DataTable
            Dim rpt As New rpt_Bancos()
            Dim subContatosBanco As New rpt_bancos_contato()

            TabelaBanco.Columns.Add("id", GetType(Double))
            TabelaBanco.Columns.Add("agencia", GetType(String))
            TabelaBanco.Columns.Add("conta", GetType(String))
            TabelaBanco.Columns.Add("nome_instituicao", GetType(String))
            TabelaBanco.Columns.Add("endereco", GetType(String))
            TabelaBanco.Columns.Add("numero", GetType(String))
            TabelaBanco.Columns.Add("complemento", GetType(String))
            TabelaBanco.Columns.Add("referencia", GetType(String))
            TabelaBanco.Columns.Add("gerente", GetType(String))
            TabelaBanco.Columns.Add("telefone", GetType(String))
            TabelaBanco.Columns.Add("nome_operador", GetType(String))
            TabelaBanco.Columns.Add("datahora", GetType(String))
            TabelaBanco.Columns.Add("cep", GetType(String))
            TabelaBanco.Columns.Add("bairro", GetType(String))
            TabelaBanco.Columns.Add("cidade", GetType(String))
            TabelaBanco.Columns.Add("estado", GetType(String))
            TabelaBanco.Columns.Add("limite", GetType(String))
            TabelaBanco.Columns.Add("plano1_despesa", GetType(String))
            TabelaBanco.Columns.Add("plano2_despesa", GetType(String))
            TabelaBanco.Columns.Add("plano3_despesa", GetType(String))
            TabelaBanco.Columns.Add("plano4_despesa", GetType(String))
            TabelaBanco.Columns.Add("plano1", GetType(String))
            TabelaBanco.Columns.Add("plano2", GetType(String))
            TabelaBanco.Columns.Add("plano3", GetType(String))
            TabelaBanco.Columns.Add("plano4", GetType(String))

            TabelaBanco.Columns.Add("empresa", GetType(String))

            ' Only OpcaoFiltro is escaped; LojaPesquisa goes in unchanged as the condition.
            ' Ordering by id keeps the printed rows in a stable order.
            TabelaRel = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, agencia, conta, nome_instituicao, endereco, numero, complemento, referencia, gerente, telefone, nome_operador, datahora, cep, bairro, cidade, estado, limite, plano1_despesa, plano2_despesa, plano3_despesa, plano4_despesa, plano1, plano2, plano3, plano4 FROM gw_banco WHERE excluido = '" & MySqlHelper.EscapeString(OpcaoFiltro & "") & "' AND " & LojaPesquisa & " ORDER BY id ASC")

            ' When the query returns no rows, the copying is skipped, but the report is still
            ' bound and shown with no detail rows.
            If TabelaRel.Rows.Count > 0 Then

                For Index As Integer = 0 To (TabelaRel.Rows.Count - 1)

                    TabelaBanco.Rows.Add(TabelaRel.Rows(Index).Item("id"), _
                                                             TabelaRel.Rows(Index).Item("agencia"), _
                                                             TabelaRel.Rows(Index).Item("conta"), _
                                                             TabelaRel.Rows(Index).Item("nome_instituicao"), _
                                                             TabelaRel.Rows(Index).Item("endereco"), _
                                                             TabelaRel.Rows(Index).Item("numero"), _
                                                             TabelaRel.Rows(Index).Item("complemento"), _
                                                             TabelaRel.Rows(Index).Item("referencia"), _
                                                             TabelaRel.Rows(Index).Item("gerente"), _
                                                             TabelaRel.Rows(Index).Item("telefone"), _
                                                             TabelaRel.Rows(Index).Item("nome_operador"), _
                                                             TabelaRel.Rows(Index).Item("datahora"), _
                                                             TabelaRel.Rows(Index).Item("cep"), _
                                                             TabelaRel.Rows(Index).Item("bairro"), _
                                                             TabelaRel.Rows(Index).Item("cidade"), _
                                                             TabelaRel.Rows(Index).Item("estado"), _
                                                             TabelaRel.Rows(Index).Item("limite"), _
                                                             TabelaRel.Rows(Index).Item("plano1_despesa"), _
                                                             TabelaRel.Rows(Index).Item("plano2_despesa"), _
                                                             TabelaRel.Rows(Index).Item("plano3_despesa"), _
                                                             TabelaRel.Rows(Index).Item("plano4_despesa"), _
                                                             TabelaRel.Rows(Index).Item("plano1"), _
                                                             TabelaRel.Rows(Index).Item("plano2"), _
                                                             TabelaRel.Rows(Index).Item("plano3"), _
                                                             TabelaRel.Rows(Index).Item("plano4"), _
                                                             NomeEmpresas)

                Next
            End If

            ' The report reads its rows directly from the query result. The contacts subreport
            ' gets a new rpt_bancos_contato instance on every call.
            rpt.DataSource = TabelaRel
            rpt.subReportContatosBanco.ReportSource = subContatosBanco

            ' .Date removes the time part, so the printed date is today at midnight.
            rpt.NomeEmpresa.Value = NomeEmpresas
            rpt.DataImpressao.Value = DateTime.Now.Date

            Dim tool As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)
            ' Turning off the parameters panel and RequestParameters opens the preview straight
            ' away, without asking the user for the parameters already set above.
            tool.AutoShowParametersPanel = False
            rpt.RequestParameters = False
            ' A logo cached under TempImg for the current Idloja is reused without downloading
            ' again, so a newer image on the server is only fetched after that file is gone.
            If Not File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") Then
                ' Downloads the logo from ServidorBancoGw on port PortaWamp into TempImg. If
                ' BaixaArquivoWeb returns False, the bundled logo_gestor.png is used instead.
                If MdlFuncoesGerais.BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                    rpt.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                Else
                    rpt.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                rpt.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
            End If
            ' Opens the preview as a dialog once the data, parameters and logo are all in place.
            rpt.ShowRibbonPreviewDialog()

        Catch ex As Exception
            ' Any failure along the way, whether from the query, the download or the report, goes
            ' to GravaErroGeral with Err.Number and Err.Description and is not rethrown, so the
            ' caller gets no exception.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the same filtered bank rows as the report, but without the id and plan columns, as a
    ''' new table of string columns. If an exception is caught, the function reaches its end without
    ''' a Return and yields Nothing, so callers must handle Nothing.
    ''' </summary>
    Public Function CarregaBancos() As DataTable
        Try

            Dim TabelaRel As New DataTable
            Dim TabelaBanco As New DataTable

            ' Rows.Add fills columns by position, so this column order must match the order of the
            ' values copied below.
            TabelaBanco.Columns.Add("agencia", GetType(String))
            TabelaBanco.Columns.Add("conta", GetType(String))
            TabelaBanco.Columns.Add("nome_instituicao", GetType(String))
            TabelaBanco.Columns.Add("endereco", GetType(String))
            TabelaBanco.Columns.Add("numero", GetType(String))
            TabelaBanco.Columns.Add("complemento", GetType(String))
            TabelaBanco.Columns.Add("referencia", GetType(String))
            TabelaBanco.Columns.Add("gerente", GetType(String))
            TabelaBanco.Columns.Add("telefone", GetType(String))
            TabelaBanco.Columns.Add("nome_operador", GetType(String))
            TabelaBanco.Columns.Add("datahora", GetType(String))
            TabelaBanco.Columns.Add("cep", GetType(String))
            TabelaBanco.Columns.Add("bairro", GetType(String))
            TabelaBanco.Columns.Add("cidade", GetType(String))
            TabelaBanco.Columns.Add("estado", GetType(String))

            ' Uses the same WHERE and ORDER BY as the report query, so the grid and the printout
            ' list the same rows in the same order.
            TabelaRel = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT agencia, conta, nome_instituicao, endereco, numero, complemento, referencia, gerente, telefone, nome_operador, datahora, cep, bairro, cidade, estado FROM gw_banco WHERE excluido = '" & MySqlHelper.EscapeString(OpcaoFiltro & "") & "' AND " & LojaPesquisa & " ORDER BY id ASC")

            If TabelaRel.Rows.Count > 0 Then

                For Index As Integer = 0 To (TabelaRel.Rows.Count - 1)

                    ' Each value is placed by position; for example, the first value (agencia)
                    ' lands in column 0 and estado lands in the last column.
                    TabelaBanco.Rows.Add(TabelaRel.Rows(Index).Item("agencia"), _
                                         TabelaRel.Rows(Index).Item("conta"), _
                                         TabelaRel.Rows(Index).Item("nome_instituicao"), _
                                         TabelaRel.Rows(Index).Item("endereco"), _
                                         TabelaRel.Rows(Index).Item("numero"), _
                                         TabelaRel.Rows(Index).Item("complemento"), _
                                         TabelaRel.Rows(Index).Item("referencia"), _
                                         TabelaRel.Rows(Index).Item("gerente"), _
                                         TabelaRel.Rows(Index).Item("telefone"), _
                                         TabelaRel.Rows(Index).Item("nome_operador"), _
                                         TabelaRel.Rows(Index).Item("datahora"), _
                                         TabelaRel.Rows(Index).Item("cep"), _
                                         TabelaRel.Rows(Index).Item("bairro"), _
                                         TabelaRel.Rows(Index).Item("cidade"), _
                                         TabelaRel.Rows(Index).Item("estado"))

                Next
            End If
            TabelaRel = Nothing
            Return TabelaBanco

        Catch ex As Exception
            ' On error, nothing is returned explicitly, so the result is Nothing.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function


End Class
