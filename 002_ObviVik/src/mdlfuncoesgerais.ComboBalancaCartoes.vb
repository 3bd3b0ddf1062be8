' Sales helpers that read and update the store's MySQL tables through
' RealizaConecaoMysqlDinamicaDataTable. Most queries are scoped by the shared Idloja value, and
' where relevant also by NumeroCaixa and the operator. Several functions branch on the shared
' ModuloVendaGeral value: counter sales ("BALCAO") use gw_balcao_temp, while table or card sales
' ("MESA", "CARTAO") use gw_mov_mesas. Failures are logged through GravaErroGeral and turned into
' a neutral return value instead of being thrown. The scale reader and the image resizer stand
' apart: one polls a serial port configured from PortaBalancaCaixa and ModeloBalancaCaixa, and the
' other rewrites an image file at a new size.
Imports System.IO.Ports
Imports ACBrNFeNet.DANFE
Imports ACBrNFeNet.Enumeradores
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes.Informacoes.Detalhe.Tipos
Imports NFe.Classes.Informacoes.Total
Imports NFe.Classes
Imports ACBrNFeNet
Imports System.Runtime.InteropServices
Imports System.Printing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Management
Imports ACBrNFeNet.Classes
Imports System.Text
Imports System.Xml.Serialization
Imports System.Drawing
Imports System.Drawing.Imaging
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Math
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Decides whether a product sells in fractional quantities by following its sale unit
    ''' (und_venda) to gw_estoque_unidade and checking tipo_qtd. A non-numeric code, a missing
    ''' product, a missing unit or any error all yield False, so callers treat unknown products as
    ''' whole-unit items.
    ''' </summary>
    Function ProdutoEFracionado(ByVal CodigoProduto As String) As Boolean
        Try
            If IsNumeric(CodigoProduto) = True Then
                Dim dtbProd As New DataTable
                Dim dtbUni As New DataTable
                dtbProd = RealizaConecaoMysqlDinamicaDataTable("select und_venda from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & CodigoProduto & "'", 1)
                If dtbProd.Rows.Count > 0 Then
                    dtbUni = RealizaConecaoMysqlDinamicaDataTable("select tipo_qtd from gw_estoque_unidade where excluido=0 and idloja='" & Idloja & "' and unidade='" & dtbProd.Rows(0).Item("und_venda") & "'", 1)
                    If dtbUni.Rows.Count > 0 Then
                        ' Only tipo_qtd "1" counts as fractional; any other value, including
                        ' empty, means whole units.
                        If dtbUni.Rows(0).Item("tipo_qtd") = "1" Then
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
            ' Err.Number and Err.Description describe the same exception caught in ex; it is
            ' logged and not rethrown.
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Links the current consumer to a counter order. The customer is looked up by the shared
    ''' IdClienteCadastro when it is positive, and otherwise by ConsumidorCpfCnpj against the cpf
    ''' column; with no match, code "0" and an empty name are written. Only the "BALCAO" module
    ''' updates gw_balcao_temp. For "MESA" and "CARTAO", or after an error, the function reaches its
    ''' end without a Return and yields False. A non-numeric order number returns True without
    ''' touching anything.
    ''' </summary>
    Function VendasIdentificacaoCliente(ByVal NumeroPedidoCliente As String) As Boolean
        Try
            If IsNumeric(NumeroPedidoCliente) = True Then
                Dim CodigoCliente As String
                Dim NomeCliente As String
                CodigoCliente = "0"
                NomeCliente = ""
                ' When neither value is numeric, the lookup is skipped and the defaults "0" and ""
                ' are kept.
                If IsNumeric(IdClienteCadastro) = True Or IsNumeric(ConsumidorCpfCnpj) Then
                    If IsNumeric(IdClienteCadastro) = False Then
                        ' Normalising to "0" lets the <= 0 comparison below convert the string.
                        ' For example, an empty IdClienteCadastro becomes "0" and sends the lookup
                        ' to the CPF/CNPJ branch.
                        IdClienteCadastro = "0"
                    End If
                    Dim dtbConsumidor As New DataTable
                    If IdClienteCadastro <= 0 Then
                        If IsNumeric(ConsumidorCpfCnpj) = True Then
                            dtbConsumidor = RealizaConecaoMysqlDinamicaDataTable("select id,nome,sobrenome from gw_clientes where excluido=0 and cpf='" & ConsumidorCpfCnpj & "'", 1)
                            If dtbConsumidor.Rows.Count > 0 Then
                                CodigoCliente = dtbConsumidor.Rows(0).Item("id")
                                ' The display name joins nome and sobrenome with a space; only the
                                ' name passes through EscapeString in the update below.
                                NomeCliente = dtbConsumidor.Rows(0).Item("nome") & " " & dtbConsumidor.Rows(0).Item("sobrenome")
                            End If
                        End If
                    Else
                        dtbConsumidor = RealizaConecaoMysqlDinamicaDataTable("select id,nome,sobrenome from gw_clientes where excluido=0 and id='" & IdClienteCadastro & "'", 1)
                        If dtbConsumidor.Rows.Count > 0 Then
                            CodigoCliente = dtbConsumidor.Rows(0).Item("id")
                            NomeCliente = dtbConsumidor.Rows(0).Item("nome") & " " & dtbConsumidor.Rows(0).Item("sobrenome")
                        End If
                    End If
                End If

                Select Case ModuloVendaGeral
                    Case "BALCAO"
                        RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set codigo_cliente='" & CodigoCliente & "',nome_cliente='" & MySqlHelper.EscapeString(NomeCliente) & "' where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoCliente & "'", 1)
                        Return True
                    Case "MESA", "CARTAO"
                End Select
            Else
                Return True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Handles a combo product being entered. If the code matches a product flagged combo=1, the
    ''' most recent line for that product from this cashier and operator is soft-deleted
    ''' (excluido=1) in the table chosen by ModuloVendaGeral. Returns True when a line was removed.
    ''' Returns False when the product is not a combo, a parameter is not numeric, no line is found,
    ''' or an error occurs. NumeroPedidoCombo is only checked for being numeric; the queries select
    ''' by cashier, product and operator instead.
    ''' </summary>
    Function VendasVerificaCombo(ByVal CodigoProduto As String, ByVal NumeroPedidoCombo As String) As Boolean
        Try
            If IsNumeric(CodigoProduto) = True And IsNumeric(NumeroPedidoCombo) = True Then
                Dim dtbCombo As New DataTable
                dtbCombo = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & CodigoProduto & "' and combo=1", 1)
                If dtbCombo.Rows.Count > 0 Then
                    ' The shared flag is cleared just before the test, so the removal branch below
                    ' runs for every combo product; the flag is cleared again before returning.
                    AutorizacaoGeralOperacao = False

                    If AutorizacaoGeralOperacao = False Then
                        dtbCombo = Nothing
                        Select Case ModuloVendaGeral
                            Case "BALCAO"
                                ' "order by id desc limit 0,1" picks the newest matching line for
                                ' this product, cashier and operator.
                                dtbCombo = RealizaConecaoMysqlDinamicaDataTable("select id from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and codigo_produto='" & CodigoProduto & "' and codigo_operador='" & CodigoUsuarioAbertura & "' order by id desc limit 0,1", 1)
                            Case "CARTAO", "MESA"
                                dtbCombo = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and codigo_produto='" & CodigoProduto & "' and codigo_operador='" & CodigoUsuarioAbertura & "' order by id desc limit 0,1", 1)
                        End Select
                        If dtbCombo.Rows.Count > 0 Then
                            Select Case ModuloVendaGeral
                                Case "BALCAO"
                                    RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set excluido=1 where id='" & dtbCombo.Rows(0).Item("id") & "'", 1)
                                Case "CARTAO", "MESA"
                                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1 where id='" & dtbCombo.Rows(0).Item("id") & "'", 1)
                            End Select
                        Else
                            ' User-facing message (Portuguese): the record to delete could not be
                            ' selected.
                            MsgBox("Não foi possível selecionar o registro para exclusão!", MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    End If
                    AutorizacaoGeralOperacao = False
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks whether a product is an assembled item (montagem=1). When the shared AuteracaoCombo
    ''' flag is False, it asks the operator whether to enter the complements. Every path yields
    ''' False, either explicitly or by reaching the end with no Return, so the answer to the prompt
    ''' does not change the result.
    ''' </summary>
    Function VendasVerificaComplemento(ByVal CodigoProduto As String, ByVal NumeroPedidoCombo As String) As Boolean
        Try
            If IsNumeric(CodigoProduto) = True And IsNumeric(NumeroPedidoCombo) = True Then
                Dim dtbCombo As New DataTable
                dtbCombo = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & CodigoProduto & "' and montagem=1", 1)
                If dtbCombo.Rows.Count > 0 Then
                    If AuteracaoCombo = False Then
                        If MsgBox("Você deseja lançar os complementos?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                        End If
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Obtains a fresh number for a pizza being built. It inserts a row into gw_pizzanumero and
    ''' reads back the highest id for this cashier and store. Rows with smaller ids for the same
    ''' cashier are then deleted, so the table keeps only the latest number per cashier while the id
    ''' keeps growing. Returns the id as text, or "" when no row is read back or an error occurs.
    ''' </summary>
    Function GeraNumeroPizzaTemp() As String
        Try
            Dim dtbNumPizzaTemp As New DataTable
            Dim NumeroPizzaTemp As String
            NumeroPizzaTemp = ""

            RealizaConecaoMysqlDinamicaDataTable("insert into gw_pizzanumero (idloja,numero_caixa) values ('" & Idloja & "','" & NumeroCaixa & "')", 1)
            ' Reading the newest id right after the insert takes the highest id for this
            ' numero_caixa and idloja as the row just inserted.
            dtbNumPizzaTemp = RealizaConecaoMysqlDinamicaDataTable("select id from gw_pizzanumero where numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "' order by id desc limit 0,1", 1)
            If dtbNumPizzaTemp.Rows.Count > 0 Then
                NumeroPizzaTemp = dtbNumPizzaTemp.Rows(0).Item("id")
            Else
                MsgBox("Erro ao gerar o numero da pizza,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return ""
            End If
            ' The delete runs only after the new id is known and removes ids below it, so the row
            ' holding NumeroPizzaTemp survives.
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_pizzanumero where numero_caixa='" & NumeroCaixa & "' and id<'" & NumeroPizzaTemp & "' and idloja='" & Idloja & "'", 1)
            Return NumeroPizzaTemp
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Reads the current weight from the scale on port "COM" plus PortaBalancaCaixa, at 2400 baud,
    ''' 8 data bits, no parity and one stop bit. It sends one request character, waits 100 ms, reads
    ''' the bytes that have arrived and reformats a numeric reply as two digits, a comma and three
    ''' digits. Open or read failures come back as the error text instead of a weight, so callers
    ''' must tell a weight apart from a message.
    ''' </summary>
    Public Function ObterQtdBalanca() As String
        Dim sp1 As New SerialPort
        Try
            Dim StrBalanca As String
            StrBalanca = ""

            With sp1
                .ParityReplace = 59
                .PortName = "COM" & PortaBalancaCaixa ' A sua porta onde o leitor está conectado 
                .BaudRate = "2400" ' pode ser outro dependendo do fabricante
                .Parity = Parity.None
                .DataBits = 8
                .StopBits = StopBits.One
                .Handshake = Handshake.None
                .RtsEnable = False
                .ReceivedBytesThreshold = 1 'Entradas de texto. O tamanho do buffer de armazenamento de dados a ser usado para ler dados de uma Entrada de texto. 
                .NewLine = vbCr
            End With

            Try
                If sp1.IsOpen Then
                    sp1.DiscardInBuffer()
                    sp1.Close()
                End If

                ' If opening fails, for example because the port is missing or busy, the error
                ' text is returned at once.
                sp1.Open() 'Abre a porta de comunicação
            Catch ex As Exception
                Return Err.Description
            End Try

            Dim Dado As String = ""
            Dim teclaEnc As Integer
            Dim enc As New KeysConverter
            ' For "TORREY" models the request is the character P: GetBytes gives the UTF-16 bytes
            ' of "P", and the first byte is its code. Other models are sent Chr(5).
            Dim strBytes() As Byte = System.Text.Encoding.Unicode.GetBytes("P")
            If sp1.IsOpen Then
                If ModeloBalancaCaixa = "TORREY" Then
                    sp1.Write(Chr(strBytes(0)))
                Else
                    sp1.Write(Chr(5))
                End If
                ' The fixed 100 ms pause is the only wait. BytesToRead is sampled once, so bytes
                ' that arrive later are not read.
                Threading.Thread.Sleep(100)
                teclaEnc = sp1.BytesToRead

                Dim contagem2 As Integer
                For contagem2 = 1 To teclaEnc
                    ' ReadChar returns the character code as an Integer, so Dado holds text such
                    ' as "48". The test against "2" and "3" therefore skips codes 2 and 3, and Chr
                    ' turns every other code back into its character.
                    Dado = sp1.ReadChar
                    If Dado = "2" Or Dado = "3" Then
                    ElseIf IsNumeric(Dado) Then
                        Dado = Chr(Dado)
                        StrBalanca = StrBalanca & Dado
                    End If
                Next

                ' Example: a reply of "01250" converts to 1250, formats as "01250" and becomes
                ' "01,250". A non-numeric reply is returned as received.
                If IsNumeric(StrBalanca) Then
                    Dim VlrProdBalanca As Single
                    VlrProdBalanca = StrBalanca
                    StrBalanca = VlrProdBalanca.ToString("00000")
                    StrBalanca = Mid(StrBalanca, 1, 2) & "," & Mid(StrBalanca, 3, 3)
                End If

                sp1.DiscardInBuffer()
                sp1.Close()
            End If
            Return StrBalanca
        Catch ex As Exception
            If sp1.IsOpen Then
                sp1.DiscardInBuffer()
                sp1.Close()
            End If
            Return Err.Description
        End Try
    End Function

    ''' <summary>
    ''' Saves a resized copy of an image and returns the destination path, or "" on error. Requested
    ''' sizes are capped at the source size. With both sizes 0 the original size is kept; with one
    ''' size 0, that side is derived from the aspect ratio. A missing source file leaves the
    ''' function without setting a result, so the caller gets Nothing.
    ''' </summary>
    Function ImageResize(ByVal strImageSrcPath As String _
      , ByVal strImageDesPath As String _
      , Optional ByVal intWidth As Integer = 0 _
      , Optional ByVal intHeight As Integer = 0) As String
        Dim imageSrc As System.Drawing.Image = Nothing
        Dim bitmapSrc As System.Drawing.Bitmap = Nothing
        Try
            If File.Exists(strImageSrcPath) = False Then Exit Function

            imageSrc = System.Drawing.Image.FromFile(strImageSrcPath)

            ' Capping happens before the ratio step. For example, width 1000 on an 800x600 source
            ' becomes 800, which then gives height 600.
            If intWidth > imageSrc.Width Then intWidth = imageSrc.Width
            If intHeight > imageSrc.Height Then intHeight = imageSrc.Height

            If intWidth = 0 And intHeight = 0 Then
                intWidth = imageSrc.Width
                intHeight = imageSrc.Height

            Else
                If intHeight = 0 And intWidth <> 0 Then
                    ' Example: an 800x600 source with width 400 and height 0 gets height
                    ' Fix(600*400/800) = 300.
                    intHeight = CType(Fix(imageSrc.Height * intWidth / imageSrc.Width), Integer)
                ElseIf intWidth = 0 And intHeight <> 0 Then
                    intWidth = CType(Fix(imageSrc.Width * intHeight / imageSrc.Height), Integer)
                End If

            End If

            ' The Bitmap constructor draws the source into a new bitmap of the target size, so the
            ' source image can be disposed before saving.
            bitmapSrc = New System.Drawing.Bitmap(imageSrc, intWidth, intHeight)
            ' The source's RawFormat is kept so the saved file uses the same encoding as the
            ' original.
            Dim myFormat As System.Drawing.Imaging.ImageFormat = imageSrc.RawFormat
            ' Image.FromFile keeps the file locked until the image is disposed; disposing here
            ' lets the next step delete the source when it is also the destination.
            imageSrc.Dispose()
            imageSrc = Nothing

            If strImageSrcPath = strImageDesPath Then
                File.Delete(strImageSrcPath)
            End If

            bitmapSrc.Save(strImageDesPath, myFormat)
            bitmapSrc.Dispose()

            ImageResize = strImageDesPath
        Catch ex As Exception
            If imageSrc IsNot Nothing Then imageSrc.Dispose()
            If bitmapSrc IsNot Nothing Then bitmapSrc.Dispose()
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Reports whether a table or card number is locked in gw_mesa_bloqueio. Returns "LIVRE" when
    ''' no lock row exists, or when the lock was taken by this cashier in the "CAIXA" sector.
    ''' Otherwise it returns multi-line text with the sector, cashier number, time and operator.
    ''' Non-numeric input gives "NUMERO INVÁLIDO!" and an error gives "".
    ''' </summary>
    Public Function ConsultaMesaCartaoBloqueado(ByVal MesaCartao As String) As String
        Try
            If IsNumeric(MesaCartao) Then
                Dim dtbMesa As New DataTable
                dtbMesa = RealizaConecaoMysqlDinamicaDataTable("select datahora,setor_bloqueio,numero_caixa,nome_operador from gw_mesa_bloqueio where idloja='" & Idloja & "' and mesa='" & MesaCartao & "'", 1)
                If dtbMesa.Rows.Count > 0 Then
                    ' Only the first row is examined, and its numero_caixa is compared with the
                    ' shared NumeroCaixa.
                    If dtbMesa.Rows(0).Item("numero_caixa") = NumeroCaixa And dtbMesa.Rows(0).Item("setor_bloqueio") = "CAIXA" Then
                        Return "LIVRE"
                    Else
                        Return "EM USO NO " & dtbMesa.Rows(0).Item("setor_bloqueio") & " (" & dtbMesa.Rows(0).Item("numero_caixa") & ")" & vbCrLf & dtbMesa.Rows(0).Item("DataHora") & vbCrLf & "Operador: " & dtbMesa.Rows(0).Item("nome_operador")
                    End If
                Else
                    Return "LIVRE"
                End If
            Else
                Return "NUMERO INVÁLIDO!"
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Checks meltano_bloqueio for an active block (bloqueio=1) on a card. Unblocked cards return
    ''' "OK" and non-numeric input returns "CARTAO INVÁLIDO". A blocked card returns a multi-line
    ''' message with the block time, operator and manager, followed by the card's open amount. After
    ''' an error the function ends without a Return and the result is Nothing.
    ''' </summary>
    Public Function VerificaCartaoBloqueado(ByVal NumeroCartaoConsulta As String) As String
        Try
            Dim BuscaDescricaoErro As String
            Dim ValorAberto As String
            If IsNumeric(NumeroCartaoConsulta) Then
                Dim dtbCartao As New DataTable
                dtbCartao = RealizaConecaoMysqlDinamicaDataTable("select * from meltano_bloqueio where idloja='" & Idloja & "' and numero_cartao='" & NumeroCartaoConsulta & "' and bloqueio=1", 1)
                If dtbCartao.Rows.Count > 0 Then
                    BuscaDescricaoErro = "CARTÃO BLOQUEADO" & vbCrLf & "DATA: " & dtbCartao.Rows(0).Item("DataHora") & vbCrLf & "OPERADOR: " & dtbCartao.Rows(0).Item("nome_operador") & vbCrLf & "GERENTE: " & dtbCartao.Rows(0).Item("nome_gerente")
                    dtbCartao = Nothing
                    ' The open amount sums total plus servico over finalized lines not yet settled
                    ' (baixa=0), matching the card number against the mesa column. Example: total
                    ' 50 and servico 5 give 55, formatted by FormataMoedaBrasil2CasasDecimais.
                    dtbCartao = RealizaConecaoMysqlDinamicaDataTable("select sum(total) as total,sum(servico) as servico from gw_mov_mesas where excluido=0 and finalizado=1 and baixa=0 and idloja='" & Idloja & "' and mesa='" & NumeroCartaoConsulta & "'", 1)
                    If dtbCartao.Rows.Count > 0 Then
                        ' SUM yields NULL when no line matches, and that case is reported as "0".
                        ' Only total is tested for DBNull; servico is added directly.
                        If IsDBNull(dtbCartao.Rows(0).Item("total")) = False Then
                            ValorAberto = FormataMoedaBrasil2CasasDecimais(CDbl(dtbCartao.Rows(0).Item("total")) + CDbl(dtbCartao.Rows(0).Item("servico")))
                        Else
                            ValorAberto = "0"
                        End If
                    Else
                        ValorAberto = "0"
                    End If
                    BuscaDescricaoErro = BuscaDescricaoErro & vbCrLf & "VALOR R$ " & ValorAberto
                    Return BuscaDescricaoErro
                Else
                    Return "OK"
                End If
            Else
                Return "CARTAO INVÁLIDO"
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the card number has a row in gw_cartaoagrupado. An empty number, no match
    ''' or an error yields False.
    ''' </summary>
    Function VerificaCartoesAgrupados(ByVal NumeroCartao As String, ByVal Completo As String) As Boolean
        Try
            Dim dtbCartao As New DataTable
            If NumeroCartao <> "" Then
                ' The lookup is not limited by Idloja, so a matching row from any store counts.
                dtbCartao = RealizaConecaoMysqlDinamicaDataTable("select numero,cartao from gw_cartaoagrupado where cartao='" & MySqlHelper.EscapeString(NumeroCartao) & "'", 1)
                If dtbCartao.Rows.Count > 0 Then
                    Return True
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function

End Module
