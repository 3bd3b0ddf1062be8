' Stands in for the maker's GwUtilitarios.Funcoes (MisaLix's utilDllGlobal) and its enumerations: queries on evrafen,
' money in Brazilian style, rows into objects, the text tags of billing e-mails, files to and from the local server,
' PDFs joined into one, and the error log.
Imports System.Net
Imports iTextSharp.text.pdf

Namespace GwUtilitarios

    Public Enum ModuloSistema
        [Default]
        Geral
        Cadastro
        Mensagens
        Recebimento
        GestorEnderecos
    End Enum

    Public Enum TipoConexaoBancoDados
        Padrao
    End Enum

    Partial Public Class Funcoes

        Private Shared ReadOnly MoedaBrasil As New NumberFormatInfo With {.NumberDecimalSeparator = ",", .NumberGroupSeparator = ".", .NumberGroupSizes = {3}}

        ' Why the last file operation that answered False failed.
        Public Property Ocorrencia As String = ""

        ' The local web server, http://<SERVER>:80 (Gwconfig.ini).
        Public ReadOnly Property CaminhoCompletoServidorWamp As String
            Get
                Return GwEnum.Urls.ServidorWamp()
            End Get
        End Property

        ' servidor "" is Gwconfig.ini's SERVER.
        Public Function RealizaConecaoMysqlDataTable(sql As String, Optional tipo As TipoConexaoBancoDados = TipoConexaoBancoDados.Padrao,
                                                     Optional servidor As String = "", Optional banco As String = "evrafen") As DataTable
            Return ConsultaEm(Conexao(servidor, banco), sql, {})
        End Function

        ' 1234.5 gives "1.234,50", or "R$ 1.234,50" with the symbol.
        Public Function FormataMoedaBrasil(valor As Decimal, Optional exibirSimbolo As Boolean = False, Optional casasDecimais As Integer = 2) As String
            Dim texto = valor.ToString("N" & casasDecimais, MoedaBrasil)
            Return If(exibirSimbolo, "R$ " & texto, texto)
        End Function

        Public Function CalculaPorcentagem(valor As Decimal, porcentagem As Decimal) As Decimal
            Return valor * porcentagem / 100
        End Function

        Public Sub FocaFormulario(formulario As Form)
            If formulario Is Nothing Then Return
            formulario.Activate()
            formulario.Focus()
        End Sub

        Public Function ConvertDataRowToObject(Of T As New)(linha As DataRow) As T
            Return Converte(Of T)(linha)
        End Function

        ' The log line goes to Log\LogVendas.txt beside the program, as MisaLix's own error log; the program goes on.
        Public Sub GravaErroGeral(ex As Exception, Optional modulo As ModuloSistema = ModuloSistema.Default, Optional exibirMensagem As Boolean = True)
            Try
                Dim pasta = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Log")
                Directory.CreateDirectory(pasta)
                File.AppendAllText(Path.Combine(pasta, "LogVendas.txt"), "Data Hora: " & Date.Now & vbNewLine & "MODULO: " & modulo.ToString.ToUpper & vbNewLine &
                    "Descrição do Erro: " & ex.Message & vbNewLine & "Erro Completo" & vbNewLine & ex.ToString & vbNewLine & "========================================" & vbNewLine)
            Catch
            End Try
            If exibirMensagem Then MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

#Region "Textos de cobrança"

        ' Tag, what it stands for, and the column of the account row it takes its value from ("" for the contact name,
        ' "*" for the readjustment figures that GwFinanceiro's FormataCamposNotificacao fills).
        Private Shared ReadOnly Tags As String(,) = {
            {"[FANTASIA]", "Nome fantasia do cliente", "nome_fantasia"},
            {"[RAZAO]", "Razão social do cliente", "sobrenome_razao"},
            {"[VENCIMENTO]", "Data de vencimento da conta", "data_vencimento"},
            {"[VALOR]", "Valor da conta", "liquido"},
            {"[CODIGO_BARRAS]", "Linha digitável do boleto", "codigo_barras"},
            {"[OBSERVACAO]", "Observação da conta", "obs"},
            {"[CONTATO]", "Nome do contato", ""},
            {"[DATA_CONTRATO]", "Data do contrato", "*"},
            {"[DATA_RENOVACAO]", "Data de renovação do contrato", "*"},
            {"[INDICE]", "Índice de reajuste do contrato", "*"},
            {"[PERCENTUAL]", "Percentual de reajuste", "*"},
            {"[MESES]", "Meses do contrato", "*"},
            {"[VALOR_ATUAL]", "Valor atual da manutenção", "*"},
            {"[VALOR_REAJUSTADO]", "Valor reajustado da manutenção", "*"}}

        ' The one-off billing message takes the first seven tags; the readjustment notice takes them all.
        Public Function ObterTagsParaSubstituicaoTexto(setor As GwEnum.Enuns.SetorConfigEmailCobranca) As DataTable
            Dim tabela As New DataTable
            tabela.Columns.Add("tag")
            tabela.Columns.Add("descricao")
            For i = 0 To If(setor = GwEnum.Enuns.SetorConfigEmailCobranca.Financeiro_CobrancaPontual, 6, Tags.GetLength(0) - 1)
                tabela.Rows.Add(Tags(i, 0), Tags(i, 1))
            Next
            Return tabela
        End Function

        ' Replaces the account tags with the row's values (dates dd/MM/yyyy, money in Brazilian style) and [CONTATO] with the name.
        Public Function FormataCorpoEmailManutencao(texto As String, linha As DataRow, nomeContato As String) As String
            For i = 0 To Tags.GetLength(0) - 1
                Dim coluna = Tags(i, 2)
                If coluna = "" Then
                    texto = texto.Replace(Tags(i, 0), nomeContato)
                ElseIf linha.Table.Columns.Contains(coluna) Then
                    Dim valor = linha(coluna)
                    texto = texto.Replace(Tags(i, 0), If(TypeOf valor Is Date, CDate(valor).ToString("dd/MM/yyyy"),
                        If(TypeOf valor Is Decimal OrElse TypeOf valor Is Double, FormataMoedaBrasil(CDec(valor)), valor.ToString)))
                End If
            Next
            Return texto
        End Function

