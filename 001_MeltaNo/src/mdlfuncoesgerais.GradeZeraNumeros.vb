' Shared helpers for the point-of-sale screens. They build DevExpress grid columns, open the
' cancellation dialog for a receipt, record product losses, total the repique values of an order,
' reset two numbering sequences and format dates for MySQL. Every database call goes through
' RealizaConecaoMysqlDinamicaDataTable with SQL assembled as strings. The calls read module-level
' state such as Idloja, NumeroCaixa, NumeroFechamentoCaixa and PeriodoCaixa, so that state must be
' set before these run. Exceptions are caught and passed to GravaErroGeral rather than rethrown,
' so callers only see a default return value or no effect.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports IcBoxClassLibrary
Imports DevExpress.Data

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Adds one column per call. Passing LimparColuna=True wipes the existing columns and the data
    ''' source, and only then applies the view-wide options: group panel, footer, auto-filter row
    ''' and font. To build a grid, the first call should pass True and each later call False, which
    ''' appends to what is already there.
    ''' </summary>
    Public Sub CriaColunaGridGeral(GridViewEntrada As GridView, GridControlEntrada As DevExpress.XtraGrid.GridControl, LimparColuna As Boolean, NomeColuna As String, _
                                   TipoColuna As DevExpress.Utils.FormatType, HabilitarEdiacao As Boolean, HabilitarProcura As Boolean, StrFormatacao As String, HabilitarCampoSoma As Boolean, _
                                   Optional ColunaVisivel As Boolean = True, Optional OrdernarColuna As Boolean = True, Optional CriaCampoMemo As Boolean = False, Optional TamanhoCampo As String = "", _
                                   Optional ExibirGrupoGrupos As Boolean = True, Optional ExibirRodape As Boolean = False, Optional AlterarFonteGridValor As Single = 0, Optional ExibirFiltroColuna As Boolean = False, _
                                   Optional PermitirRemoverColuna As Boolean = True, Optional textoVisualizacao As String = "", Optional tipoSoma As DevExpress.Data.SummaryItemType = Nothing)
        Try

            ' Columns are added to the control's MainView, but position and group summaries use
            ' GridViewEntrada. Callers are expected to pass the view that is the control's
            ' MainView.
            With CType(GridControlEntrada.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                If LimparColuna = True Then
                    .Columns.Clear()
                    GridControlEntrada.DataSource = Nothing
                End If

                Dim coluna As GridColumn

                coluna = .Columns.AddField(NomeColuna)
                ' Columns.Count is read after AddField, so it already includes the new column.
                ' With two columns already present, the new one gets VisibleIndex 3, which places
                ' it after them.
                coluna.VisibleIndex = (GridViewEntrada.Columns.Count)
                ' FormatType.None leaves the column's default display format type in place instead
                ' of overwriting it.
                If TipoColuna = FormatType.None Then
                    coluna.DisplayFormat.FormatType.ToString()
                Else
                    coluna.DisplayFormat.FormatType = TipoColuna
                End If
                coluna.Visible = ColunaVisivel
                If OrdernarColuna = True Then
                    coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Else
                    coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                End If
                ' PermitirRemoverColuna drives AllowMove, which controls whether the user can drag
                ' the column around the header.
                coluna.OptionsColumn.AllowMove = PermitirRemoverColuna
                coluna.OptionsColumn.AllowEdit = HabilitarEdiacao
                coluna.OptionsFilter.AllowFilter = HabilitarProcura
                ' An empty format string keeps the column's default formatting. The same string is
                ' reused below as the display format of both summaries.
                If StrFormatacao <> "" Then
                    coluna.DisplayFormat.FormatString = StrFormatacao
                End If

                ' A memo editor lets the cell show and edit multi-line text.
                If CriaCampoMemo = True Then
                    Dim repositoryMemo As RepositoryItemMemoEdit = New RepositoryItemMemoEdit()
                    coluna.ColumnEdit = repositoryMemo
                End If

                ' The summary is registered twice: once as the column's footer summary, and once
                ' as a group summary shown under this column in each group footer. Both use
                ' tipoSoma and StrFormatacao. The footer itself is visible only if ExibirRodape
                ' was passed on the clearing call.
                If HabilitarCampoSoma = True Then
                    coluna.UnboundType = UnboundColumnType.Bound
                    coluna.SummaryItem.SetSummary(tipoSoma, StrFormatacao)
                    Dim summaryItem As DevExpress.XtraGrid.GridGroupSummaryItem = New DevExpress.XtraGrid.GridGroupSummaryItem()
                    summaryItem.FieldName = NomeColuna
                    summaryItem.SummaryType = tipoSoma
                    summaryItem.DisplayFormat = StrFormatacao
                    summaryItem.ShowInGroupColumnFooter = coluna
                    GridViewEntrada.GroupSummary.Add(summaryItem)
                End If

                If textoVisualizacao <> "" Then
                    coluna.Caption = textoVisualizacao
                End If

                ' TamanhoCampo is a string and is applied only when it parses as a number. For
                ' example, "120" sets the width to 120, while "" keeps the default width.
                If IsNumeric(TamanhoCampo) Then
                    coluna.Width = TamanhoCampo
                End If

                If LimparColuna = True Then
                    GridViewEntrada.OptionsView.ShowGroupPanel = ExibirGrupoGrupos
                    GridViewEntrada.OptionsView.ShowFooter = ExibirRodape
                    GridViewEntrada.OptionsView.ShowAutoFilterRow = ExibirFiltroColuna

                    ' A positive size builds one font from the current row font family at that
                    ' size. Header, rows and footer all share it, so they stay the same size.
                    If AlterarFonteGridValor > 0 Then
                        Dim fonte As System.Drawing.Font
                        fonte = New System.Drawing.Font(GridViewEntrada.Appearance.Row.Font.Name, AlterarFonteGridValor)
                        GridViewEntrada.Appearance.HeaderPanel.Font = fonte
                        GridViewEntrada.Appearance.Row.Font = fonte
                        GridViewEntrada.Appearance.FooterPanel.Font = fonte
                    End If
                End If

            End With

        Catch ex As Exception
            ' Any failure is logged and swallowed, which can leave the column only partly
            ' configured.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Finds one receipt row for the current register and cash opening. When the given order number
    ''' is empty or not numeric, it takes the row with the highest cupom. It sets module-level
    ''' cancellation flags, shows frm_visualiza_cupom_excluir modally, and clears the flags after
    ''' the dialog closes.
    ''' </summary>
    Public Sub AbreFormCancelamentoCupom(Optional ByVal NumeroPedidoCancelamento As String = "")
        Dim dtcupomdisponivel As DataTable
        Dim NumeroConta As Integer
        Try
            dtcupomdisponivel = New DataTable
            NumeroConta = GeraNumeroRandow()
            If IsNumeric(NumeroPedidoCancelamento) = False Then
                dtcupomdisponivel = RealizaConecaoMysqlDinamicaDataTable("select cupom,numero_pedido,liquido,modulo,coo_ecf,mesa,excluido,pendura,modulo from gw_recebimento_caixa where numero_caixa='" & NumeroCaixa & "' and numero_abertura='" & NumeroFechamentoCaixa & "'  order by cupom desc limit 0,1", 1, 30, True)
            Else
                dtcupomdisponivel = RealizaConecaoMysqlDinamicaDataTable("select cupom,numero_pedido,liquido,modulo,coo_ecf,mesa,excluido,pendura,modulo from gw_recebimento_caixa where numero_caixa='" & NumeroCaixa & "' and numero_abertura='" & NumeroFechamentoCaixa & "' and numero_pedido='" & MySqlHelper.EscapeString(If(NumeroPedidoCancelamento, "")) & "' order by cupom desc limit 0,1", 1, 30, True)
            End If
            If dtcupomdisponivel.Rows.Count > 0 Then
                ' A row already marked excluido=1 stops the process before any flag is set, so
                ' nothing needs resetting.
                If dtcupomdisponivel.Rows(0).Item("excluido") = "1" Then
                    MsgBox("Cupom já excluído,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    dtcupomdisponivel = Nothing
                    Exit Sub
                End If
                ' These values are set before ShowDialog so they are in effect while the dialog is
                ' open.
                NumeroCupomCancelamento = dtcupomdisponivel.Rows(0).Item("numero_pedido")
                ModuloVendaGeral = dtcupomdisponivel.Rows(0).Item("modulo")
                CancelametoCupomSelecionado = True
                CancelamentoTodoCartao = True
                CancelamentoTodoCartaoBaixa = "1"
                MesaCartaoInformadoTeclado = dtcupomdisponivel.Rows(0).Item("mesa")
            Else
                MsgBox("Não foi possível selecionar o cupom,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            frm_visualiza_cupom_excluir.ShowDialog()
            ' The flags are restored to their idle values only after the modal dialog returns, so
            ' cancellation mode lasts exactly as long as the dialog. If an exception is thrown
            ' before this point, they are not reset.
            CancelamentoTodoCartao = False
            CancelametoCupomSelecionado = False
            CancelamentoTodoCartaoBaixa = "0"
            MesaCartaoInformadoTeclado = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row into gw_estoque_perdas, copying the product's current description, group,
    ''' subgroup, price and unit. The optional SqlSetorestoque query must return id_estoque and
    ''' descricao_estoque columns. Only its first row is used.
    ''' </summary>
    Public Sub GravaProdutoPerda(CodigoProduto As String, QtdInformada As String, StrMotivoPerda As String, Optional ByVal SqlSetorestoque As String = "")
        Dim dt As DataTable
        Dim Descricaoestoquekardex As String
        Dim codigoestoquekardex As String
        Dim NumeroConta As Integer
        Try
            NumeroConta = GeraNumeroRandow()
            dt = New DataTable
            ' When no stock-sector query is given, or it returns no rows, the sector is recorded
            ' as id "0" with an empty description.
            If SqlSetorestoque <> "" Then
                dt = RealizaConecaoMysqlDinamicaDataTable(SqlSetorestoque, 1, 30, True)
                If dt.Rows.Count > 0 Then
                    codigoestoquekardex = dt.Rows(0).Item("id_estoque")
                    Descricaoestoquekardex = dt.Rows(0).Item("descricao_estoque")
                Else
                    codigoestoquekardex = "0"
                    Descricaoestoquekardex = ""
                End If
            Else
                codigoestoquekardex = "0"
                Descricaoestoquekardex = ""
            End If
            ' Fraction shortcuts become comma-decimal strings, for example "1/3" becomes "0,333".
            ' Any other text, such as "2", passes through unchanged to FormataMoedaMysql3Casas.
            Select Case QtdInformada
                Case "1/2"
                    QtdInformada = "0,500"
                Case "1/3"
                    QtdInformada = "0,333"
                Case "1/4"
                    QtdInformada = "0,250"
            End Select
            dt = Nothing
            ' The product must exist in this store and not be excluded. Otherwise a message is
            ' shown and no loss row is written.
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & MySqlHelper.EscapeString(If(CodigoProduto, "")) & "'", 1, 30, True)
            If dt.Rows.Count > 0 Then
                ' The operation is always recorded with setor "CAIXA", fator_venda "1" and the
                ' current cash opening as numero_operacao. The operator fields come from
                ' CodigoGerente and NomeGerente.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_estoque_perdas (" & _
                                                     "idloja," & _
                                                     "numero_caixa," & _
                                                     "codigo_operador," & _
                                                     "nome_operador," & _
                                                     "datahora," & _
                                                     "data_base," & _
                                                     "setor_operacao," & _
                                                     "numero_operacao," & _
                                                     "codigo_produto," & _
                                                     "descricao," & _
                                                     "grupo," & _
                                                     "subgrupo," & _
                                                     "preco_venda," & _
                                                     "und_venda," & _
                                                     "fator_venda," & _
                                                     "qtdinformada_fator_venda," & _
                                                     "motivo," & _
                                                     "idsetor_estoque," & _
                                                     "setor_estoque," & _
                                                     "periodo" & _
                                                     ") values ('" & Idloja & "','" & NumeroCaixa & "','" & CodigoGerente & "','" & MySqlHelper.EscapeString(If(NomeGerente, "")) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & "CAIXA" & "','" & NumeroFechamentoCaixa & "','" & MySqlHelper.EscapeString(If(CodigoProduto, "")) & "','" & MySqlHelper.EscapeString(Convert.ToString(dt.Rows(0).Item("Descricao"))) & "','" & MySqlHelper.EscapeString(Convert.ToString(dt.Rows(0).Item("Grupo"))) & "','" & MySqlHelper.EscapeString(Convert.ToString(dt.Rows(0).Item("SubGrupo"))) & "','" & FormataMoedaMysql(dt.Rows(0).Item("valor_venda")) & "','" & MySqlHelper.EscapeString(Convert.ToString(dt.Rows(0).Item("und_venda"))) & "','" & "1" & "','" & FormataMoedaMysql3Casas(QtdInformada) & "','" & MySqlHelper.EscapeString(If(StrMotivoPerda, "")) & "','" & MySqlHelper.EscapeString(Convert.ToString(codigoestoquekardex)) & "','" & MySqlHelper.EscapeString(Convert.ToString(Descricaoestoquekardex)) & "','" & PeriodoCaixa & "')", NumeroConta, 30, True)
                Exit Sub
            Else
                MsgBox("Não foi possível gravar o produto para Perda!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#Region "DELIVERY"

    ''' <summary>
    ''' Returns the SUM of the non-excluded repique values of one order in this store. SUM yields
    ''' NULL when no rows match, which the DBNull check turns into 0.
    ''' </summary>
    Public Function CarregaValorRepique(ByVal NumeroPedidoRepique As String) As Double
        Try
            Dim ValorRepique As Double = 0.0

            Dim dtValorRepique As DataTable = New DataTable
            Dim NumeroConta As Integer
            NumeroConta = GeraNumeroRandow()
            dtValorRepique = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor from gw_controle_repique where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & MySqlHelper.EscapeString(If(NumeroPedidoRepique, "")) & "'", NumeroConta, 30, True)
            If dtValorRepique.Rows.Count > 0 Then
                If Not IsDBNull(dtValorRepique.Rows(0).Item("valor")) Then
                    Return dtValorRepique.Rows(0).Item("valor")
                Else
                    Return ValorRepique
                End If
            Else
                Return ValorRepique
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            ' In a Double function, Nothing converts to 0, so an error also returns 0.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Refuses the reset while any finalized, non-excluded delivery order exists for this store.
    ''' Otherwise it empties gw_numero_controle and restarts its numbering.
    ''' </summary>
    Public Function ZerarNumeroControleDelivery() As Boolean
        Try
            Dim dtVendasRealizadas As DataTable = New DataTable
            Dim NumeroConta As Integer
            NumeroConta = GeraNumeroRandow()
            dtVendasRealizadas = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and finalizado=1", 1, 30, True)
            If dtVendasRealizadas.Rows.Count > 0 Then
                MsgBox("Já existe venda realizada não é possível zerar o numero de controle,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            ' The delete must come before the ALTER. MySQL will not set AUTO_INCREMENT below the
            ' current maximum id, so the restart to 1 takes effect only once the table is empty.
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_numero_controle", 1, 30, True)
            RealizaConecaoMysqlDinamicaDataTable("ALTER TABLE gw_numero_controle AUTO_INCREMENT = 1", 1, 30, True)

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Same reset pattern for the counter ticket sequence in gw_balcao_senha. The guard query has
    ''' no store or register filter, so any receipt row with modulo 'BALCAO' blocks the reset.
    ''' </summary>
    Public Function ZerarNumeroSenhaBalcao() As Boolean
        Try
            Dim dtVendasRealizadas As DataTable = New DataTable
            Dim NumeroConta As Integer
            NumeroConta = GeraNumeroRandow()
            dtVendasRealizadas = RealizaConecaoMysqlDinamicaDataTable("select * from gw_recebimento_caixa where modulo='BALCAO'", 1, 30, True)
            If dtVendasRealizadas.Rows.Count > 0 Then
                MsgBox("Já existe venda realizada não é possível zerar a senha!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            ' Clearing the rows first lets AUTO_INCREMENT = 1 take effect, so the next ticket
            ' inserted gets id 1.
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_senha", 1, 30, True)
            RealizaConecaoMysqlDinamicaDataTable("ALTER TABLE gw_balcao_senha AUTO_INCREMENT = 1", 1, 30, True)

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Parameter and return are untyped, so both are Object. CDate parses strings using the current
    ''' culture, and the result uses the 24-hour MySQL layout. Any value CDate cannot convert yields
    ''' "" instead of an exception.
    ''' </summary>
    Public Function FormataDataHoraMysql(ByVal Valor)
        Try
            FormataDataHoraMysql = CDate(Valor).ToString("yyyy-MM-dd HH:mm:ss")
        Catch ex As Exception
            FormataDataHoraMysql = ""
        End Try
    End Function

End Module
