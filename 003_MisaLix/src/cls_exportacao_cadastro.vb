''' <summary>
''' Classe responsável por realizar exportações 
''' de cadastros,exemplo,perfil,produto,operadores,forma recebimento 
''' etc
''' </summary>
Public Class cls_exportacao_cadastro
    ''' <summary>
    ''' Used only by CarregaInformacoesHistorico, to turn each request's store code into the company
    ''' name shown in the history.
    ''' </summary>
    Dim utilitario As New cls_utilitarios

#Region "Properties"

    ''' <summary>
    ''' Grid of sectors that ExportarCadastro reads through its "Check" and "Setores" columns, the
    ''' same shape as the table built by CarregaSetoresCadastro; it must be assigned before
    ''' ExportarCadastro runs.
    ''' </summary>
    Private _grdViewSetores As DevExpress.XtraGrid.Views.Grid.GridView
    Public Property GrdViewSetores() As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return _grdViewSetores
        End Get
        Set(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
            _grdViewSetores = value
        End Set
    End Property

    ''' <summary>
    ''' Grid of companies that ExportarCadastro reads through its "Check" and "Código" columns; it
    ''' must be assigned before ExportarCadastro, which reads its RowCount first.
    ''' </summary>
    Private _grdViewEmpresas As DevExpress.XtraGrid.Views.Grid.GridView
    Public Property GrdViewEmpresas() As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return _grdViewEmpresas
        End Get
        Set(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
            _grdViewEmpresas = value
        End Set
    End Property
#End Region

#Region "Métodos"

    ''' <summary>
    ''' Envia os itens selecionados para
    ''' tabela de solicitação de importação
    ''' </summary>
    Public Sub ExportarCadastro()
        ' Checks that at least one company and one sector are ticked, then takes a single export
        ' number and inserts one request row for every ticked company and ticked sector pair; for
        ' example, 2 companies and 3 sectors give 6 rows that share the same numero_exportacao.
        Try

            If _grdViewEmpresas.RowCount <= 0 Then
                Throw New Exception("Nenhum empresa selecionada,operação cancelada!")
            End If

            Dim empresa As Integer = 0

            ' The loop only tests whether a ticked row exists and leaves at the first one, so
            ' empresa ends as 0 or 1; a row counts as ticked only when its "Check" text is exactly
            ' "1".
            For index = 0 To _grdViewEmpresas.RowCount - 1
                If _grdViewEmpresas.GetRowCellValue(index, "Check").ToString = "1" Then
                    empresa = empresa + 1
                    Exit For
                End If
            Next

            If empresa = 0 Then
                Throw New Exception("Nenhuma empresa selecionada,operação cancelada!")
            End If

            Dim setor As Integer = 0

            ' Same existence test for sectors, so an export with companies but no sector is
            ' refused before any number is generated.
            For index = 0 To _grdViewSetores.RowCount - 1
                If _grdViewSetores.GetRowCellValue(index, "Check").ToString = "1" Then
                    setor = setor + 1
                    Exit For
                End If
            Next

            If setor = 0 Then
                Throw New Exception("Necessário selecionar pelo menos 1 setor,operação cancelada!")
            End If

            ' The number is generated once, after both checks pass, so every row of this batch
            ' carries it and a refused selection uses up no number.
            Dim numero_exportacao As Double = GeraNumeroExportacaoNovo()

            For empresa_linha = 0 To GrdViewEmpresas.RowCount - 1

                If _grdViewEmpresas.GetRowCellValue(empresa_linha, "Check").ToString = "1" Then

                    For setor_linha = 0 To GrdViewSetores.RowCount - 1

                        If _grdViewSetores.GetRowCellValue(setor_linha, "Check").ToString = "1" Then

                            ' The numero column receives a file name made of "CADASTRO", the
                            ' company code, NumeroCaixa, the export number and ".xml"; with
                            ' company 5, terminal 02 and number 17 this gives CADASTRO50217.xml.
                            ' Every text value passes through EscaparSql before being placed
                            ' between quotes.
                            RealizaConecaoMysqlDataTable("insert into gw_exportacao_solicitacao (datahora,codigo_operador,nome_operador,numero_caixa,idloja,descricao_setor,numero_exportacao,numero) values ('" & ObterDataHoraPadraoMysql() & "','" & EscaparSql(CodigoUsuarioAbertura) & "','" & EscaparSql(NomeUsuarioAbertura) & "','" & EscaparSql(NumeroCaixa) & "','" & EscaparSql(_grdViewEmpresas.GetRowCellValue(empresa_linha, "Código").ToString) & "','" & EscaparSql(_grdViewSetores.GetRowCellValue(setor_linha, "Setores").ToString) & "','" & numero_exportacao & "','" & EscaparSql("CADASTRO" _
                                                    & _grdViewEmpresas.GetRowCellValue(empresa_linha, "Código").ToString & NumeroCaixa & numero_exportacao & ".xml") & "')")

                        End If

                    Next

                End If

            Next

          
        Catch ex As Exception
            ' Rethrows a new Exception with only the original message, so callers get that text
            ' but not the original exception type.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Retorna tabela com detalhes de
    ''' exportações de cadastros
    ''' </summary>
    Public Function CarregaSetoresCadastro() As DataTable
        ' Builds the fixed list of sectors offered for export, each starting unticked with "0";
        ' these names are what ExportarCadastro stores in descricao_setor.
        Try
            Dim dt As New DataTable

            dt.Columns.Add("Check", GetType(System.String))
            dt.Columns.Add("Setores", GetType(System.String))

            dt.Rows.Add("0", "Perfil")
            dt.Rows.Add("0", "Operadores")
            dt.Rows.Add("0", "Entregadores")
            dt.Rows.Add("0", "Forma de Recebimento")
            dt.Rows.Add("0", "Produtos")
            dt.Rows.Add("0", "Observações")
            dt.Rows.Add("0", "Cadastro de Desconto")
            dt.Rows.Add("0", "Plano de Conta")
            dt.Rows.Add("0", "Ficha Tecnica")
            dt.Rows.Add("0", "Setores de Estoque")


            Return dt

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gera numero das exportações de cadastro
    ''' </summary>
    Private Function GeraNumeroExportacaoNovo() As Double
        ' Inserts a row tagged with NumeroCaixa, reads back the highest id for that terminal and
        ' returns it as the export number, so each call yields a larger number than the last for
        ' the same terminal.
        Try
            Dim dt As New DataTable
            Dim id As Double = 0
            'Inseri novo número na tabela de Gw_Exportacao_Numero
            RealizaConecaoMysqlDataTable("insert into gw_exportacao_numero (numero) values ('" & EscaparSql(NumeroCaixa) & "')")
            'Carrega o último numero inserido 
            dt = RealizaConecaoMysqlDataTable("select id from gw_exportacao_numero where numero='" & EscaparSql(NumeroCaixa) & "' order by id desc limit 0,1")
            'Verificar se foi gerado novo número de exportação
            If dt.Rows.Count > 0 Then
                'Uma vez gerado novo número,apago os antigos deixando somente o último
                id = dt.Rows(0).Item("id")
                ' Uses a strict less-than so the row just read is kept, leaving one row per
                ' terminal in gw_exportacao_numero.
                RealizaConecaoMysqlDataTable("delete from gw_exportacao_numero where id<'" & dt.Rows(0).Item("id") & "' and numero='" & EscaparSql(NumeroCaixa) & "'")
                dt = Nothing
                Return id
            Else
                ' Raised when the read-back finds no row for this terminal, so no export rows are
                ' written.
                Throw New Exception("Não foi possível selecionar o id da exportação,operação cancelada!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Carrega um datatable com informações do hitórico
    ''' de exportações de cadastro no gw_exportacao_solicitacao
    ''' </summary>
    Public Function CarregaInformacoesHistorico() As DataTable
        ' Reads every request newest first (ordered by id descending) and copies it into a
        ' five-column table for display.
        Try

            Dim dados_consulta_base As New DataTable
            Dim dt As New DataTable

            dt.Columns.Add("Setor", GetType(System.String))
            dt.Columns.Add("Operador", GetType(System.String))
            dt.Columns.Add("Data Solicitação", GetType(System.String))
            dt.Columns.Add("Status", GetType(System.String))
            dt.Columns.Add("Empresa", GetType(System.String))

            dados_consulta_base = RealizaConecaoMysqlDataTable("select descricao_setor,nome_operador,datahora,datahora_envio,envio,idloja from gw_exportacao_solicitacao order by id desc")

            For index As Integer = 0 To dados_consulta_base.Rows.Count - 1

                ' Status is "TRANSMITIDO" only when envio equals "1", otherwise "PENDENTE"; the
                ' company name is looked up once per request row through utilitario.
                dt.Rows.Add(dados_consulta_base.Rows(index).Item("descricao_setor"), _
                            dados_consulta_base.Rows(index).Item("nome_operador"), _
                            dados_consulta_base.Rows(index).Item("datahora"), _
                            IIf(dados_consulta_base.Rows(index).Item("envio") = "1", "TRANSMITIDO", "PENDENTE"), _
                            utilitario.ObterNomeEmpresaPeloCodigoInformado( _
                                dados_consulta_base.Rows(index).Item("idloja")))

            Next

            Return dt

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Escapa um valor para uso dentro de um literal SQL
    ''' </summary>
    Private Function EscaparSql(ByVal valor As Object) As String
        ' Converts the value to text and escapes the characters that are special inside a MySQL
        ' string literal; callers still wrap the result in single quotes.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

#End Region

End Class
