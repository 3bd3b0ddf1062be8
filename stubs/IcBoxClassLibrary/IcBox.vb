' Stands in for IcBoxClassLibrary (caller-ID box on a serial port): opens without a port and reports only the calls fed to it, one line each in IcBox_chamadas.txt beside the exe.
Imports System.IO

Namespace IcBoxClassLibrary

    Public Class IcBox

        Public ReadOnly Property isConnected As Boolean

        Public Sub initialize(parametros As String)
        End Sub

        Public Function openCom(portaSerial As String) As Boolean
            _isConnected = True
            Return True
        End Function

        Public Sub closeCom()
            _isConnected = False
        End Sub

        ''' <summary>Returns the box's next event line, or "" when no call came in.</summary>
        Public Function getEvent(timeout As Integer) As String
            If Not isConnected Then Return ""
            Dim arq = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IcBox_chamadas.txt")
            If Not File.Exists(arq) Then Return ""
            Dim linhas = File.ReadAllLines(arq).ToList()
            If linhas.Count = 0 Then Return ""
            File.WriteAllLines(arq, linhas.Skip(1))
            Return linhas(0)
        End Function

    End Class

End Namespace
