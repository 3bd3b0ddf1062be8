Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.LookAndFeel
''' <summary>
''' Form for recording cash-drawer payments and withdrawals against the open till session, listing
''' the session's entries and letting the operator soft-delete one. GravaPagamento and
''' ExcluiRegistro both change the database and then call CarregaDados and CarregaValorDisponivel,
''' so the grid and TotalCaixa always reflect the latest state. When the shared flag
''' InserirDebitoPendura is set, the form runs in a restricted mode: each save also settles a tab
''' client's balance, and the form closes after the save succeeds.
''' </summary>
Public Class frm_pagamento_retirada
    ''' <summary>
    ''' Cash the drawer is taken to hold, as last computed by CarregaValorDisponivel. GravaPagamento
    ''' rejects any value above it, so it has to be recomputed after every insert or deletion.
    ''' </summary>
    Dim TotalCaixa As Double = 0
    ''' <summary>
    ''' Re-enables the form before closing it. Save and delete disable the form while they work, and
    ''' the KeyDown handler ignores every key while the form is disabled.
    ''' </summary>
    Private Sub VoltaTela()


        Me.Enabled = True
        Me.Close()

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' The Me.Enabled check drops Escape, F8 and F5 while a save or delete is still running.
    ''' Without it, a second key press could start another database write in the middle of the first
    ''' one.
    ''' </summary>
    Private Sub frm_pagamento_retirada_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.F8 Then
            ExcluiRegistro()
        End If
        If e.KeyCode = Keys.F5 Then
            GravaPagamento()
        End If

    End Sub
    ''' <summary>
    ''' Recomputes TotalCaixa from four queries scoped to NumeroCaixa and the open session
    ''' NumeroFechamentoCaixa. The result is cash plus cheques received, plus manual top-ups, minus
    ''' every payment or withdrawal already recorded. A missing row or a NULL sum leaves that part
    ''' at zero. Any exception goes to GravaErroGeral, and TotalCaixa then keeps its previous value.
    ''' </summary>
    Private Sub CarregaValorDisponivel()
        Try
            Dim totaldinheiro As Double = 0
            Dim totalcheque As Double = 0
            Dim totalsangria As Double = 0
            Dim totalpagamento As Double = 0
            Dim totalsuprimento As Double = 0
            Dim dttotal As New DataTable
            Dim TotalValorAbertura As Double = 0
            ' Only the dinheiro and cheque sums are read from this result. Each is checked for
            ' DBNull, because SUM returns NULL when no receipts exist yet.
            dttotal = RealizaConecaoMysqlDinamicaDataTable("select sum(dinheiro) as dinheiro,sum(cheque)as cheque,sum(cartao) as cartao,sum(ticket) as ticket from gw_recebimento_caixa where numero_caixa='" & NumeroCaixa & "' and excluido=0", 1, 30, True)
            If dttotal.Rows.Count > 0 Then
                If IsDBNull(dttotal.Rows(0)("Dinheiro")) = False Then
                    totaldinheiro = dttotal.Rows(0)("Dinheiro")
                End If
                If IsDBNull(dttotal.Rows(0)("Cheque")) = False Then
                    totalcheque = dttotal.Rows(0)("Cheque")
                End If
            End If
            dttotal = Nothing

            dttotal = RealizaConecaoMysqlDinamicaDataTable("select troco from gw_abertura_caixa where id='" & NumeroFechamentoCaixa & "' and fechado=0", 1, 30, True)
            If dttotal.Rows.Count > 0 Then
                TotalValorAbertura = dttotal.Rows(0)("troco")
            End If
            TotalValorAbertura = 0
            dttotal = Nothing
            ' Sums every non-deleted entry of the open session in gw_pagamento_caixa. The query
            ' has no tipo filter, so both payments and withdrawals reduce the available cash.
            dttotal = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor  from gw_pagamento_caixa where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and fechado=0 and numero_abertura='" & NumeroFechamentoCaixa & "'", 1, 30, True)
            If dttotal.Rows.Count > 0 Then
                If IsDBNull(dttotal.Rows(0)("Valor")) = True Then
                    totalsangria = 0
                Else
                    totalsangria = dttotal.Rows(0)("Valor")
                End If
            End If
            dttotal = Nothing
            ' Only manual=1 rows of gw_controle_repique for this till and session are counted as
            ' cash added to the drawer.
            dttotal = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor  from gw_controle_repique where excluido=0 and numero_caixa='" & NumeroCaixa & "' and numero_abertura='" & NumeroFechamentoCaixa & "' and manual=1", 1, 30, True)
            If dttotal.Rows.Count > 0 Then
                If IsDBNull(dttotal.Rows(0)("Valor")) = True Then
                    totalsuprimento = 0
                Else
                    totalsuprimento = dttotal.Rows(0)("Valor")
                End If
            End If
            ' Worked example: cash 500, cheque 100, top-ups 50 and recorded outflows 200 give (500
            ' + 100 + 0 + 50) - 200 = 450. The opening value is zero at this point, as set above.
            TotalCaixa = (totaldinheiro + totalcheque + TotalValorAbertura + totalsuprimento) - totalsangria
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Embeds frm_teclado_completo as a child control inside panteclado, builds the grid columns,
    ''' loads the entries and the available cash, and then clears the inputs. The grid columns are
    ''' created before CarregaDados binds data and looks up the Tipo column by name.
    ''' </summary>
    Private Sub frm_pagamento_retirada_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True
            TotalCaixa = 0
            ' Sets the shared FormTecladoVirtual value to the valor state. The GotFocus handlers
            ' of txtvalor and txtmotivo switch it between the valor and motivo states.
            FormTecladoVirtual = "PAGAMENTO/RETIRADA FOCO VALOR"
            Dim t As New frm_teclado_completo
            t.TopLevel = False
            panteclado.Controls.Clear()
            panteclado.Controls.Add(t)
            t.Show()
            CriaColunaGrid()
            CarregaDados()
            CarregaValorDisponivel()
            ' In tab-settlement mode, payment is forced and the option buttons and the delete
            ' button are locked. ExcluiRegistro also returns early in this mode, so a settlement
            ' entry cannot be removed from this screen.
            If InserirDebitoPendura = True Then
                optpagamento.Checked = True
                optpagamento.Enabled = False
                optretirada.Enabled = False
                BarButtonItem2.Enabled = False
                txtvalor.Focus()
                txtvalor.Select()
            End If
            NovoPagamento()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub NovoPagamento()
        Try
            txtvalor.Text = ""
            txtmotivo.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads the open session's non-deleted entries for this store into a new table with display
    ''' column names. The rows are copied by position, so the column order of the select must match
    ''' the order of the dt1.Columns.Add calls.
    ''' </summary>
    Private Sub CarregaDados()
        Try
            Dim t As Integer = GeraNumeroRandow()
            Dim dt As New DataTable
            Dim dt1 As New DataTable
            dt1.Columns.Add("id", GetType(Double))
            dt1.Columns.Add("Operador", GetType(String))
            dt1.Columns.Add("Data", GetType(String))
            dt1.Columns.Add("Tipo", GetType(String))
            dt1.Columns.Add("Motivo", GetType(String))
            dt1.Columns.Add("Valor", GetType(Double))
            dt1.Columns.Add("Código Cliente", GetType(Double))
            dt1.Columns.Add("Nome Cliente", GetType(String))
            dt1.Columns.Add("Nº Pedido", GetType(Double))
            ' The "setor" field, which holds the text PAGAMENTO or RETIRADA, feeds the Tipo
            ' column. The numeric "tipo" field is not read here.
            dt = RealizaConecaoMysqlDinamicaDataTable("select id,nome_operador,datahora,setor,descricao,valor,codigo_cliente,nome_cliente,numero_pedido from gw_pagamento_caixa where excluido=0 and idloja='" & Idloja & "' and numero_abertura='" & NumeroFechamentoCaixa & "'", t, 30, True)
            If dt.Rows.Count > 0 Then
                For a As Integer = 0 To dt.Rows.Count - 1
                    dt1.Rows.Add(dt.Rows(a).Item("id"), dt.Rows(a).Item("nome_operador"), dt.Rows(a).Item("datahora"), dt.Rows(a).Item("setor"), dt.Rows(a).Item("descricao"), dt.Rows(a).Item("valor"), dt.Rows(a).Item("codigo_cliente"), dt.Rows(a).Item("nome_cliente"), dt.Rows(a).Item("numero_pedido"))
                Next
            End If
            ' The DataSource is cleared before the new table is assigned, so the grid rebinds
            ' fully instead of keeping the previous table.
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = dt1
            GridView1.OptionsView.ShowGroupPanel = False
            ' Rows are grouped by Tipo, and ExpandAllGroups below opens every group, so all
            ' entries are visible without clicking.
            GridView1.Columns("Tipo").GroupIndex = 0

            GridView1.OptionsView.ShowFooter = True

            GridView1.ExpandAllGroups()
            Dim NewFont As Font
            NewFont = New Font(GridView1.Appearance.Row.Font.Name, 10)
            GridView1.Appearance.HeaderPanel.Font = NewFont
            GridView1.Appearance.Row.Font = NewFont
            GridView1.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Defines the nine grid columns by calling CriaColunaGridGeral once per column, in the same
    ''' order as the table that CarregaDados builds. The names must match the dt1 column names
    ''' exactly, because the grid binds to them by name.
    ''' </summary>
    Private Sub CriaColunaGrid()
        Try

            CriaColunaGridGeral(GridView1, GridControl1, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Data", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Motivo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            ' Valor is the only column given the "{0:c2}" format string, with True in the argument
            ' that follows it, unlike the other columns.
            CriaColunaGridGeral(GridView1, GridControl1, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Código Cliente", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Nome Cliente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the column header's context menu, so right-clicking a header shows no grid options.
    ''' </summary>
    Private Sub GridView1_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridView1.PopupMenuShowing
        If e.MenuType = GridMenuType.Column Then
            Dim menu As DevExpress.XtraGrid.Menu.GridViewColumnMenu = e.Menu
            menu.Items.Clear()
            If menu.Column IsNot Nothing Then
            End If
        End If
    End Sub
    ''' <summary>
    ''' Validates the input, asks for confirmation, and inserts a gw_pagamento_caixa row. In tab
    ''' mode it also updates the client's saldo and adds a gw_penduras record. It then emits the
    ''' receipt, either on the ECF or as gw_calculadora lines, and reloads the grid and TotalCaixa.
    ''' Each failed check shows a message and exits before anything is written.
    ''' </summary>
    Public Sub GravaPagamento()
        Try
            If IsNumeric(txtvalor.Text) = False Then
                MsgBox("Necessário informar o valor,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtvalor.Focus()
                Exit Sub
            End If
            ' IsNumeric has already passed, so CDbl cannot throw here. Zero and negative values
            ' are rejected.
            If CDbl(txtvalor.Text) <= 0 Then
                MsgBox("Necessário informar o valor,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtvalor.Focus()
                Exit Sub
            End If
            ' The motive is passed through RemoveAcentos, uppercased, trimmed and cut to 100
            ' characters before the empty check. An input of only spaces therefore counts as
            ' empty.
            txtmotivo.Text = Mid(Trim(UCase(RemoveAcentos(txtmotivo.Text))), 1, 100)
            If txtmotivo.Text = "" Then
                MsgBox("Necessário informar o motivo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtmotivo.Focus()
                Exit Sub
            End If
            ' Uses the TotalCaixa cached by CarregaValorDisponivel. For example, with 450
            ' available, a value of 500 is refused and 450 is accepted.
            If CDbl(txtvalor.Text) > TotalCaixa Then
                MsgBox("Não há valor no caixa para esta operação,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            ' DefaultButton2 makes "No" the default button, so an accidental Enter does not
            ' confirm the operation.
            If MsgBox("Você confirma esta operação?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                ' When no numeric manager code is set, the user who opened the till is recorded as
                ' manager. This also overwrites the shared CodigoGerente and NomeGerente values
                ' for later use.
                If IsNumeric(CodigoGerente) = False Then
                    CodigoGerente = CodigoUsuarioAbertura
                    NomeGerente = NomeUsuarioAbertura
                End If
                ' The form is disabled and DoEvents is called so the progress bar paints before
                ' the blocking database calls start.
                Me.Enabled = False
                prgbarra.Visible = True
                My.Application.DoEvents()
                Dim cupomnumero As String = "0"
                Dim codigopendura As String = "0"
                Dim nomependura As String = ""
                ' In tab mode, a new receipt number is generated and the client code and name are
                ' read from the labels on frm_pendura_controle. That form must already show the
                ' selected client.
                If InserirDebitoPendura = True Then
                    cupomnumero = GeraNumeroCupomVenda()
                    codigopendura = frm_pendura_controle.lblcodigo.Text
                    nomependura = frm_pendura_controle.lblnome.Text & " " & frm_pendura_controle.lblsobrenome.Text
                Else
                    cupomnumero = "0"
                End If
                Dim numerovenda As Integer = GeraNumeroRandow()
                ' tipo is stored as "0" for payment and "1" for withdrawal, and setor holds the
                ' matching text. numero_pedido holds the receipt number, and codigo_cliente holds
                ' the tab client's code. Both are "0" outside tab mode, which ExcluiRegistro
                ' relies on when it tests the client code.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_pagamento_caixa (idloja,cod_gerente,nome_gerente,datahora,data_base,codigo_operador,nome_operador,numero_caixa,valor,tipo,descricao,numero_abertura,setor,numero_pedido,codigo_cliente,nome_cliente) values ('" & Idloja & "','" & CodigoGerente & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeGerente & "") & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & CodigoUsuarioAbertura & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & NumeroCaixa & "','" & FormataMoedaMysql(txtvalor.Text) & "','" & IIf(optpagamento.Checked = True, "0", "1") & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtmotivo.Text) & "','" & NumeroFechamentoCaixa & "','" & IIf(optpagamento.Checked = True, "PAGAMENTO", "RETIRADA") & "','" & cupomnumero & "','" & codigopendura & "','" & nomependura & "')", numerovenda, 30, True)
                If InserirDebitoPendura = True Then
                    Dim tPendura As New DataTable
                    Dim valorpago As Double = 0
                    Dim saldoanterioranterior As Double = 0
                    Dim codigoempresa As String = ""
                    Dim razaoempresa As String = ""
                    Dim pagamentototal As String = ""
                    Dim valorcliente As String = ""
                    Dim totalpendura As String = ""
                    Dim valorpagototal As Double = 0
                    Dim valorgravouhistorico As String = ""
                    tPendura = RealizaConecaoMysqlDinamicaDataTable("select saldo,id_empresa_convenio,razao_social_convenio,nome,sobrenome,telefone from gw_clientes where excluido=0 and id='" & frm_pendura_controle.lblcodigo.Text & "'", 1, 30, True)
                    If tPendura.Rows.Count > 0 Then
                        codigoempresa = tPendura.Rows(0)("id_empresa_convenio")
                        razaoempresa = tPendura.Rows(0)("razao_social_convenio")
                        valorpago = CDbl(txtvalor.Text)
                        saldoanterioranterior = tPendura.Rows(0)("saldo")
                        ' Splits the paid value against the client's positive saldo. The new saldo
                        ' is always saldo minus the value, whichever branch runs. With saldo 80
                        ' and value 50: valorcliente is 50, pagamentototal is 0, the flag is "1",
                        ' and the new saldo is 30. With saldo 30 and value 50: valorcliente is 30,
                        ' pagamentototal is 20, the flag is "0", and the new saldo is -20. With
                        ' saldo 0 or less: valorcliente is 0 and pagamentototal is the full 50.
                        If saldoanterioranterior > 0 Then
                            If saldoanterioranterior >= valorpago Then
                                pagamentototal = "0"
                                valorcliente = valorpago
                                valorgravouhistorico = "1"
                                valorpagototal = CDbl(tPendura.Rows(0)("saldo")) - CDbl(txtvalor.Text)
                            Else
                                valorcliente = saldoanterioranterior
                                pagamentototal = valorpago - saldoanterioranterior
                                valorgravouhistorico = "0"
                                valorpagototal = CDbl(tPendura.Rows(0)("saldo")) - CDbl(txtvalor.Text)
                            End If
                        Else
                            valorcliente = "0"
                            pagamentototal = valorpago
                            valorgravouhistorico = "0"
                            valorpagototal = CDbl(tPendura.Rows(0)("saldo")) - CDbl(txtvalor.Text)
                        End If
                        totalpendura = valorpagototal
                        totalpendura = FormataMoedaMysql(totalpendura)
                        RealizaConecaoMysqlDinamicaDataTable("update gw_clientes set saldo='" & totalpendura & "' where excluido=0 and id='" & frm_pendura_controle.lblcodigo.Text & "'", 1, 30, True)
                        ' Records the settlement in gw_penduras with cupom set to '0' and
                        ' numero_pedido set to the receipt number. The value fills total_produto,
                        ' liquido and valor_pendura, pagamentototal goes to liquido_pendura,
                        ' valorcliente to valor_pago, and the flag to pago.
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_penduras (idloja,cod_cliente,nome_cliente,telefone,datahora,data_base,codigo_operador,nome_operador,numero_caixa,periodo,modulo,numero_abertura,cupom,total_produto,servico,desconto,liquido,numero_pedido,valor_pendura,liquido_pendura,valor_pago,pago,id_empresa_convenio,razao_empresa_convenio,modo_selecao) values ('" & Idloja & "','" & frm_pendura_controle.lblcodigo.Text & "','" & tPendura.Rows(0)("nome") & " " & tPendura.Rows(0)("sobrenome") & "','" & tPendura.Rows(0)("telefone") & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & CodigoUsuarioAbertura & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & NumeroCaixa & "','" & PeriodoCaixa & "','" & ModuloVendaGeral & "','" & NumeroFechamentoCaixa & "','" & "0" & "','" & FormataMoedaMysql(txtvalor.Text) & "','" & FormataMoedaMysql("0") & "','" & FormataMoedaMysql("0") & "','" & FormataMoedaMysql(txtvalor.Text) & "','" & cupomnumero & "','" & FormataMoedaMysql(txtvalor.Text) & "','" & FormataMoedaMysql(pagamentototal) & "','" & FormataMoedaMysql(valorcliente) & "','" & valorgravouhistorico & "','" & codigoempresa & "','" & razaoempresa & "','" & ModoSelecaoPendura & "')", 1, 30, True)
                        ' A failed receipt print only shows the ECF message. The database changes
                        ' above have already been written and are kept.
                        If VendasImprimirReciboPendura(cupomnumero) = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        End If
                    Else
                        MsgBox("Não foi possível selecionar o cliente no cadastro!", MsgBoxStyle.Critical, "Cydarel")
                    End If
                End If
                ' An ECF model registers the outflow on the fiscal printer. Otherwise, the till's
                ' gw_calculadora lines are deleted first, so only this receipt remains, and the
                ' new lines are handed to GravaImpressaoProducao. The <ce> and <da> tags mark
                ' formatting for those lines.
                If ModeloEmissorCupomFiscal = "ECF" Then
                    If EcfSangriaIncluir(txtvalor.Text, IIf(optpagamento.Checked = True, "PAGAMENTO", "RETIRADA")) = False Then
                        MsgBox("Ocorreu um erro no retorno do ecf segue:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    End If
                Else
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & NumeroCaixa & "'", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & "<ce>" & IIf(optpagamento.Checked = True, "PAGAMENTO", "RETIRADA") & "</ce>" & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Operador: " & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Gerente: " & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeGerente & "") & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Data: " & Date.Now & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Motivo: " & MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtmotivo.Text) & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & "<ce><da>Valor " & FormataMoedaBrasil2CasasDecimais(txtvalor.Text) & "</da></ce>" & "')", 1, 30, True)
                    GravaImpressaoProducao(NumeroCaixa, Idloja, "PAGAMENTO RETIRADA", ModuloVendaGeral, "0", "")
                End If
                ' The inputs are cleared and TotalCaixa is reloaded here, so the next save is
                ' checked against the balance that already includes this entry.
                txtvalor.Text = ""
                txtmotivo.Text = ""
                CarregaDados()
                CarregaValorDisponivel()
                prgbarra.Visible = False
                Me.Enabled = True
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                optpagamento.Focus()
                ' In tab mode the form closes after one successful save, returning to the calling
                ' flow.
                If InserirDebitoPendura = True Then
                    VoltaTela()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        GravaPagamento()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GravaPagamento()
    End Sub

    Private Sub GridControl1_Click(sender As System.Object, e As System.EventArgs) Handles GridControl1.Click

    End Sub
    ''' <summary>
    ''' Soft-deletes the focused grid entry and, for tab entries, restores the client's saldo and
    ''' removes the matching gw_penduras record. It then issues a reversing ECF entry or an
    ''' exclusion receipt and reloads the grid and TotalCaixa. The method does nothing in tab mode,
    ''' on an empty grid, or when no data row has focus.
    ''' </summary>
    Private Sub ExcluiRegistro()
        Try
            If InserirDebitoPendura = True Then
                Exit Sub
            End If
            If GridView1.RowCount > 0 Then
                Dim dr As DataRow = GridView1.GetFocusedDataRow
                If IsNothing(dr) = False Then
                    If MsgBox("Você confirma a exclusão do(a) " & dr.Item("Tipo").ToString & " no valor de R$ " & FormataMoedaBrasil2CasasDecimais(dr.Item("Valor").ToString), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                        Me.Enabled = False
                        prgbarra.Visible = True
                        My.Application.DoEvents()
                        Dim t As Integer = GeraNumeroRandow()
                        If IsNumeric(CodigoGerente) = False Then
                            CodigoGerente = CodigoUsuarioAbertura
                            NomeGerente = NomeUsuarioAbertura
                        End If
                        ' The row is marked excluido=1 and stamped with the manager and the time
                        ' instead of being removed. Every query on this form filters on
                        ' excluido=0, so the entry leaves the grid and stops counting as an
                        ' outflow, which raises TotalCaixa.
                        RealizaConecaoMysqlDinamicaDataTable("update gw_pagamento_caixa set excluido=1,cod_gerente='" & CodigoGerente & "',nome_gerente='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeGerente & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & dr.Item("id").ToString & "'", t, 30, True)
                        ' Only entries saved in tab mode carry a client code above zero. Ordinary
                        ' payments and withdrawals were stored with "0" and skip this block.
                        If CDbl(dr.Item("Código Cliente").ToString) > 0 Then

                            Dim tPendura As New DataTable
                            Dim valorpago As Double = 0
                            Dim saldoanterioranterior As Double = 0
                            Dim codigoempresa As String = ""
                            Dim razaoempresa As String = ""
                            Dim pagamentototal As String = ""
                            Dim valorcliente As String = ""
                            Dim totalpendura As String = ""
                            Dim valorpagototal As Double = 0
                            Dim valorgravouhistorico As String = ""
                            tPendura = RealizaConecaoMysqlDinamicaDataTable("select saldo,id_empresa_convenio,razao_social_convenio,nome,sobrenome,telefone from gw_clientes where excluido=0 and id='" & dr.Item("Código Cliente").ToString & "'", 1, 30, True)
                            If tPendura.Rows.Count > 0 Then
                                codigoempresa = tPendura.Rows(0)("id_empresa_convenio")
                                razaoempresa = tPendura.Rows(0)("razao_social_convenio")
                                valorpago = CDbl(dr.Item("Valor").ToString)
                                saldoanterioranterior = tPendura.Rows(0)("saldo")
                                If saldoanterioranterior > 0 Then
                                    If saldoanterioranterior >= valorpago Then
                                        pagamentototal = "0"
                                        valorcliente = valorpago
                                        valorgravouhistorico = "1"
                                        valorpagototal = CDbl(tPendura.Rows(0)("saldo")) + CDbl(dr.Item("Valor").ToString)
                                    Else
                                        valorcliente = saldoanterioranterior
                                        pagamentototal = valorpago + saldoanterioranterior
                                        valorgravouhistorico = "0"
                                        valorpagototal = CDbl(tPendura.Rows(0)("saldo")) + CDbl(dr.Item("Valor").ToString)
                                    End If
                                Else
                                    valorcliente = "0"
                                    pagamentototal = valorpago
                                    valorgravouhistorico = "0"
                                    valorpagototal = CDbl(tPendura.Rows(0)("saldo")) + CDbl(dr.Item("Valor").ToString)
                                End If
                                ' Reverses the settlement: the entry's value is added back to the
                                ' saldo. For example, a saldo of -20 with a deleted value of 50
                                ' becomes 30.
                                totalpendura = valorpagototal
                                totalpendura = FormataMoedaMysql(totalpendura)
                                RealizaConecaoMysqlDinamicaDataTable("update gw_clientes set saldo='" & totalpendura & "' where excluido=0 and id='" & dr.Item("Código Cliente").ToString & "'", 1, 30, True)
                                ' Removes this session's gw_penduras rows whose numero_pedido
                                ' equals the entry's Nº Pedido. GravaPagamento stored the same
                                ' receipt number in both tables.
                                RealizaConecaoMysqlDinamicaDataTable("delete from gw_penduras where idloja='" & Idloja & "' and numero_abertura='" & NumeroFechamentoCaixa & "' and numero_pedido='" & dr.Item("Nº Pedido").ToString & "'", 1, 30, True)
                            Else
                                MsgBox("Não foi possível selecionar o cliente no cadastro!", MsgBoxStyle.Critical, "Cydarel")
                            End If
                        End If
                        If ModeloEmissorCupomFiscal = "ECF" Then
                            ' On an ECF, the deleted amount is registered as a supply labelled
                            ' CANCELAMENTO, offsetting the earlier outflow on the printer.
                            If EcfSuplimentoIncluir(dr.Item("Valor").ToString, "CANCELAMENTO") = False Then
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            End If
                        Else

                            ' Builds the exclusion receipt with the same layout as GravaPagamento,
                            ' with "EXCLUSAO" prefixed to the type and used as the motive.
                            RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & NumeroCaixa & "'", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','<ce>" & "EXCLUSAO " & dr.Item("Tipo").ToString & "</ce>" & "')", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Operador: " & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "')", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Gerente: " & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeGerente & "") & "')", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Data: " & Date.Now & "')", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Motivo: " & "EXCLUSAO" & "')", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & "<ce><da>Valor " & FormataMoedaBrasil2CasasDecimais(dr.Item("Valor").ToString) & "</da></ce>" & "')", 1, 30, True)
                            GravaImpressaoProducao(NumeroCaixa, Idloja, "PAGAMENTO RETIRADA", ModuloVendaGeral, "0", "")
                        End If
                        CarregaDados()
                        CarregaValorDisponivel()
                        prgbarra.Visible = False
                        Me.Enabled = True
                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Delete while the grid has focus uses the same deletion path as F8 and the toolbar
    ''' button.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiRegistro()
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ExcluiRegistro()
    End Sub

    ''' <summary>
    ''' Switches the shared FormTecladoVirtual value to the motive state while txtmotivo has focus.
    ''' </summary>
    Private Sub txtmotivo_GotFocus(sender As Object, e As System.EventArgs) Handles txtmotivo.GotFocus
        FormTecladoVirtual = "PAGAMENTO/RETIRADA FOCO MOTIVO"
    End Sub

    ''' <summary>
    ''' Enter in the motive field submits the form, since it is the last input.
    ''' </summary>
    Private Sub txtmotivo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtmotivo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaPagamento()
        End If
    End Sub

    ''' <summary>
    ''' Any text that is not numeric is wiped, so txtvalor holds either a number or nothing.
    ''' </summary>
    Private Sub txtvalor_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtvalor.EditValueChanged
        If IsNumeric(txtvalor.Text) = False Then
            txtvalor.Text = ""
        End If
    End Sub

    Private Sub txtvalor_GotFocus(sender As Object, e As System.EventArgs) Handles txtvalor.GotFocus
        FormTecladoVirtual = "PAGAMENTO/RETIRADA FOCO VALOR"
    End Sub

    ''' <summary>
    ''' Enter moves focus forward with a simulated Tab instead of saving.
    ''' </summary>
    Private Sub txtvalor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtvalor.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")

        End If
    End Sub

    ''' <summary>
    ''' Each typed character is replaced by the one ValidaValorMonetarioDigitacao returns, given the
    ''' current text.
    ''' </summary>
    Private Sub txtvalor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtvalor.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtvalor.Text)
    End Sub

    ''' <summary>
    ''' Enter on either option button moves on to the next control, so the whole form can be filled
    ''' in from the keyboard.
    ''' </summary>
    Private Sub optpagamento_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles optpagamento.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub optretirada_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles optretirada.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Returns focus to the payment option after the window is resized.
    ''' </summary>
    Private Sub frm_pagamento_retirada_ResizeEnd(sender As Object, e As System.EventArgs) Handles Me.ResizeEnd
        optpagamento.Focus()
    End Sub

    Private Sub optpagamento_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optpagamento.CheckedChanged

    End Sub

    Private Sub optretirada_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optretirada.CheckedChanged

    End Sub

    Private Sub txtmotivo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtmotivo.EditValueChanged


    End Sub
End Class
