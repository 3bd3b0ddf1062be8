Imports System.IO
Imports DevExpress.XtraReports.UI

Public Class cls_relatorio_forma_recebimento
    Private _idlojaCadastro As String
    Public Property idlojaCadastro() As String
        Get
            Return _idlojaCadastro
        End Get
        Set(ByVal value As String)
            _idlojaCadastro = value
        End Set
    End Property
    ''' <summary>
    ''' Concatenated straight after "excluido = " in both queries, so it must already hold a literal
    ''' SQL value. The report also stores it in an Integer column, so it must be numeric there.
    ''' </summary>
    Private _OpcaoFiltro As String
    Public Property OpcaoFiltro() As String
        Get
            Return _OpcaoFiltro
        End Get
        Set(ByVal value As String)
            _OpcaoFiltro = value
        End Set
    End Property
    ''' <summary>
    ''' Appended after "AND" as a whole condition, so it must be a complete SQL boolean expression,
    ''' not just a store id.
    ''' </summary>
    Private _LojaPesquisa As String
    Public Property LojaPesquisa() As String
        Get
            Return _LojaPesquisa
        End Get
        Set(ByVal value As String)
            _LojaPesquisa = value
        End Set
    End Property
    ''' <summary>
    ''' Offers only the two status options and preselects ATIVO by setting the text. Any failure is
    ''' rethrown as an ArgumentException carrying only the original message.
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
    ''' Opens a preview of the receipt-method report. The main report has one row per distinct tipo,
    ''' and a subreport is attached for the items. Errors are logged rather than thrown, unlike the
    ''' other methods here.
    ''' </summary>
    Public Sub CarregaImpressaoFormaRecebimento(ByVal nomeEmpresa As String)
        Try
            Dim dtForma As New DataTable
            Dim dtFormaItem As New DataTable
            Dim RelForma As New rpt_forma_recebimento
            Dim RelFormaItem As New rpt_forma_recebimento_item
            Dim dtTransferencia As New DataTable
            dtTransferencia.Columns.Add("tipo", GetType(String))
            ' Adding _OpcaoFiltro into this Integer column forces a conversion. A non-numeric
            ' value raises an exception, which ends in the logging handler below.
            dtTransferencia.Columns.Add("opcaoFiltro", GetType(Integer))
            dtTransferencia.Columns.Add("lojaPesquisa", GetType(String))
            dtTransferencia.Columns.Add("nomeEmpresa", GetType(String))
            dtTransferencia.Columns.Add("operadorImpressao", GetType(String))
            ' GROUP BY tipo collapses the records to one row per tipo. For example, three card
            ' plans and one cash plan give two report rows.
            dtForma = RealizaConecaoMysqlDataTable("SELECT tipo FROM gw_formas_recebimento WHERE excluido = " & _OpcaoFiltro & " AND " & _LojaPesquisa & " GROUP BY tipo ORDER BY ID ASC")
            If dtForma.Rows.Count > 0 Then
                For I As Integer = 0 To dtForma.Rows.Count - 1
                    ' Each row repeats the same filter, store condition, company name and
                    ' NomeUsuarioAbertura beside its tipo, so every group carries the context it
                    ' was printed with.
                    dtTransferencia.Rows.Add(dtForma.Rows(I).Item("tipo"), _OpcaoFiltro, _LojaPesquisa, nomeEmpresa, NomeUsuarioAbertura)
                Next
            End If
            ' With no matching tipo the table stays empty, but the preview still opens.
            RelForma.DataSource = dtTransferencia
            RelForma.subReportFormaRecebimento.ReportSource = RelFormaItem
            ' Only the date is kept, with the time of day dropped.
            RelForma.DataImpressao.Value = Date.Now.Date
            '=========METODO DE IMPRESSÃO==========
            Dim printes As DevExpress.XtraReports.UI.ReportPrintTool
            printes = New DevExpress.XtraReports.UI.ReportPrintTool(RelForma)
            ' Both settings stop the preview from prompting for report parameters before showing
            ' the report.
            printes.AutoShowParametersPanel = False
            RelForma.RequestParameters = False
            '=========METODO DE IMPRESSÃO==========
            If Not File.Exists(Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg") Then
                If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & mdllicenca.Idloja & ".jpg", "\" & mdllicenca.Idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                    RelForma.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg"
                Else
                    ' When the download reports failure, the bundled logo_gestor.png is used
                    ' instead.
                    RelForma.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                RelForma.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg"
            End If

            RelForma.ShowRibbonPreviewDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Returns every record matching the same two filters, in ID order. Every column is copied as a
    ''' string, ready for a grid.
    ''' </summary>
    Public Function CarregaListaFormaRecebimento() As DataTable
        Try
            Dim dtForma As New DataTable
            Dim dtEstoque As New DataTable
            dtEstoque.Columns.Add("descricao", GetType(String))
            dtEstoque.Columns.Add("tipo", GetType(String))
            dtEstoque.Columns.Add("dias", GetType(String))
            dtEstoque.Columns.Add("desconto", GetType(String))
            dtEstoque.Columns.Add("nome_operador", GetType(String))
            dtEstoque.Columns.Add("plano1", GetType(String))
            dtEstoque.Columns.Add("plano2", GetType(String))
            dtEstoque.Columns.Add("plano3", GetType(String))
            dtEstoque.Columns.Add("plano4", GetType(String))
            dtEstoque.Columns.Add("plano1desconto", GetType(String))
            dtEstoque.Columns.Add("plano2desconto", GetType(String))
            dtEstoque.Columns.Add("plano3desconto", GetType(String))
            dtEstoque.Columns.Add("plano4desconto", GetType(String))
            dtEstoque.Columns.Add("observacao", GetType(String))
            dtEstoque.Columns.Add("datahora", GetType(String))
            dtEstoque.Columns.Add("banco", GetType(String))
            dtEstoque.Columns.Add("codigo_externo", GetType(String))
            dtForma = RealizaConecaoMysqlDataTable("SELECT descricao, tipo, dias, desconto, nome_operador, plano1, plano2, plano3, plano4, plano1desconto, plano2desconto, plano3desconto, plano4desconto, observacao, datahora, codigo_integracao, banco FROM gw_formas_recebimento WHERE excluido = " & _OpcaoFiltro & " AND " & _LojaPesquisa & " ORDER BY ID ASC")
            If dtForma.Rows.Count > 0 Then
                For I As Integer = 0 To dtForma.Rows.Count - 1
                    ' Values are placed by position, so the order must match the columns declared
                    ' above. codigo_integracao fills the codigo_externo column, after banco.
                    dtEstoque.Rows.Add(dtForma.Rows(I).Item("descricao"), dtForma.Rows(I).Item("tipo"), dtForma.Rows(I).Item("dias"), dtForma.Rows(I).Item("desconto"), dtForma.Rows(I).Item("nome_operador"), dtForma.Rows(I).Item("plano1"), dtForma.Rows(I).Item("plano2"), dtForma.Rows(I).Item("plano3"), dtForma.Rows(I).Item("plano4"), dtForma.Rows(I).Item("plano1desconto"), dtForma.Rows(I).Item("plano2desconto"), dtForma.Rows(I).Item("plano3desconto"), dtForma.Rows(I).Item("plano4desconto"), dtForma.Rows(I).Item("observacao"), dtForma.Rows(I).Item("datahora"), dtForma.Rows(I).Item("banco"), dtForma.Rows(I).Item("codigo_integracao"))
                Next
            End If
            dtForma = Nothing
            ' On no matching records this returns the empty table with its columns still defined.
            Return dtEstoque
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
End Class
