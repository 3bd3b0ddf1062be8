Imports System.Drawing.Printing
Imports System.Management
Imports System.Net.Mail
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Tile
Imports System.Xml
Imports System.Threading
Imports System.Data.Odbc
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient

Imports GMap.NET
Imports GMap.NET.MapProviders
Imports GMap.NET.WindowsForms
Imports GMap.NET.WindowsForms.Markers

Partial Module mdlfuncoesgerais


    Public Function BilheteriaGeraIngressoImpressao(ByVal NumeroPedidoIngresso As String) As Boolean

        Try

            If IsNumeric(NumeroPedidoIngresso) = True Then


                Dim dtb As New DataTable()
                Dim NumeroIngresso As String = ""
                Dim NumeroIngressoCriptografado As String = ""
                Dim DescricaoImpressao As String = ""
                Dim IdLojaCriptografado As String = MdlLicenca.Idloja
                Dim UrlValidacao As String = ""

                Dim dtbqtd As New DataTable()


                If frm_bilheteiro_venda.tabvendas.SelectedTabPageIndex = 1 Then
                    Return True
                Else

                    dtb = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_venda where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and baixa=1 and numero_pedido='" & NumeroPedidoIngresso & "'", 1, 30, True)

                    If dtb.Rows.Count > 0 Then

                        For i As Integer = 0 To dtb.Rows.Count - 1

                            For ii As Integer = 1 To dtb.Rows(i)("qtd")

                                NumeroIngresso = BilheteriaNumeroIngresso()

                                If IsNumeric(NumeroIngresso) = False Then
                                    MsgBox("Ocorreu um erro na geração do ingresso,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If

                                NumeroIngressoCriptografado = CripTografaDados(NumeroIngresso, "1")

                                'verifica a criptografia
                                If NumeroIngressoCriptografado = "ERRO NA OPERÇÃO DA CRIPTOGRAFIA" Then
                                    MsgBox("Erro na criptografia dos dados,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If

                                IdLojaCriptografado = MdlLicenca.Idloja
                                IdLojaCriptografado = CripTografaDados(IdLojaCriptografado, "1")

                                'verifica a criptografia
                                If IdLojaCriptografado = "ERRO NA OPERÇÃO DA CRIPTOGRAFIA" Then
                                    MsgBox("Erro na criptografia dos dados,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If


                                UrlValidacao = "http://" & ServidorBancoGw & ":" & PortaWamp & "/GwFuncoes/Bilheteiro/validacao.php?" & "in=" & NumeroIngressoCriptografado & "&id=" & IdLojaCriptografado

                                DescricaoImpressao = "Imp. " & ii & " de " & dtb.Rows(i)("qtd")

                                'insere na base de dados
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_bilheteiro_gerado" & _
                                                            " (numero_caixa,idloja,codigo_operador,nome_operador,datahora,data_base,numero_fechamento,numero_show," & _
                                                            "descricao_show,numero_ingresso,numero_pedido,numero_rps,data_show,vip,codigo_produto,descricao_produto,qtd,valor_unitario,total,subtotal," & _
                                                            "acrescimo,desconto,servico,nome_cliente,cpf_cnpj,rps_serie,rps_numero,cupom,periodo,grupo,subgrupo,pacote_impressao,msg_tributacao,criptografia," & _
                                                            "link_provedor,fantasia,razao_social,ie_empresa,cnpj_empresa,im_empresa,ccm_empresa,endereco_empresa,numero_empresa,complemento_empresa," & _
                                                            "cidade_empresa,estado_empresa,telefone_empresa,bairro_empresa,dia_extenso,horashow_extenso) values ('" & MdlLicenca.NumeroCaixa & "','" & _
                                                            MdlLicenca.Idloja & "','" & CodigoUsuarioAbertura & "','" & TextoSql(NomeUsuarioAbertura) & "','" & FormataDataHoraMysql(dtb.Rows(i)("datahora")) & "','" & _
                                                            DataBaseMovimentoCaixa & "','" & NumeroFechamentoCaixa & "','" & dtb.Rows(i)("numero_show") & "','" & TextoSql(dtb.Rows(i)("descricao_show")) & "','" & NumeroIngresso & "','" & NumeroPedidoIngresso & "','" & _
                                                            dtb.Rows(i)("rps_numero") & "','" & FormataDataMysql(dtb.Rows(i)("data_show")) & "','" & dtb.Rows(i)("vip") & "','" & _
                                                            dtb.Rows(i)("codigo_produto") & "','" & TextoSql(dtb.Rows(i)("descricao_produto")) & "','" & "1" & "','" & FormataMoedaMysql(dtb.Rows(i)("valor_unitario")) & "','" & FormataMoedaMysql(dtb.Rows(i)("total")) & "','" & FormataMoedaMysql(dtb.Rows(i)("subtotal")) & "','" & _
                                                            FormataMoedaMysql(dtb.Rows(i)("acrescimo")) & "','" & FormataMoedaMysql(dtb.Rows(i)("desconto")) & "','" & FormataMoedaMysql(dtb.Rows(i)("servico")) & "','" & _
                                                            TextoSql(dtb.Rows(i)("nome_cliente")) & "','" & TextoSql(dtb.Rows(i)("cpf_cnpj")) & "','" & dtb.Rows(i)("rps_serie") & "','" & dtb.Rows(i)("rps_numero") & "','" & dtb.Rows(i)("cupom") & "','" & _
                                                            dtb.Rows(i)("periodo") & "','" & dtb.Rows(i)("grupo") & "','" & dtb.Rows(i)("subgrupo") & "','" & DescricaoImpressao & "','" & "" & "','" & NumeroIngressoCriptografado & "','" & UrlValidacao & "','" & TextoSql(MdlLicenca.NomeFantasia) & "','" & TextoSql(MdlLicenca.RazaoSocial) & "','" & MdlLicenca.IeEmpresa & "','" & MdlLicenca.CnpjEmpresa & "','" & "" & "','" & "" & "','" & TextoSql(MdlLicenca.EnderecoEmpresa) & "','" & MdlLicenca.NumeroEmpresa & "','" & _
                                                            TextoSql(MdlLicenca.ComplementoEmpresa) & "','" & TextoSql(MdlLicenca.CidadeEmpresa) & "','" & MdlLicenca.EstadoEmpresa & "','" & MdlLicenca.DddFixoEmpresa & " " & MdlLicenca.TelefoneEmpresa & "','" & TextoSql(MdlLicenca.BairroEmpresa) & "','" & ObterDiaSemana(dtb.Rows(i)("data_show")) & "','" & dtb.Rows(i)("hora_show") & "')", 1, 30, True)


                                'incrementa a impressao
                            Next

                        Next

                        Return True

                    Else
                        MsgBox("Não foi possível selecionar os ingressos,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If


                End If


            Else
                MsgBox("Numero do Pedido inválido!", MsgBoxStyle.Critical, "Cydarel")
                Return False

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Function

    Public Function ObterDiaSemana(ByVal DataProcura As Date) As String
        Try
            Select Case DataProcura.DayOfWeek
                Case 0 'Domingo
                    Return "Dom"
                Case 1 '2a. feira
                    Return "Seg"
                Case 2 '3a. feira
                    Return "Ter"
                Case 3 '4a. feira
                    Return "Qua"
                Case 4 '5a. feira
                    Return "Qui"
                Case 5 '6a. feira
                    Return "Sex"
                Case 6 'Sábado
                    Return "Sab"
            End Select
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function CripTografaDados(ByVal Conteudo As String, ByVal Criptogravar As String) As String

        Dim vstcontent As String
        Dim Infbanco As XmlDataDocument
        Dim Xmls As XmlNodeList
        Dim Xmlserie As Object

        Try

            Infbanco = New XmlDataDocument
            Infbanco.Load("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/criptografia.php?" & "opcao=" & Criptogravar & "&dados=" & Conteudo)


            Xmls = Infbanco.SelectNodes("/geral/funcoes")

            For Each Xmlserie In Xmls

                vstcontent = Xmlserie.ChildNodes.Item(0).InnerText

                Exit For
            Next

        Catch ex As Exception
            vstcontent = "ERRO NA OPERÇÃO DA CRIPTOGRAFIA"

        End Try

        Return vstcontent

    End Function

    Public Function BilheteriaNumeroIngresso() As String

        Try

            Dim Rst_Numero_Ingresso As New DataTable()
            Dim Num_Ingresso As String = ""

            RealizaConecaoMysqlDinamicaDataTable("insert into gw_bilheteiro_individual (numero_caixa) values ('" & MdlLicenca.NumeroCaixa & "')", 1, 30, True)

            Rst_Numero_Ingresso = RealizaConecaoMysqlDinamicaDataTable("select id from gw_bilheteiro_individual where numero_caixa='" & MdlLicenca.NumeroCaixa & "' order by id desc limit 0,1", 1, 30, True)
            If Rst_Numero_Ingresso.Rows.Count > 0 Then
                Num_Ingresso = Rst_Numero_Ingresso.Rows(0)("id")
                'apaga o restante da tabela para controle
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_bilheteiro_individual where numero_caixa='" & MdlLicenca.NumeroCaixa & "' and id<'" & Num_Ingresso & "'", 1, 30, True)
                Rst_Numero_Ingresso = Nothing

                Return Num_Ingresso


            Else

                Return "ERRO NA GERAÇÃO DO NUMERO DE IMPRESSÃO"

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Function

    Public Sub GerarSenhaMaster()

        Try

            Dim Dia As Single
            Dim Mes As Single
            Dim Ano As Single
            Dim Strdia As String
            Dim Strmes As String
            Dim Strano As String
            Dim Senha As String
            Dim Calculo As Double

            Dia = Date.Now.Day
            Mes = Date.Now.Month
            Ano = Date.Now.Year

            Strdia = Dia.ToString("00")
            Strmes = Mes.ToString("00")
            Strano = Ano.ToString("0000")
            Strano = Mid(Strano, 3, 2)

            Senha = Strdia & Strmes & Strano

            Calculo = CDbl(Senha)
            Calculo = Calculo * 3
            Senha = CStr(Calculo)

            Senha = Mid(Senha, 1, 4)

            MdlLicenca.CodigoMasterSistema = Senha
            MdlLicenca.SenhaMasterSistema = Senha

        Catch ex As Exception
            MsgBox("Erro na geração da senha Master!", MsgBoxStyle.Critical, "Cydarel")
        End Try

    End Sub

    Sub ConfigurarBalancaCaixa()

        Try

            If BalancaCaixa = "1" Then

                If Not ModeloBalancaCaixa = "" Then

                    Select Case ModeloBalancaCaixa
                        Case "Digitron"
                            BalancaAcbr.Modelo = ACBrFramework.BAL.ModeloBal.Digitron
                        Case "Filizola"
                            BalancaAcbr.Modelo = ACBrFramework.BAL.ModeloBal.Filizola
                        Case "LucasTec"
                            BalancaAcbr.Modelo = ACBrFramework.BAL.ModeloBal.LucasTec
                        Case "Magellan"
                            BalancaAcbr.Modelo = ACBrFramework.BAL.ModeloBal.Magellan
                        Case "Magna", "TORREY"
                            BalancaAcbr.Modelo = ACBrFramework.BAL.ModeloBal.Magna
                        Case "Toledo", "TOLEDO PRIX III"
                            BalancaAcbr.Modelo = ACBrFramework.BAL.ModeloBal.Toledo
                        Case "Toledo2180"
                            BalancaAcbr.Modelo = ACBrFramework.BAL.ModeloBal.Toledo2180
                        Case "Urano"
                            BalancaAcbr.Modelo = ACBrFramework.BAL.ModeloBal.Urano
                        Case "UranoPOP"
                            BalancaAcbr.Modelo = ACBrFramework.BAL.ModeloBal.UranoPOP
                        Case Else
                            MsgBox("Modelo não identificado!", MsgBoxStyle.Critical, "Cydarel")
                            Exit Sub

                    End Select

                    If Not PortaBalancaCaixa = "" Then

                        BalancaAcbr.Porta = "COM" & PortaBalancaCaixa
                        BalancaAcbr.Device.Baud = VelocidadeBalancaCaixa
                        BalancaAcbr.Device.DataBits = 8
                        BalancaAcbr.Device.Parity = ACBrFramework.SerialParity.None
                        BalancaAcbr.Device.StopBits = ACBrFramework.SerialStopBits.One
                        BalancaAcbr.Device.HandShake = ACBrFramework.SerialHandShake.None
                        BalancaAcbr.MonitoraBalanca = False
                        BalancaAcbr.Device.TimeOut = 3
                        If BalancaAcbr.Ativo = False Then
                            BalancaAcbr.Ativar()
                        End If

                    Else
                        MsgBox("Porta da balança do caixa não informada!", MsgBoxStyle.Critical, "Cydarel")
                    End If


                Else
                    MsgBox("Modelo não identificado!", MsgBoxStyle.Critical, "Cydarel")
                End If


            End If

        Catch ex As Exception
            MsgBox("Erro na configuração da balança do caixa!" & vbNewLine & ex.Message.ToString, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    Function ObterPesoBalanca() As String
        Try
            If BalancaAcbr.Ativo = False Then
                BalancaAcbr.Ativar()
            End If
            Dim Total As Decimal
            Total = IIf(BalancaAcbr.Ativo, BalancaAcbr.LePeso(3000), 0)
            BalancaAcbr.Desativar()
            Return Total
        Catch ex As Exception
            BalancaAcbr.Desativar()
            Return ex.Message
        End Try
    End Function


End Module
