' Resets manual discounts and surcharges on an open order, feeds on-screen keypad input into a
' text field, cancels an open sale, and cancels the register's most recent receipt.
' DescontoAcrescimoVenda stores the order number and sale module in the shared
' NumeroPedidoBaseGeral and ModuloVendaGeral. VendasCancelaVendaAberta chooses its table from
' ModuloVendaGeral rather than from a parameter, so the module must already be set when it is
' called. Every database call goes through RealizaConecaoMysqlDinamicaDataTable with concatenated
' SQL, string values pass through TextoMysql, and exceptions are logged through GravaErroGeral
' instead of being rethrown.
Imports DevExpress.Utils
Imports System.Data
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports
Imports System.IO.Ports
Imports GMap.NET
Imports GMap.NET.MapProviders
Imports GMap.NET.WindowsForms
Imports GMap.NET.WindowsForms.Markers
Imports System.Text.RegularExpressions
Imports ACBrFramework


Imports DevExpress.XtraEditors.Controls

Imports DevExpress.XtraGauges
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Transitions
Imports DevExpress.XtraGauges.Core.Localization
Imports DevExpress.XtraGauges.Core.Customization
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Win.Base
Imports DevExpress.XtraGauges.Win.Gauges.Circular
Imports DevExpress.XtraGauges.Win.Gauges.State
Imports DevExpress.XtraGauges.Win.Gauges.Linear


Imports System.Net.Mail
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Drawing


Imports Newtonsoft.Json

