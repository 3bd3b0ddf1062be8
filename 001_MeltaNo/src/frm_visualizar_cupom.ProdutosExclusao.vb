' Loads and displays the store's finished sales and lets the user cancel a selected receipt. The
' sales are read from four tables (counter, local delivery, ticket office and tables), always
' filtered by the current store, `excluido=0` and `baixa=1`, with their columns aliased so they
' can be joined by UNION ALL. On load, the grid columns are built first, then the receipts, the
' product totals with the per-person average and subgroup chart, and the detail of the focused
' receipt. Cancelling a receipt sets shared global flags and identifiers, opens the cancellation
' form, reloads everything, then clears the flags again. Every method logs exceptions through
' GravaErroGeral instead of letting them reach the caller.
Imports MySql.Data.MySqlClient

Partial Public Class frm_visualizar_cupom
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal: Nothing becomes an empty string so the
    ''' concatenation still works, and anything else goes through MySqlHelper.EscapeString so quotes
    ''' and backslashes inside it cannot end the literal early.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function

#Region "TRABALHANDO COM OS PRODUTOS REFERENTES AO CUPOM SELECIONADO"

    ''' <summary>
    ''' Fills GridView3 with the line items of one order number, whatever channel sold it.
    ''' </summary>
    Private Sub CarregaProdutosGridDetalhe(ByVal NumeroPedidoDetalhe As String)
        Try
            Dim data4 As DataTable
            Dim nrrand As Integer = GeraNumeroRandow()


            ' The columns are declared in display order (date, attendant, terminal and so on),
            ' which differs from the order the query selects them in.
            data4 = New DataTable
            data4.Columns.Add("Data", GetType(DateTime))
            data4.Columns.Add("Atendente", GetType(String))
            data4.Columns.Add("Terminal", GetType(Double))
            data4.Columns.Add("Código", GetType(Double))
            data4.Columns.Add("Descrição", GetType(String))
            data4.Columns.Add("V.Unitário", GetType(Double))
            data4.Columns.Add("Und", GetType(String))
            data4.Columns.Add("Qtd", GetType(Double))
            data4.Columns.Add("Desconto", GetType(Double))
            data4.Columns.Add("Acréscimo", GetType(Double))
            data4.Columns.Add("Total", GetType(Double))


            Dim sql As String = ""

            ' Each branch renames its own columns (descricao, und_venda, total_produto,
            ' datahora_pedido, valor_unitario) to the shared names so UNION ALL lines them up and
            ' the loop below can read them by one name.
            sql = "select codigo_produto,descricao_produto,grupo,subgrupo,unitario,unidade,qtd,desconto,acrescimo,total,datahora,nome_operador as nome_atendente,numero_caixa from gw_balcao_temp where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' and numero_pedido='" & SqlTexto(NumeroPedidoDetalhe) & "' union all " & _
                 "select codigo_produto,descricao as descricao_produto,grupo,subgrupo,unitario,und_venda as unidade,qtd,desconto,acrescimo,total_produto as total,datahora_pedido as datahora,nome_operador as nome_atendente,numero_caixa from gw_pedidodelivery_local where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' and numero_pedido='" & SqlTexto(NumeroPedidoDetalhe) & "' union all " & _
                 "select codigo_produto,descricao_produto,grupo,subgrupo,valor_unitario as unitario,unidade,qtd,desconto,acrescimo,total,datahora,nome_operador as nome_atendente,numero_caixa from gw_bilheteiro_venda where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' and numero_pedido='" & SqlTexto(NumeroPedidoDetalhe) & "' union all " & _
                 "select codigo_produto,descricao_produto,grupo,subgrupo,unitario,unidade,qtd,desconto,acrescimo,total,datahora,nome_atendente,numero_caixa from gw_mov_mesas where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' and numero_pedido='" & SqlTexto(NumeroPedidoDetalhe) & "'"
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDinamicaDataTable(sql, nrrand, 30, True)

            Dim cont As Integer = 0

            ' Copies each row into the display table, reordering the fields to match data4's
            ' columns; if the order has no rows, the grid is simply bound to an empty table.
            For cont = 0 To dt.Rows.Count - 1
                'datahora,nome_atendente,numero_caixa,codigo_produto,descricao_produto,unitario,unidade,qtd,desconto,acrescimo,total

                data4.Rows.Add(New Object() {dt.Rows(cont).Item("datahora"), dt.Rows(cont).Item("nome_atendente"), dt.Rows(cont).Item("numero_caixa"), dt.Rows(cont).Item("codigo_produto"), dt.Rows(cont).Item("descricao_produto"), dt.Rows(cont).Item("unitario"), dt.Rows(cont).Item("unidade"), dt.Rows(cont).Item("qtd"), dt.Rows(cont).Item("desconto"), dt.Rows(cont).Item("acrescimo"), dt.Rows(cont).Item("total")})
            Next
            dt = Nothing

            ' The source is set to Nothing first so the grid drops the previous table before
            ' binding the new one.
            GridControl3.DataSource = Nothing
            GridControl3.DataSource = data4
            PadraoFiltro(GridView3)

            GridView3.OptionsView.ShowGroupPanel = False
            GridView3.OptionsView.RowAutoHeight = True
            GridView3.OptionsView.ColumnAutoWidth = True
            GridView3.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

            GridView3.OptionsView.ShowFooter = True
            GridView3.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the product summary grid, the average-per-person label and the subgroup chart, all
    ''' scoped to the same store and cash register filter.
    ''' </summary>
    Private Sub CarregaProdutosGrid()
        Try

            Dim nrrand As Integer = GeraNumeroRandow()
            Dim data As DataTable
            data = New DataTable
            data.Columns.Add("Código", GetType(Double))
            data.Columns.Add("Descrição", GetType(String))
            data.Columns.Add("Grupo", GetType(String))
            data.Columns.Add("SubGrupo", GetType(String))
            data.Columns.Add("Qtd", GetType(Double))
            data.Columns.Add("Total", GetType(Double))

            Dim sql As String = ""
            Dim Vtotal As Double = 0


            If cbocaixa.Text = "Todos" Then
                ' Each channel is grouped by product inside the subquery, and the outer query
                ' groups again so that a product sold in several channels shows as one row; for
                ' example, 2 units at the counter and 3 at the tables give one row with qty 5.
                sql = "select codigo_produto,descricao_produto,grupo,subgrupo,sum(qtd) as qtd,sum(total) as total from ( select codigo_produto,descricao_produto,grupo,subgrupo,sum(qtd) as qtd,sum(total) as total from gw_balcao_temp where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' group by codigo_produto " & _
                             " union all select codigo_produto,descricao as descricao_produto,grupo,subgrupo,sum(qtd) as qtd,sum(total_produto) as total from gw_pedidodelivery_local where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' group by codigo_produto " & _
                             " union all select codigo_produto,descricao_produto,grupo,subgrupo,sum(qtd) as qtd,sum(total) as total from gw_bilheteiro_venda where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' group by codigo_produto " & _
                             " union all select codigo_produto,descricao_produto,grupo,subgrupo,sum(qtd) as qtd,sum(total) as total from gw_mov_mesas where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' group by codigo_produto ) src group by codigo_produto"
            Else
                sql = "select codigo_produto,descricao_produto,grupo,subgrupo,sum(qtd) as qtd,sum(total) as total from ( select codigo_produto,descricao_produto,grupo,subgrupo,sum(qtd) as qtd,sum(total) as total from gw_balcao_temp where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' and numero_caixa='" & SqlTexto(cbocaixa.Text) & "' group by codigo_produto " & _
                             " union all select codigo_produto,descricao as descricao_produto,grupo,subgrupo,sum(qtd) as qtd,sum(total_produto) as total from gw_pedidodelivery_local where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' and numero_caixa='" & SqlTexto(cbocaixa.Text) & "' group by codigo_produto " & _
                             " union all select codigo_produto,descricao_produto,grupo,subgrupo,sum(qtd) as qtd,sum(total) as total from gw_bilheteiro_venda where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' and numero_caixa='" & SqlTexto(cbocaixa.Text) & "' group by codigo_produto " & _
                             " union all select codigo_produto,descricao_produto,grupo,subgrupo,sum(qtd) as qtd,sum(total) as total from gw_mov_mesas where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' and numero_caixa='" & SqlTexto(cbocaixa.Text) & "' group by codigo_produto ) src group by codigo_produto"

            End If

            Dim dt As New DataTable
            Dim datasubgrupo As New DataTable
            datasubgrupo.Columns.Add("SubGrupo", GetType(String))
            datasubgrupo.Columns.Add("Valor", GetType(Double))

            dt = RealizaConecaoMysqlDinamicaDataTable(sql, nrrand, 30, True)
            Dim i As Integer = 0


            ' Vtotal accumulates the grand total of the rows shown, which becomes the dividend for
            ' the per-person value below.
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    data.Rows.Add(New Object() {dt.Rows(i).Item("codigo_produto"), dt.Rows(i).Item("descricao_produto"), dt.Rows(i).Item("grupo"), dt.Rows(i).Item("subgrupo"), dt.Rows(i).Item("qtd"), dt.Rows(i).Item("total")})
                    Vtotal += CDbl(dt.Rows(i).Item("total"))
                Next
            End If

            dt = Nothing


            Dim v_numero_pessoas As Double = 0

            ' Adds up the people recorded in records that are not yet closed (fechado=0); SUM over
            ' no rows returns NULL, which the IsDBNull check turns into 0.
            dt = RealizaConecaoMysqlDinamicaDataTable("select sum(qtd) as qtd from gw_numeropessoas where fechado=0 and idloja='" & SqlTexto(Idloja) & "'", 1, 30, True)

            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0).Item("qtd")) Then
                    v_numero_pessoas = CDbl(dt.Rows(0).Item("qtd"))
                End If
            End If
            lblnumeropessoas.Text = v_numero_pessoas

            ' Both values must be positive so there is never a division by zero; for example, a
            ' total of 300.00 with 4 people shows 75.00, and 300.00 with no people shows 0.
            If Vtotal > 0 And v_numero_pessoas > 0 Then
                lblvalorcouvert.Text = FormataMoedaBrasil2CasasDecimais(Vtotal / v_numero_pessoas)
            Else
                lblvalorcouvert.Text = FormataMoedaBrasil2CasasDecimais("0")

            End If



            ' The grid is rebound the same way as the detail grid, then grouped by group and
            ' subgroup and fully expanded so the group footers are visible.
            GridControl5.DataSource = Nothing
            GridControl5.DataSource = data
            PadraoFiltro(GridView5)

            GridView5.OptionsView.ShowGroupPanel = False
            GridView5.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
            GridView5.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

            GridView5.OptionsView.ShowFooter = True
            GridView5.BestFitColumns()

            GridView5.Columns("Grupo").GroupIndex = 1
            GridView5.Columns("SubGrupo").GroupIndex = 1
            GridView5.ExpandAllGroups()

            ' The chart query repeats the same register filter, grouping only by subgroup and
            ' drawing on the counter, delivery and table tables.
            If cbocaixa.Text = "Todos" Then
                sql = "select subgrupo,sum(total) as total from ( select subgrupo,sum(total) as total from gw_balcao_temp where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' group by subgrupo " & _
                            " union all select subgrupo,sum(total_produto) as total from gw_pedidodelivery_local where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' group by subgrupo " & _
                            " union all select subgrupo,sum(total) as total from gw_mov_mesas where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' group by subgrupo ) src group by subgrupo"
            Else
                sql = "select subgrupo,sum(total) as total from ( select subgrupo,sum(total) as total from gw_balcao_temp where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' and numero_caixa='" & SqlTexto(cbocaixa.Text) & "' group by subgrupo " & _
                            " union all select subgrupo,sum(total_produto) as total from gw_pedidodelivery_local where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' and numero_caixa='" & SqlTexto(cbocaixa.Text) & "' group by subgrupo " & _
                            " union all select subgrupo,sum(total) as total from gw_mov_mesas where excluido=0 and baixa=1 and idloja='" & SqlTexto(Idloja) & "' and numero_caixa='" & SqlTexto(cbocaixa.Text) & "' group by subgrupo ) src group by subgrupo"
            End If


            dt = RealizaConecaoMysqlDinamicaDataTable(sql, 1, 30, True)
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    datasubgrupo.Rows.Add(New Object() {dt.Rows(i).Item("subgrupo"), dt.Rows(i).Item("total")})
                Next
            End If

            ' Sorting by Valor descending and copying with ToTable hands the chart a table already
            ' in largest-first order.
            Dim myView As New DataView(datasubgrupo)
            myView.Sort = " Valor DESC"

            Dim dtview As DataTable = myView.ToTable

            ' Existing titles and series are removed before rebinding so that repeated reloads do
            ' not stack old series on the chart.
            ChartControl2.DataSource = Nothing
            ChartControl2.Titles.Clear()
            ChartControl2.Series.Clear()

            With ChartControl2
                .DataSource = dtview
                ' Using SubGrupo as the series data member makes one series per subgroup, each
                ' with its own total as the value.
                .SeriesDataMember = "SubGrupo"
                .SeriesTemplate.ArgumentDataMember = "SubGrupo"
                .SeriesTemplate.ValueDataMembers.AddRange(New String() {"Valor"})
                .SeriesNameTemplate.BeginText = ""

                .Legend.Visible = False
                .Dock = DockStyle.Fill
                .SeriesTemplate.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                ' Labels are also switched on for any series already present in the collection, in
                ' addition to the template setting for generated ones.
                For i = 0 To ChartControl2.Series.Count - 1
                    ChartControl2.Series.Item(i).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                Next
            End With

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#End Region

#Region "FUNÇÕES REFERENTES AOS CUPONS"

    Private Sub frm_visualizar_cupom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
    End Sub

    ''' <summary>
    ''' Sets up the form at open: visibility of ribbon groups and captions by emitter and module,
    ''' then the column layouts, and finally the data in dependency order.
    ''' </summary>
    Private Sub frm_visualizar_cupom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Enabled = True
        Me.lblEmpresa.Caption = NomeFantasia

        ' With an ECF emitter or management mode active, both groups 4 and 5 are hidden; the
        ' ticket office module hides only group 5.
        If ModeloEmissorCupomFiscal = "ECF" Or ConfiguracaoSistema.DadosEmissor.ModoGerencial = True Then
            RibbonPageGroup4.Visible = False
            RibbonPageGroup5.Visible = False
        End If

        If ModuloVendaGeral = "BILHETERIA" Then
            RibbonPageGroup5.Visible = False
        End If

        ' When NFCe is enabled, the reprint captions name NFCe along with their shortcut keys.
        If NFCeAtivo = True Then
            BarButtonItem3.Caption = "Reimprimir Cupom" & vbNewLine & "NFCe(F6)"
            BarButtonItem4.Caption = "Reimprimir Cancelamento" & vbNewLine & "NFCe(F7)"
        End If

        ' Column creation comes before any loading so the data calls below bind into grids that
        ' already have their layout.
        CriagridCupons()
        CriaColunasProdutos()
        CriaColunasProdutosDetalhe()
        CriagridFormasRecebimento()
        CriaColunaResumo()
        CarregaCaixas()
        CarregaDadosCupons()
        CarregaProdutosGrid()
        ' SelecaoCupons must run after CarregaDadosCupons because it reads the focused row of the
        ' receipts grid.
        SelecaoCupons()
        CarregaResumo()
        grdViewResumo.OptionsView.ShowGroupPanel = False
    End Sub

    Private Sub optcupom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    ''' <summary>
    ''' Cancels the receipt focused in GridView1, using the global variables that the cancellation
    ''' form reads.
    ''' </summary>
    Private Sub ExcluiCupom()
        Try

            Dim dr As DataRow

            If GridView1.DataRowCount > 0 Then

                dr = GridView1.GetFocusedDataRow
                If IsNothing(dr) = False Then
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        ' In ECF mode only the receipt in the first row of the grid can be
                        ' cancelled; any other focused row leaves silently without changing
                        ' anything.
                        If GridView1.GetRowCellValue(0, "Nª Pedido").ToString <> dr.Item("Nª Pedido").ToString Then

                            Exit Sub

                        End If

                    End If

                    ' The order number and its module are put into globals before the form is
                    ' opened, since the cancellation path does not receive them as parameters.
                    NumeroCupomCancelamento = dr.Item("Nª Pedido").ToString
                    ModuloVendaGeral = dr.Item("Módulo").ToString

                    ' Card and table sales mark a full cancellation with baixa, and look up the
                    ' card or table number from the order number.
                    If dr.Item("Módulo").ToString = "CARTAO" Or dr.Item("Módulo").ToString = "MESA" Then
                        CancelamentoTodoCartaoBaixa = "1"
                        CancelametoCupomSelecionado = True
                        CancelamentoTodoCartao = True
                        MesaCartaoInformadoTeclado = VendasObterNumeroCartaoMesaPeloNumeroPedido(dr.Item("Nª Pedido").ToString, "1", "1", True)

                        ' A non-numeric lookup result means no card or table was found, so the
                        ' three flags are reset before leaving and no partial cancel state is left
                        ' behind.
                        If IsNumeric(MesaCartaoInformadoTeclado) = False Then
                            CancelamentoTodoCartao = False
                            CancelamentoTodoCartaoBaixa = "0"
                            CancelametoCupomSelecionado = False
                            MsgBox("Não foi possível selecionar o numero de identificação,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            Exit Sub
                        End If

                    End If

                    ' In ECF mode the form is opened with an empty order number; in other modes it
                    ' gets the focused order.
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        AbreFormCancelamentoCupom("")
                    Else
                        AbreFormCancelamentoCupom(dr.Item("Nª Pedido").ToString)
                    End If

                    ' After the form closes, the grids and summary are reloaded to reflect the
                    ' cancellation, and the flags are returned to their idle values.
                    CarregaDadosGeral()
                    CarregaResumo()
                    CancelamentoTodoCartao = False
                    CancelamentoTodoCartaoBaixa = "0"
                    CancelametoCupomSelecionado = False
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar button and the Delete key both lead to the same cancellation routine.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ExcluiCupom()
    End Sub

    Private Sub chkcupons_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)


    End Sub

    Private Sub CarregaCupons()
        Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaMovimentoCaixa()

    End Sub

    ''' <summary>
    ''' Refreshes the detail grid from the order number in the focused receipt row; with no rows or
    ''' no focus, the detail keeps its previous contents.
    ''' </summary>
    Private Sub SelecaoCupons()
        Try
            Dim dr As DataRow


            If GridView1.DataRowCount > 0 Then

                dr = GridView1.GetFocusedDataRow
                If IsNothing(dr) = False Then
                    CarregaProdutosGridDetalhe(dr.Item("Nª Pedido").ToString)

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiCupom()
        End If

    End Sub

    ''' <summary>
    ''' This runs on key release, after the grid has already moved focus with the arrow key, so the
    ''' detail follows the newly focused receipt.
    ''' </summary>
    Private Sub GridControl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            SelecaoCupons()
        End If
    End Sub

    Private Sub optcupons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Only clears GridControl1's data source; nothing is bound afterwards.
    ''' </summary>
    Private Sub CriaGridCaixa()
        Try

            GridControl1.DataSource = Nothing


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub CarregaDadosCaixa()
        Try
            CriaGridCaixa()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Disables the form and lets pending UI messages run so the disabled state shows while the
    ''' three reloads execute; receipts are reloaded before SelecaoCupons reads the focused row.
    ''' </summary>
    Private Sub CarregaDadosGeral()
        Try
            Me.Enabled = False
            My.Application.DoEvents()
            CarregaDadosCupons()
            CarregaProdutosGrid()
            SelecaoCupons()
            Me.Enabled = True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#End Region

End Class
