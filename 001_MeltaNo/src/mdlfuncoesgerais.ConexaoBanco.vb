Imports System.Text.RegularExpressions
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Drawing.Imaging
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraBars
Imports Newtonsoft.Json
Imports GMap.NET
Imports GMap.NET.MapProviders
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraReports.UI

Module mdlfuncoesgerais

    Public CodigoAtendente As String
    Public NomeAtendente As String
    Public PedirAtendenteCartao As String
    Public FormPrincipalVendas As String
    Public ServidorBancoGw As String
    Public UsuarioBancoGw As String
    Public SenhaBancoGw As String
    Public PortaWamp As String
    Public PerfilOperadorSistema As String
    Public PerfilUsuarioSistema As String
    Public myCON As MySqlConnection
    Public myCMD As MySqlCommand
    Public RsTabela As MySqlDataReader
    Public CodigoUsuarioAbertura As String
    Public NomeUsuarioAbertura As String
    Public PerfildoOperadorLogado As String
    Public CodigoGerente As String
    Public NomeGerente As String

    Public Sub CriaConexaoBd()
        Try
            Dim Contador As Integer = 0

            For Contador = 1 To 2
                RealizaConecaoMysqlDinamicaDataTable("select id from gw_android_lic")
            Next Contador

            Contador = 0
            Dim TbProduto As DataTable = New DataTable
            TbProduto = RealizaConecaoMysqlDinamicaDataTable("select caminho_img,codigo,subgrupo from gw_produto where idloja='" & IDLOJA & "' and excluido=0 and caminho_img<>''")
            If TbProduto.Rows.Count > 0 Then
                For linha As Integer = 0 To TbProduto.Rows.Count - 1
                    If IO.File.Exists(Application.StartupPath & "\TempImg\" & Idloja & TbProduto.Rows(linha).Item("codigo") & ".jpg") Then
                        IO.File.Delete(Application.StartupPath & "\TempImg\" & Idloja & TbProduto.Rows(linha).Item("codigo") & ".jpg")
                    End If
                    If IO.File.Exists(Application.StartupPath & "\TempImg\" & Idloja & TbProduto.Rows(linha).Item("subgrupo") & ".jpg") Then
                        IO.File.Delete(Application.StartupPath & "\TempImg\" & Idloja & TbProduto.Rows(linha).Item("subgrupo") & ".jpg")
                    End If
                    BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/produtos/" & IDLOJA & TbProduto.Rows(linha).Item("codigo") & ".jpg",
                                    "\" & Idloja & TbProduto.Rows(linha).Item("codigo") & ".jpg", Application.StartupPath & "\TempImg")
                    BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/produtos/" & IDLOJA & TbProduto.Rows(linha).Item("codigo") & ".jpg",
                                    "\" & Idloja & TbProduto.Rows(linha).Item("subgrupo") & ".jpg", Application.StartupPath & "\TempImg")
                Next linha
            End If

            Dim TabelaModelos As New DataTable
            Dim ModeloIngresso As New DataTable
            TabelaModelos = RealizaConecaoMysqlDinamicaDataTable("select modelo_ingresso from gw_bilheteiro_ingresso where excluido=0 and idloja='" & IDLOJA & "' and data_final_venda>='" & FormataDataMysql(Date.Now) & "' group by modelo_ingresso")
            If TabelaModelos.Rows.Count > 0 Then
                For linha As Integer = 0 To TabelaModelos.Rows.Count - 1
                    ModeloIngresso = RealizaConecaoMysqlDinamicaDataTable("select nome_base from gw_bilheteiro_modelos where excluido=0 and idloja='" & Idloja & "' and titulo='" & TabelaModelos.Rows(linha).Item("modelo_ingresso") & "'")
                    If ModeloIngresso.Rows.Count > 0 Then
                        BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/Bilheteiro/Layout/" & ModeloIngresso.Rows(0).Item("nome_base"), "\" & ModeloIngresso.Rows(0).Item("nome_base"),
                       Application.StartupPath & "\Bilheteiro\Ingresso")
                    End If
                Next linha
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Function RealizaConecaoMysqlDinamicaDataTable(SqlBanco As String, Optional NumeroBaseTabela As Integer = 1, Optional TimeOutBd As Integer = 30, Optional TratarErro As Boolean = True) As DataTable
        Dim tabela As New DataTable 'QUANDO UTILIZO O MESMO ERRO TELA FICA NO LOOEP APÓS O ERRO DIFICULTANDO BUSCAR OS CODIGOS 20180728
        Dim rsDados As MySqlDataReader
        Dim ConfigErro As Integer = 0
        Dim ds As New DataSet
        Dim ActSQL As String
        Dim Sql As String = SqlBanco
        Dim Erro As String = ""
        Dim Tentativas As Integer = 1
        While True
            Try
                If Not IsNothing(RsTab(NumeroBaseTabela)) = True Then
                    RsTab(NumeroBaseTabela).Close()
                End If
                If IsNothing(ConexaoBd(NumeroBaseTabela)) = True Then
                    ConexaoBd(NumeroBaseTabela) = Nothing
                    ConexaoBd(NumeroBaseTabela) = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    ConexaoBd(NumeroBaseTabela).Open()
                Else
                    If ConexaoBd(NumeroBaseTabela).State <> ConnectionState.Open Then
                        ConexaoBd(NumeroBaseTabela).Dispose()
                        ConexaoBd(NumeroBaseTabela) = Nothing
                        ConexaoBd(NumeroBaseTabela) = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                        ConexaoBd(NumeroBaseTabela).Open()
                    End If

                End If
                Dim myCMD1 As New MySqlCommand(SqlBanco, ConexaoBd(NumeroBaseTabela))
                myCMD1.CommandTimeout = TimeOutBd
                rsDados = myCMD1.ExecuteReader
                ds.Tables.Add(tabela)
                ds.EnforceConstraints = False
                tabela.Load(rsDados)
                rsDados.Close()
                myCMD1 = Nothing
                Return tabela
            Catch ex As Exception
                Erro = (UCase(Err.Description))
                ActSQL = Erro
                If rsDados IsNot Nothing Then
                    rsDados.Close()
                End If
                Select Case ActSQL
                    Case UCase("Falha ao ativar restrições. Uma ou mais linhas contêm valores que violam as restrições non-null, unique ou foreign-key."),
                         "FAILED TO ENABLE CONSTRAINTS. ONE OR MORE ROWS CONTAIN VALUES VIOLATING NON-NULL, UNIQUE, OR FOREIGN-KEY CONSTRAINTS."
                        If rsDados IsNot Nothing Then
                            rsDados.Close()
                        End If
                        Return tabela
                    Case UCase("Connection must be valid and open.")
                        If Tentativas <= 2 Then
                            Tentativas = Tentativas + 1
                            Continue While
                        ElseIf TratarErro = True Then
                            GravaErroGeral(Err.Number, ex.Message + vbCrLf + " COMANDO SQL: " + Sql, ex)
                        End If
                    Case "FATAL ERROR ENCOUNTERED DURING COMMAND EXECUTION."
                        If Tentativas <= 2 Then
                            Tentativas = Tentativas + 1
                            Continue While
                        ElseIf TratarErro = True Then
                            GravaErroGeral(Err.Number, ex.Message + vbCrLf + " COMANDO SQL: " + Sql, ex)
                        End If
                    Case UCase("Invalid attempt to Read when reader is closed.")
                        If Tentativas <= 2 Then
                            Tentativas = Tentativas + 1
                            Continue While
                        End If
                    Case "THERE IS ALREADY AN OPEN DATAREADER ASSOCIATED WITH THIS CONNECTION WHICH MUST BE CLOSED FIRST."
                        If rsDados IsNot Nothing Then
                            rsDados.Close()
                        End If
                        If Tentativas <= 2 Then
                            Tentativas = Tentativas + 1
                            Continue While
                        End If
                        If TratarErro = True Then
                            GravaErroGeral(Err.Number, ex.Message + vbCrLf + " COMANDO SQL: " + Sql, ex)
                        End If
                        Return tabela
                    Case Else
                        If TratarErro = True Then
                            If InStr(Erro, UCase("is marked as crashed and should be repaired")) > 0 Or
                               InStr(Erro, UCase("try to repair it")) > 0 Or
                               InStr(Erro, UCase("for key 'PRIMARY'")) > 0 Then

                                If ConfigErro = 0 Then
                                    ConfigErro = ConfigErro + 1
                                    frm_repador.ShowDialog()
                                    Continue While
                                End If
                            End If
                            GravaErroGeral(Err.Number, ex.Message + vbCrLf + " COMANDO SQL: " + Sql, ex)
                        End If
                End Select
                Return tabela
            End Try
        End While
    End Function

    Public Sub RealizaConecaoMysqlDinamica(SqlBanco As String, NumeroBaseTabela As Integer, teste As Integer, Optional RealizaConsulta As Boolean = True)
        Dim Erro As String = ""
        Dim Tentativas As Integer = 1
        While True
            Try
                If Not IsNothing(RsTab(NumeroBaseTabela)) = True Then
                    RsTab(NumeroBaseTabela).Close()
                End If
                If IsNothing(ConexaoBd(NumeroBaseTabela)) = True Then
                    ConexaoBd(NumeroBaseTabela) = Nothing
                    ConexaoBd(NumeroBaseTabela) = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    ConexaoBd(NumeroBaseTabela).Open()
                Else
                    If ConexaoBd(NumeroBaseTabela).State <> ConnectionState.Open Then
                        ConexaoBd(NumeroBaseTabela) = Nothing
                        ConexaoBd(NumeroBaseTabela) = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                        ConexaoBd(NumeroBaseTabela).Open()
                    End If
                End If
                If RealizaConsulta = True Then
                    Dim CMD As New MySqlCommand(SqlBanco, ConexaoBd(NumeroBaseTabela))
                    RsTab(NumeroBaseTabela) = CMD.ExecuteReader
                End If
            Catch ex As Exception
                Erro = UCase(Err.Description)
                Select Case Erro
                    Case UCase("Connection must be valid and open.")
                        If Tentativas <= 2 Then
                            Tentativas = Tentativas + 1
                            Continue While
                        End If
                    Case UCase("Invalid attempt to Read when reader is closed.")
                        If Tentativas <= 2 Then
                            Tentativas = Tentativas + 1
                            Continue While
                        End If
                    Case Else
                        GravaErroGeral(ex.Message, ex.Message, Nothing)
                End Select
            End Try
            Exit While
        End While
    End Sub

    Public Sub RealizaConecaoMysql(SqlBanco As String)
        Try
            If Not IsNothing(RsTabela) = True Then
                RsTabela.Close()
            End If
            If IsNothing(myCON) = True Then
                myCON = Nothing
                myCON = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                myCON.Open()
            Else
                If myCON.State <> ConnectionState.Open Then
                    myCON = Nothing
                    myCON = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCON.Open()
                End If
            End If
            myCMD = New MySqlCommand(SqlBanco, myCON)
            RsTabela = myCMD.ExecuteReader
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    Public Function VerificaAcessoSistema(CodigoCampo As String, SenhaCampo As String, ChecagemCampo As Boolean) As Boolean
        Try
            Dim TabelaPerfilUsuario As New DataTable
            If CodigoCampo = CodigoMasterSistema And SenhaCampo = SenhaMasterSistema Then
                CodigoGerente = "9999"
                NomeGerente = "USUARIO MASTER"
                PerfilOperadorSistema = "USUARIO MASTER"
                PerfilUsuarioSistema = "USUARIO MASTER"
                PerfildoOperadorLogado = "USUARIO MASTER"
                NomeUsuarioAbertura = "USUARIO MASTER"
                CodigoUsuarioAbertura = "9999"
                CodigoAtendente = "9999"
                NomeAtendente = "USUARIO MASTER"
                Return True
            Else
                TabelaPerfilUsuario = RealizaConecaoMysqlDinamicaDataTable("select * from gw_usuarios where idloja='" & Idloja & "' and excluido=0 and codigo='" &
                                                                           MySqlHelper.EscapeString(If(CodigoCampo, "")) & "' and senha='" & MySqlHelper.EscapeString(If(SenhaCampo, "")) & "'")
                If TabelaPerfilUsuario.Rows.Count > 0 Then
                    If ChecagemCampo = True Then
                        If VerificaPermissaoUsuario(TabelaPerfilUsuario.Rows(0).Item("perfil"), FormPrincipalVendas) = False Then
                            Return False
                        Else
                            CodigoGerente = TabelaPerfilUsuario.Rows(0).Item("codigo")
                            NomeGerente = TabelaPerfilUsuario.Rows(0).Item("nome") & " " & TabelaPerfilUsuario.Rows(0).Item("sobrenome")
                            Return True
                        End If
                    Else
                        If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Then
                            PerfilOperadorSistema = TabelaPerfilUsuario.Rows(0).Item("perfil")
                            PerfilUsuarioSistema = TabelaPerfilUsuario.Rows(0).Item("perfil")
                            PerfildoOperadorLogado = TabelaPerfilUsuario.Rows(0).Item("perfil")
                            NomeUsuarioAbertura = TabelaPerfilUsuario.Rows(0).Item("nome") & " " & TabelaPerfilUsuario.Rows(0).Item("sobrenome")
                            CodigoUsuarioAbertura = TabelaPerfilUsuario.Rows(0).Item("codigo")

                        Else
                            If PerfildoOperadorLogado = "" Then
                                PerfilOperadorSistema = TabelaPerfilUsuario.Rows(0).Item("perfil")
                                PerfilUsuarioSistema = TabelaPerfilUsuario.Rows(0).Item("perfil")
                                PerfildoOperadorLogado = TabelaPerfilUsuario.Rows(0).Item("perfil")
                                NomeUsuarioAbertura = TabelaPerfilUsuario.Rows(0).Item("nome") & " " & TabelaPerfilUsuario.Rows(0).Item("sobrenome")
                                CodigoUsuarioAbertura = TabelaPerfilUsuario.Rows(0).Item("codigo")
                            End If
                        End If
                    End If
                    If PedirAtendenteCartao = "1" Then
                        If ModuloCartao = "1" Or ModuloMesaLicencao = "1" Then
                            CodigoAtendente = TabelaPerfilUsuario.Rows(0).Item("codigo")
                            NomeAtendente = TabelaPerfilUsuario.Rows(0).Item("nome") & " " & TabelaPerfilUsuario.Rows(0).Item("sobrenome")
                            CodigoGerente = CodigoAtendente
                            NomeGerente = NomeAtendente
                        Else
                            CodigoAtendente = CodigoUsuarioAbertura
                            NomeAtendente = NomeUsuarioAbertura
                            CodigoGerente = CodigoUsuarioAbertura
                            NomeGerente = NomeUsuarioAbertura
                        End If
                    Else
                        CodigoAtendente = CodigoUsuarioAbertura
                        NomeAtendente = NomeUsuarioAbertura
                        CodigoGerente = CodigoUsuarioAbertura
                        NomeGerente = NomeUsuarioAbertura
                    End If
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Function ObtemNomeEmpresaRelatorio(GridEmpresa As GridView)
        Try
            Dim Empresas As String = ""
            For i As Integer = 0 To GridEmpresa.DataRowCount - 1
                GridEmpresa.SelectRow(i)
                If GridEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    If Empresas = "" Then
                        Empresas = GridEmpresa.GetRowCellValue(i, "Fantasia")
                    Else
                        Empresas = Empresas & " \ " & GridEmpresa.GetRowCellValue(i, "Fantasia")
                    End If
                End If
            Next i
            Return Empresas
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Function

End Module
