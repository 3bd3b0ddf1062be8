''' <summary>
''' File helpers. The server address and port come from MdlFuncoesGerais and are read on every call.
''' </summary>
Public Class cls_utilitarios_arquivo

    ''' <summary>
    ''' Apaga todos os arquivos contidos no diretorio passado por parametro
    ''' </summary>
    ''' <param name="diretorio"></param>
    ''' <remarks></remarks>
    Public Sub LimpaDiretorio(ByVal diretorio As String)

        Try

            ' A missing or unreachable folder makes GetFiles throw, and that error is rethrown
            ' below.
            Dim dir = New IO.DirectoryInfo(diretorio)

            ' Only files directly in this folder are deleted. Subfolders and their contents are
            ' left in place.
            For Each fi As System.IO.FileInfo In dir.GetFiles

                ' Skips a file that was removed after the listing was taken.
                If System.IO.File.Exists(fi.FullName) Then
                    System.IO.File.Delete(fi.FullName)
                End If

            Next

        Catch ex As Exception
            ' Only the message is kept. Callers get a plain Exception and cannot catch by the
            ' original type.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Criando um diretorio no servidor
    ''' </summary>
    ''' <param name="nomeDiretorio"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function WebCriaPastaServidor(ByVal nomeDiretorio As String) As Boolean
        Try

            'The path of the file saved on the web server

            Using brs As New WebBrowser
            ' The server runs the folder-creation script when this page is requested, so the
            ' request itself is the action.
            brs.Navigate("http://" & MdlFuncoesGerais.ServidorBancoGw & ":" & MdlFuncoesGerais.PortaWamp & "/Gwfuncoes/criapasta.php?caminho=" & Uri.EscapeDataString(nomeDiretorio))

            ' Blocks the caller until the page loads. DoEvents keeps the UI responsive but lets
            ' other UI events run inside this call.
            While brs.ReadyState <> WebBrowserReadyState.Complete
                'espera completar a criação do diretorio
                Application.DoEvents()
            End While

            ' Returns True whenever loading completes, whatever the script's response says.
            Return True
            End Using

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Gravando arquivo no servidor HTTP utilizando PHP
    ''' </summary>
    ''' <param name="caminhoArquivoServidor"></param>
    ''' <param name="caminhoArquivoLocal"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function WebGravaArquivo(ByVal caminhoArquivoServidor As String, caminhoArquivoLocal As String) As Boolean
        Try

            Dim arquivo As String
            Dim uri As String

            'The path of the file saved on the web server
            uri = "http://" & MdlFuncoesGerais.ServidorBancoGw & ":" & MdlFuncoesGerais.PortaWamp & caminhoArquivoServidor
            arquivo = caminhoArquivoLocal

            Dim client As New Net.WebClient
            ' UploadFile sends the file as a multipart POST and throws on connection or HTTP
            ' errors.
            Dim response As Byte() = client.UploadFile(uri, arquivo)
            Dim responseString As String = Text.Encoding.ASCII.GetString(response)

            ' Success only when the body is exactly "OK". Any extra whitespace or a newline
            ' returns False.
            If responseString = "OK" Then
                Return True
            End If

            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Realizando o download do arquivo do servidor.
    ''' </summary>
    ''' <param name="caminhoArquivoServidor"></param>
    ''' <param name="caminhoArquivoLocal"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <para>X:\SYSTEM\ApacheServer\htdocs\AP\GwTabletCliente\RemoteServer</para>
    Public Function WebDownloadArquivo(ByVal caminhoArquivoServidor As String, caminhoArquivoLocal As String) As Boolean
        Dim retorno As Boolean

        Try

            'Download the file
            Dim arquivo As String
            Dim uri As String

            'The path of the file saved on the web server
            uri = "http://" & MdlFuncoesGerais.ServidorBancoGw & ":" & MdlFuncoesGerais.PortaWamp & caminhoArquivoServidor
            arquivo = caminhoArquivoLocal

            Dim d As New Net.WebClient()
            ' Overwrites any existing file at caminhoArquivoLocal.
            d.DownloadFile(uri, arquivo)

            retorno = True

        Catch ex As Exception
            retorno = False
        End Try

        Return retorno

    End Function




End Class