Partial Module mdlfuncoesgerais


    ''' <summary>
    ''' Loads the order's item lines from the table for the given module. Any line carrying a manual
    ''' discount or surcharge has that manual part removed from its stored totals, and its total is
    ''' rebuilt. The order's gw_desconto_produto rows are then marked deleted, and frm_desconto can
    ''' optionally be opened. Example: subtotal 100, desconto 15 of which desconto_manual is 10,
    ''' acrescimo 0 becomes desconto 5, both manual columns 0, and total 100 + 0 - 5 = 95.
    ''' </summary>
    Public Sub DescontoAcrescimoVenda(ByVal FormChamada As String, ByVal ModuloDesconto As String, ByVal NumeroPedidoDesconto As String, Optional ByVal AbrirFormDesconto As Boolean = True)
        Try

            Dim NumeroDesconto, NumeroAcrescimo As Double
            Dim TotalItem As Double
            Dim strcodigo_produto As String

            Dim NumeroDesconto_F, NumeroAcrescimo_F As Double

            Dim ZerouDescontoAcrescimo As Boolean

            Dim RandowGeralDA As Integer
            Dim RandowGeralDA_F As Integer

            Dim valor_unitario, qtd_produto As Double

            RandowGeralDA = GeraNumeroRandow()
            RandowGeralDA_F = GeraNumeroRandow()

            ZerouDescontoAcrescimo = False

            NumeroDesconto = 0
            NumeroDesconto_F = 0
            NumeroAcrescimo = 0
            NumeroAcrescimo_F = 0
            TotalItem = 0
            qtd_produto = 0
            valor_unitario = 0

            ' A non-numeric order number returns silently before any shared state or database row
            ' is touched.
            If IsNumeric(NumeroPedidoDesconto) = False Then
                Exit Sub

            End If

            ' These module-level values stay set after the call. VendasCancelaVendaAberta later
            ' decides which table to cancel from ModuloVendaGeral.
            NumeroPedidoBaseGeral = NumeroPedidoDesconto
            ModuloVendaGeral = ModuloDesconto

            Dim dtbProduto As New DataTable

            strcodigo_produto = "0"

            Dim DtbServico As New DataTable

            Select Case ModuloDesconto
                Case "BALCAO"
                    ' Only pending lines are read here: baixa=0 means not yet settled, and
                    ' excluido=0 means not deleted.
                    dtbProduto = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where excluido=0 and idloja='" & TextoMysql(Idloja) & "' and baixa=0 and numero_pedido='" & TextoMysql(NumeroPedidoDesconto) & "'", 1, 30, True)
                Case "CARTAO", "MESA"


                    Dim NumeroPedidoCliente As String
                    NumeroPedidoCliente = ""
                    ' The order is first resolved to its card or table, which becomes a grouped
                    ' WHERE clause with the extra finalizado=1 filter. If that yields an empty
                    ' string, the single-order filter below is used instead.
                    NumeroPedidoCliente = PreparaSqlCartaoAgrupado(VendasObterNumeroCartaoMesaPeloNumeroPedido(NumeroPedidoDesconto, "0", "1", True), " and finalizado=1")
                    Dim StrSqlCart As String

                    If NumeroPedidoCliente <> "" Then
                        StrSqlCart = "select * from gw_mov_mesas where " & NumeroPedidoCliente
                    Else
                        StrSqlCart = "select * from gw_mov_mesas where excluido=0 and idloja='" & TextoMysql(Idloja) & "' and baixa=0 and numero_pedido='" & TextoMysql(NumeroPedidoDesconto) & "'"
                    End If


                    dtbProduto = RealizaConecaoMysqlDinamicaDataTable(StrSqlCart, 1, 30, True)
                Case "DELIVERY"
                    ' total_produto is aliased as total so the loop reads the same column names
                    ' for every module. This query has no codigo_produto or combo columns, which
                    ' only the CARTAO/MESA branch reads.
                    dtbProduto = RealizaConecaoMysqlDinamicaDataTable("select id,subtotal,desconto_manual,acrescimo_manual,desconto,acrescimo,total_produto as total,unitario,qtd from gw_pedidodelivery_local where excluido=0 and idloja='" & TextoMysql(Idloja) & "' and baixa=0 and numero_pedido='" & TextoMysql(NumeroPedidoDesconto) & "'", 1, 30, True)

            End Select

            ' A module outside the four handled cases leaves dtbProduto empty, so it ends in the
            ' "could not select the order" message.
            If dtbProduto.Rows.Count > 0 Then
                For lngCont As Integer = 0 To dtbProduto.Rows.Count - 1

                    ' The values are converted implicitly to Double. A DBNull in any of these
                    ' columns raises an exception, which the Catch handles, so no later line is
                    ' processed.
                    NumeroDesconto = dtbProduto.Rows(lngCont)("desconto_manual")
                    NumeroAcrescimo = dtbProduto.Rows(lngCont)("acrescimo_manual")


                    NumeroDesconto_F = dtbProduto.Rows(lngCont)("desconto")
                    NumeroAcrescimo_F = dtbProduto.Rows(lngCont)("acrescimo")


                    TotalItem = dtbProduto.Rows(lngCont)("total")

                    valor_unitario = dtbProduto.Rows(lngCont)("unitario")
                    qtd_produto = dtbProduto.Rows(lngCont)("qtd")

                    ' Lines with no manual discount or surcharge are left exactly as stored and
                    ' are not written back.
                    If NumeroDesconto > 0 Or NumeroAcrescimo > 0 Then
                        ZerouDescontoAcrescimo = True
                        ' The stored desconto and acrescimo include the manual amounts.
                        ' Subtracting the manual amounts keeps only the part that was applied some
                        ' other way.
                        NumeroDesconto_F = NumeroDesconto_F - NumeroDesconto
                        NumeroDesconto_F = FormataMoedaBrasil4CasasDecimais(NumeroDesconto_F)


                        NumeroAcrescimo_F = NumeroAcrescimo_F - NumeroAcrescimo
                        NumeroAcrescimo_F = FormataMoedaBrasil4CasasDecimais(NumeroAcrescimo_F)

                        ' The total is rebuilt from subtotal rather than from the old total, so
                        ' repeated calls do not stack adjustments.
                        TotalItem = dtbProduto.Rows(lngCont)("subtotal")
                        FormataMoedaBrasil4CasasDecimais(TotalItem)
                        TotalItem = FormataMoedaBrasil4CasasDecimais(TotalItem)

                        TotalItem = TotalItem + NumeroAcrescimo_F
                        TotalItem = TotalItem - NumeroDesconto_F


                        Select Case ModuloDesconto
                            Case "DELIVERY"
                                RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set desconto='" & FormataMoedaMysql(NumeroDesconto_F) & "',desconto_manual='" & 0 & "',acrescimo='" & FormataMoedaMysql(NumeroAcrescimo_F) & "',acrescimo_manual='" & 0 & "',total_produto='" & FormataMoedaMysql(TotalItem) & "' where id='" & TextoMysql(dtbProduto.Rows(lngCont)("id")) & "'", 1, 30, True)
                            Case "BALCAO"
                                RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set desconto='" & FormataMoedaMysql(NumeroDesconto_F) & "',desconto_manual='" & 0 & "',acrescimo='" & FormataMoedaMysql(NumeroAcrescimo_F) & "',acrescimo_manual='" & 0 & "',total='" & FormataMoedaMysql(TotalItem) & "' where id='" & TextoMysql(dtbProduto.Rows(lngCont)("id")) & "'", 1, 30, True)
                            Case "CARTAO", "MESA"

                                ' The service charge is only recomputed when it is enabled
                                ' globally and the product's own cobrar_servico flag is "1". In
                                ' every other case "0" is written to servico.
                                If StrCobrarServico = "1" Then

                                    DtbServico = Nothing
                                    DtbServico = RealizaConecaoMysqlDinamicaDataTable("select cobrar_servico from gw_produto where excluido=0 and idloja='" & TextoMysql(Idloja) & "' and codigo='" & TextoMysql(dtbProduto.Rows(lngCont)("codigo_produto")) & "'", 1, 30, True)

                                    If DtbServico.Rows.Count > 0 Then

                                        If DtbServico.Rows(0)("cobrar_servico") = "1" Then
                                            ' For combo lines the base is unitario * qtd, ignoring
                                            ' the adjusted total. For example, unitario 20 and qtd
                                            ' 3 give a base of 60, which is passed with
                                            ' ValorServicoCobrar. strcodigo_produto holds the
                                            ' resulting service amount, not a product code.
                                            If dtbProduto.Rows(lngCont)("combo") > 0 Then

                                                strcodigo_produto = FormataMoedaBrasil4CasasDecimais(CalculaPorcentagemValorReal(CDbl(dtbProduto.Rows(lngCont)("unitario")) * CDbl(dtbProduto.Rows(lngCont)("qtd")), ValorServicoCobrar, False))

                                            Else
                                                strcodigo_produto = FormataMoedaBrasil4CasasDecimais(CalculaPorcentagemValorReal(TotalItem, ValorServicoCobrar, False))
                                            End If
                                        Else
                                            strcodigo_produto = "0"
                                        End If
                                    Else
                                        ' An unknown product stops the loop partway. Lines updated
                                        ' before it keep their changes, while gw_desconto_produto
                                        ' is not cleared and the form does not open.
                                        MsgBox("Não foi possível localizar o produto com o código: " & dtbProduto.Rows(lngCont)("codigo_produto") & " ,operação cancelada!", vbCritical, "Cydarel")
                                        Exit Sub
                                    End If
                                Else
                                    strcodigo_produto = "0"
                                End If


                                ' Unlike the other modules, gw_mov_mesas is written with
                                ' four-decimal MySQL formatting, and its servico column is updated
                                ' as well.
                                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set desconto='" & FormataMoedaMysql4Casas(NumeroDesconto_F) & "',desconto_manual='" & 0 & "',acrescimo='" & FormataMoedaMysql4Casas(NumeroAcrescimo_F) & "',acrescimo_manual='" & 0 & "',total='" & FormataMoedaMysql4Casas(TotalItem) & "',servico='" & FormataMoedaMysql4Casas(strcodigo_produto) & "' where id='" & TextoMysql(dtbProduto.Rows(lngCont)("id")) & "'", 1, 30, True)
                        End Select
                    End If
                Next

                ' This runs whenever the order had rows, even if no line held a manual value.
                RealizaConecaoMysqlDinamicaDataTable("update gw_desconto_produto set excluido=1 where idloja='" & TextoMysql(Idloja) & "' and numero_pedido='" & TextoMysql(NumeroPedidoDesconto) & "'", 1, 30, True)

                ' The notice appears only when at least one line was actually reset and the dialog
                ' is going to open.
                If ZerouDescontoAcrescimo = True Then
                    If AbrirFormDesconto = True Then
                        MsgBox("O desconto / acréscimo anterior foi zerado!", vbInformation, "Cydarel")
                    End If
                End If
            Else
                MsgBox("Não foi possível selecionar o pedido,operação cancelada!", vbCritical, "Cydarel")
                Exit Sub
            End If


            ' FormDescontoChamada is set before the modal dialog opens, so the calling form's name
            ' is already available while the dialog is shown.
            If AbrirFormDesconto = True Then
                FormDescontoChamada = FormChamada
                Dim _Desconto As New frm_desconto
                _Desconto.ShowDialog()
            End If

            Exit Sub
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Applies one keypad key to the field. An empty string acts as backspace, a comma is added
    ''' only if the text has none, "ENTER" is ignored, and anything else is appended. Example:
    ''' "78,9" plus "9" gives "78,99", and "78,99" plus "," stays "78,99". The field then receives
    ''' focus and the caret is moved to the end.
    ''' </summary>
    Public Sub TeclaDigitadaGlobal(ByVal ValorTecla As String, ByVal CampoSelecionado As TextEdit)
        Try

            If ValorTecla = "" Or ValorTecla = Chr(44) Then

                If ValorTecla = "" Then
                    ' Backspace on text of one character or less just empties the field, which
                    ' avoids calling Left with a negative length.
                    If Len(CampoSelecionado.Text) > 1 Then
                        CampoSelecionado.Text = Left(CampoSelecionado.Text, Len(CampoSelecionado.Text) - 1)
                    Else
                        CampoSelecionado.Text = ""
                    End If
                Else
                    ' InStr returns 0 when no comma is present, which allows only one decimal
                    ' separator.
                    If InStr(CampoSelecionado.Text, ",", CompareMethod.Text) <= 0 Then
                        '' caso não exista o caracter para separar as casas decimais deve concatenar
                        CampoSelecionado.Text = CampoSelecionado.Text & ValorTecla
                    End If
                End If

            Else
                ''  tratando o enter
                If ValorTecla = "ENTER" Then

                Else
                    CampoSelecionado.Text = CampoSelecionado.Text & ValorTecla
                End If

            End If


            ''seleciona o campo caso esteja separado das modais
            CampoSelecionado.Focus()


            ''evitando qeu o campo seja selecionado sem texto
            If Len(CampoSelecionado.Text) > 0 Then
                ''caraceteres digitados pelo usuario
                ''digitando qualquer caractere o cursor será movido para o fim do texto ex. : 78,99 
                CampoSelecionado.SelectionStart = Len(CampoSelecionado.Text)
            End If

            Exit Sub
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Cancels the open, unsettled sale in the module held by ModuloVendaGeral. For BALCAO, the
    ''' items are first copied to gw_balcao_cancelado with operator and manager data, then the
    ''' temporary lines are marked deleted. For CARTAO/MESA, the table lines are marked deleted.
    ''' Returns True unless an exception occurs.
    ''' </summary>
    Public Function VendasCancelaVendaAberta(ByVal NumeroPedidoCancela As String) As Boolean

        Try
            Dim RandowGeralCVA As Integer
            RandowGeralCVA = GeraNumeroRandow()


            Select Case ModuloVendaGeral
                Case "BALCAO"
                    Dim dtbItens As DataTable
                    dtbItens = New DataTable


                    ' An empty manager falls back to the user who opened the register. This writes
                    ' to the shared globals, so the fallback remains in place after the call.
                    If CodigoGerente = "" Then
                        CodigoGerente = CodigoUsuarioAbertura
                    End If

                    If NomeGerente = "" Then
                        NomeGerente = NomeUsuarioAbertura
                    End If

                    ' Grouping by codigo_produto with summed qtd and total produces one
                    ' cancellation record per product. espera=0 leaves held lines out of both this
                    ' copy and the update below.
                    dtbItens = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao_produto,sum(qtd) as qtd,unitario,sum(total) as total from gw_balcao_temp where idloja='" & TextoMysql(Idloja) & "' and numero_pedido='" & TextoMysql(NumeroPedidoCancela) & "' and excluido=0 and baixa=0 and espera=0 group by codigo_produto", 1, 30, True)

                    If dtbItens.Rows.Count > 0 Then
                        For lngCont As Integer = 0 To dtbItens.Rows.Count - 1
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_balcao_cancelado (idloja,numero_caixa,codigo_operador,nome_operador,codigo_gerente,nome_gerente,datahora,numero_fechamento,codigo_produto,descricao_produto,qtd,valor_unitario,total,numero_pedido) values ('" & TextoMysql(Idloja) & "','" & TextoMysql(NumeroCaixa) & "','" & TextoMysql(CodigoUsuarioAbertura) & "','" & TextoMysql(NomeUsuarioAbertura) & "','" & TextoMysql(CodigoGerente) & "','" & TextoMysql(NomeGerente) & "','" & ObterDataHoraPadraoMysql() & "','" & TextoMysql(NumeroFechamentoCaixa) & "','" & TextoMysql(dtbItens.Rows(lngCont)("codigo_produto")) & "','" & TextoMysql(dtbItens.Rows(lngCont)("descricao_produto")) & "','" & FormataMoedaMysql(dtbItens.Rows(lngCont)("qtd")) & "','" & FormataMoedaMysql(dtbItens.Rows(lngCont)("unitario")) & "','" & FormataMoedaMysql(dtbItens.Rows(lngCont)("total")) & "','" & TextoMysql(NumeroPedidoCancela) & "')", 1, 30, True)
                        Next

                    End If


                    ' The update uses the same filters as the selection above, so the lines marked
                    ' deleted match the lines recorded as cancelled.
                    RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set excluido=1 where baixa=0 and espera=0 and excluido=0 and idloja='" & TextoMysql(Idloja) & "' and numero_pedido='" & TextoMysql(NumeroPedidoCancela) & "'", 1, 30, True)
                Case "CARTAO", "MESA"
                    '' faz update na mov mesas
                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1 where baixa=0 and idloja='" & TextoMysql(Idloja) & "' and excluido=0 and numero_pedido='" & TextoMysql(NumeroPedidoCancela) & "'", 1, 30, True)
            End Select

            ' This runs for every module value, including values not handled above.
            RealizaConecaoMysqlDinamicaDataTable("update gw_desconto_produto set excluido=1 where idloja='" & TextoMysql(Idloja) & "' and numero_pedido='" & TextoMysql(NumeroPedidoCancela) & "'", 1, 30, True)


            VendasCancelaVendaAberta = True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            VendasCancelaVendaAberta = False
        End Try
    End Function

    ''' <summary>
    ''' Finds the most recent non-deleted receipt of this register and asks the user to confirm. On
    ''' confirmation, its courtesy rows and receipt rows are marked deleted, with the manager and
    ''' the time recorded. Returns False when no usable receipt is found or an error occurs. Returns
    ''' True on success and also when the user answers No.
    ''' </summary>
    Public Function VendasCancelaUltimoCupom() As Boolean
        Try
            Dim dtbReceberCaixa As DataTable
            Dim NumeroPedido, MotivoExclusao, TotalReceberAtual As String
            Dim RandowGeralCUC As Integer

            NumeroPedido = ""
            RandowGeralCUC = GeraNumeroRandow()
            MotivoExclusao = ""
            TotalReceberAtual = ""


            '' seleciona o ultimo recebimento do caixa
            dtbReceberCaixa = New DataTable
            ' The highest id is taken as the latest receipt. limit 0,1 keeps a single row.
            dtbReceberCaixa = RealizaConecaoMysqlDinamicaDataTable("select id,numero_pedido,excluido,total_recebimento from gw_recebimento_caixa where excluido=0 and idloja='" & TextoMysql(Idloja) & "' and numero_caixa='" & TextoMysql(NumeroCaixa) & "' order by id desc limit 0,1", 1, 30, True)

            If dtbReceberCaixa.Rows.Count > 0 Then

                If dtbReceberCaixa.Rows(0)("excluido") = "1" Then
                    MsgBox("O ultimo pedido já foi excluído,operação cancelada!", vbCritical, "Cydarel")
                    Return False
                Else
                    NumeroPedido = dtbReceberCaixa.Rows(0)("numero_pedido")
                    TotalReceberAtual = FormataMoedaBrasil2CasasDecimais(dtbReceberCaixa.Rows(0)("total_recebimento"))
                End If
            Else
                MsgBox("Não foi possível selecionar o ultímo pedido,operação cancelada!", vbCritical, "Cydarel")
                Return False
            End If


            If IsNumeric(NumeroPedido) = False Then
                MsgBox("Não foi possível selecionar o ultimo pedido,operação cancelada!", vbCritical, "Cydarel")
                Return False
            End If


            ' Here the manager fallback applies whenever the code is not numeric, and both code
            ' and name are replaced together.
            If IsNumeric(CodigoGerente) = False Then
                CodigoGerente = CodigoUsuarioAbertura
                NomeGerente = NomeUsuarioAbertura
            End If


            ' vbDefaultButton2 makes No the default answer. Declining returns True, so callers
            ' cannot tell a declined cancellation from a completed one.
            If MsgBox("Você confirma a exclusão do Nº Pedido : " & NumeroPedido & " no valor de R$: " & TotalReceberAtual, vbDefaultButton2 + vbYesNo, "Cydarel") = vbNo Then
                Return True
            End If


            '' começa o processo de exclusão
            RealizaConecaoMysqlDinamicaDataTable("update gw_cortesia set excluido=1 where idloja='" & TextoMysql(Idloja) & "' and numero_cupom='" & TextoMysql(NumeroPedido) & "'", 1, 30, True)
            ' MotivoExclusao is still empty at this point, so an empty reason is stored. The
            ' excluido=0 filter stops the deletion time of an already deleted receipt from being
            ' overwritten.
            RealizaConecaoMysqlDinamicaDataTable("update gw_recebimento_caixa set excluido=1,datahora_excluido='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & TextoMysql(CodigoGerente) & "',nome_gerente='" & TextoMysql(NomeGerente) & "',motivo='" & TextoMysql(MotivoExclusao) & "' where excluido=0 and numero_pedido='" & TextoMysql(NumeroPedido) & "' and idloja='" & TextoMysql(Idloja) & "'", 1, 30, True)

            Select Case ModuloVendaGeral
                Case "BALCAO"

            End Select

            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Convert.ToString turns Nothing or DBNull into an empty string. MySqlHelper.EscapeString then
    ''' escapes quotes and backslashes so the value can sit inside the single-quoted literals used
    ''' in these queries.
    ''' </summary>
    Private Function TextoMysql(ByVal Valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(Valor))
    End Function


End Module
