' Handles product entry on the counter sales screen. A code typed or scanned into the code box is
' looked up, its description, unit and price are shown, and a quantity is taken from the keyboard,
' a default or a scale before the item is added to the current order. TextChanged on the code box
' drives the lookup, including weighing-label barcodes and free-text search through a modal search
' form. GravaProdutoBalcao validates the entry, picks the sale mode, gets an order number, inserts
' the item and resets the fields through NovoProdutoBalcao. Sale mode, store id and module flags
' are shared variables, so the path it takes depends on what earlier handlers left in them.
Imports DevExpress.XtraBars
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Math
Imports System.Drawing.Printing
Imports System.Management
Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CheckButton17_Click(sender As System.Object, e As System.EventArgs) Handles CheckButton17.Click
        ' Resets the category counter and unchecks the button again, so the check button acts as a
        ' one-shot page-forward control rather than a toggle.
        ContadorCategoria = 1
        layViewCategoria.MoveNextPage()
        CheckButton17.Checked = False
    End Sub

    Private Sub btnbaixoprodutos_Click(sender As System.Object, e As System.EventArgs) Handles btnbaixoprodutos.Click
        ' Both paging handlers move ValorBarraProduto by the same step of 260, so one page down
        ' followed by one page up returns it to its starting value.
        ValorBarraProduto = ValorBarraProduto + 260
        layViewProdutos.MoveNextPage()
    End Sub

    Private Sub btncimaprodutos_Click(sender As System.Object, e As System.EventArgs) Handles btncimaprodutos.Click
        ValorBarraProduto = ValorBarraProduto - 260
        layViewProdutos.MovePrevPage()
    End Sub

    ''' <summary>
    ''' Clears only the three product display labels; quantity and code fields are left untouched.
    ''' </summary>
    Private Sub LimpaCamposLancamentoProduto()
        lbldescricaoproduto.Text = ""
        lblunidade.Text = ""
        lblunitario.Text = ""
    End Sub

    'EFETUA CONSULTA DO PRODUTO
    Private Sub ConsultaCodigoProdutoForm()
        ' Runs only for numeric codes; text searches are handled in txtcodigo_TextChanged before
        ' this is reached.
        Try
            If IsNumeric(txtcodigo.Text) = True Then
                Dim dtt As New DataTable
                BloquearTecladoMouse(True)
                ' Matches the code within the current store and skips products flagged as deleted
                ' or hidden, so a hidden product behaves exactly like an unknown code.
                dtt = RealizaConecaoMysqlDinamicaDataTable("select descricao,und_venda,valor_venda from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & MySqlHelper.EscapeString(txtcodigo.Text) & "' and nao_visualizar=0", 1, 30, True)
                If dtt.Rows.Count > 0 Then
                    lbldescricaoproduto.Text = dtt.Rows(0).Item("descricao")
                    lblunidade.Text = dtt.Rows(0).Item("und_venda")
                    lblunitario.Text = FormataMoedaBrasil2CasasDecimais(dtt.Rows(0).Item("valor_venda"))
                    Dim diretorio As System.IO.DirectoryInfo
                    ' Creates the TempImg folder under the startup path on first use so later
                    ' image lookups have a place to look.
                    If Not System.IO.Directory.Exists(Application.StartupPath & "\TempImg") Then
                        diretorio = System.IO.Directory.CreateDirectory(Application.StartupPath & "\TempImg")
                    End If
                    If Not File.Exists(Application.StartupPath & "\TempImg\" & Idloja & txtcodigo.Text & ".jpg") Then
                        If File.Exists(Application.StartupPath & "\produto.jpg") Then
                        Else

                        End If
                    Else

                    End If
                Else
                    ' Unknown code: the labels are emptied, and GravaProdutoBalcao later treats an
                    ' empty description as "no valid product" and refuses to record the item.
                    lbldescricaoproduto.Text = ""

                    lblunidade.Text = ""

                    lblunitario.Text = ""

                    StrCodigoBarras = ""

                End If
                ' Input is locked only around the database query and released on both the found
                ' and not-found paths.
                BloquearTecladoMouse(False)
                StrCodigoBarras = ""
            Else
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txtcodigo_GotFocus(sender As Object, e As System.EventArgs) Handles txtcodigo.GotFocus
        txtcodigo.BackColor = Color.Yellow
    End Sub

    Private Sub txtcodigo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtcodigo.KeyDown
        ' Ctrl+M opens the system modules; any exception from that call is discarded so the key
        ' press never breaks the entry screen.
        If e.KeyCode = Keys.M And e.Modifiers = Keys.Control Then
            Try
                ModulosSistemaVendas()
            Catch ex As Exception
            End Try
        End If
        If e.KeyCode = Keys.Enter Then
            ' When TelasDesabilitarCodigo is "1", Enter only moves focus onward and never triggers
            ' payment or a new sale.
            If TelasDesabilitarCodigo = "1" Then
                SendKeys.Send("{TAB}")
            Else
                If IsNumeric(txtcodigo.Text) = True Then
                    ' A numeric code with no numeric card or table number means a counter sale, so
                    ' the mode is forced to BALCAO before moving to the quantity field.
                    If IsNumeric(txtcartao.Text) = True Then
                        SendKeys.Send("{TAB}")
                    Else
                        ModuloVendaGeral = "BALCAO"
                        SendKeys.Send("{TAB}")
                    End If
                Else
                    ' Enter on a non-numeric code, usually an empty box, ends the item entry:
                    ' counter mode goes to payment, any other mode starts a new sale.
                    If ModuloVendaGeral = "BALCAO" Then
                        RecebimentoBalcao()
                    Else
                        If IsNumeric(txtcodigo.Text) = False Then
                            NovaVenda(False, True)
                        End If

                    End If
                End If
            End If

        End If
    End Sub

    Private Sub txtcodigo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtcodigo.KeyPress

    End Sub

    Private Sub txtcodigo_LostFocus(sender As Object, e As System.EventArgs) Handles txtcodigo.LostFocus
        txtcodigo.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Sets the screen-context globals only for the duration of the modal search dialog and clears
    ''' them again once it closes.
    ''' </summary>
    Private Sub AbreConsultaProdutos()
        Try
            FormPrincipalVendas = "VENDA BALCAO"
            FormTecladoVirtual = "VENDAS BALCAO"
            frm_procura_geral.txtcriterio.Text = ""
            frm_procura_geral.ShowDialog()
            FormTecladoVirtual = ""
            FormPrincipalVendas = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txtcodigo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtcodigo.TextChanged
        If IsNumeric(txtcodigo.Text) = True Then
            Try
                Dim strcod As String
                strcod = txtcodigo.Text
                Dim qtd As String
                qtd = ""
                ' A 13-digit code starting with "2" is read as a variable-measure label: digits
                ' 3-7 are the product code and digits 8-12 the quantity with three decimals. For
                ' example "2012345001500" gives code "12345" and quantity "00,150".
                If Len(strcod) = 13 Then
                    If Mid(strcod, 1, 1) = "2" Then
                        strcod = Mid(strcod, 3, 5)
                        ' If the embedded code part isn't numeric, the full text is kept and
                        ' looked up as an ordinary code.
                        If IsNumeric(strcod) = False Then
                            strcod = txtcodigo.Text
                        Else
                            qtd = Mid(txtcodigo.Text, 8, 2) & "," & Mid(txtcodigo.Text, 10, 3)
                            If IsNumeric(qtd) = True Then
                                txtqtd.Text = qtd
                                ' Assigning the shorter code re-enters this handler, and that
                                ' nested run looks the product up and fills lblunidade. The unit
                                ' check on the next line depends on that having happened first.
                                txtcodigo.Text = strcod
                                If VerificaUnidadeProdutoFracao(lblunidade.Text) = False Then
                                    ' Products not sold in fractions read the label digits as a
                                    ' whole count: "00,150" becomes "00150", i.e. 150 units.
                                    qtd = Replace(qtd, ",", "")
                                    txtqtd.Text = qtd
                                End If
                            Else
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
            ' Runs for every numeric code, including after a barcode was split, so the labels and
            ' subtotal match the final code and quantity.
            ConsultaCodigoProdutoForm()
            CalculaProdutoQtd()
        Else
            If txtcodigo.Text = "" Then
                LimpaCamposLancamentoProduto()
            Else
                ' A single arithmetic or decimal key on its own is discarded instead of starting a
                ' search. Clearing the text re-enters this handler and empties the product labels.
                If txtcodigo.Text = "/" Or txtcodigo.Text = "-" Or txtcodigo.Text = "*" Or txtcodigo.Text = "." Or txtcodigo.Text = "+" Then
                    txtcodigo.Text = ""
                    Exit Sub
                End If
                ' Any other non-numeric text becomes a search criterion. The code box is disabled
                ' and emptied before the modal search opens, so further typing can't fire more
                ' searches while it is shown.
                txtcodigo.Enabled = False
                FormPrincipalVendas = "VENDA BALCAO"
                FormTecladoVirtual = "VENDAS BALCAO"
                frm_procura_geral.txtcriterio.Text = txtcodigo.Text
                txtcodigo.Text = ""
                frm_procura_geral.ShowDialog()
                FormTecladoVirtual = ""
                txtcodigo.Enabled = True
            End If
        End If
    End Sub

    Private Sub txtqtd_GotFocus(sender As Object, e As System.EventArgs) Handles txtqtd.GotFocus
        txtqtd.BackColor = Color.Yellow
        ' Fractional units allow up to 7 characters of quantity; whole units and an unknown
        ' product allow 3.
        If lblunidade.Text <> "" Then
            If VerificaUnidadeProdutoFracao(lblunidade.Text) = True Then
                txtqtd.MaxLength = 7
                Try
                    If BalancaCaixa = "1" Then
                        Dim strpeso As String
                        strpeso = ObterPesoBalanca()
                        If IsNumeric(strpeso) = True Then
                            ' The scale reading's dot is turned into a comma to match the comma
                            ' decimal format used throughout the form. A positive weight is
                            ' recorded at once through GravaProdutoBalcao, without waiting for
                            ' Enter.
                            strpeso = Replace(strpeso, ".", ",")
                            If strpeso > 0 Then
                                txtqtd.Text = strpeso
                                GravaProdutoBalcao()
                            End If
                        Else

                        End If
                    End If

                Catch ex As Exception

                End Try
            Else
                txtqtd.MaxLength = 3
            End If
        Else
            txtqtd.MaxLength = 3
        End If

        ' The quantity field can't be used without a numeric product code, so focus is sent back
        ' to the code box.
        If IsNumeric(txtcodigo.Text) = False Then
            txtqtd.Text = ""
            txtcodigo.Focus()
        End If
    End Sub

    Public Sub GravaProdutoBalcao()
        Try

            ' A preset default quantity fills the quantity field only when nothing numeric was
            ' typed, which also means the scale below is read only when there is no default.
            If IsNumeric(lblqtdpadrao.Text) = True And IsNumeric(txtqtd.Text) = False Then
                txtqtd.Text = lblqtdpadrao.Text
            Else
                If IsNumeric(txtqtd.Text) = False Then

                End If
            End If

            If IsNumeric(txtcodigo.Text) = False Then
                MsgBox("Necessário informar o código do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtqtd.Text = ""
                txtcodigo.Focus()
                Exit Sub
            End If
            Dim StrCodigo As String
            StrCodigo = ""
            ' Keeps only the digit characters of a code that IsNumeric accepted, e.g. "-123"
            ' becomes "123", so the stored code contains no sign or separators.
            For I = 1 To txtcodigo.Text.Length
                If IsNumeric(Mid(txtcodigo.Text, I, 1)) = True Then
                    StrCodigo = StrCodigo & Mid(txtcodigo.Text, I, 1)
                End If
            Next
            txtcodigo.Text = StrCodigo


            ' An empty description means the last lookup found no product for this code.
            If lbldescricaoproduto.Text = "" Then
                MsgBox("Necessário informar o código do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtqtd.Text = ""
                txtcodigo.Text = ""
                txtcodigo.Focus()
                Exit Sub
            End If
            ' For fractional products with the scale enabled and no typed quantity, the scale is
            ' read. If the reading isn't a positive number, the previous quantity text is restored
            ' and then defaults to 1 below.
            If ProdutoEFracionado(txtcodigo.Text) = True And BalancaCaixa = "1" And IsNumeric(txtqtd.Text) = False Then
                Dim strpeso, strqtd As String
                strqtd = txtqtd.Text
                strpeso = ObterPesoBalanca()
                If IsNumeric(strpeso) = True Then
                    If strpeso > 0 Then
                        txtqtd.Text = strpeso
                    Else
                        txtqtd.Text = strqtd
                    End If
                Else
                    txtqtd.Text = strqtd
                End If
            End If

            If IsNumeric(txtqtd.Text) = False Then
                txtqtd.Text = "1"
            Else
            End If
            ' Rejects zero and negative quantities before anything is written; focus stays on the
            ' quantity field.
            If txtqtd.Text <= 0 Then
                MsgBox("Quantidade informada inválida!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cydarel")
                txtqtd.Focus()
                Exit Sub
            End If
            ' MaxLength above 3 is only set in txtqtd_GotFocus for fractional units. In that case
            ' decimals are cut, not rounded, to three places, e.g. "1,23456" becomes "1,234".
            If txtqtd.MaxLength > 3 Then
                Dim verificapontodecimal() As String
                verificapontodecimal = Split(txtqtd.Text, ",")
                If verificapontodecimal.Length > 1 Then
                    txtqtd.Text = verificapontodecimal(0) & "," & Mid(verificapontodecimal(1), 1, 3)
                End If
            End If
            ' With neither a card/table field nor a previously keyed table number, the item is a
            ' counter sale.
            If IsNumeric(txtcartao.Text) = False And IsNumeric(MesaCartaoInformadoTeclado) = False Then
                ModuloVendaGeral = "BALCAO"
            End If
            If TelasDesabilitarCodigo = "0" Then
                ' An attendant is required only for table or card sales with a numeric card field
                ' and a visible attendant box. The code must match an active user of this store,
                ' whose code and full name are kept for the sale.
                If ModuloVendaGeral <> "BALCAO" Then
                    If IsNumeric(txtcartao.Text) Then
                        If txtatendente.Visible = True Then
                            If IsNumeric(txtatendente.Text) = False Then
                                MsgBox("Necessário informar o atendente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                txtatendente.Focus()
                                Exit Sub
                            End If

                            Dim dtt As New DataTable
                            dtt = RealizaConecaoMysqlDinamicaDataTable("select codigo,nome,sobrenome from gw_usuarios where excluido=0 and idloja='" & Idloja & "' and codigo='" & MySqlHelper.EscapeString(txtatendente.Text) & "'", 1, 30, True)
                            If dtt.Rows.Count > 0 Then
                                CodigoAtendente = dtt.Rows(0).Item("codigo")
                                NomeAtendente = dtt.Rows(0).Item("nome") & " " & dtt.Rows(0).Item("sobrenome")
                                dtt = Nothing
                            Else
                                MsgBox("Código do atendente inválido!", MsgBoxStyle.Critical, "Cydarel")
                                txtatendente.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If


            Dim strqtdarredondada As String
            ' The quantity is formatted to four decimals and split on the comma. Any non-zero
            ' fraction on a product that isn't fractional is refused, e.g. "1,5" gives "5000" and
            ' is rejected, while "2" gives "0000" and is accepted. The split assumes the formatted
            ' text contains a comma.
            strqtdarredondada = FormataMoedaBrasil4CasasDecimais(txtqtd.Text)
            Dim arrayqtd() As String
            arrayqtd = Split(strqtdarredondada, ",")
            If arrayqtd(1) > 0 Then
                If ProdutoEFracionado(txtcodigo.Text) = False Then
                    MsgBox("Este produto não aceita Fração,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    txtqtd.Text = ""
                    Exit Sub
                End If
            End If

            If IsNumeric(txtcartao.Text) Then
                ' The card modules take priority and set CARTAO; every other case, with or without
                ' the table flags, ends up as MESA.
                If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Then
                    ModuloVendaGeral = "CARTAO"
                ElseIf ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Then
                    ModuloVendaGeral = "MESA"
                Else
                    ModuloVendaGeral = "MESA"
                End If
                MesaCartaoInformadoTeclado = txtcartao.Text
            End If
            If IsNumeric(lbldesconto.Text) = False Then
                lbldesconto.Text = "0,00"
            End If
            Select Case ModuloVendaGeral
                Case "BALCAO"
                    ' A counter sale keeps the order number already on screen and generates a new
                    ' one only when none is shown yet.
                    If IsNumeric(lblnumeropedido.Caption) = False Then
                        lblnumeropedido.Caption = GeraNumeroCupomVenda()
                    End If

                Case "MESA", "CARTAO"
                    ' Without a valid table/card number or with an empty card view, a new sale is
                    ' started instead and this item is not recorded.
                    If IsNumeric(MesaCartaoInformadoTeclado) = False Or lytViewCartao.RowCount = 0 Then
                        NovaVenda(False, True)
                        Exit Sub
                    End If
                    If IsNumeric(MesaCartaoInformadoTeclado) = True Then
                        If MesaCartaoInformadoTeclado <= 0 Then
                            MsgBox("Numero Inválido!", MsgBoxStyle.Critical, "Cydarel")
                            Exit Sub
                        End If
                    End If
                    ' Items can't be added to a table or card that was already closed.
                    If VendasVerificaMesaCartaoFechado(MesaCartaoInformadoTeclado, False) = True Then
                        MsgBox("Já foi fechado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If IsNumeric(lblnumeropedido.Caption) = False Then

                        Dim dttmov As New DataTable
                        ' An open, not yet settled movement for the same table supplies its
                        ' existing order number, so new items join that order. Otherwise a new
                        ' number is generated.
                        dttmov = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & Idloja & "' and mesa='" & MySqlHelper.EscapeString(MesaCartaoInformadoTeclado) & "'", 1, 30, True)
                        If dttmov.Rows.Count > 0 Then
                            lblnumeropedido.Caption = dttmov.Rows(0).Item("numero_pedido")
                        Else
                            lblnumeropedido.Caption = GeraNumeroCupomVenda()
                        End If
                        dttmov = Nothing
                    End If
                ' DELIVERY needs no order-number setup here and goes straight to the insert below.
                Case "DELIVERY"
            End Select

            prbbarra.Caption = "Inserindo Item Aguarde..."
            prbbarra.Visibility = BarItemVisibility.Always
            ' DoEvents lets the progress caption paint before input is locked and the insert runs.
            My.Application.DoEvents()
            BloquearTecladoMouse(True)
            Dim StrIdProdutoVenda As String
            StrIdProdutoVenda = "0"
            IdProdutoMontagem = "0"
            ' The product id is always passed as "0" and the assembly id is reset to "0" first, so
            ' the item is inserted as a plain new line.
            VendasIncluiProduto(txtcodigo.Text, txtqtd.Text, lblsubtotal.Text, lblnumeropedido.Caption, StrIdProdutoVenda, "BALCAO", lbldesconto.Text, "0", "0", "0")
            VendasVerificaCombo(txtcodigo.Text, lblnumeropedido.Caption)
            VendasVerificaComplemento(txtcodigo.Text, lblnumeropedido.Caption)
            ' Combo and complement checks get the same code and order number right after the
            ' insert. The sold-items list is reloaded before the fields are reset, because these
            ' calls read txtcodigo and txtqtd.
            CarregaProdutosVendidos()
            NovoProdutoBalcao()
            BloquearTecladoMouse(False)
            prbbarra.Visibility = BarItemVisibility.Never
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub NovoProdutoBalcao()
        Try
            StrCodigoBarras = ""

            lblqtdpadrao.Text = ""

            BloquearTecladoMouse(False)

            ' Clearing the code re-enters txtcodigo_TextChanged, which empties the labels.
            ' lblunitario is set to "0,00" only after that, so the zero value is what remains.
            txtcodigo.Text = ""

            lbldescricaoproduto.Text = ""

            lblunidade.Text = ""

            lblunitario.Text = "0,00"

            txtqtd.Text = ""
            ' The observation text for the item is cleared so it doesn't carry over to the next
            ' product.
            MdlLicenca.StrObsProdutoLancamento = ""
            txtcodigo.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub GravaProdutoVenda()
        Try
            ' Records the item when the counter, card or table license is active. Launch-only
            ' modules record only when the current mode isn't BALCAO, and with no matching flag
            ' nothing is recorded.
            If ModuloBalcaoLicenca = "1" Then
                GravaProdutoBalcao()
            ElseIf ModuloCartao = "1" Or ModuloMesaLicencao = "1" Then
                GravaProdutoBalcao()
            ElseIf ModuloMesaLancamento = "1" Or ModuloCartaoLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                If ModuloVendaGeral <> "BALCAO" Then
                    GravaProdutoBalcao()
                Else

                End If
            Else

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
