''' <summary>
''' Holds string helpers; PreencherZeros pads text with zeros up to a target length.
''' </summary>
Public Class cls_utilitarios
    Public Function PreencherZeros(ByVal conteudo As String, ByVal qtdZeros As Double, Optional ByVal posicao As PosicaoZeros = PosicaoZeros.ESQUERDA) As String
        Try

            ' Adds one zero per missing character: "42" with qtdZeros 5 gives "00042". Input
            ' already at or above that length is returned unchanged.
            For i As Integer = Len(conteudo) To CInt(qtdZeros - 1)
                If posicao = PosicaoZeros.ESQUERDA Then
                    conteudo = "0" + conteudo
                Else
                    conteudo = conteudo + "0"
                End If
            Next

            Return conteudo
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
