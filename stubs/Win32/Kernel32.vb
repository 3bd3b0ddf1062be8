' Stand-in for the Windows Kernel32 profile calls GetPrivateProfileString and WritePrivateProfileString: reads and writes the INI file itself.
Imports System.IO
Imports System.Text

''' <summary>
''' The INI calls with the Windows rules the callers rely on: sections and keys match whatever their
''' case, a value loses the blanks around it and one pair of enclosing quotes, a missing file, section
''' or key yields the default, and a write creates the file, the section or the key when missing (not
''' the folder). The file is in UTF-8 without BOM whatever the machine's locale (the encoding GwServer
''' reads and writes the request and answer files in) with CRLF line ends. On a machine whose paths are
''' not in Windows form, a Windows path is taken over: backslashes become slashes, the drive letter
''' falls away (c:\EvraFen\Sat is /EvraFen/Sat) and the file name matches whatever its case.
''' </summary>
Public Module Kernel32

    Private ReadOnly Codificacao As Encoding = New UTF8Encoding(False)

    ''' <summary>
    ''' Copies the value, or the default, into lpReturnedString, cut to nSize - 1 characters, and
    ''' answers the number of characters copied.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim valor As String = If(lpDefault, "").TrimEnd()
        Dim linhas = LerLinhas(lpFileName)
        Dim linha = LinhaChave(linhas, lpAppName, lpKeyName)
        If linha >= 0 Then
            valor = linhas(linha).Substring(linhas(linha).IndexOf("="c) + 1).Trim()
            If valor.Length > 1 AndAlso (valor(0) = """"c OrElse valor(0) = "'"c) AndAlso valor(valor.Length - 1) = valor(0) Then valor = valor.Substring(1, valor.Length - 2)
        End If
        If valor.Length > nSize - 1 Then valor = valor.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString.Length = 0
        lpReturnedString.Append(valor)
        Return valor.Length
    End Function

    ''' <summary>
    ''' Sets key = lpString in the section, in place when the key exists, else after the section's
    ''' last line, else in a new section at the end. lpString Nothing removes the key. Answers 1, or
    ''' 0 when the folder does not exist.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim arquivo = CaminhoLocal(lpFileName)
        If Not Directory.Exists(Path.GetDirectoryName(Path.GetFullPath(arquivo))) Then Return 0
        Dim linhas = LerLinhas(lpFileName)
        Dim linha = LinhaChave(linhas, lpAppName, lpKeyName)
        Dim secao = LinhaSecao(linhas, lpAppName)
        If lpString Is Nothing Then
            If linha >= 0 Then linhas.RemoveAt(linha)
        ElseIf linha >= 0 Then
            linhas(linha) = lpKeyName & "=" & lpString
        ElseIf secao >= 0 Then
            Dim fim = FimSecao(linhas, secao)
            While fim > secao + 1 AndAlso linhas(fim - 1).Trim() = ""
                fim -= 1
            End While
            linhas.Insert(fim, lpKeyName & "=" & lpString)
        Else
            linhas.Add("[" & lpAppName & "]")
            linhas.Add(lpKeyName & "=" & lpString)
        End If
        File.WriteAllText(arquivo, String.Concat(linhas.Select(Function(l) l & vbCrLf)), Codificacao)
        Return 1
    End Function

    Private Function CaminhoLocal(ByVal arquivo As String) As String
        If Path.DirectorySeparatorChar = "\"c Then Return arquivo
        arquivo = arquivo.Replace("\"c, "/"c)
        If arquivo.Length > 1 AndAlso arquivo(1) = ":"c Then arquivo = arquivo.Substring(2)
        Dim pasta = Path.GetDirectoryName(Path.GetFullPath(arquivo))
        If Not File.Exists(arquivo) AndAlso Directory.Exists(pasta) Then
            arquivo = If(Directory.GetFiles(pasta).FirstOrDefault(Function(f) String.Equals(Path.GetFileName(f), Path.GetFileName(arquivo), StringComparison.OrdinalIgnoreCase)), arquivo)
        End If
        Return arquivo
    End Function

    Private Function LerLinhas(ByVal arquivo As String) As List(Of String)
        arquivo = CaminhoLocal(arquivo)
        If Not File.Exists(arquivo) Then Return New List(Of String)
        Return File.ReadAllLines(arquivo, Codificacao).ToList()
    End Function

    Private Function LinhaSecao(ByVal linhas As List(Of String), ByVal secao As String) As Integer
        Return linhas.FindIndex(Function(l) l.Trim().StartsWith("[") AndAlso l.Contains("]") AndAlso
            String.Equals(l.Trim().Substring(1, l.Trim().IndexOf("]"c) - 1).Trim(), secao, StringComparison.OrdinalIgnoreCase))
    End Function

    Private Function FimSecao(ByVal linhas As List(Of String), ByVal secao As Integer) As Integer
        Dim fim = linhas.FindIndex(secao + 1, Function(l) l.Trim().StartsWith("["))
        Return If(fim < 0, linhas.Count, fim)
    End Function

    Private Function LinhaChave(ByVal linhas As List(Of String), ByVal secao As String, ByVal chave As String) As Integer
        Dim inicio = LinhaSecao(linhas, secao)
        If inicio < 0 Then Return -1
        Dim fim = FimSecao(linhas, inicio)
        Return linhas.FindIndex(inicio + 1, fim - inicio - 1, Function(l) l.Contains("=") AndAlso
            String.Equals(l.Substring(0, l.IndexOf("="c)).Trim(), chave, StringComparison.OrdinalIgnoreCase))
    End Function

End Module
