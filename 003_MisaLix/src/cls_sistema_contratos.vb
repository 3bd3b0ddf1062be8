' Saves, looks up, lists and soft-deletes contract documents in the gw_sistema_contratos table,
' keyed by store id and title, with the contract body held in a rich-edit control. Callers set
' IdLojaCadastro, Titulo, Texto and the other properties, then call GravaContrato. It writes the
' control's content as RTF to a temporary folder, uploads that file to the server's
' Documentos\Contratos folder, and records metadata and a download path in the row for that store
' and title. ConsultaContrato loads those same fields back from an existing row, and
' DownloadArquvo copies a stored file to a local path. Every query is built by string
' concatenation, with text values passed through EscapaSql.
Imports System.IO
Imports GwUtilitarios

Public Class cls_sistema_contratos
    Dim clientes As New cls_cadastro_cliente
    Dim utilitarios As New cls_utilitarios
    Private _texto As DevExpress.XtraRichEdit.RichEditControl
    Private _nomeArquivo As String
    Private _idLojacadastro As Double
    Private _titulo As String
    Private _indice As String
    Private _mesesContrato As Integer
    Private _caminhoContrato As String

    Public Property CaminhoContrato() As String
        Get
            Return _caminhoContrato
        End Get
        Set(value As String)
            _caminhoContrato = value
        End Set
    End Property

    Public Property MesesContrato() As Integer
        Get
            Return _mesesContrato
        End Get
        Set(value As Integer)
            _mesesContrato = value
        End Set
    End Property

    Public Property Indice() As String
        Get
            Return _indice
        End Get
        Set(value As String)
            _indice = value
        End Set
    End Property

    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(value As String)
            _titulo = value
        End Set
    End Property

    Public Property Texto() As DevExpress.XtraRichEdit.RichEditControl
        Get
            Return _texto
        End Get
        Set(value As DevExpress.XtraRichEdit.RichEditControl)
            _texto = value
        End Set
    End Property

    Public Property NomeArquivo() As String
        Get
            Return _nomeArquivo
        End Get
        Set(value As String)
            _nomeArquivo = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojacadastro
        End Get
        Set(value As Double)
            _idLojacadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles backslashes and single quotes so text can sit inside a quoted MySQL literal. For
    ''' example, O'Neil\A becomes O''Neil\\A.
    ''' </summary>
    Private Function EscapaSql(valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Public Sub GravaContrato()
        Try
            Dim tbConsulta As New DataTable
            Dim comando As String = ""
            Dim strImagem As String = ""
            Dim nomeArquivo As String = ""
            Dim lisPastas As New List(Of String)
            lisPastas.Add("Documentos")
            lisPastas.Add("Contratos")
            ' The title is trimmed and upper-cased before every lookup and insert, so " contrato a
            ' " and "CONTRATO A" match the same row. ConsultaContrato upper-cases its argument but
            ' does not trim it.
            _titulo = Trim(UCase(_titulo))
            tbConsulta = RealizaConecaoMysqlDataTable("select id,nome_arquivo,caminho_contrato from gw_sistema_contratos where excluido=0 and idloja='" & _idLojacadastro & "' and titulo='" & EscapaSql(_titulo) & "'")
            ' An existing row keeps its file name, so the upload replaces the same server file. A
            ' new title gets a reserved number instead; for example, reserved id 57 gives
            ' "Contrato57.rtf".
            If tbConsulta.Rows.Count > 0 Then
                nomeArquivo = tbConsulta.Rows(0)("nome_arquivo")
                strImagem = tbConsulta.Rows(0)("caminho_contrato")
            Else
                nomeArquivo = "Contrato" & GeraNumeroArquivoContrato() & ".rtf"
                strImagem = ""
            End If
            ' Joins date and time parts, down to milliseconds, with the operator code and no
            ' separators. This gives each save its own temporary folder under TempImg.
            Dim codicoAberturaImg As String = Date.Now.Day & Date.Now.Month & Date.Now.Year & Date.Now.Hour & Date.Now.Minute & Date.Now.Second & Date.Now.Millisecond & CodigoUsuarioAbertura
            strImagem = Application.StartupPath & "\TempImg\" & codicoAberturaImg & "\" & nomeArquivo
            If IsNothing(nomeArquivo) Then
                Exit Sub
            End If
            ' Directory.Delete without the recursive flag throws if the folder already holds
            ' files. That error reaches the Catch and is rethrown as a plain message.
            If Directory.Exists(Application.StartupPath & "\TempImg\" & codicoAberturaImg) Then
                Directory.Delete(Application.StartupPath & "\TempImg\" & codicoAberturaImg)
            End If
            Directory.CreateDirectory(Application.StartupPath & "\TempImg\" & codicoAberturaImg)
            _texto.SaveDocument(Application.StartupPath & "\TempImg\" & codicoAberturaImg & "\" & nomeArquivo, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
            strImagem = Application.StartupPath & "\TempImg\" & codicoAberturaImg & "\" & nomeArquivo
            ' Makes sure the Documentos and Contratos folders exist on the server before the
            ' upload.
            utilDllGlobal.CriaPastaProvedorIIS(lisPastas)
            ' When the upload fails, the library's Ocorrencia text becomes the exception message.
            If Not utilDllGlobal.SalvaArquivoParaServidor("\Documentos\Contratos\", strImagem) Then
                Throw New Exception(utilDllGlobal.Ocorrencia)
            End If
            ' From here on, the value stored in caminho_contrato is a relative download URL, not
            ' the local temporary path.
            strImagem = "/GwApiPdv/api/util/download/?arquivo=/Documentos/Contratos/" & nomeArquivo
            tbConsulta = RealizaConecaoMysqlDataTable("select id from gw_sistema_contratos where excluido=0 and idloja='" & _idLojacadastro & "' and titulo='" & EscapaSql(_titulo) & "'")
            ' If no active row exists yet, one is inserted with only idloja and titulo and then
            ' selected again. This guarantees Rows(0) holds an id for the update.
            If tbConsulta.Rows.Count <= 0 Then
                RealizaConecaoMysqlDataTable("insert into gw_sistema_contratos (idloja,titulo) values ('" & _idLojacadastro & "','" & EscapaSql(_titulo) & "')")
                tbConsulta = RealizaConecaoMysqlDataTable("select id from gw_sistema_contratos where excluido=0 and idloja='" & _idLojacadastro & "' and titulo='" & EscapaSql(_titulo) & "'")
            End If
            ' The SET list assigns nome_arquivo twice. MySQL applies assignments from left to
            ' right, so the value stored is the later one, taken from the local nomeArquivo.
            RealizaConecaoMysqlDataTable("update gw_sistema_contratos set " &
                "codigo_operador='" & CodigoUsuarioAbertura & "'," &
                "nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "'," &
                "datahora='" & ObterDataHoraPadraoMysql() & "'," &
                "fantasia_empresa='" & EscapaSql(FantasiaLojaVaiAtende) & "'," &
                "razao_empresa='" & EscapaSql(RazaoSocial) & "'," &
                "nome_arquivo='" & EscapaSql(_nomeArquivo) & "'," &
                "indice_contrato='" & EscapaSql(_indice) & "'," &
                "meses_contrato='" & _mesesContrato & "'," &
                    "nome_arquivo='" & EscapaSql(nomeArquivo) & "'," &
                    "caminho_contrato='" & EscapaSql(strImagem) & "' where id='" & tbConsulta.Rows(0)("id") & "'")
        Catch ex As Exception
            ' Rewrapping keeps only the message; the original exception type and stack trace are
            ' dropped.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes by setting excluido=1 on the first active row for the store and title, and
    ''' throws if there is none. The title is not upper-cased here, so callers must pass it in its
    ''' stored form.
    ''' </summary>
    Public Sub DeletaContratos(idLojaContrato As Integer, tituloContrato As String)
        Try
            Dim tbconsulta As DataTable = RealizaConecaoMysqlDataTable("select id from gw_sistema_contratos where excluido=0 and titulo='" & EscapaSql(tituloContrato) & "' and idloja='" & idLojaContrato & "'")
            If tbconsulta.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("update gw_sistema_contratos set excluido=1 where id='" & tbconsulta.Rows(0)("id") & "'")
            Else
                Throw New Exception("Não foi possível selecionar o contrato!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Throws on a store id of zero or less, or on an empty title. Returns False when no active row
    ''' matches; otherwise it copies the row's fields into this instance and returns True.
    ''' </summary>
    Public Function ConsultaContrato(idLojaContrato As Integer, tituloContrato As String) As Boolean
        Try
            If idLojaContrato <= 0 Then
                Throw New Exception("id da loja inválido!")
            End If
            If String.IsNullOrEmpty(tituloContrato) Then
                Throw New Exception("Titulo inválido!")
            End If
            ' Uses the library overload that takes a connection type and a database name, unlike
            ' the other queries in this class.
            Dim tbconsulta As DataTable = utilDllGlobal.RealizaConecaoMysqlDataTable("select * from gw_sistema_contratos where excluido=0 and idloja='" & idLojaContrato & "' and titulo='" & EscapaSql(UCase(tituloContrato)) & "'", TipoConexaoBancoDados.Padrao, "", "evrafen")
            If tbconsulta.Rows.Count <= 0 Then
                Return False
            End If
            ' These columns are assigned without a DBNull check. A NULL value fails the conversion
            ' to String or Integer and the exception propagates to the caller.
            _titulo = tbconsulta.Rows(0)("titulo")
            _nomeArquivo = tbconsulta.Rows(0)("nome_arquivo")
            _indice = tbconsulta.Rows(0)("indice_contrato")
            _mesesContrato = tbconsulta.Rows(0)("meses_contrato")
            _caminhoContrato = tbconsulta.Rows(0)("caminho_contrato")
            Return True
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its stack trace intact.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Reserves a file number by inserting a row for the current cash register and operator, then
    ''' reading back the highest id for that pair. It deletes that pair's older rows, so at most one
    ''' reserved row remains per pair.
    ''' </summary>
    Private Function GeraNumeroArquivoContrato() As Double
        Try
            Dim tbconsulta As New DataTable
            RealizaConecaoMysqlDataTable("insert into gw_arquivo_digital_numero (numero_caixa,codigo_operador) values ('" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "')")
            tbconsulta = RealizaConecaoMysqlDataTable("select id from gw_arquivo_digital_numero where numero_caixa='" & NumeroCaixa & "' and codigo_operador='" & CodigoUsuarioAbertura & "' order by id desc limit 0,1")
            If tbconsulta.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("delete from gw_arquivo_digital_numero where id<'" & tbconsulta.Rows(0)("id") & "' and numero_caixa='" & NumeroCaixa & "' and codigo_operador='" & CodigoUsuarioAbertura & "'")
                Return tbconsulta.Rows(0)("id")
            Else
                Throw New Exception("Erro ao obter o numero do arquivo!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the active contracts of the store set in IdLojaCadastro, newest id first, for binding
    ''' to a grid.
    ''' </summary>
    Public Function CarregaGridContratos() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_sistema_contratos where excluido=0 and idloja='" & _idLojacadastro & "' order by id desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' On success, returns caminhoArquivoTemp unchanged so the caller can open the downloaded file.
    ''' On failure, it throws with the downloader's error message.
    ''' </summary>
    Public Function DownloadArquvo(urlArquivo As String, caminhoArquivoTemp As String) As String
        Try
            If Not utilitarios.DownloadArquivo(urlArquivo, caminhoArquivoTemp) Then
                Throw New Exception(utilitarios.MensagemErroRetorno)
            End If
            Return caminhoArquivoTemp
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
