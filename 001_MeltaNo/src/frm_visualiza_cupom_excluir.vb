''' <summary>
''' Lets an operator cancel a finished sale, either a whole receipt or only the lines chosen on a
''' sales screen, and records that cancellation across the sales, cash, ticket and customer-balance
''' tables. On load the form embeds a virtual keyboard, creates the grid columns and fills the grid
''' from the sales table chosen by the global ModuloVendaGeral; each row's Destino decides whether
''' its quantity is also recorded as a loss. F5 or the confirm button runs ConfirmaExclusaoCupom,
''' which requires a reason and hands off to ExcluiProdutoMesaCartaoDelivery when either sales
''' screen grid still has rows. Both paths disable the form while they write and print, and they
''' leave through VoltaTela.
''' </summary>
Public Class frm_visualiza_cupom_excluir

    Private Enum OpcaoEstoque
        ESTOQUE = 1
        PERDA = 2
    End Enum
    ''' <summary>
    ''' Every exit path ends here. Re-enabling first matters because the deletion paths set Enabled
    ''' to False, and the KeyDown handler ignores every key while the form is disabled.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Prepares text for a single-quoted MySQL literal by doubling backslashes first and single
    ''' quotes second, so O'Neil\x becomes O''Neil\\x and the quote can no longer end the literal
    ''' early. It is applied to names, reasons and typed numbers in the queries below.
    ''' </summary>
    Private Function TextoSql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub frm_visualiza_cupom_excluir_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Keys are ignored while a deletion is running, because both deletion paths disable the
        ' form until they finish or fail. This stops a second F5 from starting a second
        ' cancellation.
        If Me.Enabled = False Then Exit Sub
        ' Escape closes the form without touching the database.
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        ' F5 does the same as the toolbar confirm button, so both reach the same validation and
        ' branching.
        If e.KeyCode = Keys.F5 Then
            ConfirmaExclusaoCupom()
        End If
    End Sub

    Private Sub frm_visualiza_cupom_excluir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Enabled = True
        ' Sets the shared FormTecladoVirtual value before the keyboard form is created, so the
        ' value is already in place when that form is built and shown.
        FormTecladoVirtual = "CANCELA CUPOM"
        Dim frm_teclado As New frm_teclado_completo
        ' A Form must have TopLevel set to False before it can be added to another control's
        ' Controls collection. Clearing the panel first removes a keyboard left there by an
        ' earlier load.
        frm_teclado.TopLevel = False
        pnateclado.Controls.Clear()
        pnateclado.Controls.Add(frm_teclado)
        frm_teclado.Show()
        ' The reason starts empty, so ConfirmaExclusaoCupom refuses to run until the operator
        ' types one.
        txtmotivo.Text = ""
        ' Columns must exist before CarregaDadosProduto binds its DataTable, because the grid
        ' matches those columns to the table's fields by name.
        CriaGridProdutos()
        CarregaDadosProduto()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid's columns from nothing. Field names must equal the DataTable column names
    ''' created in CarregaDadosProduto; renaming either side leaves that grid column without data.
    ''' </summary>
    Private Sub CriaGridProdutos()
        Try
            ' Clearing the columns and the DataSource first means a second call starts from an
            ' empty grid rather than adding a second set of columns.
            Dim viewh As DevExpress.XtraGrid.Views.Base.ColumnView = GridControl1.MainView
            Dim coluna As DevExpress.XtraGrid.Columns.GridColumn
            viewh.Columns.Clear()
            GridControl1.DataSource = Nothing
            coluna = viewh.Columns.AddField("Código")
            ' Each column's position comes from GridView1's current column count, so the columns
            ' show in the order they are added here; this relies on GridView1 being the same view
            ' as viewh.
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = True
            coluna = viewh.Columns.AddField("Descrição")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType.ToString()
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = True
            coluna = viewh.Columns.AddField("Qtd")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = True
            ' Qtd shows three decimals, so a quantity of 2 appears as 2.000 with the culture's
            ' decimal separator.
            coluna.DisplayFormat.FormatString = "{0:n3}"
            coluna = viewh.Columns.AddField("Destino")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType.ToString()
            ' Destino is the one column the operator is meant to change; the other visible columns
            ' are read-only.
            coluna.OptionsColumn.AllowEdit = True
            coluna.OptionsFilter.AllowFilter = True
            ' The editor offers only ESTOQUE and PERDA, and DisableTextEditor blocks typing, so
            ' Destino always holds one of these two exact strings; the deletion loops compare
            ' against "PERDA" literally.
            Dim cbodestino As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
            cbodestino.Items.Add("ESTOQUE")
            cbodestino.Items.Add("PERDA")
            cbodestino.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            coluna.ColumnEdit = cbodestino
            ' In BILHETERIA the Destino column is hidden, so every row keeps the ESTOQUE default
            ' set when the data is loaded.
            If ModuloVendaGeral = "BILHETERIA" Then
                coluna.Visible = False
            End If

            ' id carries the sales row id that ExcluiProdutoMesaCartaoDelivery uses in its WHERE
            ' clause; it stays hidden but must remain in the grid for GetRowCellValue to find it.
            coluna = viewh.Columns.AddField("id")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType.ToString()
            coluna.OptionsColumn.AllowEdit = True
            coluna.OptionsFilter.AllowFilter = True
            coluna.Visible = False

        Catch ex As Exception
            ' On error the failure is logged through GravaErroGeral and the form stays open with
            ' whatever columns were created so far.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds an in-memory table of the sales lines the cancellation will touch and binds it to the
    ''' grid. The source table and which rows are read depend on ModuloVendaGeral,
    ''' CancelamentoTodoCartao and the rows checked on the open sales screens. A failed lookup shows
    ''' a message and closes the form before anything is bound.
    ''' </summary>
    Private Sub CarregaDadosProduto()
        Try
            Dim numero As Integer
            numero = GeraNumeroRandow()
            Dim dtProdutos As New DataTable
            Dim dataTable As New DataTable
            Dim sqlPrincipalWhere, sqlTotal, sqlComplemento As String
            sqlPrincipalWhere = ""
            sqlTotal = ""
            sqlComplemento = ""
            Dim existeWhere As Boolean = False
            '' monta as colunas da tabela do grid
            dataTable.Columns.Add("Código", GetType(System.Double))
            dataTable.Columns.Add("Descrição", GetType(System.String))
            dataTable.Columns.Add("Qtd", GetType(System.Double))
            dataTable.Columns.Add("Destino", GetType(System.String))
            dataTable.Columns.Add("id", GetType(System.String))
            ' idBase holds the combo, complement or pizza id a row was expanded from, or 0 for a
            ' plain row; only the DELIVERY duplicate checks read it, and the other branches leave
            ' it empty.
            dataTable.Columns.Add("idBase", GetType(System.Double))

            ' Each sales mode keeps its lines in its own table, so each case reads a different
            ' table with its own column names.
            Select Case ModuloVendaGeral
                Case "DELIVERY"
                    Dim dtTabelaInterna As New DataTable
                    Dim i As Integer
                    Dim primeira As Integer
                    Dim existe As Boolean = False
                    ' Whole order: every delivery line of the order number held in
                    ' NumeroCupomCancelamento is read.
                    If CancelamentoTodoCartao = True Then
                        dtTabelaInterna = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pedidodelivery_local where numero_pedido='" & TextoSql(NumeroCupomCancelamento) & "'")
                    Else
                        existeWhere = False
                        sqlPrincipalWhere = "select * from gw_pedidodelivery_local where"
                        sqlTotal = ""
                        sqlComplemento = ""
                        ' Builds an OR list from the rows checked on the delivery screen; checked
                        ' ids 7 and 9 produce where id='7'or (id='9').
                        For i = 0 To frm_vendas_delivery.grdViewVendidos.RowCount - 1
                            If (frm_vendas_delivery.grdViewVendidos.GetRowCellValue(i, "Check")).ToString = "1" Then
                                existeWhere = True
                                If sqlTotal = "" Then
                                    sqlTotal = " id='" & (frm_vendas_delivery.grdViewVendidos.GetRowCellValue(i, "id")).ToString & "'"
                                Else
                                    sqlTotal = sqlTotal & "or (id='" & (frm_vendas_delivery.grdViewVendidos.GetRowCellValue(i, "id")).ToString & "')"
                                End If


                            End If
                        Next
                        If existeWhere = True Then
                            dtTabelaInterna = RealizaConecaoMysqlDinamicaDataTable(sqlPrincipalWhere & sqlTotal & sqlComplemento)
                        Else
                            ' With nothing checked it falls back to the single id left in the
                            ' global IdExclusaoGeral.
                            dtTabelaInterna = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pedidodelivery_local where id='" & IdExclusaoGeral & "'")
                        End If
                    End If

                    existe = False
                    If dtTabelaInterna.Rows.Count > 0 Then
                        Dim dt As New DataTable
                        For i = 0 To dtTabelaInterna.Rows.Count - 1
                            ' The global IdExclusaoGeral is overwritten with each row's id; the
                            ' complement branch below reads it, and after the loop it holds the
                            ' last row's id.
                            IdExclusaoGeral = dtTabelaInterna.Rows(i).Item("id")
                            ' Each line is expanded by kind, tested in this order: combo,
                            ' complement, pizza, plain. A line that matches an earlier test never
                            ' reaches the later ones.
                            If dtTabelaInterna.Rows(i).Item("combo") > 0 Or dtTabelaInterna.Rows(i).Item("id_combo") > 0 Then
                                Dim resultadoCombo As Double = 0
                                ' When both combo and id_combo are set, combo wins.
                                If dtTabelaInterna.Rows(i).Item("combo") > 0 Then
                                    resultadoCombo = dtTabelaInterna.Rows(i).Item("combo")
                                Else
                                    resultadoCombo = dtTabelaInterna.Rows(i).Item("id_combo")
                                End If

                                If resultadoCombo > 0 Then
                                    ' Lists every line that shares the combo id in either column,
                                    ' each tagged with that combo id in idBase, so the whole combo
                                    ' is cancelled together.
                                    dt = RealizaConecaoMysqlDinamicaDataTable("select id,codigo_produto,descricao as descricao_produto,qtd from gw_pedidodelivery_local where combo='" & resultadoCombo & "' or id_combo='" & resultadoCombo & "'")
                                    If dt.Rows.Count > 0 Then
                                        For primeira = 0 To dt.Rows.Count - 1
                                            existe = False
                                            ' Skips a product code already listed under the same
                                            ' combo. Selecting two lines of one combo therefore
                                            ' lists its parts once, and two parts with the same
                                            ' product code in one combo also end up as a single
                                            ' row.
                                            For j As Integer = 0 To dataTable.Rows.Count - 1
                                                If CDbl(dataTable.Rows(j).Item("idBase")) = resultadoCombo And dataTable.Rows(j).Item("Código").ToString() = dt.Rows(primeira).Item("codigo_produto") Then
                                                    existe = True
                                                    Exit For
                                                End If
                                            Next
                                            If existe = False Then
                                                dataTable.Rows.Add(dt.Rows(primeira).Item("codigo_produto"), dt.Rows(primeira).Item("descricao_produto"), dt.Rows(primeira).Item("qtd"), "ESTOQUE", dt.Rows(primeira).Item("id"), resultadoCombo)
                                            End If
                                        Next
                                    Else
                                        ' If the combo lines cannot be read, the form closes
                                        ' before the grid is bound, so nothing can be cancelled
                                        ' from a partial list.
                                        MsgBox("Não foi possível selecionar os dados do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                        VoltaTela()
                                        Exit Sub
                                    End If
                                Else
                                    MsgBox("Não foi possível selecionar os dados do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                    VoltaTela()
                                    Exit Sub
                                End If

                            ElseIf dtTabelaInterna.Rows(i).Item("complemento") = "1" Then
                                ' Complement: the line itself plus every line whose idmaster
                                ' points to it, each tagged with its id in idBase.
                                dt = RealizaConecaoMysqlDinamicaDataTable("select id,codigo_produto,descricao as descricao_produto,qtd from gw_pedidodelivery_local where id='" & IdExclusaoGeral & "' or idmaster='" & IdExclusaoGeral & "'")
                                If dt.Rows.Count > 0 Then
                                    For primeira = 0 To dt.Rows.Count - 1
                                        existe = False
                                        For j As Integer = 0 To dataTable.Rows.Count - 1
                                            ' Same duplicate check as for combos, keyed on the
                                            ' complement id and product code.
                                            If CDbl(dataTable.Rows(j).Item("idBase")) = IdExclusaoGeral And dataTable.Rows(j).Item("Código").ToString() = dt.Rows(primeira).Item("codigo_produto") Then
                                                existe = True
                                                Exit For
                                            End If
                                        Next
                                        If existe = False Then
                                            dataTable.Rows.Add(dt.Rows(primeira).Item("codigo_produto"), dt.Rows(primeira).Item("descricao_produto"), dt.Rows(primeira).Item("qtd"), "ESTOQUE", dt.Rows(primeira).Item("id"), IdExclusaoGeral)
                                        End If
                                    Next
                                Else
                                    MsgBox("Não foi possível selecionar os dados do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                    VoltaTela()
                                    Exit Sub
                                End If
                            ElseIf CDbl(dtTabelaInterna.Rows(i).Item("id_pizza_master")) > 0 Or CDbl(dtTabelaInterna.Rows(i).Item("pizza_master")) > 0 Then
                                ' Only a line whose borda is "0" is expanded into its pizza parts;
                                ' a line with any other borda value is listed alone with idBase 0.
                                If dtTabelaInterna.Rows(i).Item("borda") = "0" Then
                                    Dim idmasterpizza As Integer = 0
                                    ' The master id comes from id_pizza_master when set, otherwise
                                    ' from pizza_master, and the first query uses that same
                                    ' column. Only pending, non-deleted lines of this store
                                    ' (baixa=0, excluido=0) are read.
                                    If CDbl(dtTabelaInterna.Rows(i).Item("id_pizza_master")) > 0 Then
                                        idmasterpizza = dtTabelaInterna.Rows(i).Item("id_pizza_master")
                                        dt = RealizaConecaoMysqlDinamicaDataTable("select id,codigo_produto,descricao as descricao_produto,qtd from gw_pedidodelivery_local where baixa=0 and excluido=0 and idloja='" & Idloja & "' and id_pizza_master='" & idmasterpizza & "'")
                                    Else
                                        idmasterpizza = dtTabelaInterna.Rows(i).Item("pizza_master")
                                        dt = RealizaConecaoMysqlDinamicaDataTable("select id,codigo_produto,descricao as descricao_produto,qtd from gw_pedidodelivery_local where baixa=0 and excluido=0 and idloja='" & Idloja & "' and pizza_master='" & idmasterpizza & "'")
                                    End If
                                    ' An empty first result falls back to matching pizza_master.
                                    If dt.Rows.Count <= 0 Then
                                        dt = RealizaConecaoMysqlDinamicaDataTable("select id,codigo_produto,descricao as descricao_produto,qtd from gw_pedidodelivery_local where baixa=0 and excluido=0 and idloja='" & Idloja & "' and pizza_master='" & idmasterpizza & "'")
                                    End If

                                    If dt.Rows.Count > 0 Then
                                        For primeira = 0 To dt.Rows.Count - 1
                                            existe = False
                                            For j As Integer = 0 To dataTable.Rows.Count - 1
                                                ' Pizza rows are deduplicated by line id rather than
                                                ' by product code, so two halves with the same
                                                ' product stay separate.
                                                If CDbl(dataTable.Rows(j).Item("id")) = CDbl(dt.Rows(primeira).Item("id")) Then
                                                    existe = True
                                                    Exit For
                                                End If
                                            Next
                                            If existe = False Then
                                                dataTable.Rows.Add(dt.Rows(primeira).Item("codigo_produto"), dt.Rows(primeira).Item("descricao_produto"), dt.Rows(primeira).Item("qtd"), "ESTOQUE", dt.Rows(primeira).Item("id"), idmasterpizza)
                                            End If
                                        Next

                                    Else
                                        MsgBox("Não foi possível selecionar os dados do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                        VoltaTela()
                                        Exit Sub
                                    End If
                                    dt = Nothing
                                    ' The second pass reads the opposite column: pizza_master when
                                    ' the master came from id_pizza_master, otherwise
                                    ' id_pizza_master. For master 12 this collects lines with
                                    ' pizza_master=12 and lines with id_pizza_master=12; the id
                                    ' check skips rows already listed, including the repeat when
                                    ' the fallback above already read pizza_master.
                                    If CDbl(dtTabelaInterna.Rows(i).Item("id_pizza_master")) > 0 Then
                                        dt = RealizaConecaoMysqlDinamicaDataTable("select id,codigo_produto,descricao as descricao_produto,qtd from gw_pedidodelivery_local where baixa=0 and excluido=0 and idloja='" & Idloja & "' and pizza_master='" & idmasterpizza & "'")
                                    Else
                                        dt = RealizaConecaoMysqlDinamicaDataTable("select id,codigo_produto,descricao as descricao_produto,qtd from gw_pedidodelivery_local where baixa=0 and excluido=0 and idloja='" & Idloja & "' and id_pizza_master='" & idmasterpizza & "'")
                                    End If

                                    If dt.Rows.Count > 0 Then
                                        For primeira = 0 To dt.Rows.Count - 1
                                            existe = False
                                            For j As Integer = 0 To dataTable.Rows.Count - 1
                                                If CDbl(dataTable.Rows(j).Item("id")) = CDbl(dt.Rows(primeira).Item("id")) Then
                                                    existe = True
                                                    Exit For
                                                End If
                                            Next
                                            If existe = False Then
                                                dataTable.Rows.Add(dt.Rows(primeira).Item("codigo_produto"), dt.Rows(primeira).Item("descricao_produto"), dt.Rows(primeira).Item("qtd"), "ESTOQUE", dt.Rows(primeira).Item("id"), idmasterpizza)
                                            End If
                                        Next
                                    Else
                                        ' não tem mais itens dentro desta pizza,mais continua com o master
                                    End If

                                Else
                                    ' A line with a borda other than "0" is listed alone with
                                    ' idBase 0.
                                    dataTable.Rows.Add(dtTabelaInterna.Rows(i).Item("codigo_produto"), dtTabelaInterna.Rows(i).Item("descricao"), dtTabelaInterna.Rows(i).Item("qtd"), "ESTOQUE", dtTabelaInterna.Rows(i).Item("id"), 0)

                                End If
                            Else
                                ' A plain line with no combo, complement or pizza link is listed
                                ' alone with idBase 0.
                                dataTable.Rows.Add(dtTabelaInterna.Rows(i).Item("codigo_produto"), dtTabelaInterna.Rows(i).Item("descricao"), dtTabelaInterna.Rows(i).Item("qtd"), "ESTOQUE", dtTabelaInterna.Rows(i).Item("id"), 0)
                            End If
                        Next

                    End If
                Case "BILHETERIA"
                    ' BILHETERIA reads only settled (baixa=1), non-deleted lines of this store for
                    ' the order number; only five values are supplied, so idBase stays empty.
                    dtProdutos = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao_produto,qtd,id from gw_bilheteiro_venda where excluido=0 and baixa=1 and idloja='" & Idloja & "' and numero_pedido='" & TextoSql(NumeroCupomCancelamento) & "'")
                    If dtProdutos.Rows.Count > 0 Then
                        For i As Integer = 0 To dtProdutos.Rows.Count - 1
                            dataTable.Rows.Add(dtProdutos.Rows(i).Item("codigo_produto"), dtProdutos.Rows(i).Item("descricao_produto"), dtProdutos.Rows(i).Item("qtd"), "ESTOQUE", dtProdutos.Rows(i).Item("id"))
                        Next
                    End If
                Case "BALCAO"
                    ' BALCAO follows the same rule against its own table.
                    dtProdutos = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao_produto,qtd,id from gw_balcao_temp where excluido=0 and baixa=1 and idloja='" & Idloja & "' and numero_pedido='" & TextoSql(NumeroCupomCancelamento) & "'")
                    If dtProdutos.Rows.Count > 0 Then
                        For i As Integer = 0 To dtProdutos.Rows.Count - 1
                            dataTable.Rows.Add(dtProdutos.Rows(i).Item("codigo_produto"), dtProdutos.Rows(i).Item("descricao_produto"), dtProdutos.Rows(i).Item("qtd"), "ESTOQUE", dtProdutos.Rows(i).Item("id"))
                        Next
                    End If
                Case "CARTAO", "MESA"
                    Dim dt As New DataTable
                    Dim i As Integer
                    ' Whole card or table: every finished line is read, with no expansion below.
                    If CancelamentoTodoCartao = True Then
                        Dim sqlFiltro As String
                        ' The filter comes from the shared grouped-card helper with " and
                        ' finalizado=1" appended; when a specific receipt was chosen the
                        ' receipt-aware helper replaces it. An empty filter falls back to the
                        ' direct queries below.
                        sqlFiltro = PreparaSqlCartaoAgrupado(MesaCartaoInformadoTeclado, " and finalizado=1")
                        If CancelametoCupomSelecionado = True Then
                            sqlFiltro = PreparaSqlCartaoAgrupadoRecebido(MesaCartaoInformadoTeclado, NumeroCupomCancelamento, " and finalizado=1")
                        End If
                        If sqlFiltro <> "" Then
                            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where " & sqlFiltro)
                        Else
                            If CancelametoCupomSelecionado = True Then
                                ' baixa is matched against the global CancelamentoTodoCartaoBaixa
                                ' and mesa against the number typed on the keyboard, optionally
                                ' narrowed to one order number.
                                dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where excluido=0 and finalizado=1 and baixa=" & CancelamentoTodoCartaoBaixa & " and idloja='" & Idloja & "' and mesa='" & TextoSql(MesaCartaoInformadoTeclado) & "' and numero_pedido='" & TextoSql(NumeroCupomCancelamento) & "'")
                            Else
                                dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where excluido=0 and finalizado=1 and baixa=" & CancelamentoTodoCartaoBaixa & " and idloja='" & Idloja & "' and mesa='" & TextoSql(MesaCartaoInformadoTeclado) & "'")
                            End If

                        End If
                    Else
                        existeWhere = False
                        sqlPrincipalWhere = "select * from gw_mov_mesas where"
                        sqlTotal = ""
                        sqlComplemento = ""
                        ' Builds the same OR list as the delivery case, from the rows checked on
                        ' the balcao sales screen.
                        For i = 0 To frm_vendas_balcao.GridView1.RowCount - 1
                            If (frm_vendas_balcao.GridView1.GetRowCellValue(i, "Check")).ToString = "1" Then
                                existeWhere = True
                                If sqlTotal = "" Then
                                    sqlTotal = " id='" & (frm_vendas_balcao.GridView1.GetRowCellValue(i, "id")).ToString & "'"
                                Else
                                    sqlTotal = sqlTotal & "or (id='" & (frm_vendas_balcao.GridView1.GetRowCellValue(i, "id")).ToString & "')"
                                End If
                            End If
                        Next
                        If existeWhere = True Then
                            dt = RealizaConecaoMysqlDinamicaDataTable(sqlPrincipalWhere & sqlTotal & sqlComplemento)
                        Else
                            ' With nothing checked it falls back to the single id left in
                            ' IdExclusaoGeral.
                            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where id='" & IdExclusaoGeral & "'")
                        End If
                    End If
                    Dim dtTabelaInterna As New DataTable
                    Dim primeira As Integer
                    If dt.Rows.Count > 0 Then
                        For i = 0 To dt.Rows.Count - 1
                            dtTabelaInterna = Nothing
                            ' Whole-card rows are listed as they are, without combo, complement or
                            ' pizza expansion.
                            If CancelamentoTodoCartao = True Then
                                dataTable.Rows.Add(dt.Rows(i).Item("codigo_produto"), dt.Rows(i).Item("descricao_produto"), dt.Rows(i).Item("qtd"), "ESTOQUE", dt.Rows(i).Item("id"))
                            Else
                                ' Same expansion order as DELIVERY, but without duplicate checks
                                ' and without idBase.
                                If dt.Rows(i).Item("combo") > 0 Or dt.Rows(i).Item("id_combo") > 0 Then
                                    Dim resultadoCombo As Double = 0
                                    If dt.Rows(i).Item("combo") > 0 Then
                                        resultadoCombo = dt.Rows(i).Item("combo")
                                    Else
                                        resultadoCombo = dt.Rows(i).Item("id_combo")
                                    End If

                                    If resultadoCombo > 0 Then
                                        dtTabelaInterna = RealizaConecaoMysqlDinamicaDataTable("select id,codigo_produto,descricao_produto,qtd from gw_mov_mesas where combo='" & resultadoCombo & "' or id_combo='" & resultadoCombo & "'")
                                        If dtTabelaInterna.Rows.Count > 0 Then
                                            For primeira = 0 To dtTabelaInterna.Rows.Count - 1
                                                dataTable.Rows.Add(dtTabelaInterna.Rows(primeira).Item("codigo_produto"), dtTabelaInterna.Rows(primeira).Item("descricao_produto"), dtTabelaInterna.Rows(primeira).Item("qtd"), "ESTOQUE", dtTabelaInterna.Rows(primeira).Item("id"))
                                            Next
                                        Else
                                            MsgBox("Não foi possível selecionar os dados do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                            VoltaTela()
                                            Exit Sub
                                        End If
                                    Else
                                        MsgBox("Não foi possível selecionar os dados do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                        VoltaTela()
                                        Exit Sub
                                    End If
                                ElseIf dt.Rows(i).Item("complemento") = "1" Then
                                    ' Complement: here the child lines point back through
                                    ' id_master, not idmaster as in the delivery table.
                                    dtTabelaInterna = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where id='" & dt.Rows(i).Item("id") & "' or id_master='" & dt.Rows(i).Item("id") & "'")
                                    If dtTabelaInterna.Rows.Count > 0 Then
                                        For primeira = 0 To dtTabelaInterna.Rows.Count - 1
                                            dataTable.Rows.Add(dtTabelaInterna.Rows(primeira).Item("codigo_produto"), dtTabelaInterna.Rows(primeira).Item("descricao_produto"), dtTabelaInterna.Rows(primeira).Item("qtd"), "ESTOQUE", dtTabelaInterna.Rows(primeira).Item("id"))
                                        Next
                                    Else
                                        MsgBox("Não foi possível selecionar os dados do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                        VoltaTela()
                                        Exit Sub
                                    End If
                                ElseIf CDbl(dt.Rows(i).Item("id_pizza_master")) > 0 Or CDbl(dt.Rows(i).Item("pizza_master")) > 0 Then
                                    If dt.Rows(i).Item("borda") = "0" Then
                                        Dim idmaster As Integer = 0
                                        If CDbl(dt.Rows(i).Item("id_pizza_master")) > 0 Then
                                            idmaster = dt.Rows(i).Item("id_pizza_master")
                                        Else
                                            idmaster = dt.Rows(i).Item("pizza_master")
                                        End If
                                        ' The master id comes from id_pizza_master when set,
                                        ' otherwise from pizza_master. The first query always
                                        ' matches id_pizza_master and falls back to pizza_master
                                        ' when empty.
                                        dtTabelaInterna = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where baixa=0 and excluido=0 and idloja='" & Idloja & "' and id_pizza_master='" & idmaster & "'")
                                        If dtTabelaInterna.Rows.Count <= 0 Then
                                            dtTabelaInterna = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where baixa=0 and excluido=0 and idloja='" & Idloja & "' and pizza_master='" & idmaster & "'")
                                        End If
                                        If dtTabelaInterna.Rows.Count > 0 Then
                                            For primeira = 0 To dtTabelaInterna.Rows.Count - 1
                                                dataTable.Rows.Add(dtTabelaInterna.Rows(primeira).Item("codigo_produto"), dtTabelaInterna.Rows(primeira).Item("descricao_produto"), dtTabelaInterna.Rows(primeira).Item("qtd"), "ESTOQUE", dtTabelaInterna.Rows(primeira).Item("id"))
                                            Next
                                        Else
                                            MsgBox("Não foi possível selecionar os dados do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                            VoltaTela()
                                            Exit Sub
                                        End If
                                        dtTabelaInterna = Nothing
                                        ' The second pass always matches pizza_master.
                                        dtTabelaInterna = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where baixa=0 and excluido=0 and idloja='" & Idloja & "' and pizza_master='" & idmaster & "'")
                                        If dtTabelaInterna.Rows.Count > 0 Then
                                            For primeira = 0 To dtTabelaInterna.Rows.Count - 1
                                                dataTable.Rows.Add(dtTabelaInterna.Rows(primeira).Item("codigo_produto"), dtTabelaInterna.Rows(primeira).Item("descricao_produto"), dtTabelaInterna.Rows(primeira).Item("qtd"), "ESTOQUE", dtTabelaInterna.Rows(primeira).Item("id"))
                                            Next
                                        Else
                                            ' An empty second pass counts as an error only when
                                            ' nothing at all has been listed yet.
                                            If dataTable.Rows.Count <= 0 Then
                                                MsgBox("Não foi possível selecionar os dados do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                                VoltaTela()
                                                Exit Sub
                                            End If
                                        End If
                                    Else
                                        dataTable.Rows.Add(dt.Rows(i).Item("codigo_produto"), dt.Rows(i).Item("descricao_produto"), dt.Rows(i).Item("qtd"), "ESTOQUE", dt.Rows(i).Item("id"))
                                    End If
                                Else
                                    dataTable.Rows.Add(dt.Rows(i).Item("codigo_produto"), dt.Rows(i).Item("descricao_produto"), dt.Rows(i).Item("qtd"), "ESTOQUE", dt.Rows(i).Item("id"))
                                End If
                            End If
                        Next
                    Else
                        ' With no source rows at all, the form closes instead of showing an empty
                        ' grid.
                        MsgBox("Não foi possível selecionar os dados do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                    ' Clears the global so a later cancellation does not fall back to an id left
                    ' over from this one.
                    IdExclusaoGeral = ""
            End Select
            ''  criando grid produtos vendidos
            GridControl1.DataSource = dataTable
            GridView1.BestFitColumns()
            ' Header and rows use 14-point text in the row's current font family.
            Dim fontNew As Font = New Font(GridView1.Appearance.Row.Font.Name, 14)
            GridView1.Appearance.HeaderPanel.Font = fontNew
            GridView1.Appearance.Row.Font = fontNew
            GridView1.OptionsView.ShowGroupPanel = False 'retira a label agrupa por cabeçalho
        Catch ex As Exception
            ' On error the failure is logged and the grid may be left unbound.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar close button leaves without changes.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Cancels the individual lines listed in the grid instead of a whole receipt, then prints a
    ''' cancellation slip, either directly on the ECF or by queueing its lines in gw_calculadora.
    ''' Each row's hidden id picks the sales row that is marked deleted.
    ''' </summary>
    Private Sub ExcluiProdutoMesaCartaoDelivery()
        Dim dt As DataTable
        Dim i As Integer
        Dim codigo As String
        Try
            ' An empty grid means there is nothing to cancel, so the form closes.
            If GridView1.RowCount <= 0 Then
                Enabled = True
                MsgBox("Não existe produtos para serem cancelados,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                VoltaTela()
                Exit Sub
            End If
            ' The default button is No, so pressing Enter by accident does not confirm.
            If MsgBox("Você confirma a exclusão?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then Exit Sub
            ' Disabling the form makes KeyDown ignore F5 and Escape until the work ends.
            Me.Enabled = False
            i = 0
            codigo = ""
            dt = New DataTable
            For i = 0 To GridView1.RowCount - 1
                GridView1.SelectRow(i)
                ' Only MESA, CARTAO and DELIVERY lines are updated here; BALCAO and BILHETERIA
                ' rows go through this loop untouched.
                Select Case ModuloVendaGeral
                    Case "MESA", "CARTAO"
                        ' A row set to PERDA is recorded as a loss with its code, quantity and the
                        ' typed reason before its line is marked deleted; an ESTOQUE row is only
                        ' marked.
                        If GridView1.GetRowCellValue(i, "Destino") = "PERDA" Then
                            Call GravaProdutoPerda(GridView1.GetRowCellValue(i, "Código").ToString, GridView1.GetRowCellValue(i, "Qtd").ToString, txtmotivo.Text, codigo)
                        End If
                        ' Marks only this line deleted, resets baixa to 0 and stamps manager,
                        ' reason, time and the current caixa, opening number and period.
                        RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,cod_gerente='" & CodigoGerente & "',nome_gerente='" & TextoSql(NomeGerente) & "',motivo='" & TextoSql(txtmotivo.Text) & "',baixa=0,datahora_exclusao='" & ObterDataHoraPadraoMysql() & "',numero_caixa='" & NumeroCaixa & "',numero_abertura='" & NumeroFechamentoCaixa & "',periodo='" & PeriodoCaixa & "' where id='" & GridView1.GetRowCellValue(i, "id").ToString & "'")
                    Case "DELIVERY"
                        If GridView1.GetRowCellValue(i, "Destino") = "PERDA" Then
                            Call GravaProdutoPerda(GridView1.GetRowCellValue(i, "Código").ToString, GridView1.GetRowCellValue(i, "Qtd").ToString, txtmotivo.Text, codigo)
                        End If

                        '' grava quando deliverry
                        RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set excluido=1,cod_gerente='" & CodigoGerente & "',nome_gerente='" & TextoSql(NomeGerente) & "',motivo='" & TextoSql(txtmotivo.Text) & "',baixa=0,datahora_excluido='" & ObterDataHoraPadraoMysql() & "' where id='" & GridView1.GetRowCellValue(i, "id").ToString & "'")

                End Select
            Next
            ' Runs after every line is updated and before any printing, so a print failure below
            ' does not undo the database changes.
            VendasDesagruparCartoes()
            ' With ImprimirCancelamentoProduto set to "0" no slip is produced at all.
            If ImprimirCancelamentoProduto = "0" Then
                VoltaTela()
                Exit Sub
            End If
            ' On the ECF, EcfLiberacao(True) must succeed before the report opens; if it fails the
            ' slip is queued through GravaGercom instead.
            If ModeloEmissorCupomFiscal = "ECF" Then
                If EcfLiberacao(True) = True Then
                    ' Every ECF step below fails the same way: re-enable the form, call
                    ' EcfLiberacao(False), show EcfMensagemErroRetorno and close. Lines already
                    ' marked deleted stay deleted.
                    If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = False Then
                        Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                    If EcfRelatorioImprime("<e>CANCELAMENTO</e>") = False Then
                        Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                    Select Case ModuloVendaGeral
                        Case "MESA", "CARTAO"
                            ' For MESA and CARTAO the header shows the mode and the typed table or
                            ' card number; the <e> tags go to the printer unchanged.
                            If EcfRelatorioImprime(ModuloVendaGeral & ": <e>" & MesaCartaoInformadoTeclado & "</e>") = False Then
                                Enabled = True
                                EcfLiberacao(False)
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                VoltaTela()
                                Exit Sub
                            End If
                        Case "DELIVERY"
                            ' For DELIVERY the control number and the customer name are read from
                            ' the open delivery screen.
                            If EcfRelatorioImprime(ModuloVendaGeral & " Ctrl: <e>" & frm_vendas_delivery.lblnumerocontrole.Caption & "</e>") = False Then
                                Enabled = True
                                EcfLiberacao(False)
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                VoltaTela()
                                Exit Sub
                            End If
                            If EcfRelatorioImprime("Cliente: <e>" & frm_vendas_delivery.txtnome.Text & " " & frm_vendas_delivery.txtsobrenome.Text & "</e>") = False Then
                                Enabled = True
                                EcfLiberacao(False)
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                VoltaTela()
                                Exit Sub
                            End If
                    End Select
                    If EcfRelatorioImprime("Op cx: " & NomeUsuarioAbertura) = False Then
                        Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                    If EcfRelatorioImprime("Gerente: " & NomeGerente) = False Then
                        Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                    If EcfRelatorioImprime("Data: " & Date.Now()) = False Then
                        Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                    If EcfRelatorioImprime("N.Caixa: " & NumeroCaixa) = False Then
                        Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                    If EcfRelatorioImprime("Motivo :" & UCase(txtmotivo.Text)) = False Then
                        Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                    ' The column header is 42 characters wide, matching the width of each item
                    ' line below.
                    If EcfRelatorioImprime("Cod---Descricao------------------------Qtd") = False Then
                        Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                    For i = 0 To GridView1.RowCount - 1
                        GridView1.SelectRow(i)
                        Select Case ModuloVendaGeral
                            Case "MESA", "CARTAO"
                                If ModeloEmissorCupomFiscal = "ECF" Then
                                    ' Item line: code cut to 5 characters and padded to 6,
                                    ' description cut to 27, then spaces so description plus
                                    ' quantity fill 36, then quantity cut to 8. Code 123,
                                    ' description PIZZA and quantity 2 give 123, 3 spaces, PIZZA,
                                    ' 30 spaces, 2, which is 42 characters; at least one space
                                    ' always separates description and quantity.
                                    If EcfRelatorioImprime(Mid(GridView1.GetRowCellValue(i, "Código").ToString, 1, 5) & Space(6 - Len(Mid(GridView1.GetRowCellValue(i, "Código").ToString, 1, 5))) & "" & Mid(GridView1.GetRowCellValue(i, "Descrição").ToString, 1, 27) & "" & Space(36 - (Len(Mid(GridView1.GetRowCellValue(i, "Descrição").ToString, 1, 27)) + Len(Mid(GridView1.GetRowCellValue(i, "Qtd").ToString, 1, 8)))) & "" & Mid(GridView1.GetRowCellValue(i, "Qtd").ToString, 1, 8)) = False Then
                                        EcfLiberacao(False)
                                        Enabled = True
                                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                        VoltaTela()
                                        Exit Sub
                                    End If
                                End If
                            Case "DELIVERY"
                                If ModeloEmissorCupomFiscal = "ECF" Then
                                    ' Delivery lines use the same 42-character layout.
                                    If EcfRelatorioImprime(Mid(GridView1.GetRowCellValue(i, "Código").ToString, 1, 5) & Space(6 - Len(Mid(GridView1.GetRowCellValue(i, "Código").ToString, 1, 5))) & "" & Mid(GridView1.GetRowCellValue(i, "Descrição").ToString, 1, 27) & "" & Space(36 - (Len(Mid(GridView1.GetRowCellValue(i, "Descrição").ToString, 1, 27)) + Len(Mid(GridView1.GetRowCellValue(i, "Qtd").ToString, 1, 8)))) & "" & Mid(GridView1.GetRowCellValue(i, "Qtd").ToString, 1, 8)) = False Then
                                        EcfLiberacao(False)
                                        Enabled = True
                                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                        VoltaTela()
                                        Exit Sub
                                    End If
                                End If
                        End Select

                    Next
                    ' A blank line and a signature line end the slip before the report is closed.
                    If EcfRelatorioImprime("") = False Then
                        EcfLiberacao(False)
                        Enabled = True
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                    If EcfRelatorioImprime("Assinatura ____________________") = False Then
                        EcfLiberacao(False)
                        Enabled = True
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                    If EcfRelatorioFecha() = False Then
                        EcfLiberacao(False)
                        Enabled = True
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        VoltaTela()
                        Exit Sub
                    End If
                Else
                    ' When EcfLiberacao(True) fails the slip is queued instead of printed; models
                    ' other than ECF reach the same label by falling through.
                    GoTo GravaGercom
                End If
                ' A slip printed on the ECF closes the form here, so nothing is queued as well.
                VoltaTela()
                Exit Sub
            End If
GravaGercom:
            ' Clears lines queued earlier for this caixa so the queue holds only this
            ' cancellation, then inserts one row per slip line, header first.
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & NumeroCaixa & "'")
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','<e>CANCELAMENTO</e>')")
            ' The header always uses the Cartao label with the typed number, whatever the mode.
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Cartao: <e>" & TextoSql(MesaCartaoInformadoTeclado) & "</e>')")
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Op cx: " & TextoSql(NomeUsuarioAbertura) & "')")
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Gerente: " & TextoSql(NomeGerente) & "')")
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Data: " & Date.Now() & "')")
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','N.Caixa: " & NumeroCaixa & "')")
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Motivo :" & TextoSql(UCase(txtmotivo.Text)) & "')")
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Cod---Descricao------------------------Qtd')")
            For i = 0 To GridView1.RowCount - 1
                GridView1.SelectRow(i)
                Select Case ModuloVendaGeral
                    Case "MESA", "CARTAO"
                        ' Same 42-character layout as the ECF line. TextoSql escapes only the cut
                        ' description, and the padding is measured on the unescaped text, so a
                        ' quote in a name does not shift the quantity column.
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & Mid(GridView1.GetRowCellValue(i, "Código").ToString, 1, 5) & Space(6 - Len(Mid(GridView1.GetRowCellValue(i, "Código").ToString, 1, 5))) & "" & TextoSql(Mid(GridView1.GetRowCellValue(i, "Descrição").ToString, 1, 27)) & "" & Space(36 - (Len(Mid(GridView1.GetRowCellValue(i, "Descrição").ToString, 1, 27)) + Len(Mid(GridView1.GetRowCellValue(i, "Qtd").ToString, 1, 8)))) & "" & Mid(GridView1.GetRowCellValue(i, "Qtd").ToString, 1, 8) & "')")
                    Case "DELIVERY"
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & Mid(GridView1.GetRowCellValue(i, "Código").ToString, 1, 5) & Space(6 - Len(Mid(GridView1.GetRowCellValue(i, "Código").ToString, 1, 5))) & "" & TextoSql(Mid(GridView1.GetRowCellValue(i, "Descrição").ToString, 1, 27)) & "" & Space(36 - (Len(Mid(GridView1.GetRowCellValue(i, "Descrição").ToString, 1, 27)) + Len(Mid(GridView1.GetRowCellValue(i, "Qtd").ToString, 1, 8)))) & "" & Mid(GridView1.GetRowCellValue(i, "Qtd").ToString, 1, 8) & "')")
                End Select

            Next
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','')")
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Assinatura ____________________')")
            ' Records a production print request tagged EXCLUIR PRODUTOS with the current mode,
            ' after the last queued line is inserted.
            GravaImpressaoProducao(NumeroCaixa, Idloja, "EXCLUIR PRODUTOS", ModuloVendaGeral, "0", "")
            VoltaTela()
        Catch ex As Exception
            ' Errors are logged through GravaErroGeral.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Entry point for F5 and the confirm button. It checks the reason, then either hands off to
    ''' the line-level path or cancels the whole receipt: fiscal cancellation first, then the
    ''' receipt, its sales lines and related records marked deleted, customer credit and tab
    ''' balances reversed, and a slip printed last.
    ''' </summary>
    Private Sub ConfirmaExclusaoCupom()
        Try
            Dim dt As DataTable
            Dim Cupom, NumeroPedido, Liquido, modulo, coo, status, sob, rpta, sqlInsert As String
            Dim numero As Integer
            Dim codigoCliente As String
            Dim CreditoCliente, SaldoCliente, NovoSaldo, saldoFinal As Double
            numero = GeraNumeroRandow()
            dt = New DataTable
            status = ""
            '' formatação para o mysql
            txtmotivo.Text = Trim(UCase(RemoveAcentos(txtmotivo.Text)))
            If txtmotivo.Text = "" Then
                MsgBox("Necessário informar o motivo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtmotivo.Focus()
                Exit Sub
            End If
            ' Rows on either sales screen grid mean a line-level cancellation; the whole-receipt
            ' path below runs only when both grids are empty.
            If frm_vendas_balcao.GridView1.RowCount > 0 Or frm_vendas_delivery.grdViewVendidos.RowCount > 0 Then
                ExcluiProdutoMesaCartaoDelivery()
                Exit Sub
            End If
            ' With an ECF only the newest receipt of this caixa and opening, the highest cupom, is
            ' read; other models look it up by NumeroCupomCancelamento.
            If ModeloEmissorCupomFiscal = "ECF" Then
                dt = RealizaConecaoMysqlDinamicaDataTable("select cupom,numero_pedido,liquido,modulo,coo_ecf,mesa,excluido,pendura,status_ecf from gw_recebimento_caixa where numero_caixa='" & NumeroCaixa & "' and numero_abertura='" & NumeroFechamentoCaixa & "'  order by cupom desc limit 0,1")
            Else
                dt = RealizaConecaoMysqlDinamicaDataTable("select cupom,numero_pedido,liquido,modulo,coo_ecf,mesa,excluido,pendura,status_ecf from gw_recebimento_caixa where numero_caixa='" & NumeroCaixa & "' and numero_abertura='" & NumeroFechamentoCaixa & "' and numero_pedido='" & TextoSql(NumeroCupomCancelamento) & "' order by cupom desc limit 0,1")
            End If
            If dt.Rows.Count > 0 Then
                ' A receipt already deleted is refused on the ECF; on other models the process
                ' goes ahead and the same values are loaded.
                If dt.Rows(0).Item("excluido") = "1" Then
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        MsgBox("Cupom já excluído,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        dt = Nothing
                        Exit Sub
                    Else
                        Cupom = dt.Rows(0).Item("Cupom")
                        NumeroPedido = dt.Rows(0).Item("numero_pedido")
                        Liquido = dt.Rows(0).Item("Liquido")
                        modulo = dt.Rows(0).Item("modulo")
                        coo = dt.Rows(0).Item("coo_ecf")
                        ' The receipt's pendura value is kept in saldoFinal and later added back
                        ' to the customer's balance.
                        saldoFinal = dt.Rows(0).Item("Pendura")
                    End If
                Else
                    Cupom = dt.Rows(0).Item("Cupom")
                    NumeroPedido = dt.Rows(0).Item("numero_pedido")
                    Liquido = dt.Rows(0).Item("Liquido")
                    modulo = dt.Rows(0).Item("modulo")
                    coo = dt.Rows(0).Item("coo_ecf")
                    saldoFinal = dt.Rows(0).Item("Pendura")
                End If
            Else
                MsgBox("Não foi possível selecionar o cupom,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            Select Case ModuloVendaGeral
                Case "CARTAO", "MESA"
                Case "DELIVERY"
                Case "BILHETERIA"
                    '' bilheteria
                Case "BALCAO"
            End Select
            dt = Nothing
            ' A cupom that is not numeric makes the whole cancellation do nothing, and the form
            ' stays open.
            If IsNumeric(Cupom) = True Then
                ' The confirmation shows the receipt number and value, and No is the default
                ' button.
                If MsgBox("Você confirma a exclusão do cupom Nº: " & Cupom & "" & " no valor de R$ " & FormataMoedaBrasil2CasasDecimais(Liquido), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                    Me.Enabled = False
                    ' Without a numeric manager code, the operator who opened the caixa is
                    ' recorded as manager.
                    If IsNumeric(CodigoGerente) = False Then
                        CodigoGerente = CodigoUsuarioAbertura
                        NomeGerente = NomeUsuarioAbertura
                    End If
                    ' The receipt is read again after confirmation. Unlike the first read,
                    ' status_ecf is taken here, and only when the receipt is not yet deleted, so
                    ' status stays empty for a receipt already deleted.
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        dt = RealizaConecaoMysqlDinamicaDataTable("select cupom,numero_pedido,liquido,modulo,coo_ecf,mesa,excluido,pendura,status_ecf from gw_recebimento_caixa where numero_caixa='" & NumeroCaixa & "' and numero_abertura='" & NumeroFechamentoCaixa & "'  order by cupom desc limit 0,1")
                    Else
                        dt = RealizaConecaoMysqlDinamicaDataTable("select cupom,numero_pedido,liquido,modulo,coo_ecf,mesa,excluido,pendura,status_ecf from gw_recebimento_caixa where numero_caixa='" & NumeroCaixa & "' and numero_abertura='" & NumeroFechamentoCaixa & "' and numero_pedido='" & TextoSql(NumeroCupomCancelamento) & "' order by cupom desc limit 0,1")
                    End If
                    If dt.Rows.Count > 0 Then
                        If dt.Rows(0).Item("excluido") = "1" Then
                            If ModeloEmissorCupomFiscal = "ECF" Then
                                Enabled = True
                                MsgBox("Cupom já excluído,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                dt = Nothing
                                Exit Sub
                            Else
                                Cupom = dt.Rows(0).Item("Cupom")
                                NumeroPedido = dt.Rows(0).Item("numero_pedido")
                                Liquido = dt.Rows(0).Item("Liquido")
                                modulo = dt.Rows(0).Item("modulo")
                                coo = dt.Rows(0).Item("coo_ecf")
                                saldoFinal = dt.Rows(0).Item("Pendura")
                            End If
                        Else
                            status = dt.Rows(0).Item("status_ecf")
                            Cupom = dt.Rows(0).Item("Cupom")
                            NumeroPedido = dt.Rows(0).Item("numero_pedido")
                            Liquido = dt.Rows(0).Item("Liquido")
                            modulo = dt.Rows(0).Item("modulo")
                            coo = dt.Rows(0).Item("coo_ecf")
                            saldoFinal = dt.Rows(0).Item("Pendura")
                        End If
                    Else
                        Enabled = True
                        MsgBox("Não foi possível selecionar o cupom,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If

                    ' And binds tighter than Or: this runs for SAT SP outside BILHETERIA, or
                    ' whenever NFCeAtivo is True in any mode.
                    If ModeloEmissorCupomFiscal = "SAT SP" And ModuloVendaGeral <> "BILHETERIA" Or NFCeAtivo = True Then

                        Dim solicitacao As String = ""
                        Dim dtsat As New DataTable
                        If NFCeAtivo = False Then
                            solicitacao = "CANCELAMENTO CUPOM SAT"
                        Else
                            solicitacao = "NFCE CANCELAR CUPOM"
                        End If
                        '' requisição para o sat
                        If status = "SAT CONTINGENCIA" Then
                        Else
                            ' No request is sent for a receipt in SAT CONTINGENCIA. Otherwise
                            ' SatOperacoes sends the order, caixa and sector. On failure nothing
                            ' in the database has changed yet, so the form is re-enabled and left
                            ' open for a retry.
                            If SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=" & solicitacao & "&numero_pedido=" & NumeroPedido & "&numero_caixa=" & NumeroCaixa & "&setor_venda=" & modulo, True, "OK", True, True, 60, solicitacao, "CANCELAMENTO") = False Then
                                prgbarra.Visible = False
                                MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Critical, "Cydarel")
                                Enabled = True
                                Exit Sub
                            End If
                        End If
                        '' excluindo de acordo com o pedido
                        dtsat = New DataTable
                        ' Fiscal records are found by numero_pedido_base first, taking all
                        ' matches, and otherwise by numero_pedido, taking only the newest. Each
                        ' one is marked deleted by the caixa operator, and a production print is
                        ' recorded as CANCELAMENTO SAT or CANCELAMENTO NFCE.
                        dtsat = RealizaConecaoMysqlDinamicaDataTable("select id,numero_pedido from obvivik_cupom where excluido=0 and idloja='" & Idloja & "' and numero_pedido_base='" & NumeroPedido & "' order by id desc")
                        If dtsat.Rows.Count <= 0 Then
                            dtsat = RealizaConecaoMysqlDinamicaDataTable("select id,numero_pedido from obvivik_cupom where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedido & "' order by id desc limit 0,1")
                        End If
                        If dtsat.Rows.Count > 0 Then
                            For primeira As Integer = 0 To dtsat.Rows.Count - 1
                                RealizaConecaoMysqlDinamicaDataTable("update obvivik_cupom set excluido=1,codigo_operador_exclusao='" & CodigoUsuarioAbertura & "',nome_operador_exclusao='" & TextoSql(NomeUsuarioAbertura) & "',datahora_exclusao='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & dtsat.Rows(primeira).Item("numero_pedido") & "' and id='" & dtsat.Rows(primeira).Item("id") & "'")
                                If NFCeAtivo = False Then
                                    GravaImpressaoProducao(NumeroCaixa, Idloja, "CANCELAMENTO SAT", "MESA", dtsat.Rows(primeira).Item("numero_pedido"), "PEDIDO")
                                Else
                                    GravaImpressaoProducao(NumeroCaixa, Idloja, "CANCELAMENTO NFCE", "MESA", dtsat.Rows(primeira).Item("numero_pedido"), "PEDIDO")
                                End If
                            Next
                        Else
                            ' A missing fiscal record only raises a warning, and none in
                            ' contingency; the cancellation continues.
                            If status <> "SAT CONTINGENCIA" Then
                                MsgBox("Não foi possível editar o cupom excluído!", MsgBoxStyle.Critical, "Cydarel")
                            End If

                        End If
                        prgbarra.Visible = False
                    End If
                    dt = Nothing
                    ' Courtesy rows are matched by receipt number, not by order number.
                    dt = RealizaConecaoMysqlDinamicaDataTable("update gw_cortesia set excluido=1 where idloja='" & Idloja & "' and numero_cupom='" & Cupom & "'")

                    ''''''''' exclui o cupom
                    RealizaConecaoMysqlDinamicaDataTable("update gw_recebimento_caixa set excluido=1,datahora_excluido='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & CodigoGerente & "',nome_gerente='" & TextoSql(NomeGerente) & "',motivo='" & TextoSql(txtmotivo.Text) & "' where excluido=0 and cupom='" & Cupom & "'")

                    '' excluiu cartao recebido
                    rpta = ""
                    ' For card and table receipts the group of the first matching received-card
                    ' row is used, and table lines of every order in that group are marked
                    ' deleted, not only this order's.
                    If modulo = "CARTAO" Or modulo = "MESA" Then

                        '' cada cartão recebido o sistema gera os dados na tabela gw_cartao_recebido com um código randow esta na tabela
                        ''cartao recebido em numero_agrupamento
                        Dim NovoDtVendas As New DataTable
                        NovoDtVendas = RealizaConecaoMysqlDinamicaDataTable("select numero_agrupamento from gw_cartao_recebido where idloja='" & Idloja & "' and numero_pedido='" & NumeroPedido & "'")
                        If NovoDtVendas.Rows.Count > 0 Then
                            NovoDtVendas = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_cartao_recebido where numero_agrupamento='" & NovoDtVendas.Rows(0).Item("numero_agrupamento") & "'")
                            If NovoDtVendas.Rows.Count > 0 Then
                                For i As Integer = 0 To NovoDtVendas.Rows.Count - 1
                                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,cod_gerente='" & CodigoGerente & "',nome_gerente='" & TextoSql(NomeGerente) & "',motivo='" & TextoSql(txtmotivo.Text) & "',baixa=0,datahora_exclusao='" & ObterDataHoraPadraoMysql() & "' where numero_pedido='" & NovoDtVendas.Rows(i).Item("numero_pedido") & "' and idloja='" & Idloja & "' and excluido=0")
                                Next
                            End If
                            '' fim cartao recebido
                        End If
                    End If

                    ' The loop walks the grid rows, but every table update is keyed by
                    ' NumeroPedido, so each pass repeats the same order-wide update; the per-row
                    ' work is the loss record for PERDA rows. modulo comes from the receipt, not
                    ' from ModuloVendaGeral, and with an empty grid none of these updates run.
                    For i As Integer = 0 To GridView1.RowCount - 1
                        GridView1.SelectRow(i)
                        Select Case modulo
                            Case "BILHETERIA"
                                ' BILHETERIA also marks the generated tickets of the order in
                                ' gw_bilheteiro_gerado.
                                RealizaConecaoMysqlDinamicaDataTable("update gw_bilheteiro_venda set excluido=1,codigo_gerente='" & CodigoGerente & "',nome_gerente='" & TextoSql(NomeGerente) & "',motivo='" & TextoSql(txtmotivo.Text) & "',baixa=0,datahora_excluido='" & ObterDataHoraPadraoMysql() & "' where numero_pedido='" & NumeroPedido & "'")
                                RealizaConecaoMysqlDinamicaDataTable("update gw_bilheteiro_gerado set excluido=1,codigo_gerente='" & CodigoGerente & "',nome_gerente='" & TextoSql(NomeGerente) & "',motivo='" & TextoSql(txtmotivo.Text) & "',datahora_excluido='" & ObterDataHoraPadraoMysql() & "' where numero_pedido='" & NumeroPedido & "'")
                            Case "MESA", "CARTAO"
                                If GridView1.GetRowCellValue(i, "Destino") = "PERDA" Then
                                    dt = Nothing
                                    Call GravaProdutoPerda(GridView1.GetRowCellValue(i, "Código").ToString, GridView1.GetRowCellValue(i, "Qtd").ToString, txtmotivo.Text, rpta)
                                End If
                                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,cod_gerente='" & CodigoGerente & "',nome_gerente='" & TextoSql(NomeGerente) & "',motivo='" & TextoSql(txtmotivo.Text) & "',baixa=0,datahora_exclusao='" & ObterDataHoraPadraoMysql() & "' where numero_pedido='" & NumeroPedido & "'")
                            Case "DELIVERY"
                                If GridView1.GetRowCellValue(i, "Destino") = "PERDA" Then
                                    dt = Nothing
                                    Call GravaProdutoPerda(GridView1.GetRowCellValue(i, "Código").ToString, GridView1.GetRowCellValue(i, "Qtd").ToString, txtmotivo.Text, rpta)
                                End If

                                '' grava quando deliverry
                                RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set excluido=1,cod_gerente='" & CodigoGerente & "',nome_gerente='" & TextoSql(NomeGerente) & "',datahora_excluido='" & ObterDataHoraPadraoMysql() & "',motivo='" & TextoSql(txtmotivo.Text) & "',baixa=0 where numero_pedido='" & NumeroPedido & "'", numero)
                            Case "BALCAO"
                                If GridView1.GetRowCellValue(i, "Destino") = "PERDA" Then
                                    Call GravaProdutoPerda(GridView1.GetRowCellValue(i, "Código").ToString, GridView1.GetRowCellValue(i, "Qtd").ToString, txtmotivo.Text, rpta)
                                End If
                                ' BALCAO lines are marked deleted with baixa reset, but without
                                ' manager, reason or time.
                                RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set excluido=1,baixa=0 where numero_pedido='" & NumeroPedido & "'", numero)
                        End Select
                    Next
                    ' These order-level records are marked or removed for every modulo.
                    RealizaConecaoMysqlDinamicaDataTable("update gw_desconto_produto set excluido=1 where numero_pedido='" & NumeroPedido & "'")
                    '' exclui da tabela numero pessoas
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_numeropessoas where numero_pedido='" & NumeroPedido & "'")
                    ''' exclui o ticket
                    If modulo = "BALCAO" Then
                        ' Ticket control rows are marked only for BALCAO and only when
                        ' Ticket1a1Balcao is "1".
                        If Ticket1a1Balcao = "1" Then
                            RealizaConecaoMysqlDinamicaDataTable("update gw_controleticket set excluido=1,data_excluido='" & ObterDataHoraPadraoMysql() & "',codigo_gerente='" & CodigoGerente & "',nome_gerente='" & TextoSql(NomeGerente) & "' where numero_pedido='" & NumeroPedido & "'")
                        End If
                    End If
                    '' exluiu a comissão
                    RealizaConecaoMysqlDinamicaDataTable("update gw_comissao_realizadas set excluido=1 where numero_pedido='" & NumeroPedido & "'")
                    RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set excluido=1,codigo_operador='" & CodigoGerente & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "' where numero_pedido='" & NumeroPedido & "'")
                    RealizaConecaoMysqlDinamicaDataTable("update gw_controle_repique set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedido & "'")
                    '' atualiza
                    Dim dtMarcha As New DataTable
                    dt = Nothing
                    ' A credit given on this order is reversed on the customer's balance and then
                    ' the credit record is removed.
                    dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_penduras_credito where numero_pedido='" & NumeroPedido & "'")
                    If dt.Rows.Count > 0 Then
                        dtMarcha = RealizaConecaoMysqlDinamicaDataTable("select saldo from gw_clientes where id='" & dt.Rows(0).Item("cod_cliente") & "'")
                        If dtMarcha.Rows.Count > 0 Then
                            SaldoCliente = dtMarcha.Rows(0).Item("saldo")
                            ' The new balance is the current saldo minus the credited amount, so
                            ' saldo 50 with credito 20 becomes 30; only the first credit row's
                            ' client and amount are applied.
                            NovoSaldo = SaldoCliente - dt.Rows(0).Item("credito")
                            ' The Double is turned into text and passed through both formatting
                            ' helpers before it is written back as saldo.
                            sqlInsert = NovoSaldo
                            sqlInsert = FormataMoedaBrasil2CasasDecimais(sqlInsert)
                            sqlInsert = FormataMoedaMysql(sqlInsert)
                            RealizaConecaoMysqlDinamicaDataTable("update gw_clientes set saldo='" & sqlInsert & "' where id='" & dt.Rows(0).Item("cod_cliente") & "'", numero)
                        End If
                        ' Every credit row of the order is deleted, and this runs even when the
                        ' client was not found.
                        RealizaConecaoMysqlDinamicaDataTable("delete from gw_penduras_credito where numero_pedido='" & NumeroPedido & "'", numero)
                    End If
                    '' exclui penduras
                    If saldoFinal > 0 Then
                        ' Runs only when the receipt had a positive pendura value; that value is
                        ' added to the client's saldo, so saldo 30 plus pendura 45.5 gives 75.5.
                        dt = Nothing
                        dtMarcha = Nothing
                        dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_penduras where numero_pedido='" & NumeroPedido & "' and idloja='" & Idloja & "'", numero)
                        If dt.Rows.Count > 0 Then
                            codigoCliente = dt.Rows(0).Item("cod_cliente")
                            dtMarcha = RealizaConecaoMysqlDinamicaDataTable("select saldo from gw_clientes where id='" & codigoCliente & "'", numero)
                            If dtMarcha.Rows.Count > 0 Then
                                CreditoCliente = dtMarcha.Rows(0).Item("saldo")
                                NovoSaldo = CreditoCliente + saldoFinal
                                sqlInsert = NovoSaldo
                                sqlInsert = FormataMoedaBrasil2CasasDecimais(sqlInsert)
                                sqlInsert = FormataMoedaMysql(sqlInsert)
                                RealizaConecaoMysqlDinamicaDataTable("update gw_clientes set saldo='" & sqlInsert & "' where id='" & codigoCliente & "'", numero)
                                ' The tab rows are copied into gw_penduras_excluidas before they
                                ' are deleted, and the following update stamps reason, manager and
                                ' time on the copies; deleting first would leave nothing to copy.
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_penduras_excluidas (idloja,cod_cliente,nome_cliente,telefone,datahora,data_base,codigo_operador,nome_operador,numero_caixa,periodo,modulo,numero_abertura,cupom,total_produto,servico,desconto,liquido,pago,numero_pedido,valor_pendura,fechado) select idloja,cod_cliente,nome_cliente,telefone,datahora,data_base,codigo_operador,nome_operador,numero_caixa,periodo,modulo,numero_abertura,cupom,total_produto,servico,desconto,liquido,pago,numero_pedido,valor_pendura,fechado from gw_penduras where numero_pedido='" & NumeroPedido & "' and cod_cliente='" & codigoCliente & "'", numero)
                                RealizaConecaoMysqlDinamicaDataTable("update gw_penduras_excluidas set motivo='" & TextoSql(UCase(txtmotivo.Text)) & "',codigo_gerente='" & CodigoGerente & "',nome_gerente='" & TextoSql(NomeGerente) & "',datahora_excluido='" & ObterDataHoraPadraoMysql() & "' where numero_pedido='" & NumeroPedido & "' and cod_cliente='" & codigoCliente & "'", numero)
                                RealizaConecaoMysqlDinamicaDataTable("delete from gw_penduras where numero_pedido='" & NumeroPedido & "' and cod_cliente='" & codigoCliente & "'", numero)
                            Else
                                ' A missing client or a missing tab only raises a warning; the
                                ' rest of the cancellation still completes.
                                MsgBox("Não foi possível selecionar este cliente no cadastro!", MsgBoxStyle.Critical, "Cydarel")
                            End If
                        Else
                            MsgBox("Não foi possível selecionar a pendura para exclusão!", MsgBoxStyle.Critical, "Cydarel")
                        End If
                    End If
                    '''''''''''''''''''''''''' retorno
                    Dim Retorno = "OK"
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        ' Fiscal cancellation is requested only when a coo is recorded and is not
                        ' "0". A failure only warns: the database changes above stay and the slip
                        ' still prints.
                        If coo <> "" Then
                            If coo <> "0" Then
                                If EcfCupomCancelaCupomFiscal() = False Then
                                    MsgBox("Ocorreu um erro no cancelamento do cupom fiscal segue o retorno: " & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                End If
                            End If
                        End If
                        ' Slip text: receipt number, operator, manager, time, caixa, reason, the
                        ' receipt value under a rule, and a signature line.
                        sob = "CUPOM CANCELADO: " & Cupom & Space(10) & vbCrLf
                        sob = sob & "Op cx: " & NomeUsuarioAbertura & vbCrLf
                        sob = sob & "Gerente: " & NomeGerente & vbCrLf
                        sob = sob & "Data: " & Date.Now() & vbCrLf
                        sob = sob & "N.Caixa: " & NumeroCaixa & vbCrLf
                        sob = sob & "Motivo :" & UCase(txtmotivo.Text) & vbCrLf
                        sob = sob & "------------------------------------------" & vbCrLf
                        sob = sob & "                                    " & FormataMoedaBrasil2CasasDecimais(Liquido) & vbCrLf
                        sob = sob & "                                    ------" & vbCrLf
                        sob = sob & vbCrLf
                        sob = sob & "Ass.--------------------------------------" & vbCrLf
                        sob = sob & vbCrLf
                        sob = sob & "------------------------------------Cydarel " & NomeVersaoGw
                        ' The slip is printed as a management report only when
                        ' ImprimirCancelamentoProduto is "1"; a failed print line still closes the
                        ' report.
                        If ImprimirCancelamentoProduto = "1" Then
                            If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = False Then
                                MsgBox("Ocorreu um erro na abertura do comprovante de cancelamento segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Else
                                If EcfRelatorioImprime(sob) = False Then
                                    EcfRelatorioFecha()
                                    MsgBox("Ocorreu um erro na abertura do comprovante de cancelamento segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                Else
                                    If EcfRelatorioFecha() = False Then
                                        MsgBox("Ocorreu um erro na abertura do comprovante de cancelamento segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' BILHETERIA prints the same slip through non-fiscal printing, under a new
                    ' print number from GeraNumeroImpressao.
                    If ModuloVendaGeral = "BILHETERIA" Then
                        Dim Numimpre As String = GeraNumeroImpressao()
                        Dim mens As String = ""
                        mens = "CUPOM CANCELADO: " & Cupom & Space(10) & vbCrLf
                        mens = mens & "Op cx: " & NomeUsuarioAbertura & vbCrLf
                        mens = mens & "Gerente: " & NomeGerente & vbCrLf
                        mens = mens & "Data: " & Date.Now() & vbCrLf
                        mens = mens & "N.Caixa: " & NumeroCaixa & vbCrLf
                        mens = mens & "Motivo :" & UCase(txtmotivo.Text) & vbCrLf
                        mens = mens & "------------------------------------------" & vbCrLf
                        mens = mens & "                                    " & FormataMoedaBrasil2CasasDecimais(Liquido) & vbCrLf
                        mens = mens & "                                    ------" & vbCrLf
                        mens = mens & vbCrLf
                        mens = mens & "Ass.--------------------------------------" & vbCrLf
                        mens = mens & vbCrLf
                        mens = mens & "------------------------------------Cydarel " & NomeVersaoGw & vbCrLf

                        Call ImpressaoGeralNaoFiscal(Numimpre, mens, True)
                    End If
                    ' The form is re-enabled before the success message so VoltaTela closes it
                    ' from a normal state.
                    Enabled = True
                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                    VoltaTela()
                Else
                    ' Answering No leaves the form open and enabled, because Enabled was not yet
                    ' changed.
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ' Errors are logged through GravaErroGeral.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar confirm button runs the same path as F5.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ConfirmaExclusaoCupom()
    End Sub

End Class
