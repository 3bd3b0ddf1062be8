' Stands in for ACBrFramework's serial-port settings shared by its devices; no port is opened.
Namespace ACBrFramework

    Public Enum SerialParity
        None
    End Enum

    Public Enum SerialStopBits
        One
    End Enum

    Public Enum SerialHandShake
        None
    End Enum

    Public Class ACBrDevice
        Public Property Porta As String = ""
        Public Property Baud As Integer = 9600
        Public Property DataBits As Integer = 8
        Public Property Parity As SerialParity
        Public Property StopBits As SerialStopBits
        Public Property HandShake As SerialHandShake
        Public Property TimeOut As Integer = 3
    End Class

    ''' <summary>Files the stand-in devices read and write sit beside the program.</summary>
    Friend Module Arquivos
        Friend Function AoLadoDoExe(nome As String) As String
            Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, nome)
        End Function
    End Module

End Namespace
