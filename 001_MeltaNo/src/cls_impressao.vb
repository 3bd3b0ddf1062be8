''' <summary>
''' Holds an ordered list of text blocks and prints them according to
''' ConfiguracaoSistema.DadosEmissor.TipoEmissor: either line by line into an ECF report, or as one
''' numbered non-fiscal job. Callers fill Conteudo with cls_impressao_lista entries and then call
''' ImpressaoDocumento. EspacamentoTexto is a helper that builds one padded two-column line for such
''' an entry.
''' </summary>
Public Class cls_impressao
    Public Conteudo As List(Of cls_impressao_lista)
    Public Sub New()
        Conteudo = New List(Of cls_impressao_lista)
    End Sub
    Public Sub ImpressaoDocumento()
        Try
            ' Only non-ECF printing uses this number. It is generated once, so every block of the
            ' document goes out under the same job number.
            Dim numeroImperssao As Double = 0


            If ConfiguracaoSistema.DadosEmissor.TipoEmissor <> TipoEmissor.ECF Then

                numeroImperssao = GeraNumeroImpressao()

            End If


            For i = 0 To Conteudo.Count - 1

                If ConfiguracaoSistema.DadosEmissor.TipoEmissor = TipoEmissor.ECF Then


                    ' The first block opens the ECF report before it prints, and later blocks
                    ' print into the report that is already open. A failed print closes the report
                    ' before the exception is thrown.
                    If i = 0 Then
                        If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                            Throw New Exception("Não foi possível abrir o relatório não fiscal no ecf,operação cancelada!")
                        End If

                        If Not EcfRelatorioImprime(Conteudo(i).Conteudo) Then
                            EcfRelatorioFecha()
                            Throw New Exception("Não foi possível abrir o relatório não fiscal no ecf,operação cancelada!")
                        End If
                    Else
                        If Not EcfRelatorioImprime(Conteudo(i).Conteudo) Then
                            EcfRelatorioFecha()
                            Throw New Exception("Não foi possível abrir o relatório não fiscal no ecf,operação cancelada!")
                        End If
                    End If
                Else
                    ' True is passed only with the last block; for example, three blocks give
                    ' False, False, True.
                    If i = Conteudo.Count - 1 Then
                        ImpressaoGeralNaoFiscal(numeroImperssao, Conteudo(i).Conteudo & vbCrLf, True)
                    Else
                        ImpressaoGeralNaoFiscal(numeroImperssao, Conteudo(i).Conteudo & vbCrLf, False)

                    End If


                End If

            Next


            ' This runs even when Conteudo is empty. In that case no report was opened here, but
            ' the close is still attempted, and a False result throws.
            If ConfiguracaoSistema.DadosEmissor.TipoEmissor = TipoEmissor.ECF Then

                If Not EcfRelatorioFecha() Then
                    Throw New Exception("Não foi possível fechar o relatório não fiscal no ecf,operação cancelada!")
                End If
            End If



        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the left and right text with enough spaces to fill colunas columns. With linhaDupla,
    ''' the right text is wrapped in &lt;e&gt; tags and its length is counted twice. For example,
    ''' left "TOTAL" and right "10,00" at 40 columns give 40-5-10 = 25 spaces, or 30 spaces without
    ''' linhaDupla.
    ''' </summary>
    Public Function EspacamentoTexto(dadosEsquerda As String, dadosDireita As String, linhaDupla As Boolean, Optional colunas As Integer = 40) As String
        Try
            Dim espacoMaximoColunaEsquerda As Integer
            Dim espacoMaximoColunaDireita As Integer
            Dim espacamento As Integer

            espacoMaximoColunaEsquerda = Len(dadosEsquerda)

            espacoMaximoColunaDireita = Len(dadosDireita)


            If linhaDupla Then
                espacoMaximoColunaDireita = espacoMaximoColunaDireita * 2


            End If

            espacamento = colunas - espacoMaximoColunaEsquerda
            espacamento = espacamento - espacoMaximoColunaDireita


            ' When the texts already fill or pass the width, for example 38 + 5 characters at 40
            ' columns, one space is kept and the line comes out longer than colunas.
            If espacamento <= 0 Then

                espacamento = 1
            End If


            Dim concatena As String = ""

            If linhaDupla Then
                concatena = dadosEsquerda & Space(espacamento) & "<e>" & dadosDireita & "</e>"
            Else
                concatena = dadosEsquerda & Space(espacamento) & dadosDireita
            End If

            Return concatena
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
Public Class cls_impressao_lista
    Public Property Conteudo As String

    Public Sub New(conteudoImpressao As String)

        Me.Conteudo = conteudoImpressao


    End Sub
End Class
