' Records payments against the current sale on the receipt form and drives the form's on-screen
' keypad. TeclaDigitada receives each keypad press and sends it to the text box named by
' LocalTeclado. On Enter it moves between fields or calls LancaFormaPagamento. That method either
' hands over to RecebimentoConta when no amount is typed, or validates the amount, resolves a
' customer when one is required, and inserts one row into gw_caixa_detalha for the focused payment
' form. State is shared through form fields such as LocalTeclado and NumeroPedidoBase and through
' mdlfuncoesgerais globals, which NovaBaixa resets between receipts.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonEdit
Imports MySql.Data.MySqlClient


Partial Public Class frm_vendas_recebimento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Metodos "

    ''' <summary>
    ''' Handles one payment entry. With no numeric amount it decides whether the sale can be
    ''' concluded. With an amount it inserts one cash detail row for the focused payment form,
    ''' refreshes the list of entered payments and prepares the next entry.
    ''' </summary>
    Private Sub LancaFormaPagamento(Optional ByVal modeloNota2 As Boolean = False)

        Try

            ' A disabled form is treated as busy, so keypad or button calls made meanwhile are
            ' ignored until NovaBaixa or FinalizaVenda re-enables it.
            If Not Me.Enabled Then
                Exit Sub
            End If

            Dim DadosFormaPagamento As DataTable
            Dim NumeroRandow As Integer = mdlfuncoesgerais.NumeroAleatorio.Next(mdlfuncoesgerais.NumeroInicialAleatorio, mdlfuncoesgerais.NumeroFinalAleatorio)
            Dim strconsulta As String = ""

            ' An empty or non-numeric amount means the operator is asking to conclude the receipt
            ' rather than add a payment. lbltroco must hold a number for anything to happen.
            If Not IsNumeric(txtvalor.Text) Then
                If IsNumeric(lbltroco.Text) Then

                    Select Case mdlfuncoesgerais.ModuloVendaGeral
                        Case "BILHETERIA"
                            ' A negative lbltroco is the amount still owed, and zero or positive
                            ' means fully paid. Both branches call RecebimentoConta(False), so
                            ' this module never passes modeloNota2 on.
                            If CDbl(lbltroco.Text) >= 0 Then
                                If CDbl(lbltotal.Text) > 0 Then
                                    Call RecebimentoConta(False)
                                Else
                                    Call RecebimentoConta(False)
                                End If
                            End If
                        ' Delivery and counter sales conclude only when fully paid and the total
                        ' is above zero.
                        Case "DELIVERY"
                            If CDbl(lbltroco.Text) >= 0 Then
                                If CDbl(lbltotal.Text) > 0 Then
                                    Call RecebimentoConta(modeloNota2)
                                End If
                            End If
                        Case "BALCAO"
                            If CDbl(lbltroco.Text) >= 0 Then
                                If CDbl(lbltotal.Text) > 0 Then
                                    Call RecebimentoConta(modeloNota2)
                                End If
                            End If
                        Case "MESA", "CARTAO"
                            If Not IsNumeric(lblservico.Text) Then
                                ' The service label may be blank for tables and cards, so it is
                                ' defaulted before any CDbl conversion.
                                lblservico.Text = "0,00"
                            End If
                            Dim t As Double = CDbl(lbltotalproduto.Text)
                            Dim acresciomo As Double = CDbl(lblacrescimo.Text)
                            Dim desconto As Double = CDbl(lbldesconto.Text)
                            Dim recebido As Double = CDbl(lbltotalrecebimento.Text)
                            Dim trocoVenda As Double = 0
                            trocoVenda = CDbl(Replace(lbltroco.Text, "-", ""))
                            Dim servico As Double = CDbl(lblservico.Text)
                            If CDbl(lbltroco.Text) >= 0 Then
                                Call RecebimentoConta(modeloNota2)
                            Else
                                t += acresciomo
                                t -= desconto
                                If t <= recebido Then
                                    ' The password-authorization flag is cleared before and after
                                    ' the permission check, so a grant is used for this one
                                    ' attempt only.
                                    mdlfuncoesgerais.autorizacaoSenha = False
                                    mdlfuncoesgerais.FormPrincipalVendas = "baixa_servicomenor"
                                    If mdlfuncoesgerais.VerificaAcessoPerfil(mdlfuncoesgerais.PerfildoOperadorLogado) Then
                                        Call RecebimentoConta(modeloNota2)
                                    End If
                                    mdlfuncoesgerais.autorizacaoSenha = False
                                End If

                            End If
                    End Select

                End If
                ' The method ends here whether or not RecebimentoConta was called, so no cash row
                ' is written in this mode.
                Exit Sub
            End If
            'valida valores lançados==%
            If mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(txtvalor.Text) <= 0 Then
                If mdlfuncoesgerais.ModuloVendaGeral = "BILHETERIA" Then
                    If CDbl(lbltotalproduto.Text) > 0 Then
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If
            'valida valores lançados==%
            Dim codigocliente As String = "0"
            DadosFormaPagamento = New DataTable
            Dim saldocliente As Double = 0
            ' A visible customer label means this payment needs an identified customer. The
            ' phone/registration box must be filled, and the keypad is redirected there when it is
            ' empty.
            If lblnomecliente.Visible Then

                If txttelefone.Text = "" Then
                    txttelefone.Focus()
                    LocalTeclado = "TELEFONE"
                    Exit Sub
                End If

                ' ModoSelecaoPendura picks whether the box holds a phone number or a registration
                ' number.
                If mdlfuncoesgerais.ModoSelecaoPendura = "TELEFONE" Then
                    strconsulta = "select id,nome,sobrenome,saldo,valor_maximo,saldo_liquido from gw_clientes where excluido=0 and desativado=0 and telefone='" & MySqlHelper.EscapeString(txttelefone.Text) & "'"
                    DadosFormaPagamento = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable(strconsulta, 1, 30, True)
                    ' When no row matches the phone, cls_clientes.ConsultaClienteTelefone is
                    ' tried, and a hit rebuilds the query by customer id. Otherwise the phone
                    ' query is simply run again below.
                    If DadosFormaPagamento.Rows.Count <= 0 Then
                        Try
                            clientes = New cls_clientes
                            clientes.IdlojaCadastro = MdlLicenca.Idloja
                            clientes.Telefone = txttelefone.Text
                            If clientes.ConsultaClienteTelefone() Then
                                strconsulta = "select id,nome,sobrenome,saldo,valor_maximo,saldo_liquido from gw_clientes where excluido=0 and desativado=0 and id='" & clientes.CodigoCliente & "'"
                            End If
                            clientes = Nothing
                        Catch ex As Exception
                            clientes = Nothing
                        End Try
                    End If
                Else
                    strconsulta = "select id,nome,sobrenome,saldo,valor_maximo,saldo_liquido from gw_clientes where excluido=0 and desativado=0 and numero_matricula='" & MySqlHelper.EscapeString(txttelefone.Text) & "'"
                End If

                DadosFormaPagamento = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable(strconsulta, 1, 30, True)

                If DadosFormaPagamento.Rows.Count > 0 Then

                    ' A customer already chosen elsewhere (both code and name set) takes
                    ' precedence over the query rows. Those globals are cleared once used, so they
                    ' apply to a single entry.
                    If IsNumeric(mdlfuncoesgerais.CodigoClienteRecebimentoPenduraCortesia) And mdlfuncoesgerais.NomeClienteRecebimentoPenduraCortesia <> "" Then
                        codigocliente = mdlfuncoesgerais.CodigoClienteRecebimentoPenduraCortesia
                        lblnomecliente.Text = mdlfuncoesgerais.NomeClienteRecebimentoPenduraCortesia
                        mdlfuncoesgerais.CodigoClienteRecebimentoPenduraCortesia = ""
                        mdlfuncoesgerais.NomeClienteRecebimentoPenduraCortesia = ""
                    Else
                        If DadosFormaPagamento.Rows.Count > 1 Then
                            mdlfuncoesgerais.CodigoClienteRecebimentoPenduraCortesia = ""
                            mdlfuncoesgerais.NomeClienteRecebimentoPenduraCortesia = ""
                            mdlfuncoesgerais.StrCodigoClientePenduraDelivery = ""
                            mdlfuncoesgerais.StrNomeClientePenduraDelivery = ""
                            ' Closing the default instance before ShowDialog gives a fresh
                            ' selection dialog. The dialog returns its choice through the same two
                            ' globals, and a non-numeric code cancels the entry.
                            frm_pendura_selecao.Close()
                            frm_pendura_selecao.ShowDialog()
                            If Not IsNumeric(mdlfuncoesgerais.CodigoClienteRecebimentoPenduraCortesia) Then
                                MsgBox("Necessário selecionar o cliente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                txttelefone.Select()
                                Exit Sub
                            End If
                            codigocliente = mdlfuncoesgerais.CodigoClienteRecebimentoPenduraCortesia
                            lblnomecliente.Text = mdlfuncoesgerais.NomeClienteRecebimentoPenduraCortesia
                            mdlfuncoesgerais.CodigoClienteRecebimentoPenduraCortesia = ""
                            mdlfuncoesgerais.NomeClienteRecebimentoPenduraCortesia = ""
                        Else
                            codigocliente = DadosFormaPagamento.Rows(0).Item("id")
                            lblnomecliente.Text = DadosFormaPagamento.Rows(0).Item("nome") & " " & DadosFormaPagamento.Rows(0).Item("sobrenome")
                            saldocliente = CDbl(DadosFormaPagamento.Rows(0).Item("saldo"))
                        End If

                    End If

                    ' The chosen customer is read again by id so the saved balance comes from that
                    ' customer's current row, even when the id came from the selection dialog.
                    strconsulta = "select id,nome,sobrenome,saldo,valor_maximo,saldo_liquido from gw_clientes where excluido=0 and desativado=0 and id='" & MySqlHelper.EscapeString(codigocliente) & "'"
                    DadosFormaPagamento = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable(strconsulta, 1, 30, True)

                    If DadosFormaPagamento.Rows.Count > 0 Then
                        saldocliente = CDbl(DadosFormaPagamento.Rows(0).Item("saldo"))
                    Else
                        saldocliente = 0
                    End If

                Else
                    ' No matching customer resets the label and writes nothing.
                    lblnomecliente.Text = "Identificação"
                    Exit Sub
                End If

                ' These two checks apply only to identified customers: something must still be
                ' owed, and the amount cannot exceed it. Example: lbltroco "-25,00" and amount 30
                ' gives 30 > 25, so the entry is refused.
                If CDbl(lbltroco.Text) >= 0 Then
                    MsgBox("Não há valor para ser lançado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    txtvalor.Focus()
                    Exit Sub
                End If

                If CDbl(txtvalor.Text) > CDbl(Replace(lbltroco.Text, "-", "")) Then
                    MsgBox("Valor informado superior ao valor pendente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    txtvalor.Focus()
                    Exit Sub
                End If

            End If

            ' The focused grid row is the selected payment form, whose "Descrição", "Tipo" and
            ' "Id" columns feed the insert.
            If gdvFormaPagamento.RowCount > 0 Then

                Dim FormaSelecionada As DataRow = gdvFormaPagamento.GetFocusedDataRow()


                Select Case mdlfuncoesgerais.ModuloVendaGeral
                    Case "BILHETERIA"
                        ' The order number comes from a different source per module. Tables and
                        ' cards rely on NumeroPedidoBase having been set earlier and refuse to
                        ' continue when it is not numeric.
                        NumeroPedidoBase = txtNumeroPedido.Text
                    Case "DELIVERY"
                        NumeroPedidoBase = mdlfuncoesgerais.StrNumeroPedidoDeliveryBase
                    Case "BALCAO"
                        NumeroPedidoBase = txtNumeroPedido.Text
                    Case "CARTAO", "MESA"
                        If Not IsNumeric(NumeroPedidoBase) Then
                            MsgBox("Não foi possível selecionar o numero do pedido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            txtNumeroPedido.Focus()
                            Exit Sub
                        End If
                End Select


                ' Inserts the payment with closing number 0 and the caixa base date from
                ' mdlfuncoesgerais. The customer name is stored blank while the label still shows
                ' the placeholder "Identificação".
                mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("insert into gw_caixa_detalha (idloja,numero_caixa,codigo_operador,nome_operador,numero_fechamento,valor,datahora,data_base,descricao,tipo,numero_pedido,modulo,codigo_forma,codigo_cliente,telefone,nome_cliente,saldo) values ('" & Idloja & "','" & NumeroCaixa & "','" & mdlfuncoesgerais.CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(CStr(mdlfuncoesgerais.NomeUsuarioAbertura)) & "','" & CStr(0) & "','" & mdlfuncoesgerais.FormataMoedaMysql(txtvalor.Text) & "','" & mdlfuncoesgerais.ObterDataHoraPadraoMysql() & "','" & mdlfuncoesgerais.DataBaseMovimentoCaixa & "','" & MySqlHelper.EscapeString(FormaSelecionada("Descrição").ToString) & "','" & MySqlHelper.EscapeString(FormaSelecionada("Tipo").ToString) & "','" & MySqlHelper.EscapeString(NumeroPedidoBase) & "','" & mdlfuncoesgerais.ModuloVendaGeral & "','" & MySqlHelper.EscapeString(FormaSelecionada("Id").ToString) & "','" & MySqlHelper.EscapeString(codigocliente) & "','" & MySqlHelper.EscapeString(txttelefone.Text) & "','" & IIf(lblnomecliente.Text <> "Identificação", MySqlHelper.EscapeString(lblnomecliente.Text), "") & "','" & mdlfuncoesgerais.FormataMoedaMysql(saldocliente) & "')", 1, 30, True)

                ' Reloads the entered payments after the insert so totals and change reflect the
                ' new row.
                Call CarregaFormaLancadas()

            Else
                MsgBox("Não há forma de pagamento selecionada,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
            End If

            ' Runs even after the "no payment form" message, so the entry fields are reset in both
            ' cases.
            Call NovoLancamentoForma()

            gdvFormaPagamento.Focus()

        Catch ex As Exception
            Call MdlErroGeral.GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keypad handler. An empty string is backspace, "," is the decimal separator, "ENTER"
    ''' advances, and any other value is appended. LocalTeclado chooses the target box among five
    ''' fields.
    ''' </summary>
    Private Sub TeclaDigitada(ByVal ValorTecla As String)

        Dim Objeto As TextEdit

        Try

            If LocalTeclado = "CPF" Then
                Objeto = txtIdentificacao
            End If

            If LocalTeclado = "VALOR" Then
                Objeto = txtvalor
            End If

            If LocalTeclado = "PEDIDO" Then
                Objeto = txtNumeroPedido
            End If

            If LocalTeclado = "PESSOAS" Then
                Objeto = txtNumeroPessoas
            End If

            If LocalTeclado = "TELEFONE" Then
                Objeto = txttelefone
            End If

            If ValorTecla = "" Or ValorTecla = "," Then

                ' Backspace on one character or fewer clears the box. In the phone field the
                ' customer name is looked up again after every edit.
                If ValorTecla = "" Then
                    If Len(Objeto.Text) > 1 Then
                        Objeto.Text = Microsoft.VisualBasic.Strings.Left(Objeto.Text, Len(Objeto.Text) - 1)
                    Else
                        Objeto.Text = ""
                    End If

                    If LocalTeclado = "TELEFONE" Then
                        Call ConsultaCliente()
                    End If
                Else
                    ' Only one decimal comma is accepted per value.
                    If InStr(Objeto.Text, ",", CompareMethod.Text) <= 0 Then
                        Objeto.Text = Objeto.Text + ValorTecla
                    End If
                End If
            Else
                If ValorTecla = "ENTER" Then

                    ' Enter order is order number to CPF, CPF to number of people (tables only),
                    ' and people to amount.
                    If LocalTeclado = "PESSOAS" Then

                        LocalTeclado = "VALOR"
                        Objeto = Nothing
                        Objeto = txtvalor
                        txtvalor.Focus()
                        Exit Sub
                    End If

                    If LocalTeclado = "CPF" Then
                        If ModuloVendaGeral = "MESA" Then

                            LocalTeclado = "PESSOAS"
                            Objeto = Nothing
                            Objeto = txtNumeroPessoas
                            txtNumeroPessoas.Focus()
                            Exit Sub
                        Else
                            ' Outside the table module this branch does not exit. LocalTeclado is
                            ' now "VALOR", so the check below also launches the payment on the
                            ' same Enter press.
                            LocalTeclado = "VALOR"
                            Objeto = Nothing
                            Objeto = txtvalor
                            txtvalor.Focus()
                        End If

                    End If

                    If LocalTeclado = "VALOR" Or LocalTeclado = "TELEFONE" Then

                        Call LancaFormaPagamento()
                        ' LancaFormaPagamento can switch LocalTeclado to "TELEFONE" when a
                        ' customer is required, so the target box is re-chosen from its current
                        ' value.
                        If LocalTeclado = "VALOR" Then
                            Objeto = Nothing
                            Objeto = txtvalor
                        End If
                        If LocalTeclado = "TELEFONE" Then
                            Objeto = Nothing
                            Objeto = txttelefone
                        End If
                    End If

                    If LocalTeclado = "PEDIDO" Then

                        ' A numeric order number triggers GravaCartaoListagem. Anything else skips
                        ' ahead to the CPF field.
                        If IsNumeric(txtNumeroPedido.Text) Then
                            Call GravaCartaoListagem()
                        Else
                            LocalTeclado = "CPF"
                            txtIdentificacao.Focus()
                            Objeto = Nothing
                            Objeto = txtIdentificacao
                        End If

                    End If
                Else
                    Objeto.Text = Objeto.Text + ValorTecla
                    If LocalTeclado = "TELEFONE" Then
                        Call ConsultaCliente()
                    End If

                End If

            End If
            ' Focus returns to the target box with the caret at the end, so further digits are
            ' appended.
            Objeto.Focus()
            If Len(Objeto.Text) > 0 Then
                Objeto.SelectionStart = Len(Objeto.Text)
            End If

        Catch ex As Exception
            Call MdlErroGeral.GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the name of the first customer matching the phone or registration box, or the
    ''' placeholder when the box is empty or nothing matches. Unlike LancaFormaPagamento, it has no
    ''' fallback lookup and no choice between several matches.
    ''' </summary>
    Private Sub ConsultaCliente()

        Try

            Dim proximoIndice As Integer = mdlfuncoesgerais.GeraNumeroRandow()
            Dim resultado As New DataTable
            Dim strconsulta As String

            If mdlfuncoesgerais.ModoSelecaoPendura = "TELEFONE" Then
                strconsulta = "select id,nome,sobrenome,saldo,valor_maximo,saldo_liquido from gw_clientes where excluido=0 and desativado=0 and telefone='" & MySqlHelper.EscapeString(txttelefone.Text) & "'"
            Else
                strconsulta = "select id,nome,sobrenome,saldo,valor_maximo,saldo_liquido from gw_clientes where excluido=0 and desativado=0 and numero_matricula='" & MySqlHelper.EscapeString(txttelefone.Text) & "'"
            End If

            ' The emptiness check comes after the query text is built but before it runs, so an
            ' empty box never reaches the database.
            If txttelefone.Text = "" Then
                lblnomecliente.Text = "Identificação"
                Exit Sub
            End If

            resultado = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable(strconsulta, 1, 30, True)
            If resultado.Rows.Count > 0 Then
                lblnomecliente.Text = resultado.Rows(0).Item("nome") & " " & resultado.Rows(0).Item("sobrenome")
            Else

                lblnomecliente.Text = "Identificação"
                Exit Sub

            End If


        Catch ex As Exception
            Call MdlErroGeral.GravaErroGeral(Err().Number, Err().Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the form for a new receipt. This only happens while RibbonPageGroup8 is visible.
    ''' </summary>
    Private Sub NovaBaixa()

        Try

            If Not RibbonPageGroup8.Visible Then Exit Sub


            ' Re-enables the form so LancaFormaPagamento and the keypad accept input again.
            Me.Enabled = True

            ' Clears the consumer data, the preselected customer and the delivery customer code
            ' kept in mdlfuncoesgerais, so nothing carries over to the next receipt.
            mdlfuncoesgerais.ConfiguracaoSistema.Vendas.LimiteCupomSat = False
            mdlfuncoesgerais.ConsumidorCpfCnpj = ""
            mdlfuncoesgerais.ConsumidorNome = ""
            mdlfuncoesgerais.ConsumidorEndereco = ""

            mdlfuncoesgerais.CodigoClienteRecebimentoPenduraCortesia = ""
            mdlfuncoesgerais.NomeClienteRecebimentoPenduraCortesia = ""
            lblnomecliente.Text = "Identificação"

            txtentregador.Text = ""
            mdlfuncoesgerais.StrCodigoClienteDelivery = ""

            ' Card rows are cleared in place only when the table exists and has rows, then the
            ' grid is unbound.
            If Not IsNothing(DadosCartao) Then
                If DadosCartao.Rows.Count > 0 Then
                    DadosCartao.Rows.Clear()
                End If
            End If
            grdControlCartao.DataSource = Nothing


            txtNumeroPedido.Text = ""
            txtIdentificacao.Text = ""
            txtNumeroPessoas.Text = ""
            grdControlCartao.DataSource = Nothing
            gdclancado.DataSource = Nothing
            txtvalor.Text = ""
            txttelefone.Text = ""
            ' Labels return to "0,00" because LancaFormaPagamento converts them with CDbl.
            lbltotalproduto.Text = "0,00"
            lbldesconto.Text = "0,00"
            lblacrescimo.Text = "0,00"
            lblservico.Text = "0,00"
            lbltotal.Text = "0,00"
            lbltotalrecebimento.Text = "0,00"
            lbltroco.Text = "0,00"

            ' Clearing NumeroPedidoBase makes table and card payments refuse to post until a new
            ' order number is set.
            mdlfuncoesgerais.MesaCartaoInformadoTeclado = ""
            NumeroPedidoBase = ""
            prgbarra.Visible = False
            txtNumeroPedido.Enabled = True

            txtNumeroPedido.Focus()

        Catch ex As Exception
            Call MdlErroGeral.GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ends the receipt. It resets the originating balcony or ticket sale screen (other modules
    ''' reset nothing), re-enables this form and closes it.
    ''' </summary>
    Private Sub FinalizaVenda()

        Try

            prgbarra.Visible = False
            Select Case mdlfuncoesgerais.ModuloVendaGeral
                Case "BALCAO"
                    frm_vendas_balcao.NovaVenda(True, False)
                Case "BILHETERIA"
                    frm_bilheteiro_venda.NovaVenda(True)
            End Select

            Me.Enabled = True

            Me.Close()

        Catch ex As Exception
            Call MdlErroGeral.GravaErroGeral(Err().Number, Err().Description, ex)
        End Try
    End Sub

#End Region ' Metodos
End Class
