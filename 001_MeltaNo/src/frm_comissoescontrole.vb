' Shows and prints a register's commission figures in three grids: commission from table sales
' (gw_mov_mesas), repique and delivery fees. It also draws a chart of the three summed per name
' and, when ComissaoPorSetor is on, fills setor and attendant breakdown grids. On load the column
' structures are created before any data is bound, and the grids are filled by SQL queries built
' from the global Idloja, NumeroCaixa and NumeroFechamentoCaixa values. ImprimirResumo reads back
' whatever rows the three grids currently show and builds a 40-column text report. It sends that
' report line by line to the device when ModeloEmissorCupomFiscal is "ECF", and otherwise writes
' it as rows of gw_calculadora followed by a production print call. The other print actions take
' the focused row of a grid and pass it to a print helper, and the form stays disabled while
' printing so the key handler ignores keys.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Data
Imports System.Data.SqlClient
Public Class frm_comissoescontrole

    ''' <summary>
    ''' Created on demand by CarregacomissaoSetor and set back to Nothing after each load, whether
    ''' the load succeeds or fails, so every load works with a new instance.
    ''' </summary>
    Dim Comissao As cls_comissao
    ''' <summary>
    ''' Built on demand by ImprimeComissaoSetor and set to Nothing after each print attempt, so the
    ''' next print starts from a new instance instead of appending to an earlier content list.
    ''' </summary>
    Dim impressao As cls_impressao
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal. Nothing gives an empty string; otherwise
    ''' each backslash is doubled and then each single quote is doubled, so O'Neil becomes O''Neil
    ''' and a\b becomes a\\b. DBNull is not Nothing and goes through ToString as an empty string.
    ''' </summary>
    Private Function SqlTexto(ByVal Valor As Object) As String
        If IsNothing(Valor) Then
            Return ""
        End If
        Return Valor.ToString.Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Prints three sections (Comissao Mesa/Cartao, Repique, Taxa de Entrega). Each section has a
    ''' heading, one 40-character line per grid row and a right-aligned section total, and a grand
    ''' total of the three sums ends the report. On the ECF path every device call is checked and
    ''' the method stops at the first failure. On the table path the results of the inserts are not
    ''' inspected.
    ''' </summary>
    Private Sub ImprimirResumo()
        Try
            ' The three section totals accumulate separately and are combined only in the grand
            ' total line at the end.
            Dim TotalComissaoGeral As Double
            Dim TotalRepique As Double
            Dim TotalTaxa As Double
            Dim IndiceImpressao As Integer
            Dim Indice As Integer

            ' With all three grids empty nothing happens and no confirmation is asked. One
            ' non-empty grid is enough to print all three sections; an empty section then shows
            ' only its heading and a zero total.
            If grdViewComissao.RowCount = 0 And grdViewRepique.RowCount = 0 And grdViewTaxa.RowCount = 0 Then
                Exit Sub
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter on the prompt cancels
            ' the print.
            If MsgBox("Você confirma a impressão do resumo?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then

                ' Disabling the form blocks a second print from the button or F5 while this one
                ' runs, and DoEvents lets the disabled state paint before the blocking calls. Each
                ' exit path below sets Enabled back to True; otherwise the form would stay
                ' unusable, because KeyDown ignores keys while it is disabled.
                Me.Enabled = False
                My.Application.DoEvents()
                If ModeloEmissorCupomFiscal = "ECF" Then
                    ' The device report is opened with the global NumeroRelatorioGerencialProduto.
                    ' Every later line needs it open, so a failure here ends the method before any
                    ' text is sent.
                    If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                        ' Each ECF failure below follows the same pattern: release the device with
                        ' EcfLiberacao(False), enable the form, show EcfMensagemErroRetorno and
                        ' leave without sending the remaining lines.
                        EcfLiberacao(False)
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    ' The <e> and </e> markup is sent inside the text itself; the table path
                    ' stores the same markup in gw_calculadora.
                    If Not EcfRelatorioImprime("<e>RESUMO COMISSAO</e>") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    ' Date.Now is joined in its default string form, so the printed date follows
                    ' the machine's regional settings.
                    If Not EcfRelatorioImprime("Data: " & Date.Now) Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("Operador Cx: " & NomeUsuarioAbertura) Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("Gerente: " & NomeGerente) Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("N Caixa: " & NumeroCaixa) Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("----------------------------------------") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If

                    ' Headings and separators contain no data, so the same literal text goes to
                    ' the device here and to gw_calculadora in the other branch.
                    If Not EcfRelatorioImprime("Comissao Mesa/Cartao") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If

                    If Not EcfRelatorioImprime("----------------------------------------") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If

                    If Not EcfRelatorioImprime("Atendente                       Comissao") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                Else
                    ' Table path: this register's earlier rows in gw_calculadora are deleted
                    ' first, so after the inserts the register's rows hold only this report. Each
                    ' insert adds one line in print order, with the register number in
                    ' numero_caixa and the line text in nome_operador.
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & SqlTexto(NumeroCaixa) & "'", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "<e>RESUMO COMISSAO</e>" & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "Data: " & Date.Now & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & SqlTexto("Operador Cx: " & NomeUsuarioAbertura) & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & SqlTexto("Gerente: " & NomeGerente) & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & SqlTexto("N Caixa: " & NumeroCaixa) & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "----------------------------------------" & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "Comissao Mesa/Cartao" & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "----------------------------------------" & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "Atendente                       Comissao" & "')", 1, 30, True)
                End If

                ' Sums the full cell values, while each printed value is cut to its first 12
                ' characters. The total can therefore differ from the printed figures only when a
                ' raw value is longer than 12 characters.
                TotalComissaoGeral = 0

                If grdViewComissao.RowCount > 0 Then
                    ' Row handles 0 to RowCount-1 follow the grid's current display order, so a
                    ' user sort changes the printed order. SelectRow only adds the row to the
                    ' selection and does not change the values read.
                    For IndiceImpressao = 0 To grdViewComissao.RowCount - 1
                        grdViewComissao.SelectRow(IndiceImpressao)
                        ' The cell is converted through its string form in the current culture.
                        ' CarregaComissao drops rows whose sum is null, so every bound cell holds
                        ' a number that converts back.
                        TotalComissaoGeral = TotalComissaoGeral + CType((grdViewComissao.GetRowCellValue(IndiceImpressao, "Comissão")).ToString, Double)
                        If ModeloEmissorCupomFiscal = "ECF" Then
                            ' Builds the attendant name cut to 27 characters, then spaces, then
                            ' the formatted value taken from the first 12 characters of the raw
                            ' value, so the value ends at column 40. Example: name "Ana" (3) and a
                            ' formatted value 6 characters long give Space(40 - 9) = 31 spaces,
                            ' and 3 + 31 + 6 = 40. If name and value together exceed 40
                            ' characters, Space gets a negative count and throws, and the outer
                            ' Catch logs it.
                            If Not EcfRelatorioImprime(Mid((grdViewComissao.GetRowCellValue(IndiceImpressao, "Atendente")).ToString, 1, 27) & Space(40 - (Len(Mid((grdViewComissao.GetRowCellValue(IndiceImpressao, "Atendente")).ToString, 1, 27)) + Len(FormataMoedaBrasil2CasasDecimais(Mid((grdViewComissao.GetRowCellValue(IndiceImpressao, "Comissão")).ToString, 1, 12))))) & FormataMoedaBrasil2CasasDecimais(Mid((grdViewComissao.GetRowCellValue(IndiceImpressao, "Comissão")).ToString, 1, 12))) Then
                                Me.Enabled = True
                                EcfLiberacao(False)
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                                Exit Sub
                            End If
                        Else
                            ' The same 40-character line as the ECF branch. The whole line is
                            ' passed through SqlTexto because the attendant name comes from the
                            ' data.
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & SqlTexto(Mid((grdViewComissao.GetRowCellValue(IndiceImpressao, "Atendente")).ToString, 1, 27) & Space(40 - (Len(Mid((grdViewComissao.GetRowCellValue(IndiceImpressao, "Atendente")).ToString, 1, 27)) + Len(FormataMoedaBrasil2CasasDecimais(Mid((grdViewComissao.GetRowCellValue(IndiceImpressao, "Comissão")).ToString, 1, 12))))) & FormataMoedaBrasil2CasasDecimais(Mid((grdViewComissao.GetRowCellValue(IndiceImpressao, "Comissão")).ToString, 1, 12))) & "')", 1, 30, True)
                        End If
                    Next IndiceImpressao
                End If
                ' A total line has no name part: Space(40 - length) pushes the formatted total to
                ' column 40. The total is formatted, its first 12 characters are taken and the
                ' result is formatted again.
                If ModeloEmissorCupomFiscal = "ECF" Then
                    If Not EcfRelatorioImprime(Space(40 - Len(FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalComissaoGeral), 1, 12)))) & FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalComissaoGeral), 1, 12))) Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("----------------------------------------") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("Repique") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("----------------------------------------") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("Atendente                        Repique") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                Else
                    ' The same right-aligned total as the device line, inserted without SqlTexto;
                    ' it holds only spaces and the output of FormataMoedaBrasil2CasasDecimais.
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & Space(40 - (Len(FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalComissaoGeral), 1, 12))))) & FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalComissaoGeral), 1, 12)) & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "----------------------------------------" & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "Repique" & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "----------------------------------------" & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "Atendente                        Repique" & "')", 1, 30, True)
                End If
                ' Reset before the repique rows; it is added to the other two sums only in the
                ' grand total.
                TotalRepique = 0

                ' INICIO, DADOS REPIQUE
                If grdViewRepique.RowCount > 0 Then
                    ' Same pattern as the commission loop with its own index: add the full Repique
                    ' value to the total, then print the name cut to 27 characters and the value
                    ' cut to 12.
                    For Indice = 0 To grdViewRepique.RowCount - 1
                        grdViewRepique.SelectRow(Indice)
                        ' Repique cells are Double in the bound table, so ToString and the
                        ' conversion back use the same culture.
                        TotalRepique = TotalRepique + CType((grdViewRepique.GetRowCellValue(Indice, "Repique")).ToString, Double)
                        If ModeloEmissorCupomFiscal = "ECF" Then
                            If Not EcfRelatorioImprime(Mid((grdViewRepique.GetRowCellValue(Indice, "Atendente")).ToString, 1, 27) & Space(40 - (Len(Mid((grdViewRepique.GetRowCellValue(Indice, "Atendente")).ToString, 1, 27)) + Len(FormataMoedaBrasil2CasasDecimais(Mid((grdViewRepique.GetRowCellValue(Indice, "Repique")).ToString, 1, 12))))) & FormataMoedaBrasil2CasasDecimais(Mid((grdViewRepique.GetRowCellValue(Indice, "Repique")).ToString, 1, 12))) Then
                                Me.Enabled = True
                                EcfLiberacao(False)
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                                Exit Sub
                            End If
                        Else
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & SqlTexto(Mid((grdViewRepique.GetRowCellValue(Indice, "Atendente")).ToString, 1, 27) & Space(40 - (Len(Mid((grdViewRepique.GetRowCellValue(Indice, "Atendente")).ToString, 1, 27)) + Len(FormataMoedaBrasil2CasasDecimais(Mid((grdViewRepique.GetRowCellValue(Indice, "Repique")).ToString, 1, 12))))) & FormataMoedaBrasil2CasasDecimais(Mid((grdViewRepique.GetRowCellValue(Indice, "Repique")).ToString, 1, 12))) & "')", 1, 30, True)
                        End If
                    Next Indice
                End If
                ' FIM DADOS REPIQUE
                If ModeloEmissorCupomFiscal = "ECF" Then
                    ' The repique total is right-aligned to column 40 the same way as the
                    ' commission total.
                    If Not EcfRelatorioImprime(Space(40 - Len(FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalRepique), 1, 12)))) & FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalRepique), 1, 12))) Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("----------------------------------------") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("Taxa de Entrega") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("----------------------------------------") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("Atendente                           Taxa") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                Else
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & Space(40 - (Len(FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalRepique), 1, 12))))) & FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalRepique), 1, 12)) & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "----------------------------------------" & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "Taxa de Entrega" & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "----------------------------------------" & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "Atendente                           Taxa" & "')", 1, 30, True)
                End If

                TotalTaxa = 0

                ' The fee grid is filled from courier rows, so its Atendente column holds
                ' nome_entregador values.
                If grdViewTaxa.RowCount > 0 Then
                    For IndiceImpressao = 0 To grdViewTaxa.RowCount - 1
                        grdViewTaxa.SelectRow(IndiceImpressao)
                        ' Every fee cell is numeric because CarregaComissao skipped the null sums
                        ' when it filled this grid.
                        TotalTaxa = TotalTaxa + CType((grdViewTaxa.GetRowCellValue(IndiceImpressao, "Taxa")).ToString, Double)
                        If ModeloEmissorCupomFiscal = "ECF" Then
                            If Not EcfRelatorioImprime(Mid((grdViewTaxa.GetRowCellValue(IndiceImpressao, "Atendente")).ToString, 1, 27) & Space(40 - (Len(Mid((grdViewTaxa.GetRowCellValue(IndiceImpressao, "Atendente")).ToString, 1, 27)) + Len(FormataMoedaBrasil2CasasDecimais(Mid((grdViewTaxa.GetRowCellValue(IndiceImpressao, "Taxa")).ToString, 1, 12))))) & FormataMoedaBrasil2CasasDecimais(Mid((grdViewTaxa.GetRowCellValue(IndiceImpressao, "Taxa")).ToString, 1, 12))) Then
                                Me.Enabled = True
                                EcfLiberacao(False)
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                                Exit Sub
                            End If
                        Else
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & SqlTexto(Mid((grdViewTaxa.GetRowCellValue(IndiceImpressao, "Atendente")).ToString, 1, 27) & Space(40 - (Len(Mid((grdViewTaxa.GetRowCellValue(IndiceImpressao, "Atendente")).ToString, 1, 27)) + Len(FormataMoedaBrasil2CasasDecimais(Mid((grdViewTaxa.GetRowCellValue(IndiceImpressao, "Taxa")).ToString, 1, 12))))) & FormataMoedaBrasil2CasasDecimais(Mid((grdViewTaxa.GetRowCellValue(IndiceImpressao, "Taxa")).ToString, 1, 12))) & "')", 1, 30, True)
                        End If
                    Next IndiceImpressao
                End If
                ' The fee total comes first, then the grand total, and both are sent before the
                ' report is closed.
                If ModeloEmissorCupomFiscal = "ECF" Then
                    If Not EcfRelatorioImprime(Space(40 - Len(FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalTaxa), 1, 12)))) & FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalTaxa), 1, 12))) Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If Not EcfRelatorioImprime("----------------------------------------") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    ' The grand total adds the three section sums. It is cut to 13 characters,
                    ' formatted and padded to 14 inside the <e> markup, so it is right-aligned in
                    ' a narrower field than the 40-column lines. Example: a formatted total 8
                    ' characters long gets Space(14 - 8) = 6 spaces.
                    If Not EcfRelatorioImprime("Total Geral:<e>" & Space(14 - (Len(FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalTaxa + TotalComissaoGeral + TotalRepique), 1, 13))))) & FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalTaxa + TotalComissaoGeral + TotalRepique), 1, 13)) & "</e>") Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    ' The report is closed only after the grand total; any earlier failure leaves
                    ' through its own EcfLiberacao branch instead.
                    If Not EcfRelatorioFecha() Then
                        Me.Enabled = True
                        EcfLiberacao(False)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                Else
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & Space(40 - (Len(FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalTaxa), 1, 12))))) & FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalTaxa), 1, 12)) & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "----------------------------------------" & "')", 1, 30, True)
                    ' Same grand total line as the device branch, stored as the last row of this
                    ' report in gw_calculadora.
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & SqlTexto(NumeroCaixa) & "','" & "Total Geral:<e>" & Space(14 - (Len(FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalTaxa + TotalComissaoGeral + TotalRepique), 1, 13))))) & FormataMoedaBrasil2CasasDecimais(Mid(FormataMoedaBrasil2CasasDecimais(TotalTaxa + TotalComissaoGeral + TotalRepique), 1, 13)) & "</e>" & "')", 1, 30, True)
                    ' Called once, after every line is in gw_calculadora. It receives the
                    ' register, store, the label COMISSOES SISTEMA and ModuloVendaGeral; the ECF
                    ' branch has no matching call.
                    GravaImpressaoProducao(NumeroCaixa, Idloja, "COMISSOES SISTEMA", ModuloVendaGeral, "0", "")


                End If
                ' Only the confirmed path needs this; when the answer is No the form was never
                ' disabled.
                Me.Enabled = True
            End If
        Catch ex As Exception
            ' Any exception, such as a failed conversion or a negative Space count, re-enables the
            ' form and is written to the error log instead of shown.
            Me.Enabled = True
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Defines the columns of the three summary grids. The names must match the DataTable columns
    ''' built in CarregaComissao and the names read by ImprimirResumo, ImprimeComissaoSetor and
    ''' ImprimirResumoEntregador; renaming one breaks both the binding and the GetRowCellValue
    ''' lookups. Value columns use the {0:c2} currency mask, and the Código columns have no mask.
    ''' </summary>
    Private Sub CriaColunas()
        Try
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, True, "Atendente", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Comissão", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            CriaColunaGridGeral(grdViewRepique, grdControlRepique, True, "Atendente", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRepique, grdControlRepique, False, "Repique", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            ' Código holds codigo_atendente. ImprimeComissaoSetor compares it with the setor
            ' attendant's Código to find that attendant's repique.
            CriaColunaGridGeral(grdViewRepique, grdControlRepique, False, "Código", FormatType.Numeric, False, True, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            CriaColunaGridGeral(grdViewTaxa, grdControlTaxa, True, "Atendente", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTaxa, grdControlTaxa, False, "Taxa", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            ' Código here holds cod_entregador, which ImprimirResumoEntregador passes to
            ' ImprimeComprovanteMotoboy.
            CriaColunaGridGeral(grdViewTaxa, grdControlTaxa, False, "Código", FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the three summary grids and the chart from four queries. Each grid gets a new
    ''' DataTable whose column names match CriaColunas, and rows with a null sum are skipped. The
    ''' queries use different scopes: commission is filtered by store (Idloja) only, repique by
    ''' register and NumeroFechamentoCaixa as numero_abertura, and delivery fees by register only.
    ''' </summary>
    Private Sub CarregaComissao()
        Try

            Dim CarregaComissao As DataTable = New DataTable
            Dim CarregaRepique As DataTable = New DataTable
            Dim CarregaFaturamento As DataTable = New DataTable
            Dim ColunaFaturamentoAtendente As DataTable = New DataTable
            Dim tabelaview As DataTable
            Dim ControIndice As Integer
            Dim ColunaFaturamento As Font
            Dim ColunaRepique As Font
            Dim ColunaTaxa As Font
            Dim GraficoFaturamento As ChartControl
            Dim indorden As Integer

            Dim TaxaEntrega As DataTable = New DataTable
            Dim Itemordem As DataView

            ' Chart source table with the same column names as the commission grid. The chart's
            ' data members below refer to Atendente and Comissão even though each row holds the
            ' three sources combined.
            ColunaFaturamentoAtendente.Columns.Add("Atendente", GetType(System.String))
            ColunaFaturamentoAtendente.Columns.Add("Comissão", GetType(System.Double))

            CarregaComissao.Columns.Add("Atendente", GetType(System.String))
            CarregaComissao.Columns.Add("Comissão", GetType(System.Double))

            'FAZENDA A CONSULTA A BUSCA DE DADOS
            CarregaFaturamento = RealizaConecaoMysqlDinamicaDataTable("select nome_atendente,sum(servico) as servico from gw_mov_mesas where servico>0 and excluido=0 and baixa=1 and finalizado=1 and idloja='" & SqlTexto(Idloja) & "' group by codigo_atendente order by servico desc", 1, 30, True)
            ' The commission query sums servico per codigo_atendente over rows with servico>0,
            ' excluido=0, baixa=1 and finalizado=1 for the store, highest first. Rows are added to
            ' the grid table in that order.
            If CarregaFaturamento.Rows.Count > 0 Then
                For ControIndice = 0 To CarregaFaturamento.Rows.Count - 1
                    ' A null sum would leave a DBNull cell that ImprimirResumo cannot convert to
                    ' Double, so such rows are left out.
                    If Not IsDBNull(CarregaFaturamento.Rows(ControIndice)("servico")) Then
                        CarregaComissao.Rows.Add(CarregaFaturamento.Rows(ControIndice)("nome_atendente"), CarregaFaturamento.Rows(ControIndice)("servico"))
                    End If
                Next ControIndice
            End If

            ' Clearing the source first makes the grid drop the previous table when this method
            ' runs again after DivisaoComissao.
            grdControlComissao.DataSource = Nothing
            grdControlComissao.DataSource = CarregaComissao

            ' Each grid gets a 12-point font of its current row font family. It is applied to the
            ' header, rows and footer so the footer sum matches the row text.
            ColunaFaturamento = New Font(grdViewComissao.Appearance.Row.Font.Name, 12)
            grdViewComissao.Appearance.HeaderPanel.Font = ColunaFaturamento
            grdViewComissao.Appearance.Row.Font = ColunaFaturamento
            grdViewComissao.Appearance.FooterPanel.Font = ColunaFaturamento

            grdViewComissao.OptionsView.ShowGroupPanel = False
            grdViewComissao.OptionsView.ShowFooter = True
            ' BestFitColumns runs after binding so the column widths fit the loaded values.
            grdViewComissao.BestFitColumns()

            CarregaRepique.Columns.Add("Atendente", GetType(System.String))
            CarregaRepique.Columns.Add("Repique", GetType(System.Double))
            CarregaRepique.Columns.Add("Código", GetType(System.Double))
            CarregaFaturamento = Nothing
            ' Sums valor per codigo_atendente for this register and opening, ordered by name. The
            ' code is kept in Código so the setor print can find an attendant's repique.
            CarregaFaturamento = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as repique,codigo_atendente,nome_atendente from gw_controle_repique where excluido=0 and numero_caixa='" & SqlTexto(NumeroCaixa) & "' and numero_abertura='" & SqlTexto(NumeroFechamentoCaixa) & "' group by codigo_atendente order by nome_atendente asc", 1, 30, True)
            If CarregaFaturamento.Rows.Count > 0 Then
                For ControIndice = 0 To CarregaFaturamento.Rows.Count - 1
                    If Not IsDBNull(CarregaFaturamento.Rows(ControIndice)("repique")) Then
                        CarregaRepique.Rows.Add(CarregaFaturamento.Rows(ControIndice)("nome_atendente"), CarregaFaturamento.Rows(ControIndice)("repique"), CarregaFaturamento.Rows(ControIndice)("codigo_atendente"))
                    End If
                Next ControIndice
            End If

            grdControlRepique.DataSource = Nothing
            grdControlRepique.DataSource = CarregaRepique

            ColunaRepique = New Font(grdViewRepique.Appearance.Row.Font.Name, 12)
            grdViewRepique.Appearance.HeaderPanel.Font = ColunaRepique
            grdViewRepique.Appearance.Row.Font = ColunaRepique
            grdViewRepique.Appearance.FooterPanel.Font = ColunaRepique

            grdViewRepique.OptionsView.ShowGroupPanel = False
            grdViewRepique.OptionsView.ShowFooter = True
            grdViewRepique.BestFitColumns()

            TaxaEntrega.Columns.Add("Atendente", GetType(System.String))
            TaxaEntrega.Columns.Add("Taxa", GetType(System.Double))
            TaxaEntrega.Columns.Add("Código", GetType(System.Double))

            CarregaFaturamento = Nothing

            ' Delivery fees: rows of module DELIVERY with servico>0, one row per courier code.
            ' Like the chart's delivery part, only this register's rows are read.
            CarregaFaturamento = RealizaConecaoMysqlDinamicaDataTable("select cod_entregador,nome_entregador,sum(servico) as servico,comissao_paga from gw_recebimento_caixa where modulo='DELIVERY' and excluido=0 and servico>0 and numero_caixa='" & SqlTexto(NumeroCaixa) & "' group by cod_entregador order by cod_entregador asc", 1, 30, True)
            ' Each courier row keeps cod_entregador in Código and puts nome_entregador in the
            ' Atendente column, so ImprimirResumo and the grid treat couriers like attendants.
            If CarregaFaturamento.Rows.Count > 0 Then
                For ControIndice = 0 To CarregaFaturamento.Rows.Count - 1
                    If Not IsDBNull(CarregaFaturamento.Rows(ControIndice)("servico")) Then
                        TaxaEntrega.Rows.Add(CarregaFaturamento.Rows(ControIndice)("nome_entregador"), CarregaFaturamento.Rows(ControIndice)("servico"), CarregaFaturamento.Rows(ControIndice)("cod_entregador"))
                    End If
                Next ControIndice
            End If

            grdControlTaxa.DataSource = Nothing
            grdControlTaxa.DataSource = TaxaEntrega

            ColunaTaxa = New Font(grdViewTaxa.Appearance.Row.Font.Name, 12)
            grdViewTaxa.Appearance.HeaderPanel.Font = ColunaTaxa
            grdViewTaxa.Appearance.Row.Font = ColunaTaxa
            grdViewTaxa.Appearance.FooterPanel.Font = ColunaTaxa

            grdViewTaxa.OptionsView.ShowGroupPanel = False
            grdViewTaxa.OptionsView.ShowFooter = True
            grdViewTaxa.BestFitColumns()

            ' Chart data: the three sources are summed per name, not per code. An attendant who
            ' also appears as a courier under the same name therefore gets one bar. The delivery
            ' part here is limited to this register, as in the fee
            ' grid.
            CarregaFaturamento = RealizaConecaoMysqlDinamicaDataTable("select codigo_atendente,nome_atendente,sum(servico) as servico from ( select codigo_atendente,nome_atendente,sum(servico) as servico from gw_mov_mesas where servico>0 and excluido=0 and baixa=1 and finalizado=1 and idloja='" & SqlTexto(Idloja) & "' group by nome_atendente union all select codigo_atendente,nome_atendente,sum(valor) as servico from gw_controle_repique where excluido=0 and numero_caixa='" & SqlTexto(NumeroCaixa) & "' and numero_abertura='" & SqlTexto(NumeroFechamentoCaixa) & "' group by nome_atendente union all select cod_entregador as codigo_atendente,nome_entregador as nome_atendente,sum(servico) as servico from gw_recebimento_caixa where  modulo='DELIVERY' and excluido=0 and numero_caixa='" & SqlTexto(NumeroCaixa) & "' group by nome_entregador ) src group by nome_atendente", 1, 30, True)

            'NECESSARIO PARA CRIAR O GRAFICO
            If CarregaFaturamento.Rows.Count > 0 Then
                ' Each combined row is copied unfiltered. A null sum is stored as DBNull, which
                ' the Double column accepts.
                For ControIndice = 0 To CarregaFaturamento.Rows.Count - 1
                    ColunaFaturamentoAtendente.Rows.Add(CarregaFaturamento.Rows(ControIndice)("nome_atendente"), CarregaFaturamento.Rows(ControIndice)("servico"))
                Next ControIndice
            End If
            'APLICA ORDEM POR VALOR DECRESCENTE
            Itemordem = New DataView(ColunaFaturamentoAtendente)
            ' Sorting a view by Comissão descending and copying it with ToTable gives the chart a
            ' table already in bar order, with the largest combined total first.
            Itemordem.Sort = " Comissão DESC"

            tabelaview = Itemordem.ToTable()

            ' The old source, titles and series are removed before the new table is set, so a
            ' reload does not stack series on top of the previous chart.
            ChartControl1.DataSource = Nothing

            'LIMPA OS DADOS PARA UM NOVO GRAFICO
            ChartControl1.Titles.Clear()
            ChartControl1.Series.Clear()

            GraficoFaturamento = ChartControl1
            GraficoFaturamento.DataSource = tabelaview
            ' With SeriesDataMember set, the chart creates one series from SeriesTemplate per
            ' distinct Atendente value. Each series has a point whose argument is the name and
            ' whose value is the Comissão column. With the legend hidden, the template's visible
            ' labels carry the amounts.
            GraficoFaturamento.SeriesDataMember = "Atendente"
            GraficoFaturamento.SeriesTemplate.ArgumentDataMember = "Atendente"
            GraficoFaturamento.SeriesTemplate.ValueDataMembers.AddRange(New String() {"Comissão"})
            ' An empty BeginText leaves each generated series named by the attendant alone, with
            ' no prefix.
            GraficoFaturamento.SeriesNameTemplate.BeginText = ""
            GraficoFaturamento.Legend.Visible = False
            GraficoFaturamento.SeriesTemplate.LabelsVisibility = DefaultBoolean.True
            For indorden = 0 To ChartControl1.Series.Count - 1
                ChartControl1.Series(indorden).LabelsVisibility = DefaultBoolean.True
            Next indorden

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adjusts the layout to the configuration. The setor tab and both setor ribbon groups follow
    ''' ConfiguracaoSistema.Geral.ComissaoPorSetor, and the courier group is hidden unless
    ''' ModuloDeliveryLicenca is exactly "SIM". The code here never sets the courier group visible.
    ''' </summary>
    Public Sub NovoForm()

        Try
            Aba_Setor.PageVisible = ConfiguracaoSistema.Geral.ComissaoPorSetor
            rgpDivisaoComissao.Visible = ConfiguracaoSistema.Geral.ComissaoPorSetor
            rpgImpressaoSetor.Visible = ConfiguracaoSistema.Geral.ComissaoPorSetor
            If ModuloDeliveryLicenca <> "SIM" Then
                grupoEntregador.Visible = False
            End If
            Aba_Operador.Show()

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Defines the setor and attendant grids for the setor commission view. ImprimeComissaoSetor
    ''' reads the focused attendant row by the names Atendente, Total Venda, Comissão Bruta, %,
    ''' Líquida and Código, so the tables bound from cls_comissao must carry these columns. The %
    ''' columns use the {0:p2} mask, which shows a stored fraction as a percentage with two
    ''' decimals.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try
            CriaColunaGridGeral(grdViewSetor, grdControlSetor, True, "Setor", FormatType.None, False, True, "", False, True, True, False, "", False, True, 0, True, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewSetor, grdControlSetor, False, "Comissão Bruta", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewSetor, grdControlSetor, False, "%", FormatType.Numeric, False, True, "{0:p2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewSetor, grdControlSetor, False, "Líquida", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            grdViewSetor.BestFitColumns()

            CriaColunaGridGeral(grdViewAtendente, grdControlAtendente, True, "Atendente", FormatType.None, False, True, "", False, True, True, False, "", False, True, 0, True, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewAtendente, grdControlAtendente, False, "Total Venda", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewAtendente, grdControlAtendente, False, "Comissão Bruta", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewAtendente, grdControlAtendente, False, "%", FormatType.Numeric, False, True, "{0:p2}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewAtendente, grdControlAtendente, False, "Líquida", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewAtendente, grdControlAtendente, False, "Código", FormatType.Numeric, False, True, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            grdViewAtendente.BestFitColumns()
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs only when ComissaoPorSetor is on; otherwise both grids keep whatever they held. The
    ''' setor table is bound before the attendant table, so if only the second call fails the
    ''' attendant grid keeps its earlier data. Failures are shown to the user rather than logged,
    ''' and Comissao is cleared in that case too.
    ''' </summary>
    Public Sub CarregacomissaoSetor()
        Try
            If ConfiguracaoSistema.Geral.ComissaoPorSetor = True Then
                If IsNothing(Comissao) Then
                    Comissao = New cls_comissao
                End If
                Try
                    grdControlSetor.DataSource = Comissao.CarregaComissaoSetor()
                    grdViewSetor.BestFitColumns()
                    grdControlAtendente.DataSource = Comissao.CarregaComissaoSetorAtendente()
                    grdViewAtendente.BestFitColumns()
                Catch ex As Exception
                    Comissao = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End Try

                ' The instance is also dropped after a successful load, so the next call, for
                ' example from DivisaoComissao, starts from a new cls_comissao.
                Comissao = Nothing
            End If

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' ShowDialog blocks until the division dialog closes, so both reloads run only afterwards. The
    ''' setor grids are refreshed first, then the summary grids and the chart.
    ''' </summary>
    Public Sub DivisaoComissao()
        Try
            My.Forms.frm_comissao_divisao.ShowDialog()
            CarregacomissaoSetor()
            CarregaComissao()
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the setor figures of the focused attendant row together with that attendant's repique
    ''' from the repique grid. Nothing happens when the grid is empty, no row is focused or the
    ''' prompt is answered No.
    ''' </summary>
    Public Sub ImprimeComissaoSetor()
        Try
            Dim selecionado As DataRow
            Dim Repique As Double = 0
            Dim indice As Integer

            If grdViewAtendente.RowCount > 0 Then
                selecionado = grdViewAtendente.GetFocusedDataRow
                If Not IsNothing(selecionado) Then
                    If MsgBox("Você confirma a impressão?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                        ' Finds the repique by comparing the string forms of the two Código
                        ' values. The last matching row wins, and Repique stays 0 when no row
                        ' matches. The repique Código column is Double, so a code of 7 reads as
                        ' "7" and matches only an attendant Código whose text is also "7".
                        If grdViewRepique.RowCount > 0 Then
                            For indice = 0 To grdViewRepique.RowCount - 1
                                If grdViewRepique.GetRowCellValue(indice, "Código").ToString = (selecionado("Código").ToString) Then
                                    Repique = CType(grdViewRepique.GetRowCellValue(indice, "Repique").ToString, Double)
                                End If
                            Next
                        End If
                        If IsNothing(impressao) Then
                            impressao = New cls_impressao
                        End If

                        ' Lines are appended to impressao.Conteudo in print order. Only the title
                        ' and the date and name values carry the <e> markup.
                        impressao.Conteudo.Add(New cls_impressao_lista("<e>COMISSAO POR SETOR</e>"))
                        impressao.Conteudo.Add(New cls_impressao_lista(RazaoSocial))
                        impressao.Conteudo.Add(New cls_impressao_lista(EnderecoEmpresa + " " + NumeroEmpresa))

                        impressao.Conteudo.Add(New cls_impressao_lista("Data: <e>" & Date.Now & "</e>"))
                        impressao.Conteudo.Add(New cls_impressao_lista("Atendente: <e>" + selecionado("Atendente").ToString + "</e>"))
                        impressao.Conteudo.Add(New cls_impressao_lista(impressao.EspacamentoTexto("Total Venda: ", FormataMoedaBrasil2CasasDecimais(selecionado("Total Venda").ToString), True, 40)))
                        impressao.Conteudo.Add(New cls_impressao_lista(impressao.EspacamentoTexto("Comissão Bruta: ", FormataMoedaBrasil2CasasDecimais(selecionado("Comissão Bruta").ToString), True, 40)))
                        ' The % cell holds a fraction, as its p2 mask shows, so it is converted to
                        ' Decimal and multiplied by 100 before formatting: 0.125 becomes 12.5, and
                        ' the percent sign is appended after formatting.
                        impressao.Conteudo.Add(New cls_impressao_lista(impressao.EspacamentoTexto("Porcentagem: ", FormataMoedaBrasil2CasasDecimais(CType(selecionado("%").ToString, Decimal) * 100) & "%", True, 40)))
                        impressao.Conteudo.Add(New cls_impressao_lista(impressao.EspacamentoTexto("Comissao Liquida: ", FormataMoedaBrasil2CasasDecimais(selecionado("Líquida").ToString), True, 40)))


                        ' The repique found above is the last line, after the setor figures.
                        impressao.Conteudo.Add(New cls_impressao_lista(impressao.EspacamentoTexto("Repique Bruto: ", FormataMoedaBrasil2CasasDecimais(Repique), True, 40)))
                        ' A print failure is shown to the user rather than logged, and impressao
                        ' is set to Nothing in both outcomes.
                        Try
                            impressao.ImpressaoDocumento()
                        Catch ex As Exception
                            impressao = Nothing
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                            Exit Sub
                        End Try
                        impressao = Nothing
                    End If
                End If
            End If

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Prints a receipt for the courier in the focused fee row by passing its Código as text, with
    ''' True, to ImprimeComprovanteMotoboy. The form is disabled during the call and enabled again
    ''' on success or error; an error is shown rather than logged.
    ''' </summary>
    Public Sub ImprimirResumoEntregador()
        Try
            Dim selecionado As DataRow
            If grdViewTaxa.RowCount > 0 Then
                selecionado = grdViewTaxa.GetFocusedDataRow
                If Not IsNothing(selecionado) Then
                    Me.Enabled = False
                    ImprimeComprovanteMotoboy(selecionado("Código").ToString, True)
                    Me.Enabled = True
                End If
            End If
        Catch ex As Exception
            Me.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub
    ''' <summary>
    ''' Order matters here. Each grid structure is created before its data is bound: the setor grids
    ''' before CarregacomissaoSetor, and the summary grids before CarregaComissao. NovoForm runs
    ''' between the two groups to apply the configured visibility.
    ''' </summary>
    Private Sub frm_comissoescontrole_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Enabled = True
        CriaEstruturaGrid()
        CarregacomissaoSetor()
        NovoForm()
        CriaColunas()
        CarregaComissao()
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ImprimirResumo()
    End Sub
    ''' <summary>
    ''' Keys are ignored while the form is disabled, which blocks Escape and F5 during a print.
    ''' Escape closes the form, and F5 prints the summary just as BarButtonItem1 does.
    ''' </summary>
    Private Sub frm_comissoescontrole_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            ImprimirResumo()
            Exit Sub
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnDivisaoComissao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDivisaoComissao.ItemClick
        DivisaoComissao()
    End Sub

    Private Sub btnImpressaoSetor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImpressaoSetor.ItemClick
        ImprimeComissaoSetor()
    End Sub

    Private Sub btnImprimirEntregador_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirEntregador.ItemClick
        ImprimirResumoEntregador()
    End Sub
End Class
