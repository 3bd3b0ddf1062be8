' Handles the customer side of the delivery sales form: it validates and saves a phone contact or
' a full customer record, loads the last note for a product, warns about orders near the delivery
' limit, picks or clears a price table, and routes keyboard shortcuts to sale actions. The current
' customer's code lives in the shared StrCodigoClienteDelivery. A numeric value there means an
' existing customer and anything else a new one, and saving writes the code returned by
' cls_clientes back into it. The price-table choice is kept in ConfiguracaoSistema.Vendas and
' copied into each saved customer. Unless a module change is under way, closing is refused while
' the product total is positive; otherwise, after EcfDesativar, the whole process ends.
Imports GMap.NET
Imports GMap.NET.WindowsForms
Imports GMap.NET.WindowsForms.Markers
Imports GMap.NET.MapProviders
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json
Imports System.Drawing.Drawing2D


Partial Public Class frm_vendas_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Adds a phone contact to the customer found for the typed number. The phone must be numeric
    ''' with at least 8 characters; for example "3344" is rejected. A non-numeric DDD is replaced by
    ''' DddFixoEmpresa and must then be exactly 2 characters long.
    ''' </summary>
    Public Sub IncluirTelefoneCadastro()

        Try
            If Not IsNumeric(txttelefone.Text) Then
                MsgBox("Necessário informar o telefone,operação cancelada!", vbCritical, "Cydarel")
                txttelefone.Focus()
                Exit Sub
            End If
            If Len(txttelefone.Text) < 8 Then
                MsgBox("Telefone inválida!", vbCritical, "Cydarel")
                txttelefone.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtddd.Text) Then
                txtddd.Text = DddFixoEmpresa
            End If
            If Not Len(txtddd.Text) = 2 Then
                MsgBox("Ddd inválido!", vbCritical, "Cydarel")
                txtddd.Focus()
                Exit Sub
            End If
            ' The IncluirTelefone flag is raised only around this one search, so ProcuraCliente
            ' can tell this call apart from a normal Ctrl+C search. The customer code is cleared
            ' first, so only a code set during the search counts as a found customer.
            ConfiguracaoSistema.Vendas.IncluirTelefone = True
            StrCodigoClienteDelivery = ""
            ProcuraCliente()
            ConfiguracaoSistema.Vendas.IncluirTelefone = False
            ' If the search left no numeric code, nothing is written and the method ends silently.
            If IsNumeric(StrCodigoClienteDelivery) Then
                Try
                    clientes = New cls_clientes
                    clientes.CodigoCliente = StrCodigoClienteDelivery
                    clientes.IdlojaCadastro = Idloja
                    clientes.Ddd = txtddd.Text
                    clientes.Telefone = txttelefone.Text
                    clientes.GravaContato()

                    ' The shared clientes object is released before the customer data is reloaded,
                    ' and also on failure, where the error text is shown to the user.
                    clientes = Nothing
                    ConsultaDadosCliente()

                Catch ex As Exception
                    clientes = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the product note with the last note this customer used for this product. It runs only
    ''' when the product code is numeric, a description is shown and a customer is selected. Errors
    ''' are swallowed, so the note box keeps whatever text it had.
    ''' </summary>
    Public Sub CarregaObsProduto()
        Try
            If IsNumeric(txtcodigo.Text) And lbldescricaoproduto.Text <> "" And IsNumeric(StrCodigoClienteDelivery) Then
                Try
                    delivery = New cls_delivery_pedidos
                    delivery.CodigoProduto = txtcodigo.Text
                    delivery.CodigoCliente = StrCodigoClienteDelivery
                    txtObsProduto.Text = delivery.CarregaUltimaObsProduto()
                    delivery = Nothing
                Catch ex As Exception
                    delivery = Nothing
                End Try
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Shows a popup alert when pending orders are close to the delivery time limit. It does
    ''' nothing when LimiteEntregaDelivery is 0 or less. For example, TotalLimite = 3 produces
    ''' "Sr(a) existe 3 Pedido(s)". Any error is ignored silently.
    ''' </summary>
    Public Sub VerificaPedidosMsg()
        Try
            If ConfiguracaoSistema.Geral.LimiteEntregaDelivery > 0 Then
                deliveryStatus = New cls_delivery_pedidos
                If deliveryStatus.VerificaPedidos Then
                    If deliveryStatus.TotalLimite > 0 Then
                        alcMensagem.Show(Me, "Pedido(s) no limite", "Sr(a) existe " & deliveryStatus.TotalLimite & " Pedido(s)" & vbNewLine & "chegando no limite para a entrega!")
                    End If
                End If
                deliveryStatus = Nothing
            End If
        Catch ex As Exception
            deliveryStatus = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Opens the price-table dialog only while its layout item is shown with visibility Always.
    ''' </summary>
    Public Sub SelecionaTabelaPreco()
        Try
            If lciTabelaPreco.Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                Exit Sub
            End If

            ' Both values are reset before the dialog so that only a choice made in it counts. If
            ' the number is still 0 afterwards, the label is left as it was.
            ConfiguracaoSistema.Vendas.DeliveryNomeTabela = ""
            ConfiguracaoSistema.Vendas.DeliveryNumeroTabela = 0

            frm_tabela_selecao.ShowDialog()

            If ConfiguracaoSistema.Vendas.DeliveryNumeroTabela > 0 Then
                lblTabelaPreco.Text = ConfiguracaoSistema.Vendas.DeliveryNomeTabela
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the chosen price table. Later customer saves then store an empty name and number 0.
    ''' </summary>
    Public Sub LimpaTabelaPreco()
        Try
            ConfiguracaoSistema.Vendas.DeliveryNomeTabela = ""
            ConfiguracaoSistema.Vendas.DeliveryNumeroTabela = 0
            lblTabelaPreco.Text = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True, after warning the user, when the product total label holds a number above
    ''' zero. For example, "25.90" blocks the action, while "0", an empty label or non-numeric text
    ''' allow it. An error also counts as no open sale.
    ''' </summary>
    Private Function ExisteVendaAberta() As Boolean
        Try
            If Not IsNumeric(lbltotalprodutos.Text) Then Return False
            If CDbl(lbltotalprodutos.Text) <= 0 Then
                Return False
            Else
                MsgBox("Primeiro finalize a venda,operação cancelada!", vbCritical, "Cydarel")
                Return True
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Asks for confirmation with No as the default button, then deactivates the fiscal printer and
    ''' stops the process with End. The Catch path returns the default False.
    ''' </summary>
    Private Function FinalizaSistema() As Boolean
        Try

            If ExisteVendaAberta() Then Return False

            If MsgBox("Você deseja realmente finalizar o sistema?", vbYesNo + vbDefaultButton2, "Cydarel") = vbYes Then
                EcfDesativar()
                End
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function


    ''' <summary>
    ''' Validates, normalizes and saves the customer form, and returns True only when a numeric
    ''' customer code comes back. Returning False while the form is disabled keeps a second call out
    ''' while the service-area check below has the form locked.
    ''' </summary>
    Public Function GravaDadosCliente() As Boolean
        Try
            If Not Enabled Then
                Return False
            End If
            ' Text fields are uppercased and stripped of accents before validation, so a name of
            ' only spaces or marks is still checked as typed. An empty DDD or city falls back to
            ' the company's values.
            If txtddd.Text = "" Then txtddd.Text = DddFixoEmpresa
            txtnome.Text = UCase(RemoveAcentos(txtnome.Text))
            txtsobrenome.Text = UCase(RemoveAcentos(txtsobrenome.Text))
            txtendereco.Text = UCase(RemoveAcentos(txtendereco.Text))
            txtnumero.Text = UCase(RemoveAcentos(txtnumero.Text))
            txtcomplemento.Text = UCase(RemoveAcentos(txtcomplemento.Text))
            txtbairro.Text = UCase(RemoveAcentos(txtbairro.Text))
            If txtCidade.Text = "" Then
                txtCidade.Text = CidadeEmpresa
            End If
            txtobs.Text = UCase(RemoveAcentos(txtobs.Text))
            If txtnome.Text = "" Then
                MsgBox("Nome do cliente inválido!", vbCritical, "Cydarel")
                txtnome.Focus()
                Return False
            End If

            If txtendereco.Text = "" Then
                MsgBox("Endereço do cliente inválido!", vbCritical, "Cydarel")
                txtendereco.Focus()
                Return False
            End If
            If txtnumero.Text = "" Then
                MsgBox("Numero do cliente inválido!", vbCritical, "Cydarel")
                txtnumero.Focus()
                Return False
            End If
            ' A non-numeric delivery fee becomes "0", so only a negative number is rejected. A
            ' CPF/CNPJ is validated only when it is numeric, and an email only when it is not
            ' empty.
            If Not IsNumeric(txttaxa.Text) Then txttaxa.Text = "0"
            If CDbl(txttaxa.Text) < 0 Then
                MsgBox("Valor da taxa inválida!", vbCritical, "Cydarel")
                txttaxa.Focus()
                Return False
            End If
            If IsNumeric(txtcpf.Text) Then
                If Not ValidacaoCPFCNPJ(txtcpf.Text) Then
                    MsgBox("Cpf/Cnpj inválido,operação cancelada!", vbCritical, "Cydarel")
                    txtcpf.Select()
                    Return False
                End If
            End If
            If txtemail.Text <> "" Then
                If Not FuncaoValidaEmail(txtemail.Text) Then
                    MsgBox("Email informado inválido!", vbCritical, "Cydarel")
                    txtemail.Focus()
                    Return False
                End If
            End If
            clientes = New cls_clientes
            clientes.IdlojaCadastro = Idloja

            ' A non-numeric code means a new customer. Only new customers get the online
            ' service-area check, and only when ControleAreaAtendimento is on. It needs a
            ' neighborhood and a city.
            If Not IsNumeric(StrCodigoClienteDelivery) Then
                'é um novo cliente
                If ConfiguracaoSistema.Geral.ControleAreaAtendimento Then
                    Try

                        If txtbairro.Text = "" Then
                            MsgBox("Para verificação da área de atendimento, é necessário informar o bairro!", vbCritical, "Cydarel")
                            txtbairro.Focus()
                            Return False
                        End If

                        If txtCidade.Text = "" Then
                            MsgBox("Para verificação da área de atendimento, é necessário informar a cidade!", vbCritical, "Cydarel")
                            txtCidade.Focus()
                            Return False
                        End If

                        ' The form is disabled while the progress bar runs. Every exit path from
                        ' this block sets Enabled back to True, including the Catch.
                        Enabled = False
                        utilitarios = New cls_utilitarios
                        utilitarios.BarraProgressoInicia(Me)
                        utilitarios.BarraProgressoEditaValor(2, 1, "Aguarde Verificando área de atendimento ...")

                        If utilitarios.ChecagemInternet() Then
                            utilitarios.Consulta.Endereco = txtendereco.Text
                            utilitarios.Consulta.EnderecoNumero = txtnumero.Text
                            utilitarios.Consulta.Bairro = txtbairro.Text
                            utilitarios.Consulta.Cidade = txtCidade.Text

                            ' A failed area check does not block the save. The user sees the
                            ' reason, distance and average time and may choose to continue.
                            If Not utilitarios.Consulta.VerificaAreaAtendimento Then
                                Enabled = True
                                utilitarios.BarraProgressoFecha()
                                If MsgBox(utilitarios.Consulta.Ocorrencia & vbNewLine & "Distancia: " & utilitarios.Consulta.DistanciaTexto & vbNewLine & _
                                          "Tempo Médio: " & utilitarios.Consulta.MediaTempo & vbNewLine & _
                                          "Você deseja continuar?", vbYesNo, "Cydarel") = vbNo Then

                                    Return False
                                End If

                            End If

                        Else
                            Enabled = True
                            utilitarios.BarraProgressoFecha()
                            If MsgBox("Não foi possível identificar a internet, você deseja continuar?", vbYesNo, "Cydarel") = vbNo Then
                                Return False
                            End If
                        End If
                        ' Coordinates, distance and time are taken from Consulta whether or not
                        ' the internet check passed. They are also kept in the form fields that
                        ' later saves of this same customer reuse.
                        latitudeCliente = utilitarios.Consulta.Latitude
                        longitudeCliente = utilitarios.Consulta.Longitude

                        clientes.DistanciaTexto = utilitarios.Consulta.DistanciaTexto
                        clientes.MediaTempo = utilitarios.Consulta.MediaTempo
                        clientes.latitude = utilitarios.Consulta.Latitude
                        clientes.Longitude = utilitarios.Consulta.Longitude
                        lblDistancia.Text = utilitarios.Consulta.DistanciaTexto
                        lblTempoMedio.Text = utilitarios.Consulta.MediaTempo

                        utilitarios.BarraProgressoFecha()
                        Enabled = True

                    Catch ex As Exception
                        Enabled = True
                        utilitarios.BarraProgressoFecha()
                        If MsgBox("Ocorreu um erro na verificação da área de atendimento,você deseja continuar?", vbYesNo, "Cydarel") = vbNo Then
                            Return False
                        End If
                    End Try
                Else
                    'não vamos verificar a área de atendimento

                End If
            Else
                ' An existing customer keeps the distance and time shown on the labels and the
                ' coordinates already stored in the form, with no new area check.
                clientes.DistanciaTexto = lblDistancia.Text
                clientes.MediaTempo = lblTempoMedio.Text
                clientes.latitude = latitudeCliente
                clientes.Longitude = longitudeCliente
            End If


            Try
                clientes.CodigoCliente = StrCodigoClienteDelivery
                clientes.Bairro = txtbairro.Text
                clientes.Cep = txtcep.Text
                clientes.Cidade = txtCidade.Text
                clientes.Complemento = txtcomplemento.Text
                clientes.Cpf = txtcpf.Text
                clientes.DataAniversario = CStr(dtpDataAniversao.EditValue)
                clientes.Ddd = txtddd.Text
                clientes.Email = txtemail.Text
                clientes.Endereco = txtendereco.Text
                clientes.NomeCliente = txtnome.Text
                clientes.NumeroEndereco = txtnumero.Text
                clientes.ObsCliente = txtobs.Text
                ' Only the exact text "Masculino" gives "Sr(o),". Any other choice, including an
                ' empty one, stores "Sr(a),".
                If cmbSexo.Text = "Masculino" Then
                    clientes.Sexo = "Sr(o),"
                Else
                    clientes.Sexo = "Sr(a),"
                End If
                clientes.SobreNomeCliente = txtsobrenome.Text
                If Not IsNumeric(txttaxa.Text) Then txttaxa.Text = "0"
                clientes.TaxaEntrega = CDbl(txttaxa.Text)
                clientes.Telefone = txttelefone.Text
                clientes.DeliveryNomeTabela = ConfiguracaoSistema.Vendas.DeliveryNomeTabela
                clientes.DeliveryNumeroTabela = ConfiguracaoSistema.Vendas.DeliveryNumeroTabela
                ' The returned code replaces the current customer code, so a new customer becomes
                ' an existing one for later saves and phone additions.
                StrCodigoClienteDelivery = clientes.GravaDadosCliente()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                Return False
            End Try

            ' A non-numeric return value is treated as a failed save even when no exception was
            ' raised.
            If Not IsNumeric(StrCodigoClienteDelivery) Then
                MsgBox("Ocorreu um erro na gravação dos dados deste cliente,operação cancelada!", vbCritical, "Cydarel")
                Return False
            End If
            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds the grid structure once when the form loads.
    ''' </summary>
    Private Sub frm_vendas_delivery_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        CriaEstruturaGrid()

    End Sub

    ''' <summary>
    ''' Refreshes the clock caption on each timer tick and ignores any formatting error.
    ''' </summary>
    Private Sub tmrHora_Tick(sender As System.Object, e As System.EventArgs) Handles tmrHora.Tick
        Try
            lblhora.Caption = CStr(Now)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When MudancaModulo is set, the form closes without prompts because only the screen changes.
    ''' Otherwise, an open sale or a "No" answer cancels the close, and a "Yes" deactivates the
    ''' fiscal printer and ends the process.
    ''' </summary>
    Private Sub frm_vendas_delivery_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not MudancaModulo Then
            If ExisteVendaAberta() Then
                e.Cancel = True
                Exit Sub
            End If

            If MsgBox("Você deseja realmente finalizar o sistema?", vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then
                e.Cancel = True
                Exit Sub
            End If

            EcfDesativar()
            e.Cancel = False
            End
        Else
            'não vamos fechar o sistema,somente mudar de tela,sem fechar o sistema
        End If

    End Sub

    ''' <summary>
    ''' Maps function keys and Ctrl shortcuts to sale actions and ignores all keys while the form is
    ''' disabled, for example during the area check. Ctrl shortcuts compare Modifiers with
    ''' Keys.Control exactly, so Ctrl+Shift+T does not select a price table. Add and Subtract are
    ''' the numeric keypad keys. Exceptions from any action are swallowed here.
    ''' </summary>
    Private Sub frm_vendas_delivery_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If Not Enabled Then Exit Sub
            If e.KeyCode = Keys.F11 Then
                RepetirPedido()
            End If

            If e.KeyCode = Keys.T And e.Modifiers = Keys.Control Then
                SelecionaTabelaPreco()
            End If

            If e.KeyCode = Keys.Z And e.Modifiers = Keys.Control Then
                LimpaTabelaPreco()
            End If

            If e.KeyCode = Keys.Divide Then

            End If
            If e.KeyCode = Keys.N And e.Modifiers = Keys.Control Then
                NovoClienteMesmoTelefone()
            End If


            If e.KeyCode = Keys.H And e.Modifiers = Keys.Control Then
                SelecionaHistoricoBina()
            End If

            If e.KeyCode = Keys.M And e.Modifiers = Keys.Control Then
                ModulosSistemaVendas()
            End If

            If e.KeyCode = Keys.C And e.Modifiers = Keys.Control Then
                ProcuraCliente()
            End If

            If e.KeyCode = Keys.F7 Then
                MapaPedidos()
            End If

            If e.KeyCode = Keys.Add Then
                Calculadora()
            End If

            If e.KeyCode = Keys.F9 Then
                RecebimentoDelivery()

            End If
            If e.KeyCode = Keys.F And e.Modifiers = Keys.Control Then
                FechamentoCaixa()
            End If
            If e.KeyCode = Keys.P And e.Modifiers = Keys.Control Then
                ControlePendura()
            End If

            If e.KeyCode = Keys.F2 Then
                AbreGavetaDinheiro()
            End If

            If e.KeyCode = Keys.Subtract Then
                CancelaUltimoItem()
            End If

            If e.KeyCode = Keys.F4 Then
                AbreDescontoAcrescimo()
            End If

            If e.KeyCode = Keys.F3 Then
                NovaVenda()

            End If

            If e.KeyCode = Keys.F5 Then
                FinalizaPedido()
            End If
            If e.KeyCode = Keys.F8 Then
                ExpedicaoEntrega()

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Passes the text of the editor that raised the click as the item to remove from the counter
    ''' sale.
    ''' </summary>
    Private Sub btnexcluir_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ExcluirProdutoBalcao(sender.text)

    End Sub

    Private Sub btrepetir_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        RepetirPedido()
    End Sub

    ''' <summary>
    ''' Uppercases every character typed while this handler runs.
    ''' </summary>
    Private Sub frm_vendas_delivery_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
            e.KeyChar = Char.ToUpper(e.KeyChar)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ThreadTask(ByVal NumeroTerminal As Integer)

    End Sub

    Private Sub LabelControl6_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Empties the phone box whenever its content is not numeric. For example, "9999-1234" is
    ''' cleared, so only digit-only values remain.
    ''' </summary>
    Private Sub txttelefone_EditValueChanged(sender As Object, e As System.EventArgs) Handles txttelefone.EditValueChanged
        If Not IsNumeric(txttelefone.Text) Then
            txttelefone.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter moves the focus through the fields in order: phone, name, surname, CEP, then
    ''' address.
    ''' </summary>
    Private Sub txttelefone_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txttelefone.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtnome.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Replaces each typed character with the one SomenteNumeros returns for this key event.
    ''' </summary>
    Private Sub txttelefone_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txttelefone.KeyPress
        e.KeyChar = CChar(SomenteNumeros(e))
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        NovaVenda()
    End Sub

    Private Sub txtnome_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtsobrenome.Focus()
        End If
    End Sub

    Private Sub txtsobrenome_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtcep.Focus()
        End If

    End Sub

    Private Sub txtcep_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtendereco.Focus()
        End If


    End Sub
End Class
