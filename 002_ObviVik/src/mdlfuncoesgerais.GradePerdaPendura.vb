' General helpers for a point-of-sale cash desk. They build DevExpress grid columns, prepare the
' latest receipt for cancellation, record product losses, total the repique for an order, reset
' the counter ticket sequence, format dates for MySQL, print credit receipts for pendura on the
' fiscal printer and download files. Database work goes through
' RealizaConecaoMysqlDinamicaDataTable with SQL built by string concatenation, using module-level
' state such as Idloja, NumeroCaixa and NumeroFechamentoCaixa. Most methods catch every exception
' and pass Err.Number and Err.Description to GravaErroGeral, then return a neutral value such as
' False, 0 or "" instead of throwing.
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Adds one column per call to the grid's MainView, so a grid is built by repeated calls, and
    ''' only the first call should pass LimparColuna True. With HabilitarCampoSoma, StrFormatacao is
    ''' used as the display format for both the footer sum and the group sum, for example "{0:n2}".
    ''' Any exception is logged and swallowed, which leaves the grid partly built.
    ''' </summary>
    Public Sub CriaColunaGridGeral(ByVal GridViewEntrada As DevExpress.XtraGrid.Views.Grid.GridView, ByVal GridControlEntrada As DevExpress.XtraGrid.GridControl, ByVal LimparColuna As Boolean, ByVal NomeColuna As String, ByVal TipoColuna As DevExpress.Utils.FormatType, ByVal HabilitarEdiacao As Boolean, ByVal HabilitarProcura As Boolean, ByVal StrFormatacao As String, ByVal HabilitarCampoSoma As Boolean, Optional ByVal ColunaVisivel As Boolean = True, Optional ByVal OrdernarColuna As Boolean = True, Optional ByVal CriaCampoMemo As Boolean = False)
        Dim Obj As DevExpress.XtraGrid.Views.Base.ColumnView
        Dim Coluna As DevExpress.XtraGrid.Columns.GridColumn
        Try
            Obj = GridControlEntrada.MainView
            ' Clearing the columns also clears the DataSource, so the caller must bind the data
            ' again after the last column has been added.
            If LimparColuna Then
                Obj.Columns.Clear()
                GridControlEntrada.DataSource = Nothing
            End If
            ' The column is added through GridControlEntrada.MainView but positioned by
            ' GridViewEntrada's column count, so both arguments are expected to refer to the same
            ' view. Because the count already includes the new column, each new column lands after
            ' the existing ones.
            Coluna = Obj.Columns.AddField(NomeColuna)
            Coluna.VisibleIndex = GridViewEntrada.Columns.Count
            If TipoColuna = DevExpress.Utils.FormatType.None Then
                Coluna.DisplayFormat.FormatType.ToString()
            Else
                Coluna.DisplayFormat.FormatType = TipoColuna
            End If
            Coluna.Visible = ColunaVisivel
            If OrdernarColuna Then
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            Else
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            End If
            Coluna.OptionsColumn.AllowEdit = HabilitarEdiacao
            Coluna.OptionsFilter.AllowFilter = HabilitarProcura
            If StrFormatacao <> "" Then
                Coluna.DisplayFormat.FormatString = StrFormatacao
            End If
            If CriaCampoMemo = True Then
                Dim objCampoMemo As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                Coluna.ColumnEdit = objCampoMemo
            End If
            ' Marks the column as unbound Decimal and adds a Sum in the column footer plus a group
            ' Sum shown under this column in each group footer.
            If HabilitarCampoSoma = True Then
                Coluna.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
                Coluna.SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Sum, StrFormatacao)
                Dim Summary As New DevExpress.XtraGrid.GridGroupSummaryItem
                With Summary
                    .FieldName = NomeColuna
                    .SummaryType = DevExpress.Data.SummaryItemType.Sum
                    .DisplayFormat = StrFormatacao
                End With
                Summary.ShowInGroupColumnFooter = Coluna
                GridViewEntrada.GroupSummary.Add(Summary)
            End If
        Catch Ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Takes the highest-numbered receipt for the current cash desk and opening, since the query
    ''' orders by cupom descending with limit 0,1. If that receipt is not excluded, its order
    ''' number, module and table are copied into module-level state for the cancellation flow.
    ''' </summary>
    Public Sub AbreFormCancelamentoCupom()
        Try
            Dim dttemp As New DataTable
            Dim numerorandow As Integer = GeraNumeroRandow()
            dttemp = RealizaConecaoMysqlDinamicaDataTable("select cupom,numero_pedido,liquido,modulo,coo_ecf,mesa,excluido,pendura,modulo from gw_recebimento_caixa where numero_caixa='" & NumeroCaixa & "' and numero_abertura='" & NumeroFechamentoCaixa & "' " & _
                 " order by cupom desc limit 0,1", numerorandow)
            If dttemp.Rows.Count > 0 Then
                ' A receipt whose excluido value is "1" is refused with a message, and the method
                ' returns before touching any state.
                If dttemp.Rows(0).Item("excluido") = "1" Then
                    MsgBox("Cupom já excluído,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    dttemp = Nothing
                    Exit Sub
                Else
                    NumeroCupomCancelamento = dttemp.Rows(0).Item("numero_pedido")
                    ModuloVendaGeral = dttemp.Rows(0).Item("modulo")
                    CancelametoCupomSelecionado = True
                    CancelamentoTodoCartao = True
                    CancelamentoTodoCartaoBaixa = "1"
                    MesaCartaoInformadoTeclado = dttemp.Rows(0).Item("mesa")
                End If
            Else
                MsgBox("Não foi possível selecionar o cupom,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            ' Resets the cancellation flags and the keyboard table to their idle values.
            ' NumeroCupomCancelamento and ModuloVendaGeral keep the values set above.
            CancelamentoTodoCartao = False
            CancelametoCupomSelecionado = False
            CancelamentoTodoCartaoBaixa = "0"
            MesaCartaoInformadoTeclado = ""
        Catch Ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)

        End Try

    End Sub

    ''' <summary>
    ''' Writes one loss row to gw_estoque_perdas for an active product of the current store. The
    ''' operator, cash desk, opening and period come from module state, and the origin sector is
    ''' fixed as "CAIXA". An unknown product code produces only a message box, with no insert.
    ''' </summary>
    Public Sub GravaProdutoPerda(ByVal CodigoProduto As String, ByVal QtdInformada As String, ByVal StrMotivoPerda As String, Optional ByVal SqlSetorestoque As String = "")
        Try
            Dim numerorandow As Integer = GeraNumeroRandow()
            Dim dttemp As New DataTable
            Dim DescricaoSetorEstoque As String
            Dim CodigoSetorEstoque As String
            ' The optional SqlSetorestoque must return id_estoque and descricao_estoque. When it
            ' is empty or returns no rows, the sector falls back to "0" with an empty description.
            If SqlSetorestoque <> "" Then
                dttemp = RealizaConecaoMysqlDinamicaDataTable(SqlSetorestoque, 1)
                If dttemp.Rows.Count > 0 Then
                    CodigoSetorEstoque = dttemp.Rows(0).Item("id_estoque")
                    DescricaoSetorEstoque = dttemp.Rows(0).Item("descricao_estoque")
                Else
                    CodigoSetorEstoque = "0"
                    DescricaoSetorEstoque = ""
                End If
            Else
                CodigoSetorEstoque = "0"
                DescricaoSetorEstoque = ""
            End If
            ' Fraction keys are turned into comma-decimal strings with three places, so "1/3"
            ' becomes "0,333". Any other text passes unchanged to FormataMoedaMysql3Casas.
            Select Case QtdInformada
                Case "1/2"
                    QtdInformada = "0,500"
                Case "1/3"
                    QtdInformada = "0,333"
                Case "1/4"
                    QtdInformada = "0,250"
            End Select
            dttemp = Nothing
            dttemp = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & EscapaValorSql(CodigoProduto) & "'", 1)
            If dttemp.Rows.Count > 0 Then
                ' fator_venda is always recorded as "1", and description, group, subgroup, price
                ' and unit are copied from the product row found above.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_estoque_perdas (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data_base,setor_operacao,numero_operacao,codigo_produto,descricao,grupo,subgrupo,preco_venda,und_venda,fator_venda,qtdinformada_fator_venda,motivo,idsetor_estoque,setor_estoque,periodo) values ('" & Idloja & "','" & NumeroCaixa & "','" & CodigoGerente & "','" & EscapaValorSql(NomeGerente) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & "CAIXA" & "','" & NumeroFechamentoCaixa & "','" & EscapaValorSql(CodigoProduto) & "','" & EscapaValorSql(dttemp.Rows(0).Item("Descricao")) & "','" & dttemp.Rows(0).Item("Grupo") & "','" & dttemp.Rows(0).Item("SubGrupo") & "','" & FormataMoedaMysql(dttemp.Rows(0).Item("valor_venda")) & "','" & dttemp.Rows(0).Item("und_venda") & "','" & "1" & "','" & FormataMoedaMysql3Casas(QtdInformada) & "','" & EscapaValorSql(StrMotivoPerda) & "','" & CodigoSetorEstoque & "','" & EscapaValorSql(DescricaoSetorEstoque) & "','" & PeriodoCaixa & "')", numerorandow)
            Else
                MsgBox("Não foi possível gravar o produto para Perda!", MsgBoxStyle.Critical, "Cydarel")
            End If
        Catch Ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)

        End Try

    End Sub
    ''' <summary>
    ''' Returns the sum of the non-excluded repique values for one order of the current store. The
    ''' function-name variable holds the result, so the early Return statements hand back 0.
    ''' </summary>
    Public Function CarregaValorRepique(ByVal NumeroPedidoRepique As String) As Double
        Try
            CarregaValorRepique = 0
            Dim dttemp As New DataTable
            Dim numerorandow As Integer = GeraNumeroRandow()
            dttemp = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor from gw_controle_repique where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaValorSql(NumeroPedidoRepique) & "'", numerorandow)
            ' A SUM query returns one row even when nothing matches, with a NULL value. For
            ' example, an order with no repique reaches the IsDBNull branch and yields 0, while
            ' rows of 5 and 7,5 yield 12,5.
            If dttemp.Rows.Count > 0 Then
                If IsDBNull(dttemp.Rows(0).Item("valor")) = False Then
                    CarregaValorRepique = dttemp.Rows(0).Item("valor")
                Else
                    Return CarregaValorRepique
                End If
            Else
                Return CarregaValorRepique
            End If
        Catch Ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
            Return 0

        End Try


    End Function
    ''' <summary>
    ''' Restarts the counter ticket sequence, but only when gw_recebimento_caixa holds no BALCAO
    ''' sale at all. That check is not filtered by store or cash desk.
    ''' </summary>
    Public Function ZerarNumeroSenhaBalcao() As Boolean

        Try
            Dim dttemp As New DataTable
            Dim numerorandow As Integer = GeraNumeroRandow()
            dttemp = RealizaConecaoMysqlDinamicaDataTable("select * from gw_recebimento_caixa where modulo='BALCAO'", numerorandow)
            If dttemp.Rows.Count > 0 Then
                MsgBox("Já existe venda realizada não é possível zerar a senha!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If
            ' The rows are deleted before AUTO_INCREMENT is set to 1. MySQL will not lower the
            ' counter below the highest existing id, so the reset only takes effect on an empty
            ' table.
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_senha", numerorandow)
            RealizaConecaoMysqlDinamicaDataTable("ALTER TABLE gw_balcao_senha AUTO_INCREMENT = 1", numerorandow)
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
            Return True
        Catch Ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Converts any value accepted by CDate to the 24-hour MySQL form, so a value for 7 March 2021
    ''' 3:05:09 PM gives "2021-03-07 15:05:09". Input that cannot be converted returns "".
    ''' </summary>
    Public Function FormataDataHoraMysql(ByVal Valor)
        Try
            Dim retorno As String = CDate(Valor).ToString("yyyy-MM-dd HH:mm:ss")
            FormataDataHoraMysql = retorno
        Catch Ex As Exception
            FormataDataHoraMysql = ""


        End Try
    End Function

    ''' <summary>
    ''' Looks up a customer's balance for a pendura order, returning True when a row is present.
    ''' Otherwise it shows a message and returns False.
    ''' </summary>
    Public Function VendasPenduraCreditoCliente(ByVal NumeroPedidoPendura As String) As Boolean

        Try
            Dim dttemppendura As New DataTable
            Dim numerorandow As Integer = GeraNumeroRandow()
            Dim ValorPedido As Double
            Dim ValorTotalPedido As String
            Dim Saldo As String
            Dim SaldoAtuamente As Double
            Dim TotalPendura As String

            If dttemppendura.Rows.Count > 0 Then
                SaldoAtuamente = dttemppendura.Rows(0).Item("saldo")
                ValorTotalPedido = FormataMoedaMysql(dttemppendura.Rows(0).Item("saldo"))
                Saldo = ValorPedido
                Saldo = FormataMoedaMysql(Saldo)
            Else
                MsgBox("Não foi possível selecionar o cliente no cadastro,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            Return True
        Catch Ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Prints one management report for each gw_penduras_credito row of the order, repeated
    ''' NumeroViasPendura times. Each copy is opened, printed and closed on its own, and the first
    ''' printer failure returns False.
    ''' </summary>
    Public Function VendasPenduraImprimirRecibo(ByVal NumeroPedidoRecibo As String) As Boolean
        Try
            Dim dttemp3 As New DataTable
            Dim numerorandow As Integer = GeraNumeroRandow()
            dttemp3 = RealizaConecaoMysqlDinamicaDataTable("select * from gw_penduras_credito where numero_pedido='" & EscapaValorSql(NumeroPedidoRecibo) & "'", numerorandow)
            ' A non-numeric or non-positive copy count is forced to "1", so at least one copy is
            ' printed and CInt in the loop never sees invalid text.
            If Not IsNumeric(NumeroViasPendura) Then
                NumeroViasPendura = "1"
            End If
            If CInt(NumeroViasPendura) <= 0 Then
                NumeroViasPendura = "1"
            End If
            If dttemp3.Rows.Count > 0 Then
                For i As Integer = 0 To (dttemp3.Rows.Count - 1)
                    For ii As Integer = 1 To CInt(NumeroViasPendura)
                        ' If the report cannot be opened, the method returns without calling
                        ' EcfRelatorioFecha. This differs from the print failure below, which
                        ' closes the report first.
                        If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                            MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        Dim TextoImprimir As String
                        TextoImprimir = "Comprovante de Crédito Pendura" & vbNewLine
                        TextoImprimir = TextoImprimir & "Cód: " & dttemp3.Rows(i).Item("cod_cliente") & vbNewLine
                        TextoImprimir = TextoImprimir & "Nome Cliente: " & dttemp3.Rows(i).Item("nome_cliente") & vbNewLine
                        TextoImprimir = TextoImprimir & "Telefone: " & dttemp3.Rows(i).Item("Telefone") & vbNewLine
                        TextoImprimir = TextoImprimir & "Data Hora: " & dttemp3.Rows(i).Item("DataHora") & vbNewLine
                        TextoImprimir = TextoImprimir & "Nº Caixa: " & dttemp3.Rows(i).Item("numero_caixa") & vbNewLine
                        TextoImprimir = TextoImprimir & "Op: " & dttemp3.Rows(i).Item("nome_operador") & vbNewLine
                        TextoImprimir = TextoImprimir & "Nº Pedido: " & NumeroPedidoRecibo & vbNewLine
                        TextoImprimir = TextoImprimir & "------------------------------------------------" & vbNewLine
                        Dim ValorSalvo As String
                        ValorSalvo = FormataMoedaBrasil2CasasDecimais(dttemp3.Rows(i).Item("saldo_anterior"))
                        ' Right-aligns each value on a 48-column line. "Saldo Anterior:" is 15
                        ' characters long, so a value "1.234,56" of length 8 gets 48 − 23 = 25
                        ' spaces. A value too long for the line makes Space raise an exception,
                        ' which the outer Catch turns into False.
                        Dim qtdespacos As Integer = (15 + Len(ValorSalvo))
                        qtdespacos = 48 - qtdespacos
                        TextoImprimir = TextoImprimir & "Saldo Anterior:" & Space(qtdespacos) & ValorSalvo & vbNewLine
                        Dim ValorSalvo1 As String
                        ValorSalvo1 = FormataMoedaBrasil2CasasDecimais(dttemp3.Rows(i).Item("credito"))
                        ' The same alignment with the 8-character label "Crédito:".
                        qtdespacos = (8 + Len(ValorSalvo1))
                        qtdespacos = 48 - qtdespacos
                        TextoImprimir = TextoImprimir & "Crédito:" & Space(qtdespacos) & ValorSalvo1 & vbNewLine
                        Dim ValorSalvo3 As String
                        ValorSalvo3 = FormataMoedaBrasil2CasasDecimais(dttemp3.Rows(i).Item("saldo_atual"))
                        ' The same alignment with the 12-character label "Saldo Atual:".
                        qtdespacos = (12 + Len(ValorSalvo3))
                        qtdespacos = 48 - qtdespacos
                        TextoImprimir = TextoImprimir & "Saldo Atual:" & Space(qtdespacos) & ValorSalvo3 & vbNewLine
                        TextoImprimir = TextoImprimir & vbNewLine & vbNewLine & vbNewLine
                        TextoImprimir = TextoImprimir & "Ass Cx:-----------------------------------------"
                        If Not EcfRelatorioImprime(TextoImprimir) Then
                            EcfRelatorioFecha()
                            MsgBox("Ocorreu um no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        If Not EcfRelatorioFecha() Then
                            MsgBox("Ocorreu um no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        TextoImprimir = ""
                    Next
                Next
            End If
            Return True
        Catch Ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Downloads CaminhoSite into the folder CaminhoSalva and returns True on success or False on
    ''' any download error. The folder is simply concatenated with NomeImagem, so CaminhoSalva must
    ''' already end with a path separator.
    ''' </summary>
    Public Function BaixaArquivoWeb(ByVal CaminhoSite As String, ByVal NomeImagem As String, ByVal CaminhoSalva As String) As Boolean
        Try
            Try
                ' A failure to create the folder is ignored here, and the download below then
                ' reports it by returning False.
                If Not System.IO.Directory.Exists(CaminhoSalva) Then
                    System.IO.Directory.CreateDirectory(CaminhoSalva)
                End If
            Catch Ex As Exception

            End Try
            ' The WebClient is disposed on both the success and the failure path before returning.
            Dim WC As New System.Net.WebClient
            Try
                WC.DownloadFile(CaminhoSite, CaminhoSalva & NomeImagem)
                WC.Dispose()
                Return True
            Catch ex As Exception
                WC.Dispose()
                Return False
            End Try
        Catch ex As Exception
            Return False
        End Try

    End Function
End Module
