Public Class cls_utilitarios_data

    ''' <summary>
    ''' Calcula a diferença entre datas
    ''' </summary>
    ''' <param name="DataInicial"></param>
    ''' <param name="DataFinal"></param>
    ''' <param name="RetornarSomenteHoras">True = não considera dias quando calcular a deiferença, False = Considera dias, boolean(false)</param>
    ''' <param name="RetornaSomenteDias">True= Retorna somente quantidade de dias, False=(Default) não retorna somente dias</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalcularDiferencaDatas(ByVal DataInicial As DateTime, ByVal DataFinal As DateTime, Optional ByVal RetornarSomenteHoras As Boolean = False, Optional ByVal RetornaSegundo As Boolean = False, Optional ByVal RetornaSomenteDias As Boolean = False, Optional ByVal SomenteAHora As Boolean = False) As String

        Try

            'Converte a data/hora para retirar os milissegundos
            Dim DataInicialFormatada As New DateTime(DataInicial.Year, DataInicial.Month, DataInicial.Day, DataInicial.Hour, DataInicial.Minute, DataInicial.Second)
            Dim DataFinalFormatada As New DateTime(DataFinal.Year, DataFinal.Month, DataFinal.Day, DataFinal.Hour, DataFinal.Minute, DataFinal.Second)


            ' If DataFinal is earlier, every component comes out negative.
            Dim TempoUtilizado As TimeSpan = DataFinalFormatada.Subtract(DataInicialFormatada)
            Dim Dias As Integer = TempoUtilizado.Days
            ' Hours runs from 0 to 23 and excludes whole days. A 26 h span therefore gives Days 1
            ' and Hours 2.
            Dim Horas As Integer = TempoUtilizado.Hours
            Dim Minutos As Integer = TempoUtilizado.Minutes
            Dim Segundo As Integer = TempoUtilizado.Seconds

            If Not RetornarSomenteHoras Then

                If RetornaSomenteDias Then

                    Return CStr(Dias)

                End If

                ' Seconds are dropped here. 1 day 2 h 5 min 30 s returns "1 dia(s) 2h5min".
                Return CStr(Dias) & " dia(s) " & CStr(Horas) & "h" & CStr(Minutos) & "min"
            Else

                If RetornaSegundo Then

                    Return CStr(Segundo)

                ElseIf SomenteAHora Then

                    Return CStr(Horas)

                Else

                    ' Minutes are not zero-padded, so 2 h 5 min returns "2:5". Days are omitted,
                    ' so 26 h 5 min also returns "2:5".
                    Return CStr(Horas) & ":" & CStr(Minutos)

                End If



            End If

        Catch ex As Exception
            ' Callers receive an empty string instead of an error.
            Return ""
        End Try

    End Function


End Class
