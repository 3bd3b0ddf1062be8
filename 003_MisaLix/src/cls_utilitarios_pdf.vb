' Provides two iTextSharp operations on PDF files. InserirMarcaDagua draws the application's
' nfeMsg.png image beneath the content of every page. It writes the result to a temporary file
' under TempImg, then swaps that file in place of the original. VariosArquivos appends every page
' of several input PDFs, in the given order, into one new output file through PdfCopy. Both delete
' an existing output or temporary file first. Both rethrow failures as a plain Exception with the
' original message.
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Imports System.IO
Public Class cls_utilitarios_pdf

    Public Sub InserirMarcaDagua(ByVal arquivoPdf As String)

        Try
            ' The temporary path is fixed and is deleted first, so FileMode.Create always starts
            ' from an empty file.
            Dim caminhoImagem As String = Application.StartupPath & "\TempImg\pdfCancelado.pdf"
            If IO.File.Exists(caminhoImagem) Then
                IO.File.Delete(caminhoImagem)
            End If

            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim marcadagua As iTextSharp.text.Image = Nothing
            Dim over As PdfContentByte = Nothing
            Dim pagerect As iTextSharp.text.Rectangle = Nothing
            Dim npaginas As Integer = 0

            'verificando se arquivo existe
            If File.Exists(arquivoPdf) Then

                reader = New PdfReader(arquivoPdf)
                Dim fluxo As FileStream = Nothing
                Try
                ' Only page 1's rotated size is used to position the image, so every page gets the
                ' same placement.
                pagerect = reader.GetPageSizeWithRotation(1)
                fluxo = New FileStream(caminhoImagem, FileMode.Create)
                stamper = New PdfStamper(reader, fluxo)
                'capturando arquivo de imagem para marca dágua
                marcadagua = iTextSharp.text.Image.GetInstance(Application.StartupPath & "\nfeMsg.png")

                Dim widthRelation As Single
                Dim heightRelation As Single


                'se a marca dágua for maior que a página, redimensionando a imagem

                If marcadagua.Width > pagerect.Width Or marcadagua.Height > pagerect.Height Then
                    marcadagua.ScaleToFit(pagerect.Width, pagerect.Height)
                    widthRelation = (pagerect.Width - marcadagua.ScaledWidth) / 2
                    heightRelation = (pagerect.Height - marcadagua.ScaledHeight) / 2
                Else
                    widthRelation = (pagerect.Width - marcadagua.Width) / 2
                    heightRelation = (pagerect.Height - marcadagua.Height) / 2
                End If

                'verificando número de páginas, necessário para preenchimento de todas as páginas
                marcadagua.SetAbsolutePosition(widthRelation, heightRelation)
                npaginas = reader.NumberOfPages

                'inserindo marca dágua em todas as páginas do documento
                For I As Integer = 1 To npaginas
                    ' Under-content is painted beneath the existing page content, so page text
                    ' stays visible over the image.
                    over = stamper.GetUnderContent(I)
                    over.AddImage(marcadagua)
                Next

                'finalizando operação de inserir marca dágua
                stamper.Close()
                Catch
                    ' Closes what was opened and rethrows the original error to the outer handler.
                    If fluxo IsNot Nothing Then fluxo.Close()
                    reader.Close()
                    Throw
                End Try
                reader.Close()

                ' Replaces the original by deleting it, copying the stamped temporary file to its
                ' path, and then removing the temporary file.
                If File.Exists(arquivoPdf) Then
                    File.Delete(arquivoPdf)
                    File.Copy(caminhoImagem, arquivoPdf)
                    IO.File.Delete(caminhoImagem)
                Else
                    Throw New Exception("Arquivo não foi encontrado,operação cancelada!")
                End If

            Else
                Throw New Exception("Arquivo não foi encontrado,operação cancelada!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' arquivosPdf is a list of paths separated by "|". Example: "a.pdf|b.pdf" with 2 and 3 pages
    ''' gives a 5-page file at nomeArquivo, with a.pdf's pages first.
    ''' </summary>
    Public Sub VariosArquivos(ByVal arquivosPdf As String, ByVal nomeArquivo As String)

        Try

            Dim caminhoSaida As String = nomeArquivo
            If IO.File.Exists(caminhoSaida) Then
                IO.File.Delete(caminhoSaida)
            End If

            Dim document As New Document
            Dim saida As New IO.FileStream(caminhoSaida, IO.FileMode.Create)
            Dim copy As New PdfCopy(document, saida)
            Dim form As PRAcroForm


            'arquivos que serão juntados
            Dim arquivos() As String = Split(arquivosPdf, "|")
            Dim Reader As PdfReader = Nothing

            'abrindo documento
            Try
            document.Open()


            'loop em todos os arquivos
            For f As Integer = 0 To arquivos.Length - 1
                'le o documento
                Reader = New PdfReader(arquivos(f))
                ' Resolves the reader's named destinations before its pages are imported into the
                ' copy.
                Reader.ConsolidateNamedDestinations()

                'loop em todas as pagina do arquivo
                For i As Integer = 1 To Reader.NumberOfPages
                    Dim pages As PdfImportedPage = copy.GetImportedPage(Reader, i)
                    copy.AddPage(pages)

                    form = Reader.AcroForm

                    copy.CopyAcroForm(Reader)
                Next
                ' Each input is closed before the next one opens, so only one reader is held at a
                ' time.
                Reader.Close()
                Reader = Nothing
            Next

            'fecha os arquivos
            copy.Close()
            document.Close()
            Catch
                ' Closes the reader that was in progress, if any, and the output stream, then
                ' rethrows.
                If Reader IsNot Nothing Then Reader.Close()
                saida.Close()
                Throw
            End Try

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

End Class
