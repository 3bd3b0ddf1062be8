''' <summary>
''' The test assembly run as a program of its own (mono MeltaNo.Tests.exe job): the jobs that end
''' MeltaNo (the register closing ends with End) run in a process of their own, which the test waits
''' for. The process says on its error output whether MeltaNo ended it.
''' </summary>
Friend Module Programa
    Function Main(args As String()) As Integer
        Dim voltou = False
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If Not voltou Then Console.Error.WriteLine("MeltaNo encerrou")
        Try
            Select Case args(0)
                Case "fechamento" : NaTela(AddressOf CaixaTests.FechaCaixaComDinheiroContado)
                Case "inicio" : NaTela(AddressOf JobsTests.IniciaAteAVenda)
                Case "cancelamento" : NaTela(Sub() CaixaTests.CancelaNaListaDeCupons())
            End Select
            Console.Error.WriteLine("MeltaNo não encerrou; mensagens: " & String.Join(" | ", Mensagens))
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        End Try
        voltou = True
        Return 1
    End Function
End Module
