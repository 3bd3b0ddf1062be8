' Prints a listing of registered records for the current store: products by subgroup with or
' without price, observations, or active operators, read from MySQL tables filtered by
' MdlLicenca.Idloja. The caller sets SetorImpressaoCadadstro and then calls ImpressaoCadastro.
' When ModeloEmissorCupomFiscal is "ECF" and the report could be opened, output goes line by line
' to an ECF report. Otherwise lines build up in textoImpressao and are sent through
' ImpressaoGeralNaoFiscal, each job with a new GeraNumeroImpressao number. Long listings are split
' once more than 100 lines are counted, either by reopening the ECF report or by sending the text
' gathered so far as a separate job.
Imports MySql.Data.MySqlClient
Public Class cls_impressao_cadastro
    ''' <summary>
    ''' Chooses which listing ImpressaoCadastro prints; a value that matches no Case prints nothing.
    ''' </summary>
    Public Property SetorImpressaoCadadstro As SetorImpressao
    Public Sub ImpressaoCadastro()
        Try

            Dim textoImpressao As String = ""
            ' Counts lines printed since the last report reopen or job flush. Product subgroup
            ' headers count toward it, but the section titles do not.
            Dim contPagina As Integer = 0
            Dim dtSubgrupo As DataTable = New DataTable
            Dim dtProduto As DataTable = New DataTable
            Dim ComandoSql As String
            ' Set when the ECF could not be released or its report could not be opened. Every
            ' later branch tests it and falls back to building text for the non-fiscal printer
            ' instead of throwing.
            Dim ErroImpressao As Boolean

            ErroImpressao = False

            If ModeloEmissorCupomFiscal = "ECF" Then
                ' EcfLiberacao must succeed before the report is opened. A failure at either step
                ' is recorded here, not thrown.
                If EcfLiberacao(True) Then
                    'Abre o relatório
                    If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                        ErroImpressao = True
                    End If
                Else
                    ErroImpressao = True
                End If
            Else
                'Imperssora nao fiscal padrão
            End If
            Select Case SetorImpressaoCadadstro
                Case SetorImpressao.PRODUTOS_COM_PRECO, SetorImpressao.PRODUTOS_SEM_PRECO
                    'COMANDO SQL
                    ComandoSql = "select subgrupo from gw_produto where excluido=0 and " & _
                                 "idloja='" & MdlLicenca.Idloja & "' and nao_visualizar=0 group by subgrupo order by subgrupo asc"
                    ' Returns the distinct subgroups of visible, non-deleted products in
                    ' alphabetical order. Each one then drives its own product query below.
                    dtSubgrupo = RealizaConecaoMysqlDinamicaDataTable(ComandoSql, 1, 30, True)

                    If ModeloEmissorCupomFiscal = "ECF" And ErroImpressao = False Then
                        If Not EcfRelatorioImprime("<e>PRODUTOS</e>") Then
                            Throw New Exception(EcfMensagemErroRetorno)
                        End If
                    Else
                        textoImpressao = textoImpressao & "<e>PRODUTOS</e>" & vbCrLf
                    End If

                    For i As Integer = 0 To dtSubgrupo.Rows.Count - 1
                        If ModeloEmissorCupomFiscal = "ECF" And ErroImpressao = False Then
                            ' On ECF the variable holds only the current line, because each line
                            ' is printed at once. On the other path it keeps growing until it is
                            ' flushed.
                            textoImpressao = "<e>" & dtSubgrupo.Rows(i)("subgrupo") & "</e>"
                            'Cabeçalho
                            If Not EcfRelatorioImprime(textoImpressao) Then
                                Throw New Exception(EcfMensagemErroRetorno)
                            End If
                        Else
                            textoImpressao = textoImpressao & "<e>" & dtSubgrupo.Rows(i)("subgrupo") & "</e>" & vbCrLf
                        End If
                        contPagina = contPagina + 1
                        ' The subgroup value is escaped with MySqlHelper.EscapeString before it is
                        ' placed inside the quoted filter.
                        ComandoSql = "select codigo,descricao,valor_venda from gw_produto " & _
                                     "where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and " & _
                                     "subgrupo='" & MySqlHelper.EscapeString(dtSubgrupo.Rows(i)("subgrupo").ToString()) & "' and " & _
                                     "nao_visualizar=0 order by descricao asc"
                        dtProduto = RealizaConecaoMysqlDinamicaDataTable(ComandoSql, 1, 30, True)

                        For p As Integer = 0 To dtProduto.Rows.Count - 1
                            If ModeloEmissorCupomFiscal = "ECF" And ErroImpressao = False Then
                                If SetorImpressaoCadadstro = SetorImpressao.PRODUTOS_COM_PRECO Then
                                    ' Builds a fixed-width row: the code is cut to 6 characters
                                    ' and padded to 7, the description cut to 23 and padded to 24,
                                    ' and the price cut to 7 and right-aligned in 8, for 39
                                    ' columns in all. For example, code "123", description "ARROZ"
                                    ' and price "12,50" give "123" plus 4 spaces, "ARROZ" plus 19
                                    ' spaces, then 3 spaces and "12,50".
                                    textoImpressao = Mid(dtProduto.Rows(p)("codigo"), 1, 6) & _
                                                     Space(7 - Len(Mid(dtProduto.Rows(p)("codigo"), 1, 6))) & _
                                                     Mid(dtProduto.Rows(p)("descricao"), 1, 23) & _
                                                     Space(24 - Len(Mid(dtProduto.Rows(p)("descricao"), 1, 23))) & _
                                                     Space(8 - Len(Mid(FormataMoedaBrasil2CasasDecimais(dtProduto.Rows(p)("valor_venda")), 1, 7))) & _
                                                     Mid(FormataMoedaBrasil2CasasDecimais(dtProduto.Rows(p)("valor_venda")), 1, 7)

                                    If Not EcfRelatorioImprime(textoImpressao) Then
                                        Throw New Exception(EcfMensagemErroRetorno)
                                    End If
                                Else
                                    ' Without a price the description may use up to 33 characters,
                                    ' so the row is at most 7 + 33 = 40 columns.
                                    textoImpressao = Mid(dtProduto.Rows(p)("codigo"), 1, 6) & _
                                                      Space(7 - Len(Mid(dtProduto.Rows(p)("codigo"), 1, 6))) & _
                                                      Mid(dtProduto.Rows(p)("descricao"), 1, 33)

                                    If Not EcfRelatorioImprime(textoImpressao) Then
                                        Throw New Exception(EcfMensagemErroRetorno)
                                    End If
                                End If
                                contPagina = contPagina + 1
                                'Verifica se é veciniro da pagina
                                If contPagina > 100 Then
                                    'se estiver proximo do fim da pagina
                                    'fecha e abre um novo relatório
                                    EcfRelatorioFecha()
                                    ' Once the counter passes 100, the report is closed and
                                    ' reopened under the same number. A failed reopen aborts the
                                    ' whole listing.
                                    If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                                        Throw New Exception(EcfMensagemErroRetorno)
                                    End If
                                    contPagina = 0
                                End If
                            Else
                                If SetorImpressaoCadadstro = SetorImpressao.PRODUTOS_COM_PRECO Then


                                    textoImpressao = textoImpressao & Mid(dtProduto.Rows(p)("codigo"), 1, 6) & _
                                                       Space(7 - Len(Mid(dtProduto.Rows(p)("codigo"), 1, 6))) & _
                                                       Mid(dtProduto.Rows(p)("descricao"), 1, 23) & _
                                                       Space(24 - Len(Mid(dtProduto.Rows(p)("descricao"), 1, 23))) & _
                                                       Space(8 - Len(Mid(FormataMoedaBrasil2CasasDecimais(dtProduto.Rows(p)("valor_venda")), 1, 7))) & _
                                                       Mid(FormataMoedaBrasil2CasasDecimais(dtProduto.Rows(p)("valor_venda")), 1, 7) & vbCrLf
                                Else
                                    textoImpressao = textoImpressao & Mid(dtProduto.Rows(p)("codigo"), 1, 6) & _
                                                        Space(7 - Len(Mid(dtProduto.Rows(p)("codigo"), 1, 6))) & _
                                                        Mid(dtProduto.Rows(p)("descricao"), 1, 33) & _
                                                        vbCrLf
                                End If
                                contPagina = contPagina + 1
                                'Verifica se é veciniro da pagina
                                If contPagina > 100 Then

                                    ' Past 100 counted lines, the gathered text goes out as its
                                    ' own job with a fresh number, and both the buffer and the
                                    ' counter restart. For example, a subgroup header plus 100
                                    ' products reaches 101 on the 100th product, and that product
                                    ' triggers the flush.
                                    ImpressaoGeralNaoFiscal(GeraNumeroImpressao, textoImpressao, True)
                                    contPagina = 0
                                    textoImpressao = ""
                                End If
                            End If
                        Next
                    Next
                    ' On ECF the report is closed. Otherwise any text left since the last flush is
                    ' sent; if the last flush ended exactly at the final row, nothing more is
                    ' sent.
                    If ModeloEmissorCupomFiscal = "ECF" And ErroImpressao = False Then
                        EcfRelatorioFecha()
                    Else
                        If textoImpressao <> "" Then
                            ImpressaoGeralNaoFiscal(GeraNumeroImpressao, textoImpressao, True)
                        End If
                    End If
                Case SetorImpressao.OBSERVACAO

                    'COMANDO SQL
                    ComandoSql = "select codigo,obs from gw_cadobs where excluido=0 and " & _
                                 "idloja='" & MdlLicenca.Idloja & "' group by obs order by obs asc"
                    ' Observations are grouped by their text, so each distinct text appears once,
                    ' sorted alphabetically.
                    dtProduto = RealizaConecaoMysqlDinamicaDataTable(ComandoSql, 1, 30, True)
                    If ModeloEmissorCupomFiscal = "ECF" And ErroImpressao = False Then
                        If Not EcfRelatorioImprime("<e>OBSERVACOES</e>") Then
                            Throw New Exception(EcfMensagemErroRetorno)
                        End If
                    Else
                        textoImpressao = textoImpressao & "<e>OBSERVACOES</e>" & vbCrLf
                    End If
                    For c As Integer = 0 To dtProduto.Rows.Count - 1
                        If ModeloEmissorCupomFiscal = "ECF" And ErroImpressao = False Then
                            textoImpressao = Mid(dtProduto.Rows(c)("codigo"), 1, 6) & _
                                              Space(7 - Len(Mid(dtProduto.Rows(c)("codigo"), 1, 6))) & _
                                              Mid(dtProduto.Rows(c)("obs"), 1, 33)
                            If Not EcfRelatorioImprime(textoImpressao) Then
                                Throw New Exception(EcfMensagemErroRetorno)
                            End If
                            contPagina = contPagina + 1
                            'Verifica se é veciniro da pagina
                            If contPagina > 100 Then
                                'se estiver proximo do fim da pagina
                                'fecha e abre um novo relatório
                                EcfRelatorioFecha()
                                If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                                    Throw New Exception(EcfMensagemErroRetorno)
                                End If
                                contPagina = 0
                            End If
                        Else
                            ' This path does not count lines, so all observations go out in one
                            ' job at the end instead of being split every 100 lines.
                            textoImpressao = textoImpressao & Mid(dtProduto.Rows(c)("codigo"), 1, 6) & _
                                              Space(7 - Len(Mid(dtProduto.Rows(c)("codigo"), 1, 6))) & _
                                              Mid(dtProduto.Rows(c)("obs"), 1, 33) & _
                                              vbCrLf


                        End If
                    Next
                    If ModeloEmissorCupomFiscal = "ECF" And ErroImpressao = False Then
                        EcfRelatorioFecha()
                    Else

                        ' No empty check is needed here, because the text always holds at least
                        ' the OBSERVACOES title.
                        ImpressaoGeralNaoFiscal(GeraNumeroImpressao, textoImpressao, True)
                    End If
                Case SetorImpressao.OPERADORES


                    'COMANDO SQL
                    ComandoSql = "select codigo,nome,sobrenome from gw_usuarios where excluido=0 and desabilitado=0 and " & _
                                 "idloja='" & MdlLicenca.Idloja & "' order by nome asc"
                    ' Selects only active, non-deleted users of the store, ordered by first name.
                    dtProduto = RealizaConecaoMysqlDinamicaDataTable(ComandoSql, 1, 30, True)
                    If ModeloEmissorCupomFiscal = "ECF" And ErroImpressao = False Then
                        If Not EcfRelatorioImprime("<e>OPERADORES</e>") Then
                            Throw New Exception(EcfMensagemErroRetorno)
                        End If
                    Else
                        textoImpressao = textoImpressao & "<e>OPERADORES</e>" & vbCrLf
                    End If

                    For c As Integer = 0 To dtProduto.Rows.Count - 1
                        If ModeloEmissorCupomFiscal = "ECF" And ErroImpressao = False Then
                            ' The first name and surname are joined with one space and cut
                            ' together to 33 characters after the 7-column code.
                            textoImpressao = Mid(dtProduto.Rows(c)("codigo"), 1, 6) & _
                                              Space(7 - Len(Mid(dtProduto.Rows(c)("codigo"), 1, 6))) & _
                                              Mid(dtProduto.Rows(c)("nome") & " " & dtProduto.Rows(c)("sobrenome"), 1, 33)
                            If Not EcfRelatorioImprime(textoImpressao) Then
                                Throw New Exception(EcfMensagemErroRetorno)
                            End If
                            contPagina = contPagina + 1
                            'Verifica se é veciniro da pagina
                            If contPagina > 100 Then
                                'se estiver proximo do fim da pagina
                                'fecha e abre um novo relatório
                                EcfRelatorioFecha()
                                If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                                    Throw New Exception(EcfMensagemErroRetorno)
                                End If
                                contPagina = 0
                            End If
                        Else
                            textoImpressao = textoImpressao & Mid(dtProduto.Rows(c)("codigo"), 1, 6) & _
                                              Space(7 - Len(Mid(dtProduto.Rows(c)("codigo"), 1, 6))) & _
                                              Mid(dtProduto.Rows(c)("nome") & " " & dtProduto.Rows(c)("sobrenome"), 1, 33) & _
                                              vbCrLf
                            contPagina = contPagina + 1
                            'Verifica se é veciniro da pagina
                            If contPagina > 100 Then


                                ' Uses the same 100-line flush as the product listing.
                                ImpressaoGeralNaoFiscal(GeraNumeroImpressao, textoImpressao, True)
                                contPagina = 0
                                textoImpressao = ""

                            End If
                        End If
                    Next
                    If ModeloEmissorCupomFiscal = "ECF" And ErroImpressao = False Then
                        EcfRelatorioFecha()
                    Else
                        If textoImpressao <> "" Then


                            ImpressaoGeralNaoFiscal(GeraNumeroImpressao, textoImpressao, True)
                        End If


                    End If
            End Select

        Catch ex As Exception
            ' Any failure closes the ECF report when the model is ECF, even if this call never
            ' opened it. It then rethrows a new exception that holds only the message.
            If ModeloEmissorCupomFiscal = "ECF" Then EcfRelatorioFecha()
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
