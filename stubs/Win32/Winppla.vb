' Stand-in for WINPPLA.DLL, the PPLA label printer library: one USB label printer whose labels go to a spool file.
Imports System.IO
Imports System.Text

''' <summary>
''' One label printer on USB port 1. Its device path is the spool file WINPPLA-USB1.prn in the temp
''' folder: A_CreatePrn opens it, the A_Prn_* and A_Bar2d_* calls compose a label as one text line
''' per element, and A_Print_Out appends the label to the device once per copy. Calls answer 0 for
''' success.
''' </summary>
Public Module Winppla

    Private ReadOnly NomeImpressora As String = "PPLA USB label printer"
    Private ReadOnly CaminhoImpressora As String = Path.Combine(Path.GetTempPath(), "WINPPLA-USB1.prn")
    Private Aberta As String
    Private ReadOnly Etiqueta As New List(Of String)

    Public Function A_Get_DLL_VersionA(ByVal nShowMessage As Integer) As Integer
        Return 400
    End Function

    Public Function A_GetUSBBufferLen() As Integer
        Return NomeImpressora.Length + 1
    End Function

    Public Function A_EnumUSB(ByVal buf As Byte()) As Integer
        Encoding.ASCII.GetBytes(NomeImpressora, 0, Math.Min(NomeImpressora.Length, buf.Length), buf, 0)
        Return 0
    End Function

    Public Function A_GetUSBDeviceInfo(ByVal nPort As Integer, ByVal pDeviceName As Byte(), ByRef pDeviceNameLen As Integer, ByVal pDevicePath As Byte(), ByRef pDevicePathLen As Integer) As Integer
        If nPort <> 1 Then Return 1
        pDeviceNameLen = Encoding.ASCII.GetBytes(NomeImpressora, 0, Math.Min(NomeImpressora.Length, pDeviceName.Length), pDeviceName, 0)
        pDevicePathLen = Encoding.ASCII.GetBytes(CaminhoImpressora, 0, Math.Min(CaminhoImpressora.Length, pDevicePath.Length), pDevicePath, 0)
        Return 0
    End Function

    ''' <summary>
    ''' Opens the printer at the device path filename (selection 12 is USB).
    ''' </summary>
    Public Function A_CreatePrn(ByVal selection As Integer, ByVal filename As String) As Integer
        If String.IsNullOrEmpty(filename) Then Return 1
        Aberta = filename
        Etiqueta.Clear()
        Return 0
    End Function

    Public Sub A_Clear_Memory()
        Etiqueta.Clear()
    End Sub

    Public Function A_Prn_Text(ByVal x As Integer, ByVal y As Integer, ByVal ori As Integer, ByVal font As Integer, ByVal typee As Integer, ByVal hor_factor As Integer, ByVal ver_factor As Integer, ByVal mode As Byte, ByVal numeric As Integer, ByVal data As String) As Integer
        Etiqueta.Add(String.Join(",", "TEXT", x, y, ori, font, typee, hor_factor, ver_factor, mode, numeric, data))
        Return 0
    End Function

    Public Function A_Prn_Barcode(ByVal x As Integer, ByVal y As Integer, ByVal ori As Integer, ByVal typee As Byte, ByVal narrow As Integer, ByVal width As Integer, ByVal height As Integer, ByVal mode As Byte, ByVal numeric As Integer, ByVal data As String) As Integer
        Etiqueta.Add(String.Join(",", "BARCODE", x, y, ori, ChrW(typee), narrow, width, height, mode, numeric, data))
        Return 0
    End Function

    Public Function A_Bar2d_QR_A(ByVal x As Integer, ByVal y As Integer, ByVal ori As Integer, ByVal mult As Byte, ByVal value As Integer, ByVal mode As Byte, ByVal numeric As Integer, ByVal data As String) As Integer
        Etiqueta.Add(String.Join(",", "QRCODE", x, y, ori, mult, value, mode, numeric, data))
        Return 0
    End Function

    ''' <summary>
    ''' Prints the composed label copies times on the open printer and starts a new label.
    ''' </summary>
    Public Function A_Print_Out(ByVal width As Integer, ByVal height As Integer, ByVal copies As Integer, ByVal amount As Integer) As Integer
        If Aberta Is Nothing Then Return 1
        For copia = 1 To copies
            File.AppendAllText(Aberta, String.Concat(Etiqueta.Select(Function(l) l & vbCrLf)) & "PRINT" & vbCrLf)
        Next
        Etiqueta.Clear()
        Return 0
    End Function

    Public Sub A_ClosePrn()
        Aberta = Nothing
    End Sub

End Module
