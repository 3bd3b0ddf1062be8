' Prints box-office output for one order. An order is either printed as a two-copy plain-text RPS
' receipt or as a DevExpress ticket report. BilheteriaGeraImpressaoIngresso picks the path from
' the selected tab of the sales form. The report path chains three lookups to find the ticket's
' layout file: generated tickets, then the ticket configuration for the show, then the model by
' title. Two helpers sum the people on an order and check courtesy permission. Every query is
' filtered by the module-level Idloja and excluido=0 and runs through
' RealizaConecaoMysqlDinamicaDataTable.
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraReports.UI

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Returns True whenever a print path finishes, even when no layout file was found. It returns
    ''' False only after an exception has been caught and shown to the user.
    ''' </summary>
    Function BilheteriaGeraImpressaoIngresso(ByVal NumeroPedidoIngresso As String) As Boolean
        Try

            ' Tab index 1 sends the order to the RPS receipt routine instead of the report.
            If frm_bilheteiro_venda.tabvendas.SelectedTabPageIndex = 1 Then

                'ingresso RPS
                BilheteiriaImpressaoRpsCliente(NumeroPedidoIngresso)

                ' True is returned here whatever BilheteiriaImpressaoRpsCliente returned.
                Return True
            Else
                Dim DatasetIngressos As New DataTable
                Dim DatasetIngressosLink As New DataTable
                DatasetIngressosLink.Columns.Add("descricao_produto", GetType(String))
                DatasetIngressosLink.Columns.Add("link_provedor", GetType(String))
                ' If the order has no generated tickets, Show keeps its initial value and the
                ' report gets an empty table as its data source.
                Dim Show$ = ""

                'o primeiro passo é fazer a carga de todos ingresso gerado apenas para setar o descricao_show que é igual para todos
                DatasetIngressos = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_gerado where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & MySqlHelper.EscapeString(If(NumeroPedidoIngresso, "")) & "' order by id asc", 1, 30, True)

                If DatasetIngressos.Rows.Count > 0 Then

                    ' Only the first row is read; because the query orders by id, this is the
                    ' earliest generated ticket.
                    Show = DatasetIngressos.Rows(0)("descricao_show")

                    Dim x0 As New Integer

                    For x0 = 0 To DatasetIngressos.Rows.Count - 1

                        DatasetIngressosLink.Rows.Add(DatasetIngressos.Rows(x0)("descricao_produto"), DatasetIngressos.Rows(x0)("link_provedor"))

                    Next

                End If


                ' aqui procuro a configuração do ingresso 
                Dim Senha As New rptIngresso
                ' The report keeps a reference to this first table. Reusing the DatasetIngressos
                ' variable for the next queries does not change the report's data.
                Senha.DataSource = DatasetIngressos
                ' Turns off the status dialog that would otherwise show while printing.
                Senha.ShowPrintStatusDialog = False

                ' Looks up the ticket configuration for this show; its modelo_ingresso column
                ' holds the title of the model to search for next.
                DatasetIngressos = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_ingresso where excluido=0 and idloja='" & Idloja & "' and descricao_show='" & MySqlHelper.EscapeString(Show) & "'", 1, 30, True)

                If DatasetIngressos.Rows.Count > 0 Then

                    'com o select de cima eu pego o titulo do modelo
                    DatasetIngressos = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_modelos where excluido=0 and idloja='" & Idloja & "' and titulo='" & MySqlHelper.EscapeString("" & DatasetIngressos.Rows(0)("modelo_ingresso")) & "'", 1, 30, True)

                    ' The model row's nome_base column is the file name looked for under
                    ' Bilheteiro\Ingresso in the startup folder.
                    If DatasetIngressos.Rows.Count > 0 Then

                        'aqui eu checo se existe o arquivo salvo para este modelo especifico na pasta ingressos

                        If System.IO.File.Exists(Application.StartupPath & "\Bilheteiro\Ingresso\" & DatasetIngressos.Rows(0)("nome_base")) Then

                            ' LoadLayout replaces the report's built-in layout with the one saved
                            ' for this model.
                            Senha.LoadLayout(Application.StartupPath & "\Bilheteiro\Ingresso\" & DatasetIngressos.Rows(0)("nome_base"))

                        Else

                            ' Falls back to the shared ingressoBase.repx when the model's own file
                            ' is missing.
                            If System.IO.File.Exists(Application.StartupPath & "\Bilheteiro\Ingresso\ingressoBase.repx") Then

                                Senha.LoadLayout(Application.StartupPath & "\Bilheteiro\Ingresso\ingressoBase.repx")

                            Else

                                ' Only a message is shown here; printing still goes ahead below
                                ' with the layout rptIngresso was built with.
                                MsgBox("Não foi possível localizar o modelo para edição!", vbCritical + vbOKOnly, "Cydarel")

                            End If

                        End If

                    End If


                Else

                    ' This message appears only when the show has no configuration. When the
                    ' configuration exists but its model row does not, the default layout is
                    ' printed without any warning.
                    MsgBox("Não foi possível selecionar o modelo do ingresso!", vbCritical + vbOKOnly, "Cydarel")

                End If

                ''todos casos eu imprimo
                Dim report As New ReportPrintTool(Senha)
                ' Print() sends the report straight to the default printer without a printer
                ' dialog.
                report.Print()


                Return True

            End If

        Catch ex As Exception
            ' Shows the exception text to the user and reports failure to the caller.
            MsgBox("Ocorreu um erro na impressão dos Ingressos segue o retorno:" & vbNewLine & ex.Message, vbCritical + vbOKOnly, "Cydarel")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of people on the order as a string, or a Portuguese message on failure,
    ''' so callers must tell a number from a message. Only lines with total&gt;0 are counted. For
    ''' example, lines with qtd 2 and total 50 plus qtd 1 and total 0 give "2".
    ''' </summary>
    Function BilheteriaObterNumeroPessoas(ByVal NumeroPedidoPessoas As String) As String
        Try
            ' The order number goes into the SQL text unescaped, so only numeric values get past
            ' this check.
            If IsNumeric(NumeroPedidoPessoas) Then
                Dim DatasetSoma As New DataTable

                DatasetSoma = RealizaConecaoMysqlDinamicaDataTable("select sum(qtd) as qtd from gw_bilheteiro_venda where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoPessoas & "' and total>0", 1, 30, True)
                ' SUM without GROUP BY always returns one row, so this branch is normally taken.
                ' When no lines match, the sum is NULL and the next check returns "ERRO NA SOMA DA
                ' QTD".
                If DatasetSoma.Rows.Count > 0 Then

                    If Not IsDBNull(DatasetSoma.Rows(0)("qtd")) Then

                        ' The numeric sum is converted implicitly to the String return type.
                        Return DatasetSoma.Rows(0)("qtd")

                    Else

                        Return "ERRO NA SOMA DA QTD"

                    End If

                Else

                    Return "NENHUM PEDIDO SELECIONADO"

                End If

            Else

                Return "NUMERO DO PEDIDO INVÁIDO"

            End If

        Catch ex As Exception

            ' The exception text becomes the return value, so a failure is told apart from a count
            ' only by its content.
            Return ex.Message

        End Try
    End Function

    ''' <summary>
    ''' Builds a 40-column plain-text receipt and prints it twice, first the client copy and then
    ''' the establishment copy. Text inside &lt;e&gt; tags is counted as two columns per character
    ''' when the code computes its padding. Returns True after both copies, or False on an invalid
    ''' order, a missing order or an exception.
    ''' </summary>
    Function BilheteiriaImpressaoRpsCliente(ByVal NumeroPedidoRps As String) As Boolean
        Try

            ' A non-numeric order number shows a message and returns False without printing
            ' anything.
            If IsNumeric(NumeroPedidoRps) Then
                Dim DatasetRps As New DataTable
                Dim ItemCp$
                Dim QuantosEspacoCp As Integer
                Dim QtdProduto$
                Dim OrdemVia%
                Dim mTotCp#
                Dim valorTotalCp$
                Dim valorUnitarioCp$
                Dim cortes%
                Dim imprime$
                Dim icontador As Integer
                Dim GRupoDetalhado As New DataTable

                'duas vias: a primeira do cliente e a segunda do estabelecimento
                For OrdemVia = 1 To 2

                    ' All per-copy state is reset and the order lines are queried again on each
                    ' pass, so both copies are built the same way.
                    DatasetRps = New DataTable
                    mTotCp = 0
                    imprime = ""
                    ItemCp = ""
                    QtdProduto = ""
                    valorUnitarioCp = ""
                    valorTotalCp = ""
                    QuantosEspacoCp = 0

                    'carga com o titulo do caixa que está sendo impresso
                    DatasetRps = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_venda where excluido=0 and baixa=1 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoRps & "'", 1, 30, True)

                    If DatasetRps.Rows.Count > 0 Then

                        'nome fantasia
                        QuantosEspacoCp = 40 - (Len(Mid(NomeFantasia, 1, 39)) * 2)
                        ' The trade name is centred at double width. For example, 8 characters
                        ' give 40 - 16 = 24, halved to 12 spaces. Centring measures up to 39
                        ' characters, but only the first 20 are printed.
                        If QuantosEspacoCp > 0 Then
                            QuantosEspacoCp = CInt(QuantosEspacoCp / 2)
                        End If
                        ' Clamps the padding to at least one space. For a 39-character text, 40 -
                        ' 39 = 1 and CInt(0.5) rounds to 0, which is then raised to 1.
                        If QuantosEspacoCp <= 0 Then
                            QuantosEspacoCp = 1
                        End If
                        imprime = Space(QuantosEspacoCp) & "<e>" & Mid(NomeFantasia, 1, 20) & "</e>" & vbNewLine

                        'razao social
                        QuantosEspacoCp = 40 - Len(Mid(RazaoSocial, 1, 39))
                        ' Normal-width centring: the free columns are halved, and CInt rounds
                        ' halves to even. For example, 25 characters give 15, and 7.5 becomes 8.
                        If QuantosEspacoCp > 0 Then
                            QuantosEspacoCp = CInt(QuantosEspacoCp / 2)
                        End If
                        If QuantosEspacoCp <= 0 Then
                            QuantosEspacoCp = 1
                        End If
                        imprime &= Space(QuantosEspacoCp) & Mid(RazaoSocial, 1, 39) & vbNewLine

                        'endereco 
                        QuantosEspacoCp = 40 - Len(Mid(EnderecoEmpresa & " N: " & NumeroEmpresa, 1, 39))
                        If QuantosEspacoCp > 0 Then
                            QuantosEspacoCp = CInt(QuantosEspacoCp / 2)
                        End If
                        If QuantosEspacoCp <= 0 Then
                            QuantosEspacoCp = 1
                        End If
                        imprime &= Space(QuantosEspacoCp) & Mid(EnderecoEmpresa & " N: " & NumeroEmpresa, 1, 39) & vbNewLine

                        ' The address, district and registration lines use the same
                        ' truncate-to-39-and-centre pattern as the corporate name.
                        QuantosEspacoCp = 40 - Len(Mid(BairroEmpresa & " - " & CidadeEmpresa & " - " & EstadoEmpresa, 1, 39))
                        If QuantosEspacoCp > 0 Then
                            QuantosEspacoCp = CInt(QuantosEspacoCp / 2)
                        End If
                        If QuantosEspacoCp <= 0 Then
                            QuantosEspacoCp = 1
                        End If
                        imprime &= Space(QuantosEspacoCp) & Mid(BairroEmpresa & " - " & CidadeEmpresa & " - " & EstadoEmpresa, 1, 39) & vbNewLine

                        'CNPJ
                        QuantosEspacoCp = 40 - Len(Mid("Cnpj: " & CnpjEmpresa & " Ie: " & IeEmpresa, 1, 39))
                        If QuantosEspacoCp > 0 Then
                            QuantosEspacoCp = CInt(QuantosEspacoCp / 2)
                        End If
                        If QuantosEspacoCp <= 0 Then
                            QuantosEspacoCp = 1
                        End If
                        imprime &= Space(QuantosEspacoCp) & Mid("Cnpj: " & CnpjEmpresa & " Ie: " & IeEmpresa, 1, 39) & vbNewLine

                        QuantosEspacoCp = 40 - Len(Mid("Im: " & ImEmpresa & " Tel(" & DddFixoEmpresa & ") " & TelefoneEmpresa, 1, 39))
                        If QuantosEspacoCp > 0 Then
                            QuantosEspacoCp = CInt(QuantosEspacoCp / 2)
                        End If
                        If QuantosEspacoCp <= 0 Then
                            QuantosEspacoCp = 1
                        End If
                        imprime &= Space(QuantosEspacoCp) & Mid("Im: " & ImEmpresa & " Tel(" & DddFixoEmpresa & ") " & TelefoneEmpresa, 1, 39) & vbNewLine

                        'o primeiro passo é checar se existe mais de um select com o mesmo pedido e se possuir mais de um item ..fazer looping em cada componente imprimindo o rps-serie e numero
                        GRupoDetalhado = New DataTable
                        ' Grouping by series and number yields one row per distinct RPS in the
                        ' order. Unlike DatasetRps, this query also requires finalizado=1.
                        GRupoDetalhado = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_venda where excluido=0 and idloja='" & Idloja & "' and finalizado=1 and baixa=1 and numero_pedido='" & NumeroPedidoRps & "' group by rps_serie,rps_numero order by rps_numero asc", 1, 30, True)

                        ' With several RPS documents, each series and number is listed. Otherwise
                        ' they are taken from the first order line.
                        If GRupoDetalhado.Rows.Count > 1 Then

                            For x101 = 0 To GRupoDetalhado.Rows.Count - 1

                                imprime &= "Serie RPS: " & FormataZeros5Dig(GRupoDetalhado.Rows(x101)("rps_serie")) & " Numero RPS: " & FormataZeros12Dig(GRupoDetalhado.Rows(x101)("rps_numero")) & vbNewLine

                            Next

                        Else

                            imprime &= "Serie RPS: " & FormataZeros5Dig(DatasetRps.Rows(0)("rps_serie")) & " Numero RPS: " & FormataZeros12Dig(DatasetRps.Rows(0)("rps_numero")) & vbNewLine

                        End If


                        ' An empty cpf_cnpj prints "Nao Informado" in its place.
                        imprime &= "Consumidor: " & IIf(DatasetRps.Rows(0)("cpf_cnpj") <> "", DatasetRps.Rows(0)("cpf_cnpj"), "Nao Informado") & vbNewLine

                        imprime &= "Data: " & DatasetRps.Rows(0)("datahora") & vbNewLine


                        ' The operator shown is the module-level CodigoUsuarioAbertura, not a
                        ' value stored on the sale row.
                        imprime &= "N Cx: " & DatasetRps.Rows(0)("numero_caixa") & " Op: " & CodigoUsuarioAbertura & vbNewLine


                        imprime &= "N Ctrl: " & DatasetRps.Rows(0)("numero_pedido") & vbNewLine

                        If OrdemVia = 1 Then

                            imprime &= Space(15) & "Via Cliente" & vbNewLine

                        Else

                            imprime &= Space(10) & "Via Estabelecimento" & vbNewLine

                        End If

                        imprime &= "========================================" & vbNewLine
                        ' The column widths are 13, 11, 6 and 10, which add up to the 40-column
                        ' line. The item rows below are padded to these widths.
                        imprime &= "Descricao     V.Unitario   Qtd     Total" & vbNewLine


                        ' Each line truncates its value and pads it to the column width:
                        ' description to 12 characters padded to 13, unit price to 10
                        ' right-aligned in 11, quantity to 5 in 6, and total to 9 in 10.
                        For x1 = 0 To DatasetRps.Rows.Count - 1


                            'palavra verdadeira no antigo
                            'Descricao     V.Unitario   Qtd     Total
                            ItemCp = Mid(DatasetRps.Rows(x1)("descricao_produto"), 1, 12) & Space(13 - Len(Mid(DatasetRps.Rows(x1)("descricao_produto"), 1, 12)))

                            ' For example, a formatted unit price "25,00" has 5 characters, so it
                            ' gets 11 - 5 = 6 leading spaces.
                            valorUnitarioCp = Space(11 - Len(Mid(FormataMoedaBrasil2CasasDecimais(DatasetRps.Rows(x1)("valor_unitario")), 1, 10))) & Mid(FormataMoedaBrasil2CasasDecimais(DatasetRps.Rows(x1)("valor_unitario")), 1, 10)

                            QtdProduto = Space(6 - Len(Mid(DatasetRps.Rows(x1)("qtd"), 1, 5))) & Mid(DatasetRps.Rows(x1)("qtd"), 1, 5)

                            valorTotalCp = Space(10 - Len(Mid(FormataMoedaBrasil2CasasDecimais(DatasetRps.Rows(x1)("total")), 1, 9))) & Mid(FormataMoedaBrasil2CasasDecimais(DatasetRps.Rows(x1)("total")), 1, 9)

                            imprime &= ItemCp & valorUnitarioCp & QtdProduto & valorTotalCp & vbNewLine

                            ' The line totals add up into a Double that is printed as the receipt
                            ' total.
                            mTotCp += DatasetRps.Rows(x1)("total")

                        Next x1

                        'total da impressao
                        cortes = Len(Mid(FormataMoedaBrasil2CasasDecimais(mTotCp), 1, 19)) * 2
                        ' Right-aligns the double-width total. For example, an 8-character
                        ' formatted total takes 16 columns, leaving 40 - 16 = 24 spaces, with a
                        ' minimum of one.
                        cortes = 40 - cortes
                        If cortes <= 0 Then
                            cortes = 1
                        End If

                        valorTotalCp = Space(cortes) & "<e>" & Mid(FormataMoedaBrasil2CasasDecimais(mTotCp), 1, 19) & "</e>"
                        imprime &= valorTotalCp & vbNewLine

                        imprime &= "========================================" & vbNewLine
                        imprime &= "       DOCUMENTO EMITIDO POR RPS" & vbNewLine
                        imprime &= "     RECIBO PROVISORIO DE SERVICO" & vbNewLine
                        imprime &= "========================================" & vbNewLine

                        ' Each copy is printed separately, with a new number from
                        ' GeraNumeroImpressao.
                        ImpressaoGeralNaoFiscal(GeraNumeroImpressao, imprime, True)


                    Else

                        ' If the order has no settled lines, the routine stops on the first pass,
                        ' so no copy is printed.
                        MsgBox("Não foi possível selecionar o pedido,operação cancelada!", vbCritical + vbOKOnly, "Cydarel")
                        Return False

                    End If

                Next

                Return True
            Else

                MsgBox("Numero do pedido inválido!", vbCritical + vbOKOnly, "Cydarel")

                Return False

            End If



        Catch ex As Exception
            ' The error is only logged; the function then ends without a Return, so the caller
            ' gets the Boolean default, False.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns False only when the order has a CORTESIA movement and the operator's profile check
    ''' fails. Orders without a courtesy movement, or with a non-numeric number, return True without
    ''' any check.
    ''' </summary>
    Function VendasPermissaoSenhaPenduraCortesia(ByVal NumeroPedidoPendura As String) As Boolean
        Try


            If IsNumeric(NumeroPedidoPendura) Then

                Dim DatasetMovimentos As New DataTable
                'aqui eu verifico se é cortesia
                DatasetMovimentos = RealizaConecaoMysqlDinamicaDataTable("select tipo from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoPendura & "' and tipo='CORTESIA'", 1, 30, True)
                If DatasetMovimentos.Rows.Count > 0 Then

                    ' The global FormPrincipalVendas is set to "permitir_cortesia" before the
                    ' profile check and is left set afterwards.
                    FormPrincipalVendas = "permitir_cortesia"

                    If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then

                        Return True

                    Else

                        Return False

                    End If

                Else

                    Return True

                End If

            Else

                Return True

            End If


        Catch ex As Exception
            ' After logging the error the function returns the Boolean default, False, which
            ' blocks the operation.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

End Module
