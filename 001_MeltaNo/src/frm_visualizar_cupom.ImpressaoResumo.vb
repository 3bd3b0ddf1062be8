' Prints a product summary of the grouped GridView5 either straight to the fiscal printer when
' ModeloEmissorCupomFiscal is "ECF", or otherwise as rows of the gw_calculadora table keyed by the
' register number, followed by a recorded print job. ImprimirResumoProduto walks the visible grid
' rows in display order and sends, in this order: a tagged heading per group, one fixed-column
' line per product, a subtotal per group, and then grand totals, the people count and the cover
' charge. TextoSql escapes each value placed in those hand-built SQL strings. Toolbar handlers
' start the report or pass control to reprint and return routines, and a style handler paints
' GridView1 rows whose Excluido cell is "SIM".
Imports MeltaNo.mdlfuncoesgerais
Imports MeltaNo.mdlecf
Imports MeltaNo.mdlacbr
Imports MeltaNo.frm_menuprincipal

Imports MySql.Data.MySqlClient
Imports MeltaNo.MdlLicenca


Partial Public Class frm_visualizar_cupom
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Nothing becomes an empty string so the concatenated SQL still gets a valid empty literal;
    ''' any other value goes through MySqlHelper.EscapeString so quotes inside it cannot end the
    ''' surrounding single-quoted literal.
    ''' </summary>
    Private Function TextoSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' An empty grid or a "No" answer to the confirmation returns before anything is printed or
    ''' written. The form stays disabled while the report is produced, and each failure path
    ''' re-enables it and shows EcfMensagemErroRetorno before leaving.
    ''' </summary>
    Private Sub ImprimirResumoProduto()
        ' True only between a successful ECF open and the explicit close, so the Finally block
        ' closes a report left open by an early Exit Sub or an exception.
        Dim RelatorioAberto As Boolean = False
        Try

            If GridView5.RowCount <= 0 Then
                Exit Sub
            End If

            Dim nome_produto As String = ""
            Dim qtd_produto As String = ""
            Dim total_produto As String = ""
            Dim nome_grupo As String = ""
            Dim linha As String
            Dim x As Integer

            If MsgBox("Você confirma a impressão?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If
            ' DoEvents lets the disabled state repaint before the blocking printer or database
            ' work starts.
            Me.Enabled = False
            My.Application.DoEvents()
            If ModeloEmissorCupomFiscal = "ECF" Then
                If EcfAtiva() = False Then
                    Me.Enabled = True
                    MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                    Exit Sub
                End If

                ' RelatorioAberto is set only after this succeeds, so Finally never tries to close
                ' a report that failed to open.
                If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = False Then
                    Me.Enabled = True
                    MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                    Exit Sub
                End If
                RelatorioAberto = True
            Else

                ' Clears earlier lines for this register so the rows inserted below are the only
                ' ones stored for it.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & TextoSql(NumeroCaixa) & "'", 1, 30, True)
            End If


            Dim total_qtd As Double = 0
            Dim total_qtdgeral As Double = 0
            Dim total_valor As Double = 0
            Dim total_valorgeral As Double = 0
            Dim gravou As Boolean = False
            x = 0
            linha = ""


            ' Headings and totals are wrapped in <e>...</e>; product and subtotal lines are sent
            ' without the tags.
            linha = "<e>RESUMO DE MOVIMENTO</e>"

            If ModeloEmissorCupomFiscal = "ECF" Then
                If EcfRelatorioImprime(linha) = False Then
                    Me.Enabled = True
                    MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                    Exit Sub
                End If
            Else
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','" & TextoSql(linha) & "')", 1, 30, True)
            End If

            ' x is a visible index, not a handle; GetVisibleRowHandle turns it into a row handle
            ' and yields InvalidRowHandle past the last visible row, which ends the loop. Only
            ' visible rows are read, so rows inside collapsed groups are neither printed nor
            ' counted.
            Dim rowhandle As Integer = GridView5.GetVisibleRowHandle(x)
            Do While Not rowhandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle
                If GridView5.IsGroupRow(rowhandle) Then
                    ' The subtotal is written only when product rows were written since the last
                    ' group row, and the group counters then restart. The new group's heading
                    ' follows in either case.
                    If gravou = True Then

                        ' The 20 spaces put the subtotal under the product quantity column. The
                        ' quantity is cut to 9 characters and padded to a 10-character column; for
                        ' example, a 5-character quantity is followed by 5 spaces, then the value.
                        linha = Space(20) + Mid(FormataMoedaBrasil3CasasDecimais(total_qtd), 1, 9) & Space(10 - Len(Mid(FormataMoedaBrasil3CasasDecimais(total_qtd), 1, 10))) & FormataMoedaBrasil2CasasDecimais(total_valor)

                        If ModeloEmissorCupomFiscal = "ECF" Then
                            If EcfRelatorioImprime(linha) = False Then
                                Me.Enabled = True
                                MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                                Exit Sub

                            End If
                        Else
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','" & TextoSql(linha) & "')", 1, 30, True)

                        End If

                        total_qtd = 0
                        total_valor = 0
                        gravou = False
                    End If
                    ' The group row's value becomes the tagged heading for the products that
                    ' follow it.
                    nome_grupo = "<e>" & GridView5.GetGroupRowValue(rowhandle).ToString & "</e>"

                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime(nome_grupo) = False Then
                            Me.Enabled = True
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                            Exit Sub

                        End If
                    Else
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','" & TextoSql(nome_grupo) & "')", 1, 30, True)
                    End If


                Else
                    ' The cells are read into String variables, and the additions below depend on
                    ' implicit conversion of those strings to Double. Each product adds to both
                    ' the current group's counters and the overall counters.
                    nome_produto = GridView5.GetRowCellValue(rowhandle, "Descrição")
                    qtd_produto = GridView5.GetRowCellValue(rowhandle, "Qtd")
                    total_produto = GridView5.GetRowCellValue(rowhandle, "Total")

                    total_qtd = total_qtd + qtd_produto

                    total_qtdgeral = total_qtdgeral + qtd_produto

                    total_valor = total_valor + total_produto
                    total_valorgeral = total_valorgeral + total_produto
                    gravou = True

                    ' The description is cut to 19 characters and padded to 20, so a 4-character
                    ' name gets 16 spaces and a 25-character name keeps 19 characters plus 1
                    ' space. Quantity and total then follow in the same columns as the subtotal
                    ' line.
                    linha = Mid(nome_produto, 1, 19) + Space(20 - Len(Mid(nome_produto, 1, 19))) + Mid(FormataMoedaBrasil3CasasDecimais(qtd_produto), 1, 9) & Space(10 - Len(Mid(FormataMoedaBrasil3CasasDecimais(qtd_produto), 1, 10))) & FormataMoedaBrasil2CasasDecimais(total_produto)

                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime(linha) = False Then
                            Me.Enabled = True
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                            Exit Sub
                        End If
                    Else
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','" & TextoSql(linha) & "')", 1, 30, True)
                    End If

                End If
                ' GetNextVisibleRow moves by visible index, so the loop follows the on-screen
                ' order of group and data rows.
                x = GridView5.GetNextVisibleRow(x)
                rowhandle = GridView5.GetVisibleRowHandle(x)

            Loop


            ' The last group's subtotal is sent after the loop without checking gravou, because no
            ' later group row triggers it. It still appears, with zero counters, when the last
            ' group had no product rows.
            linha = Space(20) + Mid(FormataMoedaBrasil3CasasDecimais(total_qtd), 1, 9) & Space(10 - Len(Mid(FormataMoedaBrasil3CasasDecimais(total_qtd), 1, 10))) & FormataMoedaBrasil2CasasDecimais(total_valor)

            If ModeloEmissorCupomFiscal = "ECF" Then
                If EcfRelatorioImprime(linha) = False Then
                    Me.Enabled = True
                    MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                    Exit Sub
                End If
            Else
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','" & TextoSql(linha) & "')", 1, 30, True)
            End If

            ' The overall quantity and value add up every product row that was visited, across all
            ' groups.
            linha = "<e>" & "Qtd Geral: " & FormataMoedaBrasil3CasasDecimais(total_qtdgeral) & "</e>"

            If ModeloEmissorCupomFiscal = "ECF" Then
                If EcfRelatorioImprime(linha) = False Then
                    Me.Enabled = True
                    MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                    Exit Sub
                End If
            Else
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','" & TextoSql(linha) & "')", 1, 30, True)
            End If

            linha = "<e>" & "Valor: " & FormataMoedaBrasil2CasasDecimais(total_valorgeral) & "</e>"

            If ModeloEmissorCupomFiscal = "ECF" Then
                If EcfRelatorioImprime(linha) = False Then
                    Me.Enabled = True
                    MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                    Exit Sub
                End If
            Else
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','" & TextoSql(linha) & "')", 1, 30, True)
            End If


            ' The people count and cover charge are taken as the text currently shown in their
            ' labels, not recalculated.
            linha = "<e>" & "N.Pessoas: " & lblnumeropessoas.Text & "</e>"

            If ModeloEmissorCupomFiscal = "ECF" Then
                If EcfRelatorioImprime(linha) = False Then
                    Me.Enabled = True
                    MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                    Exit Sub
                End If
            Else
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','" & TextoSql(linha) & "')", 1, 30, True)
            End If

            linha = "<e>" & "Couvert: " & lblvalorcouvert.Text & "</e>"

            If ModeloEmissorCupomFiscal = "ECF" Then
                If EcfRelatorioImprime(linha) = False Then
                    Me.Enabled = True
                    MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                    Exit Sub
                End If
            Else
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','" & TextoSql(linha) & "')", 1, 30, True)
            End If

            If ModeloEmissorCupomFiscal = "ECF" Then

                ' The flag is cleared before closing, so a failed close is not retried by the
                ' Finally block.
                RelatorioAberto = False
                If EcfRelatorioFecha() = False Then
                    Me.Enabled = True
                    MsgBox("Ocorreu um erro no retorno do ecf:" + vbCrLf + EcfMensagemErroRetorno, vbCritical, "Cydarel")
                    Exit Sub
                End If
            Else
                ' For a non-ECF emitter, the lines already inserted are registered as a print job
                ' titled "RESUMO DE MOVIMENTO" for this register and store.
                GravaImpressaoProducao(NumeroCaixa, Idloja, "RESUMO DE MOVIMENTO", ModuloVendaGeral, "0", "")

            End If

            Me.Enabled = True

        Catch ex As Exception
            ' The exception is logged and not rethrown. Finally still runs, so an open ECF report
            ' is closed.
            GravaErroGeral(Err.Number, Err.Description, ex)
        Finally
            If RelatorioAberto = True Then
                EcfRelatorioFecha()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Entry point for the summary report; the empty-grid check and the confirmation happen inside
    ''' ImprimirResumoProduto.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ImprimirResumoProduto()
    End Sub

    ''' <summary>
    ''' Runs for every cell painted and colours every cell of a row whose Excluido value is "SIM"
    ''' red, with white bold text.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Dim val As Object = DirectCast(GridView1.GetRowCellValue(e.RowHandle, e.Column), Object)

        ' Exceptions raised inside this block are ignored, so the cell keeps its default
        ' appearance and painting continues.
        Try


            If GridView1.GetRowCellValue(e.RowHandle, "Excluido") = "SIM" Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold

            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ReimprimirCupomSat()
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        ReimprimirCancelamentoSat()
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        VoltaTela()
    End Sub
End Class
