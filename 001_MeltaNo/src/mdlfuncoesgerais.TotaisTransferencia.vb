Imports System.Reflection
Imports System.Drawing.Text
Imports System.Security.Cryptography
Imports System.Data

Imports MySql.Data.MySqlClient
Imports Newtonsoft

Partial Module mdlfuncoesgerais

#Region "Funções de Vendas"

    Public Function VendasVerificaQtdReimpressao(ByVal NumeroPedidoMesaCartao As String) As String

        'Verificação de quantas vezes o pedido foi reimpresso

        Try

            'Numero do pedido não pode ser em branco,e tem que ser numerico
            If Not IsNumeric(NumeroPedidoMesaCartao) Then
                Return ""
            End If

            Dim TabelaVerificaQtdReimpressao As New DataTable

            'Busca na tabela gw_fechadas_mesas pelo número do pedido ou mesa ou cartão

            TabelaVerificaQtdReimpressao = RealizaConecaoMysqlDinamicaDataTable("select count(numero_pedido) as qtd from gw_fechadas_mesas where numero_pedido='" & NumeroPedidoMesaCartao & "'", 1, 30, True)

            If TabelaVerificaQtdReimpressao.Rows.Count > 0 Then

                If Not IsDBNull(TabelaVerificaQtdReimpressao.Rows(0).Item("Qtd")) Then
                    Return TabelaVerificaQtdReimpressao.Rows(0).Item("Qtd")
                Else
                    Return "0"
                End If

            Else
                Return "0"
            End If


        Catch ex As Exception

            Call MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

            Return ""

        End Try


    End Function

    Public Function VendasObterNumerosCartao(ByVal NumeroCartao As String) As String

        Try

            If IsNumeric(NumeroCartao) Then

                'Separador
                Const STR_Separador As String = ","

                Dim STR_NumeroCartao As String = ""
                Dim STR_Retorno As String = ""

                Dim Tabela As New DataTable
                Dim TabelaComanda As New DataTable

                Tabela = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & NumeroCartao & "'", 1, 30, True)

                If Tabela.Rows.Count > 0 Then

                    TabelaComanda = Nothing

                    TabelaComanda = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & Tabela.Rows(0).Item("Numero") & "' group by cartao", 1, 30, True)

                    For i As Integer = 0 To TabelaComanda.Rows.Count - 1

                        If STR_Retorno = "" Then

                            STR_Retorno = TabelaComanda.Rows(i).Item("cartao")

                        Else

                            STR_Retorno &= "," & TabelaComanda.Rows(i).Item("cartao")

                        End If

                    Next

                    Return STR_Retorno

                Else

                    Return NumeroCartao

                End If

            Else

                Return ""

            End If

        Catch ex As Exception

            Call MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

            Return ""

        End Try

    End Function

    Public Function CalcularDiferencaDatas(ByVal DataInicial As Date, ByVal DataFinal As Date, Optional ByVal RetornarSomenteHoras As Boolean = False, Optional ByVal RetornaSegundo As Boolean = False, Optional ByVal RetornaSomenteDias As Boolean = False, Optional ByVal SomenteAHora As Boolean = False) As String


        Try

            Dim DataInicialFormatada, DataFinalFormatada As Date

            Dim Diferenca As TimeSpan
            Dim Dias, Horas, Minutos, Segundos As Integer

            DataInicialFormatada = New Date(DataInicial.Year, DataInicial.Month, DataInicial.Day, DataInicial.Hour, DataInicial.Minute, DataInicial.Second)
            DataFinalFormatada = New Date(DataFinal.Year, DataFinal.Month, DataFinal.Day, DataFinal.Hour, DataFinal.Minute, DataFinal.Second)

            Diferenca = DataFinalFormatada.Subtract(DataInicialFormatada)

            Dias = Diferenca.Days
            Horas = Diferenca.Hours
            Minutos = Diferenca.Minutes
            Segundos = Diferenca.Seconds

            If Not RetornarSomenteHoras Then

                If RetornaSomenteDias Then
                    Return Dias
                Else
                    Return Dias & " dia(s) " & Horas & "h" & Minutos & "min"
                End If

            Else

                Horas = Dias * 24 + Horas

                If RetornaSegundo Then
                    Return Segundos
                ElseIf SomenteAHora Then
                    Return Horas
                Else
                    Return Horas & ":" & Minutos
                End If

            End If

        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function GeraNumeroAgrupamento() As String

        Try
            Dim NumeroCartao, NumeroVelho As String

            Call RealizaConecaoMysqlDinamicaDataTable("insert into gw_cartaonumero (numero_caixa) values ('" & NumeroCaixa & "')", 1, 30, True)

            Dim Tabela As New DataTable

            Tabela = RealizaConecaoMysqlDinamicaDataTable("select id from gw_cartaonumero where numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1", 1, 30, True)

            If Tabela.Rows.Count > 0 Then
                Call RealizaConecaoMysqlDinamicaDataTable("delete from gw_cartaonumero where id<'" & Tabela.Rows(0).Item("id") & "' and numero_caixa='" & NumeroCaixa & "'", 1, 30, True)
                NumeroCartao = Tabela.Rows(0).Item("id")
            Else
                NumeroCartao = ""
            End If

            Return NumeroCartao

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Function
        End Try


    End Function

    Public Function VendasObterTotalMesaCartao(ByVal NumeroMesaCartao As String) As String

        Try

            If IsNumeric(NumeroMesaCartao) Then

                Dim Tabela As New DataTable

                Tabela = RealizaConecaoMysqlDinamicaDataTable("select sum(total) as total,sum(servico) as servico from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & NumeroMesaCartao & "'", 1, 30, True)

                If Tabela.Rows.Count > 0 Then

                    If Not IsDBNull(Tabela.Rows(0).Item("total")) Then
                        Return CDbl(Tabela.Rows(0).Item("total") + CDbl(Tabela.Rows(0).Item("servico")))
                    Else
                        Return "0"
                    End If

                Else
                    Return "0"
                End If

            Else

                Return "0"

            End If

        Catch ex As Exception

            Call MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

            Return ""

        End Try

    End Function


    Public Function VendasTransferenciaGrava(ByVal CodigoProduto As String, ByVal QtdTransferencia As String, ByVal NumeroPedido As String, ByVal MesaOrigem As String, ByVal MesaDestino As String, ByVal NumeroSequencia As String, ByVal TotalProduto As String) As Boolean

        Try

            If IsNumeric(CodigoProduto) Then

                Dim Tabela As New DataTable

                Tabela = RealizaConecaoMysqlDinamicaDataTable("select valor_venda,descricao from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & CodigoProduto & "'", 1, 30, True)

                If Tabela.Rows.Count > 0 Then

                    Call RealizaConecaoMysqlDinamicaDataTable("insert into gw_trans_mesas (idloja,numero_caixa,codigo_produto,descricao_produto,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,mesa_origem,mesa_destino,cod_gerente,nome_gerente,numero_trans) values ('" & TextoSql(Idloja) & "','" & TextoSql(NumeroCaixa) & "','" & TextoSql(CodigoProduto) & "','" & TextoSql(Tabela.Rows(0).Item("descricao")) & "','" & TextoSql(FormataMoedaMysql(Tabela.Rows(0).Item("valor_venda"))) & "','" & TextoSql(FormataMoedaMysql4Casas(QtdTransferencia)) & "','" & TextoSql(FormataMoedaMysql(TotalProduto)) & "','" & TextoSql(NumeroPedido) & "','" & TextoSql(NumeroFechamentoCaixa) & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & TextoSql(ObterDataHoraPadraoMysql()) & "','" & TextoSql(DataBaseMovimentoCaixa) & "','" & TextoSql(PeriodoCaixa) & "','" & TextoSql(MesaOrigem) & "','" & TextoSql(MesaDestino) & "','" & TextoSql(CodigoGerente) & "','" & TextoSql(NomeGerente) & "','" & TextoSql(NumeroSequencia) & "')", 1, 30, True)

                    Return True

                Else

                    MsgBox("Código do produto não encontrado!", MsgBoxStyle.Critical, "Cydarel")

                    Return False
                End If

            Else

                MsgBox("Código do produto não encontrado!", MsgBoxStyle.Critical, "Cydarel")

                Return False

            End If

        Catch ex As Exception

            Call MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

            Exit Function

        End Try

    End Function

#End Region

End Module