#End Region

#Region "Arquivos"

        ' Creates the folder path (e.g. Documentos/Contratos) under the provider's file area.
        Public Sub CriaPastaProvedorIIS(pastas As List(Of String))
            Using cliente As New WebClient
                cliente.DownloadString(GwEnum.Urls.UrlProvedorBase & "/criapasta.php?caminho=" & Uri.EscapeDataString(String.Join("/", pastas)))
            End Using
        End Sub

        ' Uploads the file into that folder of the provider's file area, where api/util/download/?arquivo=<pasta>/<nome> finds it.
        Public Function SalvaArquivoParaServidor(pasta As String, arquivo As String) As Boolean
            Try
                Dim destino = String.Join("/", pasta.Split({"\"c, "/"c}, StringSplitOptions.RemoveEmptyEntries))
                Using cliente As New WebClient
                    cliente.UploadFile(GwEnum.Urls.UrlProvedorBase & "/salvararquivo.php?caminho=" & Uri.EscapeDataString(destino), arquivo)
                End Using
                Ocorrencia = ""
                Return True
            Catch ex As Exception
                Ocorrencia = "Não foi possível enviar o arquivo " & Path.GetFileName(arquivo) & ": " & ex.Message
                Return False
            End Try
        End Function

        Public Sub UpLoadArquivo(url As String, arquivo As String)
            Using cliente As New WebClient
                cliente.UploadFile(url, arquivo)
            End Using
        End Sub

        Public Sub DownLoadArquivo(url As String, destino As String)
            Directory.CreateDirectory(Path.GetDirectoryName(destino))
            Using cliente As New WebClient
                cliente.DownloadFile(url, destino)
            End Using
        End Sub

        ' Joins the PDFs of lista ("a.pdf|b.pdf|...") page by page into destino.
        Public Sub GeraVariosPdfsEmUm(lista As String, destino As String)
            Dim documento As New iTextSharp.text.Document
            Using saida As New FileStream(destino, FileMode.Create)
                Dim copia As New PdfCopy(documento, saida)
                documento.Open()
                For Each arquivo In lista.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
                    Dim leitor As New PdfReader(arquivo)
                    For pagina = 1 To leitor.NumberOfPages
                        copia.AddPage(copia.GetImportedPage(leitor, pagina))
                    Next
                    leitor.Close()
                Next
                documento.Close()
            End Using
        End Sub

#End Region

    End Class

End Namespace
