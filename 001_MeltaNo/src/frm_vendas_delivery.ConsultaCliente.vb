Imports System
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports ACBrFramework

Partial Public Class frm_vendas_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Keeps the typed phone number but clears the client code and the name fields, so that a
    ''' second client can be registered under the same number. It does nothing while
    ''' ExisteVendaAberta reports an open sale or when the phone box is empty, and it ends with the
    ''' cursor in the name box.
    ''' </summary>
    Private Sub NovoClienteMesmoTelefone()
        Try

            If ExisteVendaAberta() = True Then
                Exit Sub
            End If

            If txttelefone.Text = "" Then
                Exit Sub
            End If


            ' Clearing this code matters because ConsultaDadosCliente treats any numeric value
            ' here as a client already chosen and then looks the client up by id instead of by
            ' phone.
            StrCodigoClienteDelivery = ""
            txtnome.Text = ""
            txtsobrenome.Text = ""
            txtnome.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Queries at most one non-deleted product of this store flagged pizza=1. If there is none,
    ''' RibbonPageGroup13 is hidden; the method never makes it visible again.
    ''' </summary>
    Private Sub VerificaOpcaoPizza()
        Try
            Dim dttable As New DataTable
            dttable = RealizaConecaoMysqlDinamicaDataTable("select pizza from gw_produto where excluido=0 and idloja='" & Idloja & "' and pizza=1 limit 0,1", 1, 30, True)
            If dttable.Rows.Count <= 0 Then
                RibbonPageGroup13.Visible = False
            End If
            dttable = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form to a blank delivery order. If the current order number is numeric and still
    ''' has pending products, the user is asked first: Yes marks the unfinished rows of that order
    ''' and control number as deleted (excluido=1), and No abandons the whole reset and leaves the
    ''' form unchanged.
    ''' </summary>
    Public Sub NovaVenda()
        Try
            If IsNumeric(lblnumeropedido.Caption) Then
                If VendasDeliveryExisteProdutosPendentes(lblnumeropedido.Caption) = True Then
                    If MsgBox("Existe produto não finalizado,você deseja cancelar este lançamento?", vbDefaultButton2 + vbYesNo, "Cydarel") = vbYes Then
                        RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set excluido=1 where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & lblnumeropedido.Caption & "' and finalizado=0 and numero_controle='" & lblnumerocontrole.Caption & "'", 1, 30, True)
                    Else
                        Exit Sub
                    End If
                End If
            End If


            lblSaldoPendura.Text = ""
            lblSaldoPendura.BackColor = Color.Black

            ' When TabelaPrecoManterTabela is on, the delivery price table held in the
            ' configuration carries over between orders, but an empty name forces its number to 0
            ' and a number of 0 or less blanks the label. Otherwise both configuration values are
            ' wiped. ConsultaProduto only prices from a table when DeliveryNumeroTabela is above
            ' 0, so a zero here sends pricing back to each product's own valor_venda.
            If ConfiguracaoSistema.Geral.TabelaPrecoManterTabela = True Then
                lblTabelaPreco.Text = ConfiguracaoSistema.Vendas.DeliveryNomeTabela
                If lblTabelaPreco.Text = "" Then
                    ConfiguracaoSistema.Vendas.DeliveryNumeroTabela = 0
                End If

                If ConfiguracaoSistema.Vendas.DeliveryNumeroTabela <= 0 Then
                    lblTabelaPreco.Text = ""
                End If
            Else
                ConfiguracaoSistema.Vendas.DeliveryNomeTabela = ""
                ConfiguracaoSistema.Vendas.DeliveryNumeroTabela = 0
                lblTabelaPreco.Text = ""
            End If

            txttaxa.Enabled = True
            txtObsProduto.Text = ""
            latitudeCliente = ""
            longitudeCliente = ""


            ' The DDD keeps whatever was typed for the previous order and falls back to the
            ' company's fixed DDD only when it is empty.
            If txtddd.Text = "" Then
                txtddd.Text = DddFixoEmpresa
            End If

            lblTotalPedidos.Text = ""

            txtddd.Enabled = True
            btnAdicionaTelefone.Enabled = False


            txtemail.Text = ""
            dtpDataAniversao.EditValue = Nothing
            txtCidade.Text = CidadeEmpresa
            lblDistancia.Text = ""
            lblTempoMedio.Text = ""


            ' StrNumeroPedidoDeliveryBase is passed to VendasDeliveryObterNumeroPedido and
            ' VendasDeliveryObterNumeroControle in ConsultaDadosCliente, so it is cleared together
            ' with both number captions.
            StrNumeroPedidoDeliveryBase = ""
            lblnumeropedido.Caption = ""
            lblnumerocontrole.Caption = ""
            txtsobrenome.Text = ""
            txtcep.Text = ""

            txttelefone.Enabled = True

            StrCodigoClienteDelivery = ""

            txttelefone.Text = ""
            lblnumeropedido.Caption = ""
            txtnome.Text = ""
            txtendereco.Text = ""
            txtnumero.Text = ""
            txtcomplemento.Text = ""
            txtbairro.Text = ""
            txtobs.Text = ""
            txtcpf.Text = ""
            txttaxa.Text = ""
            ' Under "Valor Fixo" charging, the fee box is preloaded with ValorTaxaCobranca
            ' formatted to two decimals, or "0" when that value is not numeric.
            ' ConsultaDadosCliente applies the same rule when no client is found.
            If TipoCobrancaDelivery = "Valor Fixo" Then
                txttaxa.Text = IIf(IsNumeric(ValorTaxaCobranca), FormataMoedaBrasil2CasasDecimais(ValorTaxaCobranca), "0")
            End If

            grdControlVendidos.DataSource = Nothing

            txtcodigo.Text = ""
            lbldescricaoproduto.Text = ""
            lblunitario.Text = ""
            lblunidade.Text = ""
            txtqtd.Text = ""
            ' The totals use the Brazilian decimal comma, so "0,00" is the zero value.
            lblsubtotal.Text = "0,00"
            lbltotalprodutos.Text = "0,00"
            lblacrescimo.Text = "0,00"
            lbldesconto.Text = "0,00"
            lbltaxa.Text = "0,00"
            lbltotal.Text = "0,00"

            ' Focus goes back to the phone box, where the next client lookup starts.
            txttelefone.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resolves the client from the phone and DDD, or from an already known client code, then fills
    ''' the form, gets the order and control numbers and loads the sold products. The Do While True
    ''' loop is a retry: each Continue Do runs the lookup again by id once a code is known, and
    ''' every other path leaves through Exit Do or Exit Sub.
    ''' </summary>
    Public Sub ConsultaDadosCliente()
        Try
            Dim CodigoEncontrado As Boolean = False

            ' A numeric code left by an earlier pass or by the client list dialog skips the phone
            ' search entirely.
            If IsNumeric(StrCodigoClienteDelivery) Then
                CodigoEncontrado = True
            End If

            ' The phone must be numeric and at least 8 characters long. For example, "1234567" (7
            ' characters) or any non-numeric text resets the form through NovaVenda instead of
            ' searching.
            If IsNumeric(txttelefone.Text) Then
                If Len(txttelefone.Text) < 8 Then
                    Call NovaVenda()
                    Exit Sub
                End If
            Else
                Call NovaVenda()
                Exit Sub

            End If

            Dim dttable As New DataTable

            Do While True
                ' A non-numeric DDD is replaced before it is placed into the queries below.
                If Not IsNumeric(txtddd.Text) Then
                    txtddd.Text = DddFixoEmpresa
                End If

                If CodigoEncontrado = False Then
                    ' Searches first for active, non-deleted clients of this store by phone and
                    ' DDD. If none is found, it falls back to gw_contatos_gerais rows under
                    ' descricao_setor CLIENTES, takes their codigo_setor as the client id, and
                    ' loops to load that client by id.
                    dttable = RealizaConecaoMysqlDinamicaDataTable("select * from gw_clientes where excluido=0 and desativado=0 and telefone='" & txttelefone.Text & "' and dddfixo='" & txtddd.Text & "' and idloja='" & Idloja & "'", 1, 30, True)
                    If dttable.Rows.Count <= 0 Then

                        dttable = RealizaConecaoMysqlDinamicaDataTable("select codigo_setor from  gw_contatos_gerais where excluido=0 and idloja='" & Idloja & "' and ddd='" & txtddd.Text & "' and telefone='" & txttelefone.Text & "' and descricao_setor='CLIENTES'", 1, 30, True)
                        If dttable.Rows.Count > 0 Then
                            StrCodigoClienteDelivery = dttable.Rows(0).Item("codigo_setor")
                            CodigoEncontrado = True
                            Continue Do
                        End If

                    End If
                Else
                    ' The lookup by code filters on id alone, together with the excluded and
                    ' deactivated flags.
                    dttable = RealizaConecaoMysqlDinamicaDataTable("select * from gw_clientes where excluido=0 and desativado=0 and id='" & StrCodigoClienteDelivery & "'", 1, 30, True)
                End If


                If dttable.Rows.Count > 0 Then
                    Me.btnAdicionaTelefone.Enabled = False

                    ' When several clients share the phone, the first row's id becomes the default
                    ' and frm_delivery_listaclientes is shown modally, with any error from it
                    ' ignored. After the dialog closes, a numeric StrCodigoClienteDelivery is
                    ' loaded by id on the next pass; anything else resets the form.
                    If dttable.Rows.Count > 1 Then

                        Me.Enabled = True
                        StrCodigoClienteDelivery = dttable.Rows(0).Item("id")
                        Try
                            frm_delivery_listaclientes.ShowDialog()
                        Catch ex As Exception

                        End Try

                        If Not IsNumeric(StrCodigoClienteDelivery) Then
                            Me.Enabled = True
                            NovaVenda()
                            Exit Sub
                        End If

                        dttable = Nothing
                        CodigoEncontrado = True

                        Continue Do
                    End If

                    ' The balance colours the label: below zero gives dark red, above zero gives
                    ' dark green, and zero gives black. For example, -15 shows dark red. A
                    ' non-numeric balance leaves the colour as it was.
                    lblSaldoPendura.Text = FormataMoedaBrasil2CasasDecimais(dttable.Rows(0).Item("saldo"))
                    If IsNumeric(dttable.Rows(0).Item("saldo")) Then

                        If CDbl(dttable.Rows(0).Item("saldo")) < 0 Then
                            lblSaldoPendura.BackColor = Color.DarkRed
                        Else
                            If CDbl(dttable.Rows(0).Item("saldo")) > 0 Then
                                lblSaldoPendura.BackColor = Color.DarkGreen
                            Else
                                lblSaldoPendura.BackColor = Color.Black
                            End If
                        End If

                    End If

                    ' Only a title of exactly "Sr(o)," maps to Masculino; every other value,
                    ' including an empty one, maps to Feminino.
                    If dttable.Rows(0).Item("titulo") = "Sr(o)," Then
                        cmbSexo.Text = "Masculino"
                    Else
                        cmbSexo.Text = "Feminino"
                    End If
                    txtemail.Text = dttable.Rows(0).Item("email")
                    If IsDate(dttable.Rows(0).Item("data_aniversario")) Then
                        dtpDataAniversao.EditValue = CDate(dttable.Rows(0).Item("data_aniversario"))
                    Else
                        dtpDataAniversao.EditValue = Nothing
                    End If
                    txtCidade.Text = dttable.Rows(0).Item("cidade")
                    lblDistancia.Text = dttable.Rows(0).Item("distancia_texto")
                    lblTempoMedio.Text = dttable.Rows(0).Item("distancia_tempo")

                    ' The order count comes from a new cls_delivery_pedidos. A False result or any
                    ' exception shows 0, and the object is released on every path.
                    delivery = New cls_delivery_pedidos
                    Try
                        If delivery.CarregaTotalPedidos = True Then
                            lblTotalPedidos.Text = delivery.TotalPedidos
                        Else
                            lblTotalPedidos.Text = 0
                        End If
                        delivery = Nothing
                    Catch ex As Exception
                        lblTotalPedidos.Text = 0
                        delivery = Nothing
                    End Try

                    latitudeCliente = dttable.Rows(0).Item("lat")
                    longitudeCliente = dttable.Rows(0).Item("lng")

                    ' The id is stored before the two number calls because both receive it
                    ' together with StrNumeroPedidoDeliveryBase.
                    StrCodigoClienteDelivery = dttable.Rows(0).Item("id")
                    lblnumeropedido.Caption = VendasDeliveryObterNumeroPedido(StrCodigoClienteDelivery, StrNumeroPedidoDeliveryBase)
                    lblnumerocontrole.Caption = VendasDeliveryObterNumeroControle(StrCodigoClienteDelivery, StrNumeroPedidoDeliveryBase)

                    StrCodigoClienteDelivery = dttable.Rows(0).Item("id")
                    txtnome.Text = dttable.Rows(0).Item("nome")
                    txtsobrenome.Text = dttable.Rows(0).Item("sobrenome")
                    txtcep.Text = dttable.Rows(0).Item("cep")
                    txtendereco.Text = dttable.Rows(0).Item("endereco")
                    txtnumero.Text = dttable.Rows(0).Item("numero")
                    txtcomplemento.Text = dttable.Rows(0).Item("complemento")
                    txtbairro.Text = dttable.Rows(0).Item("bairro")
                    txtobs.Text = dttable.Rows(0).Item("observacao")
                    txtcpf.Text = dttable.Rows(0).Item("cpf")
                    txttaxa.Text = FormataMoedaBrasil2CasasDecimais(dttable.Rows(0).Item("valortaxa"))

                    ' The client's own price table overrides the configuration only when its name
                    ' is non-empty and its number is above 0. It writes to the shared
                    ' ConfiguracaoSistema values, so later ConsultaProduto calls price from this
                    ' table.
                    If dttable.Rows(0).Item("delivery_tabela") <> "" And CDbl(dttable.Rows(0).Item("delivery_numero")) > 0 Then
                        ConfiguracaoSistema.Vendas.DeliveryNomeTabela = dttable.Rows(0).Item("delivery_tabela")
                        ConfiguracaoSistema.Vendas.DeliveryNumeroTabela = dttable.Rows(0).Item("delivery_numero")
                        lblTabelaPreco.Text = dttable.Rows(0).Item("delivery_tabela")
                    End If
                    dttable = Nothing

                    ' Called only after the order and control captions are filled.
                    Call CarregaProdutosVendidos()

                    ' If a fiscal coupon was already issued for this order, the user chooses what
                    ' to do, and No is the default button. No starts a fresh entry for the same
                    ' client: the numbers and the base are cleared, the product list is reloaded,
                    ' phone and DDD are locked and focus moves to the product code. Yes keeps the
                    ' existing order open.
                    If VendasDeliveryJaEmitiuCupomFiscal(lblnumeropedido.Caption) = True Then
                        If MsgBox("Já foi realizado a Expedição deste Pedido, você deseja realmente reabrir este pedido ou Iniciar um novo Lançamento neste cliente?" & vbNewLine & "SIM = REABRE O PEDIDO" & vbNewLine & "NÃO = NOVO LANÇAMENTO", vbDefaultButton2 + vbYesNo, "Cydarel") = vbNo Then
                            Dim telefone As String = txttelefone.Text
                            lblnumeropedido.Caption = ""
                            lblnumerocontrole.Caption = ""
                            StrNumeroPedidoDeliveryBase = ""
                            Call CarregaProdutosVendidos()

                            txttelefone.Enabled = False
                            txtddd.Enabled = False
                            txtcodigo.Text = ""
                            txtcodigo.Focus()
                            Exit Sub
                        End If
                    End If

                    ' Phone and DDD stay locked while the order belongs to this client; NovaVenda
                    ' enables them again.
                    txttelefone.Enabled = False
                    txtddd.Enabled = False

                    Me.Enabled = True
                    txtcodigo.Focus()
                    Exit Do
                Else

                    ' No client was found. The fixed fee is applied, the phone is locked, the
                    ' add-phone button is enabled and focus moves to the name box so a new client
                    ' can be entered.
                    If TipoCobrancaDelivery = "Valor Fixo" Then
                        txttaxa.Text = IIf(IsNumeric(ValorTaxaCobranca), FormataMoedaBrasil2CasasDecimais(ValorTaxaCobranca), "0")
                    End If

                    txttelefone.Enabled = False
                    txtddd.Enabled = False
                    Me.btnAdicionaTelefone.Enabled = True

                    Me.Enabled = True
                    txtnome.Focus()
                End If

                ' Ends the loop after a single pass unless a Continue Do above sent it round
                ' again.
                Exit Do
            Loop


            Me.Enabled = True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts CarregaHistoricoClienteCompletoCliente on a new thread and returns at once; an
    ''' exception while starting the thread is ignored.
    ''' </summary>
    Private Sub ThedCarregaHistoricoCompletoCliente()
        Try
            Dim TheprocessaPedido As New Threading.Thread(AddressOf CarregaHistoricoClienteCompletoCliente)
            TheprocessaPedido.Start()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub CarregaHistoricoProduto()
        Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a Data/Total/numero_pedido table from the client's last 10 delivery orders, grouped
    ''' by order number with the newest first. It reads StrCodigoClienteDelivery when the thread
    ''' runs, not when it was started. Errors are ignored.
    ''' </summary>
    Private Sub CarregaHistoricoClienteCompletoCliente()
        Try
            Dim dttablecompleto As New DataTable
            Dim dttable As New DataTable
            dttablecompleto.Columns.Add("Data", GetType(String))
            dttablecompleto.Columns.Add("Total", GetType(Double))
            dttablecompleto.Columns.Add("numero_pedido", GetType(Double))

            ''DADOS HISTORICO DELIVERY----------------------------------------------------------------------------------------------------------------------------
            dttable = RealizaConecaoMysqlDinamicaDataTable("select datahora_pedido as Data,sum(total_produto) as Total,numero_pedido from gw_produto_mov where idloja='" & Idloja & "' and modulo='DELIVERY' and codigo_cliente='" & StrCodigoClienteDelivery & "' group by numero_pedido order by numero_pedido desc limit 0,10", 1, 30, True)
            If dttable.Rows.Count > 0 Then
                For I As Integer = 0 To dttable.Rows.Count - 1
                    dttablecompleto.Rows.Add(dttable.Rows(I).Item("Data"), dttable.Rows(I).Item("Total"), dttable.Rows(I).Item("numero_pedido"))
                Next
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' With a numeric code, loads the non-deleted, visible product. The unit price comes from the
    ''' price table when TabelaPrecoDelivery is on and DeliveryNumeroTabela is above 0; otherwise it
    ''' comes from valor_venda. A non-numeric code or no matching product clears the product labels
    ''' and the quantity.
    ''' </summary>
    Private Sub ConsultaProduto()
        Try
            If IsNumeric(txtcodigo.Text) Then
                txtqtd.Text = ""
                Dim resultadosql As New DataTable

                resultadosql = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & txtcodigo.Text & "' and nao_visualizar=0", 1, 30, True)
                If resultadosql.Rows.Count > 0 Then


                    If ConfiguracaoSistema.Geral.TabelaPrecoDelivery = True And ConfiguracaoSistema.Vendas.DeliveryNumeroTabela > 0 Then
                        Try
                            tabela = New cls_tabela_preco
                            tabela.IdLojaCadadastro = Idloja
                            tabela.Titulo = lblTabelaPreco.Text
                            tabela.NumeroTabela = ConfiguracaoSistema.Vendas.DeliveryNumeroTabela
                            ' If the table cannot be loaded, a message is shown and the method
                            ' returns before the description and unit labels are filled; the
                            ' quantity has already been cleared.
                            If tabela.CarregaVariavelTabela = False Then
                                tabela = Nothing
                                MsgBox("Tabela de preço não encontrada no cadastro,operação cancelada!", vbCritical, "Cydarel")
                                Exit Sub
                            End If

                            lblunitario.Text = FormataMoedaBrasil2CasasDecimais(tabela.CalculaValorUnitario(txtcodigo.Text))
                            tabela = Nothing
                        Catch ex As Exception
                            tabela = Nothing
                            MsgBox(ex.Message, vbCritical, "Cydarel")
                            Exit Sub
                        End Try
                    Else
                        lblunitario.Text = FormataMoedaBrasil2CasasDecimais(resultadosql.Rows(0).Item("valor_venda"))
                    End If

                    lbldescricaoproduto.Text = resultadosql.Rows(0).Item("descricao")
                    lblunidade.Text = resultadosql.Rows(0).Item("und_venda")

                    resultadosql = Nothing
                Else
                    lbldescricaoproduto.Text = ""
                    lblunitario.Text = ""
                    lblunidade.Text = ""
                    txtqtd.Text = ""
                End If

            Else
                lbldescricaoproduto.Text = ""
                lblunitario.Text = ""
                lblunidade.Text = ""
                txtqtd.Text = ""
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both globals are set to "VENDA DELIVERY" just before the modal search opens.
    ''' FormTecladoVirtual is cleared as soon as the search closes, while FormPrincipalVendas keeps
    ''' the value.
    ''' </summary>
    Private Sub AbreConsultaProduto()
        Try
            FormPrincipalVendas = "VENDA DELIVERY"
            FormTecladoVirtual = "VENDA DELIVERY"
            frm_procura_geral.ShowDialog()
            FormTecladoVirtual = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


End Class
