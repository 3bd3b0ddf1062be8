' Helpers for the sales screens that check operator permissions, look up products and customers,
' and write data onto the pending order of the current sales module, plus image resizing and
' lock-status texts for tables and cards. Most functions build SQL text filtered by the store id
' and run it through RealizaConecaoMysqlDinamicaDataTable, choosing the target table from the
' shared ModuloVendaGeral value (BALCAO, MESA/CARTAO, DELIVERY, BILHETERIA). Several functions
' talk to modal forms through shared flags: they reset autorizacaoSenha or
' AutorizacaoGeralOperacao before ShowDialog and read the flag after the dialog closes, so the
' dialog is what sets it. Errors go to GravaErroGeral and the function then returns a neutral
' value such as False, an empty string or Nothing.
Imports DevExpress.XtraEditors
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.ComponentModel
Imports System.IO

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Grants access at once when VerificaPermissaoUsuario allows the profile on
    ''' FormPrincipalVendas; otherwise the mini keypad dialog is shown and the result is whatever
    ''' autorizacaoSenha holds when that dialog closes.
    ''' </summary>
    Function VerificaAcessoPerfil(PerfilAcesso As String) As Boolean
        Try

            ' Reset first so a grant left over from an earlier call cannot authorize this one;
            ' only the dialog can set it back to True.
            autorizacaoSenha = False

            If VerificaPermissaoUsuario(PerfilAcesso, mdlfuncoesgerais.FormPrincipalVendas) = False Then

                Dim frm_miniteclado As New frm_miniteclado
                frm_miniteclado.ShowDialog()

                Return autorizacaoSenha

            Else
                ' Keeps the shared flag in step with the returned value for code that reads
                ' autorizacaoSenha afterwards.
                autorizacaoSenha = True
                Return True
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            ' Nothing converted to Boolean gives False, so a failure here means access denied.
            Return Nothing
        End Try
    End Function
    'Function Produtos Fracionados


    Function ProdutoEFracionado(ByVal CodigoProduto As String) As Boolean
        ' Two lookups decide the result: the product's sale unit (und_venda), then that unit's
        ' tipo_qtd in gw_estoque_unidade. Only tipo_qtd equal to "1" returns True; a non-numeric
        ' code, a missing product or a missing unit all return False. Only the first row of each
        ' query is read.
        Try

            If IsNumeric(CodigoProduto) = True Then

                Dim TabProdutos As New DataTable
                Dim TabUnidades As New DataTable

                TabProdutos = RealizaConecaoMysqlDinamicaDataTable("select und_venda from gw_produto where excluido=0 and idloja='" & Idloja & "'" & _
                    " and codigo='" & CodigoProduto & "'", 1, 30, True)
                If TabProdutos.Rows.Count > 0 Then

                    TabUnidades = RealizaConecaoMysqlDinamicaDataTable("select tipo_qtd from gw_estoque_unidade where excluido=0 and idloja='" _
                                                                       & Idloja & "'" & _
                    " and unidade='" & TextoSql(Convert.ToString(TabProdutos.Rows(0)("und_venda"))) & "'", 1, 30, True)

                    If TabUnidades.Rows.Count > 0 Then
                        If TabUnidades.Rows(0)("tipo_qtd") = "1" Then
                            Return True
                        Else

                            Return False
                        End If

                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text can sit inside a quoted MySQL literal,
    ''' e.g. O'Neil becomes O''Neil; Nothing becomes an empty string.
    ''' </summary>
    Private Function TextoSql(ByVal Texto As String) As String
        If Texto Is Nothing Then Return ""
        Return Texto.Replace("\", "\\").Replace("'", "''")
    End Function

    Function VendasIdentificacaoCliente(ByVal NumeroPedidoCliente As String) As Boolean
        ' Resolves a customer code and display name from the shared IdClienteCadastro or
        ' ConsumidorCpfCnpj, then writes them onto the order in the table of the current module. A
        ' non-numeric order number returns True without touching anything.
        Try

            If IsNumeric(NumeroPedidoCliente) Then

                ' Defaults that get written when no customer is found: code "0" and an empty name,
                ' while the document itself is still stored.
                Dim ClienteCodigo As String = "0"
                Dim ClienteSobrenome As String = ""

                If IsNumeric(IdClienteCadastro) = True Or IsNumeric(ConsumidorCpfCnpj) = True Then

                    If IsNumeric(IdClienteCadastro) = False Then

                        ' Normalized to "0" so the numeric comparison below works and the lookup
                        ' falls through to the CPF/CNPJ path.
                        IdClienteCadastro = "0"

                    End If

                    Dim TabCliente As New DataTable

                    ' A registered id greater than zero wins and is looked up by id; otherwise the
                    ' document is matched against the cpf column.
                    If IdClienteCadastro <= 0 Then

                        If IsNumeric(ConsumidorCpfCnpj) = True Then

                            TabCliente = RealizaConecaoMysqlDinamicaDataTable("select id,nome,sobrenome from gw_clientes where excluido=0 and" &
                    " cpf='" & ConsumidorCpfCnpj & "'", 1, 30, True)
                            If TabCliente.Rows.Count > 0 Then
                                ClienteCodigo = TabCliente.Rows(0)("id")
                                ' A 14-character document stores only sobrenome; any other length,
                                ' e.g. 11, stores nome and sobrenome joined by a space.
                                If Len(ConsumidorCpfCnpj) = 14 Then

                                    ClienteSobrenome = TabCliente.Rows(0)("sobrenome")

                                Else

                                    ClienteSobrenome = TabCliente.Rows(0)("nome") & " " & TabCliente.Rows(0)("sobrenome")

                                End If

                            End If

                        End If

                    Else


                        TabCliente = RealizaConecaoMysqlDinamicaDataTable("select id,nome,sobrenome from gw_clientes where excluido=0 and" &
                            " id='" & IdClienteCadastro & "'", 1, 30, True)
                        If TabCliente.Rows.Count > 0 Then
                            ClienteCodigo = TabCliente.Rows(0)("id")
                            ' The same length rule applies when found by id; with an empty
                            ' ConsumidorCpfCnpj Len is 0, so the full name is used.
                            If Len(ConsumidorCpfCnpj) = 14 Then

                                ClienteSobrenome = TabCliente.Rows(0)("sobrenome")

                            Else

                                ClienteSobrenome = TabCliente.Rows(0)("nome") & " " & TabCliente.Rows(0)("sobrenome")

                            End If

                        End If

                    End If

                End If

                ' BILHETERIA and DELIVERY store only name and document, BALCAO and MESA/CARTAO
                ' also store codigo_cliente. Any other module value updates nothing and still
                ' returns True.
                Select Case ModuloVendaGeral

                    Case "BILHETERIA"

                        RealizaConecaoMysqlDinamicaDataTable("update gw_bilheteiro_venda set nome_cliente='" & TextoSql(ClienteSobrenome) & "',cpf_cnpj='" & TextoSql(ConsumidorCpfCnpj) & "'" & _
                        " where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoCliente & "'", 1, 30, True)

                    Case "DELIVERY"

                        RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set nome_cliente='" & TextoSql(ClienteSobrenome) & "',cpf_cnpj='" & TextoSql(ConsumidorCpfCnpj) & "'" & _
                        " where excluido=0 and idloja='" & Idloja & "' and numero_controle='" & NumeroPedidoCliente & "'", 1, 30, True)

                    Case "BALCAO"

                        RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set codigo_cliente='" & ClienteCodigo & "',nome_cliente='" & TextoSql(ClienteSobrenome) & "',cpf_cnpj='" & TextoSql(ConsumidorCpfCnpj) & "'" & _
                        " where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoCliente & "'", 1, 30, True)

                    Case "MESA", "CARTAO"

                        Dim ProcuraLinha As String = ""
                        ' Builds one WHERE clause covering every row of grdViewCartao, each row
                        ' matching its Numero as mesa with the same order number. With tables 5
                        ' and 7 it reads "cond(5) or ( cond(7) )"; AND binds tighter than OR, so
                        ' each condition stays grouped.
                        For i As Integer = 0 To frm_vendas_recebimento.grdViewCartao.RowCount - 1

                            If ProcuraLinha = "" Then
                                ProcuraLinha = " excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and " & _
                                "mesa='" & TextoSql(frm_vendas_recebimento.grdViewCartao.GetRowCellValue(i, "Numero").ToString) & "' and numero_pedido='" & NumeroPedidoCliente & "'"
                            Else
                                ProcuraLinha = ProcuraLinha & " or ( excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and " &
                                "mesa='" & TextoSql(frm_vendas_recebimento.grdViewCartao.GetRowCellValue(i, "Numero").ToString) & "' and numero_pedido='" & NumeroPedidoCliente & "')"
                            End If

                        Next

                        ' An empty grid leaves the clause empty, so the error message is shown and
                        ' no update is sent.
                        If ProcuraLinha <> "" Then

                            RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set codigo_cliente='" & ClienteCodigo & "',nome_cliente='" & TextoSql(ClienteSobrenome) & "',cpf_cnpj='" & TextoSql(ConsumidorCpfCnpj) & "'" & _
                          " where " & ProcuraLinha, 1, 30, True)

                        Else

                            MsgBox("Não foi possível editar os dados do cliente!", MsgBoxStyle.Critical, "Cydarel")

                        End If

                End Select

                Return True

            Else
                Return True
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            ' Exit Function leaves the Boolean at its default, False.
            Exit Function
        End Try
    End Function

    'Function agilidade

    Function VendasVerificaCombo(ByVal CodigoProduto As String, ByVal NumeroPedidoCombo As String) As Boolean
        ' Acts only on combo=1 products. frm_combo signals confirmation by setting
        ' AutorizacaoGeralOperacao to True. If the dialog closes without it, the newest row (order
        ' by id desc limit 0,1) for this caixa, product and operator in the module's table is
        ' marked deleted, so this must run after the item was inserted. Returns True only when
        ' confirmed.
        Try

            If IsNumeric(CodigoProduto) = True And IsNumeric(NumeroPedidoCombo) = True Then

                Dim produtoCombo As New DataTable

                produtoCombo = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & CodigoProduto & "' and combo=1", 1, 30, True)

                If produtoCombo.Rows.Count > 0 Then

                    AutorizacaoGeralOperacao = False

                    frm_combo.ShowDialog()

                    If AutorizacaoGeralOperacao = False Then

                        produtoCombo = Nothing

                        Select Case ModuloVendaGeral

                            Case "BALCAO"

                                ' Picks the most recent matching row, i.e. the item just launched,
                                ' not any earlier launch of the same product.
                                produtoCombo = RealizaConecaoMysqlDinamicaDataTable("select id from gw_balcao_temp where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_caixa='" & NumeroCaixa & "' and codigo_produto='" & CodigoProduto & "' and codigo_operador='" & CodigoUsuarioAbertura & "' order by id desc limit 0,1", 1, 30, True)


                            Case "CARTAO", "MESA"

                                produtoCombo = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_caixa='" & NumeroCaixa & "' and codigo_produto='" & CodigoProduto & "' and codigo_operador='" & CodigoUsuarioAbertura & "' order by id desc limit 0,1", 1, 30, True)


                            Case "DELIVERY"

                                produtoCombo = RealizaConecaoMysqlDinamicaDataTable("select id from gw_pedidodelivery_local where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_caixa='" & NumeroCaixa & "' and codigo_produto='" & CodigoProduto & "' and codigo_operador='" & CodigoUsuarioAbertura & "' order by id desc limit 0,1", 1, 30, True)

                        End Select


                        If produtoCombo.Rows.Count > 0 Then

                            Select Case ModuloVendaGeral

                                Case "BALCAO"

                                    ' The row is marked excluido=1 rather than removed, so the
                                    ' other queries, which filter on excluido=0, stop seeing it.
                                    RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set excluido=1 where id='" & produtoCombo.Rows(0)("id") & "'", 1, 30, True)

                                Case "CARTAO", "MESA"

                                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1 where id='" & produtoCombo.Rows(0)("id") & "'", 1, 30, True)

                                Case "DELIVERY"

                                    RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set excluido=1 where id='" & produtoCombo.Rows(0)("id") & "'", 1, 30, True)

                            End Select

                        Else

                            MsgBox("Não foi possível selecionar o registro para exclusão!", MsgBoxStyle.Critical, "Cydarel")

                            Return False

                        End If

                        ' A cancelled combo returns False after its row was marked deleted.
                        Return False

                    End If

                    ' Reset so the next caller that reads the flag starts from False.
                    AutorizacaoGeralOperacao = False

                    Return True

                Else

                    Return False

                End If

            Else

                Return False

            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try

    End Function

    Function VendasVerificaComplemento(ByVal CodigoProduto As String, ByVal NumeroPedidoCombo As String) As Boolean
        ' Returns True for any montagem=1 product whether or not complements were launched; the
        ' Yes/No prompt and frm_complemento appear only while the shared AuteracaoCombo is False.
        Try

            If IsNumeric(CodigoProduto) = True And IsNumeric(NumeroPedidoCombo) = True Then

                Dim produtoCombo As New DataTable

                produtoCombo = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & CodigoProduto & "' and montagem=1", 1, 30, True)

                If produtoCombo.Rows.Count > 0 Then

                    If AuteracaoCombo = False Then

                        If MsgBox("Você deseja lançar os complementos?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then

                            frm_complemento.ShowDialog()

                        End If

                    End If

                    Return True

                Else
                    Return False
                End If

            Else

                Return False

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    'Function Gera Numero Pizza
    Function GeraNumeroPizzaTemp() As String
        ' Inserts a row into gw_pizzanumero, reads back the highest id for this caixa and store as
        ' the new number, then deletes the older rows of that caixa. With ids 40 and 41 present it
        ' returns "41" and removes 40, leaving one row per caixa. It relies on the newest insert
        ' having the highest id.
        Try
            Dim NumeroPizzaId As String = ""

            Dim TabTemp As New DataTable

            RealizaConecaoMysqlDinamicaDataTable("insert into gw_pizzanumero (idloja,numero_caixa) values ('" & Idloja & "','" & NumeroCaixa & "')", 1, 30, True)

            TabTemp = RealizaConecaoMysqlDinamicaDataTable("select id from gw_pizzanumero where numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "' order by id desc limit 0,1", 1, 30, True)

            If TabTemp.Rows.Count > 0 Then

                NumeroPizzaId = TabTemp.Rows(0)("id")

            Else

                MsgBox("Erro ao gerar o numero da pizza,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")

                ' An empty string tells the caller no number was generated.
                Return ""

            End If

            RealizaConecaoMysqlDinamicaDataTable("delete from gw_pizzanumero where numero_caixa='" & NumeroCaixa & "' and id<'" & NumeroPizzaId & "' and idloja='" & Idloja & "'", 1, 30, True)

            Return NumeroPizzaId

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return ""
        End Try
    End Function

    'troca foto

    Public Function ImageResize(ByVal strImageSrcPath As String, ByVal strImageDesPath As String, Optional ByVal intWidth As Integer = 0, Optional ByVal intHeight As Integer = 0) As String
        'Function Use to resize the image 
        'strImageSrcPath -where you wnat to resize the image
        'strImageDesPath - save resize image location
        'intWidth = 0,intHeight=0 use to set hight and with if only one is set the ather will be changed to keep the aspect ratio
        'Only call like ImageResize("C:\in.jpg", "C:\out.jpg", 300)
        Dim objImageFmt As System.Drawing.Imaging.ImageFormat
        Dim objBMP As System.Drawing.Bitmap
        Dim objImage As System.Drawing.Image
        ' Requested sizes above the source size are clamped to it. Zero on both sides keeps the
        ' original size. When one side is zero it is derived from the aspect ratio and truncated
        ' with Fix: an 800x600 source with width 300 gets height Fix(600*300/800)=225. Returns the
        ' destination path, or an empty string on error.
        Try
            ' A missing source leaves the function with Nothing rather than an empty string.
            If Not System.IO.File.Exists(strImageSrcPath) Then
                Exit Function
            End If
            objImage = System.Drawing.Image.FromFile(strImageSrcPath)
            'get the correct size
            If intWidth > objImage.Width Then
                intWidth = objImage.Width
            End If
            If intHeight > objImage.Height Then
                intHeight = objImage.Height
            End If
            If intWidth = 0 And intHeight = 0 Then
                intWidth = objImage.Width
                intHeight = objImage.Height
            ElseIf intHeight = 0 And intWidth <> 0 Then
                intHeight = CInt(Microsoft.VisualBasic.Fix((objImage.Height * intWidth) / objImage.Width))
            ElseIf intWidth = 0 And intHeight <> 0 Then
                intWidth = CInt(Microsoft.VisualBasic.Fix((objImage.Width * intHeight) / objImage.Height))
            End If
            ' set the image
            objBMP = New System.Drawing.Bitmap(objImage, intWidth, intHeight)
            ' The source format is read before disposing so the output is saved in the same format
            ' as the input.
            objImageFmt = objImage.RawFormat
            ' Image.FromFile keeps the file locked until disposed, so this must come before the
            ' delete or overwrite below.
            objImage.Dispose()
            objImage = Nothing
            'delete the source the because i'am going to overwrite
            If strImageSrcPath = strImageDesPath Then
                ' When source and destination are the same path, the file is deleted first and
                ' then written again.
                System.IO.File.Delete(strImageSrcPath)
            End If
            'save the modified image
            objBMP.Save(strImageDesPath, objImageFmt)
            objBMP.Dispose()
            Return strImageDesPath
        Catch
            ' Disposes whichever objects were created before the failure.
            If objBMP IsNot Nothing Then objBMP.Dispose()
            If objImage IsNot Nothing Then objImage.Dispose()
            Return ""
        End Try
    End Function

    Function ConsultaMesaCartaoBloqueado(ByVal MesaCartao As String) As String
        ' Reads the lock record of a table or card from gw_mesa_bloqueio. It counts as "LIVRE"
        ' when there is no lock, or when the lock belongs to this caixa in sector CAIXA. Otherwise
        ' it returns multi-line text with the sector, caixa number, date/time and operator.
        ' Non-numeric input gives "NUMERO INVÁLIDO!", an error gives "".
        Try

            If IsNumeric(MesaCartao) = True Then

                Dim Tab As New DataTable

                Tab = RealizaConecaoMysqlDinamicaDataTable("select datahora,setor_bloqueio,numero_caixa,nome_operador from gw_mesa_bloqueio where idloja='" &
                                                           Idloja & "' and mesa='" & MesaCartao & "'", 1, 30, True)

                If Tab.Rows.Count > 0 Then

                    ' Only the first lock row is checked. A lock held by this same caixa from
                    ' another sector still counts as in use.
                    If Tab.Rows(0)("numero_caixa") = NumeroCaixa And Tab.Rows(0)("setor_bloqueio") = "CAIXA" Then

                        Return "LIVRE"

                    Else

                        Return "EM USO NO " & Tab.Rows(0)("setor_bloqueio") & " (" & Tab.Rows(0)("numero_caixa") & ")" & vbCrLf & _
                            Tab.Rows(0)("DataHora") & vbCrLf & "Operador: " & Tab.Rows(0)("nome_operador")

                    End If

                Else

                    Return "LIVRE"

                End If

            Else

                Return "NUMERO INVÁLIDO!"

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return ""
        End Try
    End Function


    Function VerificaCartaoBloqueado(ByVal NumeroCartaoConsulta As String) As String

        ' Returns "OK" when the card has no bloqueio=1 row and "CARTAO INVÁLIDO" for non-numeric
        ' input; Exit Function in the Catch returns Nothing. For a blocked card the text lists
        ' date, operator and manager, followed by the open amount.
        Try

            If IsNumeric(NumeroCartaoConsulta) = True Then

                Dim Tabela As New DataTable
                Dim TextoUsuario As String
                Dim TextoValor As String

                Tabela = RealizaConecaoMysqlDinamicaDataTable("select * from meltano_bloqueio where idloja='" & MdlLicenca.Idloja & "' and numero_cartao='" & NumeroCartaoConsulta & "' and bloqueio=1", 1, 30, True)

                If Tabela.Rows.Count > 0 Then

                    TextoUsuario = "CARTÃO BLOQUEADO" & vbCrLf & "DATA: " & Tabela.Rows(0)("DataHora") & vbCrLf & "OPERADOR: " & Tabela.Rows(0)("nome_operador") & vbCrLf & "GERENTE: " & Tabela.Rows(0)("nome_gerente")

                    Tabela = Nothing

                    ' The open amount adds up total and servico of rows that are finalized, not
                    ' settled (baixa=0) and not deleted for this card.
                    Tabela = RealizaConecaoMysqlDinamicaDataTable("select sum(total) as total,sum(servico) as servico from gw_mov_mesas where excluido=0 and finalizado=1 and baixa=0 and idloja='" & MdlLicenca.Idloja & "' and mesa='" & NumeroCartaoConsulta & "'", 1, 30, True)

                    If Tabela.Rows.Count > 0 Then

                        ' SUM without GROUP BY always returns one row, with NULL when nothing
                        ' matches, so a null total is shown as "0". Otherwise total 50.00 plus
                        ' servico 5.00 is formatted as 55.00.
                        If Not IsDBNull(Tabela.Rows(0)("total")) Then
                            TextoValor = FormataMoedaBrasil2CasasDecimais(CDbl(Tabela.Rows(0)("total")) + CDbl(Tabela.Rows(0)("servico")))
                        Else
                            TextoValor = "0"
                        End If

                    Else

                        TextoValor = "0"

                    End If

                    Return TextoUsuario & vbCrLf & "VALOR R$ " & TextoValor

                Else

                    Return "OK"


                End If

            Else

                Return "CARTAO INVÁLIDO"

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Function
        End Try
    End Function

End Module
