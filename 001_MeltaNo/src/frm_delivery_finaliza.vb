Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports MySql.Data.MySqlClient

Public Class frm_delivery_finaliza

    Dim clientes As cls_clientes

    Sub RecalculaBalcao()
        Try

            clientes = New cls_clientes
            clientes.CodigoCliente = StrCodigoClienteDelivery
            If clientes.CarregaVariaveisCliente() = False Then
                Exit Sub
            End If
            Dim Total As Double = 0
            Dim Taxa As Double = 0
            If chkbalcao.Checked = True Then
                Total = IIf(IsNumeric(frm_vendas_delivery.lbltotal.Text) = True, frm_vendas_delivery.lbltotal.Text, 0)
                Taxa = IIf(IsNumeric(frm_vendas_delivery.lbltaxa.Text) = True, frm_vendas_delivery.lbltaxa.Text, 0)
                Total = Total - Taxa
            Else
                Total = IIf(IsNumeric(frm_vendas_delivery.lbltotal.Text) = True, frm_vendas_delivery.lbltotal.Text, 0)
                Taxa = IIf(IsNumeric(frm_vendas_delivery.lbltaxa.Text) = True, frm_vendas_delivery.lbltaxa.Text, 0)
            End If

            lbltotalpedido.Text = FormataMoedaBrasil2CasasDecimais(Total)
            lblpendente.Text = FormataMoedaBrasil2CasasDecimais(CDbl(lbllancado.Text) - Total)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub

    Private Sub CalculaPrevisaoEntrega()

        Try
            Dim tempo As String = ""
            If IsNumeric(txtminutosentrega.Text) = True Then
                tempo = txtminutosentrega.Text
            Else
                tempo = "1"
            End If
            Dim dtatual As DateTime = DateTime.Now
            lblprevisao.Text = dtatual.AddMinutes(tempo)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub GravaFormaPagamento(Optional FinalizarVenda As Boolean = True)

        Try
            If IsNumeric(txtvalor.Text) = False Then
                FinalizaPedido()
                Exit Sub
            End If
            'localiza a forma de recebimento
            If grdViewFormas.RowCount <= 0 Then
                MsgBox("Não há formas de pagamento cadastradas,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            Dim drDados As DataRow = grdViewFormas.GetFocusedDataRow()
            If IsNothing(drDados) = True Then
                MsgBox("Ocorreu um erro para obter os dados da forma de pagamento,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                grdViewFormas.Focus()
                Exit Sub
            End If
            Dim tSaldo As Double = 0
            Dim dtsaldo As New DataTable
            Dim mTabela As New DataTable

            'localiza saldo do cliente
            dtsaldo = RealizaConecaoMysqlDinamicaDataTable("select saldo from gw_clientes where id='" & StrCodigoClienteDelivery & "'", 1, 30, True)
            If dtsaldo.Rows.Count > 0 Then
                tSaldo = dtsaldo.Rows(0).Item("saldo")
            Else
                tSaldo = 0
            End If

            RealizaConecaoMysqlDinamicaDataTable("delete from gw_caixa_detalha where codigo_forma='" & drDados("id").ToString & "' and numero_pedido='" & frm_vendas_delivery.lblnumeropedido.Caption & "' and idloja='" & Idloja & "' and modulo='" & ModuloVendaGeral & "'", 1, 30, True)
            'grava pagamentos lançados
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_caixa_detalha (idloja,numero_caixa,codigo_operador,nome_operador,numero_fechamento,valor,datahora,data_base,descricao,tipo,numero_pedido,modulo,codigo_forma,codigo_cliente,telefone,saldo) values ('" & Idloja & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "','" & 0 & "','" & FormataMoedaMysql(txtvalor.Text) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & MySqlHelper.EscapeString(drDados("Descrição").ToString) & "','" & MySqlHelper.EscapeString(drDados("Tipo").ToString) & "','" & frm_vendas_delivery.lblnumeropedido.Caption & "','" & ModuloVendaGeral & "','" & drDados("id").ToString & "','" & StrCodigoClienteDelivery & "','" & MySqlHelper.EscapeString(frm_vendas_delivery.txttelefone.Text) & "','" & FormataMoedaMysql(tSaldo) & "')", 1, 30, True)

            CarregaLancados()
            txtvalor.Text = ""
            grdViewFormas.Focus()
            If CDbl(lblpendente.Text) >= 0 Then
                If FinalizarVenda = True Then
                    FinalizaPedido()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaLancados()
        Try
            Dim mTotalPedido As Double = 0
            Dim mValorPedido As Double = CDbl(lbltotalpedido.Text)

            Dim mTabela As New DataTable
            Dim dtapDados As New DataTable
            dtapDados.Columns.Add("Excluir", GetType(Double))
            dtapDados.Columns.Add("id", GetType(Double))
            dtapDados.Columns.Add("Descrição", GetType(String))
            dtapDados.Columns.Add("Valor", GetType(Double))

            mTabela = RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_detalha where idloja='" & Idloja & "' and excluido=0 and numero_pedido='" & frm_vendas_delivery.lblnumeropedido.Caption & "'", 1, 30, True)
            If mTabela.Rows.Count > 0 Then
                For xx As Integer = 0 To mTabela.Rows.Count - 1

                    dtapDados.Rows.Add(mTabela.Rows(xx)("id"), mTabela.Rows(xx)("id"), mTabela.Rows(xx)("descricao"), mTabela.Rows(xx)("valor"))
                    mTotalPedido += mTabela.Rows(xx)("valor")
                Next
            End If

            grdControlLancados.DataSource = dtapDados
            grdViewLancados.BestFitColumns()

            lbllancado.Text = FormataMoedaBrasil2CasasDecimais(mTotalPedido)
            lblpendente.Text = FormataMoedaBrasil2CasasDecimais(mTotalPedido - mValorPedido)


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ExcluiFormaPagamento(IdPagamento As String)

        Try
            If IsNumeric(IdPagamento) = True Then
                'exclui pagamento
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_caixa_detalha where id='" & IdPagamento & "'", 1, 30, True)
            End If

            CarregaLancados()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub LancaAtalho()

        Try
            If CDbl(lblpendente.Text) < 0 Then
                txtvalor.Text = Replace(lblpendente.Text, "-", "")
            End If

            GravaFormaPagamento()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaFormasPagamento()

        Try
            grdControlFormas.DataSource = Nothing
            Dim id As Integer = GeraNumeroRandow()
            With CType(grdControlFormas.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                .Columns.Clear()


                Dim idcampo As GridColumn = .Columns.AddField("id")
                idcampo.VisibleIndex = grdViewFormas.Columns.Count
                idcampo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                idcampo.OptionsColumn.AllowEdit = False
                idcampo.OptionsFilter.AllowFilter = False
                idcampo.Width = 0
                idcampo.Visible = False
                idcampo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                idcampo.OptionsColumn.AllowMove = False


                Dim repositoryItemMemoEditConsultas As New RepositoryItemMemoEdit
                Dim repositoryItemMemoEditCida As New RepositoryItemMemoEdit

                Dim desc As GridColumn = .Columns.AddField("Descrição")
                desc.VisibleIndex = grdViewFormas.Columns.Count
                desc.DisplayFormat.FormatType.ToString()
                desc.OptionsColumn.AllowEdit = False
                desc.OptionsFilter.AllowFilter = False
                desc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                desc.OptionsColumn.AllowMove = False
                desc.ColumnEdit = repositoryItemMemoEditConsultas

                Dim modulo As GridColumn = .Columns.AddField("Tipo")
                modulo.VisibleIndex = grdViewFormas.Columns.Count
                modulo.DisplayFormat.FormatType.ToString()
                modulo.OptionsColumn.AllowEdit = False
                modulo.OptionsFilter.AllowFilter = False
                modulo.ColumnEdit = repositoryItemMemoEditCida
                modulo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                modulo.OptionsColumn.AllowMove = False

            End With
            Dim mTabela As New DataTable
            mTabela.Columns.Add("id", GetType(Double))
            mTabela.Columns.Add("Descrição", GetType(String))
            mTabela.Columns.Add("Tipo", GetType(String))
            Dim mTabelaFormasPagto As New DataTable
            mTabelaFormasPagto = RealizaConecaoMysqlDinamicaDataTable("select * from gw_formas_recebimento where nao_visualizar_pdv=0 and excluido=0 and idloja='" & Idloja & "' and (tipo='ESPECIE' or tipo='CHEQUE')  order by tipo desc", 1, 30, True)
            If mTabelaFormasPagto.Rows.Count > 0 Then
                For xx As Integer = 0 To mTabelaFormasPagto.Rows.Count - 1
                    mTabela.Rows.Add(mTabelaFormasPagto.Rows(xx)("id"), mTabelaFormasPagto.Rows(xx)("descricao"), mTabelaFormasPagto.Rows(xx)("tipo"))
                Next
            End If

            If PagamentoCreditoPendura = False Then
                mTabela.Rows.Add("-1", "PENDURA", "PENDURA")
                mTabela.Rows.Add("-2", "CORTESIA", "CORTESIA")
            End If

            mTabelaFormasPagto = Nothing

            mTabelaFormasPagto = RealizaConecaoMysqlDinamicaDataTable("select * from gw_formas_recebimento where nao_visualizar_pdv=0 and excluido=0 and idloja='" & Idloja & "' and tipo<>'ESPECIE' and tipo<>'CHEQUE' order by tipo asc", 1, 30, True)
            If mTabelaFormasPagto.Rows.Count > 0 Then
                For xx As Integer = 0 To mTabelaFormasPagto.Rows.Count - 1
                    mTabela.Rows.Add(mTabelaFormasPagto.Rows(xx)("id"), mTabelaFormasPagto.Rows(xx)("descricao"), mTabelaFormasPagto.Rows(xx)("tipo"))
                Next
            End If

            grdControlFormas.DataSource = mTabela
            grdViewFormas.RowHeight = 20
            grdViewFormas.OptionsView.RowAutoHeight = True
            grdViewFormas.BestFitColumns()
            grdViewFormas.OptionsView.ShowGroupPanel = False
            Dim Font = New Font(grdViewFormas.Appearance.Row.Font.Name, 12)
            grdViewFormas.Appearance.HeaderPanel.Font = Font
            grdViewFormas.Appearance.Row.Font = Font
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub FinalizaPedido()

        Try
            If IsNumeric(txtvalor.Text) = False Then
                If CDbl(lblpendente.Text) < 0 Then
                    txtvalor.Text = Replace(lblpendente.Text, "-", "")
                    GravaFormaPagamento(False)
                End If

            End If
            If CDbl(lblpendente.Text) < 0 Then
                MsgBox("Necessário lançar o valor pendente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtvalor.Focus()
                Exit Sub
            End If
            If MsgBox("Você confirma este pedido?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then

                If frm_vendas_delivery.txtnome.Text = "" Then
                    MsgBox("Nome do cliente inválido!", MsgBoxStyle.Critical, "Cydarel")
                    Me.Enabled = True
                    Exit Sub
                End If

                If frm_vendas_delivery.txtendereco.Text = "" Then
                    MsgBox("Endereço do cliente inválido!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If

                If frm_vendas_delivery.txtnumero.Text = "" Then
                    MsgBox("Numero do cliente inválido!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If


                If IsNumeric(frm_vendas_delivery.txttaxa.Text) = False Then
                    frm_vendas_delivery.txttaxa.Text = "0"
                End If
                If CDbl(frm_vendas_delivery.txttaxa.Text) < 0 Then
                    MsgBox("Valor da taxa inválida!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If

                If IsNumeric(txtminutosentrega.Text) = False Then
                    txtminutosentrega.Text = "1"
                End If

                If CDbl(txtminutosentrega.Text) <= 0 Then
                    txtminutosentrega.Text = "1"

                End If

                Me.Enabled = False

                Dim mgravacliente As String = ""
                clientes = New cls_clientes
                clientes.CodigoCliente = StrCodigoClienteDelivery
                clientes.Bairro = frm_vendas_delivery.txtbairro.Text
                clientes.Cep = frm_vendas_delivery.txtcep.Text
                clientes.Cidade = frm_vendas_delivery.txtCidade.Text
                clientes.Complemento = frm_vendas_delivery.txtcomplemento.Text
                clientes.Cpf = frm_vendas_delivery.txtcpf.Text
                clientes.DataAniversario = frm_vendas_delivery.dtpDataAniversao.EditValue
                clientes.Ddd = frm_vendas_delivery.txtddd.Text
                clientes.Email = frm_vendas_delivery.txtemail.Text
                clientes.Endereco = frm_vendas_delivery.txtendereco.Text
                clientes.NomeCliente = frm_vendas_delivery.txtnome.Text
                clientes.NumeroEndereco = frm_vendas_delivery.txtnumero.Text
                clientes.ObsCliente = frm_vendas_delivery.txtobs.Text
                If frm_vendas_delivery.cmbSexo.Text = "Masculino" Then
                    clientes.Sexo = "Sr(o),"
                Else
                    clientes.Sexo = "Sr(a),"
                End If
                clientes.SobreNomeCliente = frm_vendas_delivery.txtsobrenome.Text

                If IsNumeric(frm_vendas_delivery.txttaxa.Text) = False Then
                    frm_vendas_delivery.txttaxa.Text = 0
                End If

                If chkbalcao.Checked = True Then
                    If MsgBox("Você confirma a retirada no balcão, a taxa será zerada?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                        Me.Enabled = True
                        chkbalcao.Focus()
                        Exit Sub
                    End If
                End If
                If chkbalcao.Checked = True Then
                    clientes.TaxaEntrega = 0
                Else
                    clientes.TaxaEntrega = frm_vendas_delivery.txttaxa.Text
                End If

                clientes.Telefone = frm_vendas_delivery.txttelefone.Text

                clientes.DistanciaTexto = frm_vendas_delivery.lblDistancia.Text
                clientes.MediaTempo = frm_vendas_delivery.lblTempoMedio.Text
                clientes.latitude = latitudeCliente
                clientes.Longitude = longitudeCliente

                Try
                    mgravacliente = clientes.GravaDadosCliente()

                Catch ex As Exception
                    MsgBox("Ocorreu um erro na gravação dos dados do cliente operação cancelada!", MsgBoxStyle.Critical, "Cydarel")

                    Me.Enabled = True
                    Exit Sub
                End Try


                If IsNumeric(mgravacliente) = False Then
                    MsgBox("Ocorreu um erro na gravação dos dados do cliente operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    Me.Enabled = True
                    Exit Sub
                End If


                Dim mhoraini As String = Mid(DateTime.Now, 11, 9)
                Dim mhorafinal As String = Mid(DateTime.Now, 11, 9)

                RealizaConecaoMysqlDinamicaDataTable("delete from gw_pagamento_delivery_local where idloja='" & Idloja & "' and numero_pedido='" & frm_vendas_delivery.lblnumeropedido.Caption & "'", 1, 30, True)

                'grava cabeçalho do pagamento
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_pagamento_delivery_local (idloja,numero_pedido,cod_pag,descricao_pag,troco,previsao_entrega,codigo_operador,nome_operador,numero_caixa,tempo_entrega,tipo_pag,total_pedido,total_desconto,total_geral,taxa_entrega,numero_pedido_temp,hora_inicial,hora_final,dif_hora,data_operacao,data_delivery,data_base,codigo_cliente,idlojaentrega,numero_pedido_alterado,ddd,telefone,retira_balcao,nome_cliente,numero_controle,endereco,bairro,cidade) values ('" & Idloja & "','" & frm_vendas_delivery.lblnumeropedido.Caption & "','" & "0" & "','" & "" & "','" & "0" & "','" & MySqlHelper.EscapeString(lblprevisao.Text) & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "','" & NumeroCaixa & "','" & MySqlHelper.EscapeString(txtminutosentrega.Text) & "','" & "" & "','" & FormataMoedaMysql(lbltotalpedido.Text) & "','" & FormataMoedaMysql(frm_vendas_delivery.lbldesconto.Text) & "','" & FormataMoedaMysql(lbltotalpedido.Text) & "','" & FormataMoedaMysql(clientes.TaxaEntrega) & "','" & frm_vendas_delivery.lblnumeropedido.Caption & "','" & mhoraini & "','" & mhorafinal & "','" & mhorafinal & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & StrCodigoClienteDelivery & "','" & Idloja & "','" & frm_vendas_delivery.lblnumeropedido.Caption & "','" & "11" & "','" & MySqlHelper.EscapeString(frm_vendas_delivery.txttelefone.Text) & "','" & chkbalcao.CheckState & "','" & MySqlHelper.EscapeString(frm_vendas_delivery.txtnome.Text & " " & frm_vendas_delivery.txtsobrenome.Text) & "','" & frm_vendas_delivery.lblnumerocontrole.Caption & "','" & MySqlHelper.EscapeString(frm_vendas_delivery.txtendereco.Text & " " & frm_vendas_delivery.txtnumero.Text) & "','" & MySqlHelper.EscapeString(frm_vendas_delivery.txtbairro.Text) & "','" & MySqlHelper.EscapeString(CidadeEmpresa) & "')", 1, 30, True)

                RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set finalizado=1 where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & frm_vendas_delivery.lblnumeropedido.Caption & "' and codigo_cliente='" & StrCodigoClienteDelivery & "'", 1, 30, True)
                'grava solicitação de impressões físicas do pav
                GravaImpressaoProducao(NumeroCaixa, Idloja, "DELIVERY", "DELIVERY", frm_vendas_delivery.lblnumeropedido.Caption, "PEDIDO")
                GravaSolicitacaoIniLocal("IMPRESSÃO")

                If chkbalcao.CheckState = CheckState.Unchecked Then
                    If ConfiguracaoSistema.Geral.ImprimirExpedicaoPedido = True Then
                        If ModeloEmissorCupomFiscal = "ECF" Then
                            If VendasDeliveryImprimeExpedicao(frm_vendas_delivery.lblnumeropedido.Caption, "0") = False Then
                                GravaImpressaoProducao(NumeroCaixa, Idloja, "DELIVERY", "DELIVERY", frm_vendas_delivery.lblnumeropedido.Caption, "EXPEDICAO")
                            End If
                        Else
                            GravaImpressaoProducao(NumeroCaixa, Idloja, "DELIVERY", "DELIVERY", frm_vendas_delivery.lblnumeropedido.Caption, "EXPEDICAO")
                        End If
                    End If
                End If


                Me.Enabled = True

                VoltaTela()
                frm_vendas_delivery.NovaVenda()

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub NovoPagamento()

        Try
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_caixa_detalha where idloja='" & Idloja & "' and numero_pedido='" & frm_vendas_delivery.lblnumeropedido.Caption & "'", 1, 30, True)
            txtvalor.Text = ""
            grdControlLancados.DataSource = Nothing
            CarregaLancados()
            grdViewFormas.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txtminutosentrega_KeyDown(sender As Object, e As KeyEventArgs) Handles txtminutosentrega.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkbalcao.Focus()
        End If
    End Sub

    Private Sub txtminutosentrega_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtminutosentrega.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub chkbalcao_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub chkbalcao_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            grdViewFormas.Focus()
        End If
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        VoltaTela()
    End Sub

    Private Sub txtminutosentrega_EditValueChanged(sender As Object, e As EventArgs) Handles txtminutosentrega.EditValueChanged
        If IsNumeric(txtminutosentrega.Text) = False Then
            txtminutosentrega.Text = ""
        End If
    End Sub

    Private Sub txtvalor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtvalor.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaFormaPagamento()
        End If
    End Sub

    Private Sub txtvalor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtvalor.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtvalor.Text)
    End Sub

    Private Sub frm_delivery_finaliza_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Multiply Then
            LancaAtalho()
        End If

        If e.KeyCode = Keys.F3 Then
            NovoPagamento()
        End If

        If e.KeyCode = Keys.F9 Then
            FinalizaPedido()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If


    End Sub

    Private Sub frm_delivery_finaliza_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            Me.Enabled = True
            chkbalcao.Checked = False

            CriaColunaGridGeral(grdViewLancados, grdControlLancados, True, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            Dim btnexcluir As RepositoryItemButtonEdit
            btnexcluir = New RepositoryItemButtonEdit

            btnexcluir.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right
            btnexcluir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor

            AddHandler btnexcluir.ButtonClick, AddressOf Me.btnexcluir_ButtonClick
            grdViewLancados.Columns(0).ColumnEdit = btnexcluir

            CriaColunaGridGeral(grdViewLancados, grdControlLancados, False, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewLancados, grdControlLancados, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewLancados, grdControlLancados, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            grdViewLancados.OptionsView.ShowGroupPanel = False
            Dim Font = New Font(grdViewLancados.Appearance.Row.Font.Name, 12)
            grdViewLancados.Appearance.HeaderPanel.Font = Font
            grdViewLancados.Appearance.Row.Font = Font
            lbltotalpedido.Text = frm_vendas_delivery.lbltotal.Text
            txtminutosentrega.Text = TempoEntregaDelivery
            CalculaPrevisaoEntrega()
            CarregaFormasPagamento()
            CarregaLancados()
            txtminutosentrega.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txtvalor_EditValueChanged(sender As Object, e As EventArgs) Handles txtvalor.EditValueChanged
        If IsNumeric(txtvalor.Text) = False Then
            txtvalor.Text = ""
        End If
    End Sub

    Private Sub btnexcluir_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ExcluiFormaPagamento(sender.text)
    End Sub

    Private Sub grdControlFormas_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFormas.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtvalor.Focus()
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        GravaFormaPagamento()
    End Sub

    Private Sub txtminutosentrega_KeyUp(sender As Object, e As KeyEventArgs) Handles txtminutosentrega.KeyUp
        CalculaPrevisaoEntrega()
    End Sub

    Private Sub grdControlLancados_Click(sender As Object, e As EventArgs) Handles grdControlLancados.Click


    End Sub

    Private Sub grdControlLancados_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlLancados.KeyDown
        If e.KeyCode = Keys.Delete Then
            Try
                If grdViewLancados.RowCount > 0 Then
                    Dim drDados As DataRow = grdViewLancados.GetFocusedDataRow()
                    If IsNothing(drDados) = False Then
                        ExcluiFormaPagamento(drDados("id").ToString)
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        FinalizaPedido()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        NovoPagamento()
    End Sub

    Private Sub chkbalcao_KeyDown_1(sender As Object, e As KeyEventArgs) Handles chkbalcao.KeyDown
        If e.KeyCode = Keys.Enter Then
            grdControlFormas.Focus()
        End If
    End Sub

    Private Sub chkbalcao_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkbalcao.CheckedChanged
        RecalculaBalcao()

    End Sub
End Class
