' Scans the machine's network adapters and stores in MacRede the hardware address of the first one
' that is not loopback, tunnel or PPP and whose address is neither empty nor the excluded
' constant.
Imports System.Net.NetworkInformation
Public Class cls_configuracao_dados_computador

    Public Property SistemaOperacional As String
    Public Property NomeComputador As String
    Public Property IpLocal As String
    Public Property MacRede As String

    Public Sub CarregaInformacaoMaquina()

        Try
            Dim nics = NetworkInterface.GetAllNetworkInterfaces()
            Dim Mac As String = String.Empty
            ' Adapter order from GetAllNetworkInterfaces decides which address wins; if no adapter
            ' qualifies, MacRede keeps its previous value.
            For Each s In nics
                Select Case s.NetworkInterfaceType
                    Case NetworkInterfaceType.Loopback, NetworkInterfaceType.Tunnel
                    Case NetworkInterfaceType.Ppp
                    Case Else
                        If (Not (s.GetPhysicalAddress().ToString() = String.Empty) And Not (s.GetPhysicalAddress().ToString() = "00000000000000E0")) Then
                            Me.MacRede = s.GetPhysicalAddress().ToString()
                            Exit For
                        End If
                End Select
            Next s
        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message.
            Throw New Exception(ex.Message)
        End Try

    End Sub

End Class
