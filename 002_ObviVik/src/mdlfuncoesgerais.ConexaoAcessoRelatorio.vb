Imports System.Drawing.Printing
Imports System.Data
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraPrinting
Partial Module mdlfuncoesgerais
    Public Sub RealizaConecaoMysqlDinamica(ByVal SqlBanco As String, ByVal NumeroBaseTabela As Integer, ByVal teste As Integer, Optional ByVal RealizaConsulta As Boolean = True)
        Dim mensagemerro As String = ""
        Dim i = 1
        While 1
            Try
                If Not IsNothing(RsTab(NumeroBaseTabela)) Then
                    RsTab(NumeroBaseTabela).Close()
                End If
                If IsNothing(ConexaoBd(NumeroBaseTabela)) Then
                    ConexaoBd(NumeroBaseTabela) = Nothing
                    ConexaoBd(NumeroBaseTabela) = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    ConexaoBd(NumeroBaseTabela).Open()
                Else
                    If ConexaoBd(NumeroBaseTabela).State <> ConnectionState.Open Then
                        ConexaoBd(NumeroBaseTabela) = Nothing
                        ConexaoBd(NumeroBaseTabela) = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                        ConexaoBd(NumeroBaseTabela).Open()
                    Else
                        'conexao estava aberta
                    End If
                End If
                If RealizaConsulta Then
                    Dim cmd As New MySqlCommand(SqlBanco, ConexaoBd(NumeroBaseTabela))
                    RsTab(NumeroBaseTabela) = cmd.ExecuteReader
                End If
            Catch ex As Exception
                mensagemerro = UCase(Err.Description)
                Select Case mensagemerro
                    Case (UCase("Connection must be valid and open."))
                        If i <= 2 Then
                            i = i + 1
                            Continue While
                        End If
                    Case (UCase("Invalid attempt to Read when reader is closed."))
                        If i <= 2 Then
                            i = i + 1
                            Continue While
                        End If
                    Case Else
                        GravaErroGeral(ex.Message, ex.Message)
                End Select
            End Try
            Exit While
        End While
    End Sub
    Public Sub RealizaConecaoMysql(ByVal SqlBanco As String)
        Try
            If Not IsNothing(RsTabela) Then
                RsTabela.Close()
            End If
            If IsNothing(myCON) Then
                myCON = Nothing
                myCON = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                myCON.Open()
            Else
                If myCON.State <> ConnectionState.Open Then
                    myCON = Nothing
                    myCON = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCON.Open()
                Else
                    'conexao estava aberta
                End If
            End If
            myCMD = New MySqlCommand(SqlBanco, myCON)
            RsTabela = myCMD.ExecuteReader
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub
    Public Function VerificaAcessoSistema(ByVal CodigoCampo As String, ByVal SenhaCampo As String, ByVal ChecagemCampo As Boolean) As Boolean
        Try
            Dim tabelaglobal As New DataTable
            tabelaglobal = RealizaConecaoMysqlDinamicaDataTable("select * from gw_usuarios where idloja='" & Idloja & "' and excluido=0 and codigo='" & MySqlHelper.EscapeString(If(CodigoCampo, "")) & "' and senha='" & MySqlHelper.EscapeString(If(SenhaCampo, "")) & "'", 1)
            If tabelaglobal.Rows.Count > 0 Then
                If ChecagemCampo Then
                    If VerificaPermissaoUsuario(tabelaglobal.Rows(0)("perfil"), FormPrincipalVendas) = False Then
                        Return False
                    Else

                        CodigoGerente = tabelaglobal.Rows(0)("codigo")
                        NomeGerente = tabelaglobal.Rows(0)("nome") & " " & tabelaglobal.Rows(0)("sobrenome")
                        Return True
                    End If
                Else
                    '' PARA RESTAURANTES NÃO DEVE AUTENTICAR O PERFIL DE USUARIO
                    '' APENAS O CARTÃO QUE INDICARÁ O PERFIL
                    If ModuloCartaoLancamento = "1" Then
                        PerfilOperadorSistema = tabelaglobal.Rows(0)("perfil")
                        PerfilUsuarioSistema = tabelaglobal.Rows(0)("perfil")
                        PerfildoOperadorLogado = tabelaglobal.Rows(0)("perfil")
                        NomeUsuarioAbertura = tabelaglobal.Rows(0)("nome") & " " & tabelaglobal.Rows(0)("sobrenome")
                        CodigoUsuarioAbertura = tabelaglobal.Rows(0)("codigo")
                    Else
                        If PerfildoOperadorLogado = "" Then
                            PerfilOperadorSistema = tabelaglobal.Rows(0)("perfil")
                            PerfilUsuarioSistema = tabelaglobal.Rows(0)("perfil")
                            PerfildoOperadorLogado = tabelaglobal.Rows(0)("perfil")
                            NomeUsuarioAbertura = tabelaglobal.Rows(0)("nome") & " " & tabelaglobal.Rows(0)("sobrenome")
                            CodigoUsuarioAbertura = tabelaglobal.Rows(0)("codigo")
                        End If
                    End If
                    CodigoAtendente = CodigoUsuarioAbertura
                    NomeAtendente = NomeUsuarioAbertura
                    CodigoGerente = CodigoUsuarioAbertura
                    NomeGerente = NomeUsuarioAbertura
                    Return True
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function ObtemNomeEmpresaRelatorio(ByVal GridEmpresa As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Dim Empresasfato As String = ""
            For i As Integer = 0 To GridEmpresa.DataRowCount - 1
                GridEmpresa.SelectRow(i)
                If GridEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    If Empresasfato = "" Then
                        Empresasfato = GridEmpresa.GetRowCellValue(i, "Fantasia")
                    Else
                        Empresasfato = Empresasfato & " \ " & GridEmpresa.GetRowCellValue(i, "Fantasia")
                    End If
                End If
            Next i
            Return Empresasfato
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Function
    Public Sub FormataImpressaoRelatorio(ByVal Objeto As Object, ByVal NomeRelatorio As String, Optional ByVal PeriodoRelatorio As String = "", Optional ByVal ModoPaisagem As Boolean = False, Optional ByVal Grafico As String = "", Optional ByVal GridNomeEmpresa As DevExpress.XtraGrid.Views.Grid.GridView = Nothing)
        Try
            NomeRelatorioImpr = NomeRelatorio
            GraficoRelatorio = Grafico
            link.Component = Objeto
            link.PaperKind = System.Drawing.Printing.PaperKind.A4
            link.Landscape = ModoPaisagem
            ModoPaisagemImpressao = ModoPaisagem

            RemoveHandler link.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
            RemoveHandler link.CreateMarginalHeaderArea, AddressOf PrintableComponentLink1_CreateInnerPageHeaderArea
            AddHandler link.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
            AddHandler link.CreateMarginalHeaderArea, AddressOf PrintableComponentLink1_CreateInnerPageHeaderArea

            Dim Caminholocalfoto As String = Environment.CurrentDirectory
            If Not System.IO.Directory.Exists(Application.StartupPath & "\TempImg") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\TempImg")
            End If
            If Not System.IO.File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") Then
                If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg") = True Then
                    Caminholocalfoto = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                Else
                    Caminholocalfoto = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                Caminholocalfoto = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
            End If
            If System.IO.File.Exists(Caminholocalfoto) Then
                Dim imagelogo As System.Drawing.Bitmap = New System.Drawing.Bitmap(Caminholocalfoto)
                Dim tela As System.Drawing.Image.GetThumbnailImageAbort = New System.Drawing.Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)
                Dim img As System.Drawing.Image = imagelogo.GetThumbnailImage(100, 35, tela, New IntPtr())
                imagelogo.Dispose()
                link.Images.Add(img)
            End If

            RemoveHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
            If Not Grafico = "" Then
                If System.IO.File.Exists(Grafico) Then
                    Using ImagemArquivo As System.Drawing.Image = System.Drawing.Image.FromFile(Grafico)
                        ImgGrafico.Image = New System.Drawing.Bitmap(ImagemArquivo)
                    End Using
                    AddHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
                End If
            End If
            Dim NomeEmpresaFato As String
            If Not IsNothing(GridNomeEmpresa) Then
                NomeEmpresaFato = ObtemNomeEmpresaRelatorio(GridNomeEmpresa)
            Else
                NomeEmpresaFato = NomeFantasia
            End If

            Dim s As String = "[Image 0]" & vbCrLf & "Data Impressão: " & Date.Now & Environment.NewLine & "Operador: " & NomeUsuarioAbertura & vbCrLf & "Empresa: " & NomeEmpresaFato & vbCrLf & PeriodoRelatorio
            Dim x As String = ""
            Dim w As String = ""
            Dim ph As PageHeaderFooter = TryCast(link.PageHeaderFooter, PageHeaderFooter)
            ph.Header.Content.Clear()
            ph.Header.Content.AddRange(New String() {s, x, w})
            ph.Header.LineAlignment = BrickAlignment.Far
            ph.Header.Font = New Font("Tahoma", 8.25F, FontStyle.Regular)
            link.Margins.Left = 40
            link.Margins.Right = 40
            link.Margins.Top = 120
            link.Margins.Bottom = 40

            link.CreateDocument()

            Dim pt = New DevExpress.XtraPrinting.PrintTool(link.PrintingSystemBase)

            pt.ShowRibbonPreviewDialog()
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub
    Public Function CalculaPorcentagemValorReal(ByVal ValorBruto, ByVal Porcentagem)
        Try
            Return (CDbl(Porcentagem) / 100) * CDbl(ValorBruto)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        If GraficoRelatorio = "" Then Exit Sub
        If link.Landscape Then
            e.Graph.DrawBrick(ImgGrafico, New RectangleF(New PointF(10, 10), New SizeF(1020, 350)))
        Else
            e.Graph.DrawBrick(ImgGrafico, New RectangleF(New PointF(10, 10), New SizeF(700, 350)))
        End If
    End Sub
End Module
