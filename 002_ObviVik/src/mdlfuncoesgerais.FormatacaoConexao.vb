' Helpers for a desktop app: reading INI settings, filtering keystrokes, formatting numbers and
' dates for Brazilian display or as MySQL literals, checking profile permissions, and running
' MySQL queries. The query helpers share module-level connections and readers (myCON2/RsTabela2,
' myCON3/RsTabela3 and the ConexaoBd/RsTab slots), which they close or reopen on demand before
' each new command. VerificaPermissaoUsuario and CriaConexaoBd both query through
' RealizaConecaoMysqlDinamicaDataTable. The formatters catch conversion errors and return an empty
' string, and several also log through GravaErroGeral.
Imports System.Text
Imports System.IO
Imports System.ComponentModel
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Strings
Imports System.Math
Imports MySql.Data.MySqlClient


Partial Module mdlfuncoesgerais




    ''' <summary>
    ''' An empty file_name means Gwconfig.ini in the startup folder, and ModuloSat reads from the
    ''' SAT folder PastaSat. A missing key yields default_value, and values longer than the buffer come
    ''' back truncated. Any exception returns the literal "Error".
    ''' </summary>
    Public Function LeArquivoINI(ByVal file_name As String, ByVal section_name As String, ByVal key_name As String, ByVal default_value As String, Optional ByVal ModuloSat As Boolean = False) As String
        Try
            If file_name = "" Then
                file_name = Application.StartupPath + "\Gwconfig.ini"
            Else
                If ModuloSat = True Then
                    file_name = PastaSat + "\" + file_name
                Else
                    file_name = Application.StartupPath + "\" + file_name
                End If

            End If
            Const TamanhoBuffer As Integer = 500
            Dim buffer As New StringBuilder(TamanhoBuffer)
            ' GetPrivateProfileString fills the StringBuilder in place, so its capacity and the
            ' size argument must stay the same value or the API could write past what was
            ' allocated.
            GetPrivateProfileString(section_name, key_name, default_value, _
            buffer, TamanhoBuffer, file_name)
            Return buffer.ToString
        Catch ex As Exception
            Return "Error"
        End Try
    End Function

    ''' <summary>
    ''' Switches the filter popup of each existing column to a checked list, so this must run after
    ''' the grid's columns exist; columns added later keep their default mode.
    ''' </summary>
    Public Sub PadraoFiltro(GridBase As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Dim VarFor As Integer = 0
            If GridBase.Columns.Count > 0 Then
                For VarFor = 0 To GridBase.Columns.Count - 1 Step 1
                    GridBase.Columns(VarFor).OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
                Next
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Accepts only the keys 0–9 and Backspace and returns the character. Any other key leaves the
    ''' function without a Return, so it yields Nothing.
    ''' </summary>
    Public Function SomenteNumeros(e As KeyPressEventArgs)
        If e.KeyChar.ToString() = "0" Or e.KeyChar.ToString() = "1" Or e.KeyChar.ToString() = "2" Or e.KeyChar.ToString() = "3" Or e.KeyChar.ToString() = "4" Or e.KeyChar.ToString() = "5" Or e.KeyChar.ToString() = "6" Or e.KeyChar.ToString() = "7" Or e.KeyChar.ToString() = "8" Or e.KeyChar.ToString() = "9" Or e.KeyChar = ChrW(Keys.Back) Then
            Return e.KeyChar
        Else
        End If
    End Function

    ''' <summary>
    ''' Accepts digits, Backspace and a comma. A comma is returned only when ValorCampo has none
    ''' yet, so at most one decimal separator can be typed; rejected keys yield Nothing.
    ''' </summary>
    Public Function ValidaValorMonetarioDigitacao(e As KeyPressEventArgs, ValorCampo As String)
        If e.KeyChar.ToString() = "0" Or e.KeyChar.ToString() = "1" Or e.KeyChar.ToString() = "2" Or e.KeyChar.ToString() = "3" Or e.KeyChar.ToString() = "4" Or e.KeyChar.ToString() = "5" Or e.KeyChar.ToString() = "6" Or e.KeyChar.ToString() = "7" Or e.KeyChar.ToString() = "8" Or e.KeyChar.ToString() = "9" Or e.KeyChar.ToString() = "," Or e.KeyChar = ChrW(Keys.Back) Then
            If e.KeyChar.ToString() = "," Then
                If InStr(ValorCampo, ",") > 0 Then
                Else
                    Return e.KeyChar
                End If
            Else
                Return e.KeyChar
            End If
        Else
        End If
    End Function

    ''' <summary>
    ''' With "#,###" the integer part may be empty, so values below 1 lose the leading zero: under a
    ''' pt-BR culture 0.5 gives ",5000". Separators follow the current culture.
    ''' </summary>
    Public Function FormataMoedaBrasil4CasasDecimais(Valor)
        Try
            Return CType(Valor, Decimal).ToString("#,###.0000")
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function FormataMoedaBrasil3CasasDecimais(Valor)
        Try
            Return CType(Valor, Decimal).ToString("#,##0.000")
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Keeps the integer part and at most two decimal digits, cutting without rounding:
    ''' "1.234,5678" gives "1.234,56". With no comma, arry(1) is out of range and the Catch returns
    ''' the input unchanged.
    ''' </summary>
    Public Function TruncaValor(ValorTrunca As String)
        Try
            Dim sValorFormatadoFinalize As String
            Dim arry() As String
            arry = Split(ValorTrunca, ",")
            If arry.Length > 0 Then
                sValorFormatadoFinalize = arry(0) & "," & Mid(arry(1), 1, 2)
            Else
                sValorFormatadoFinalize = ValorTrunca
            End If
            Return sValorFormatadoFinalize
        Catch ex As Exception
            Return ValorTrunca
        End Try
    End Function


    ''' <summary>
    ''' Formats with five decimals first, so that truncation has digits to cut from. With
    ''' ArredondarValor False, 12.3456 gives "12,34560", is cut to "12,34" and prints "12,34". With
    ''' rounding on, the final two-decimal format rounds it to "12,35".
    ''' </summary>
    Public Function FormataMoedaBrasil2CasasDecimais(Valor)
        Try
            Dim sValorFormatadoFinalize As String
            sValorFormatadoFinalize = CType(Valor, Decimal).ToString("#,##0.00000")
            If ArredondarValor = True Then
            Else
                sValorFormatadoFinalize = CStr(TruncaValor(sValorFormatadoFinalize))
            End If
            ' Parses the intermediate text back to Decimal with the current culture. This depends
            ' on the earlier format having used the same culture's separators.
            sValorFormatadoFinalize = CType(sValorFormatadoFinalize, Decimal).ToString("#,##0.00")

            Return sValorFormatadoFinalize
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Converts a pt-BR formatted string to a MySQL decimal literal by removing the "." grouping
    ''' marks and turning the "," decimal mark into ".". For example, 1234.5 becomes
    ''' "1.234,5000000000" and then "1234.5000000000". Because of "#,###", a value below 1 has no
    ''' leading zero.
    ''' </summary>
    Public Function FormataMoedaMysql10Casas(Valor)
        Try
            Dim vlr As String = CType(Valor, Decimal).ToString("#,###.0000000000")
            vlr = vlr.Replace(".", "")
            vlr = vlr.Replace(",", ".")
            Return vlr
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Works like FormataMoedaMysql10Casas but with four decimals. "#,##0" keeps the leading zero,
    ''' so 0.5 gives "0.5000".
    ''' </summary>
    Public Function FormataMoedaMysql4Casas(Valor)
        Try
            Dim vlr As String = CType(Valor, Decimal).ToString("#,##0.0000")
            vlr = vlr.Replace(".", "")
            vlr = vlr.Replace(",", ".")
            Return vlr
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Works like the 4-place version but with three decimals. It uses "#,###", so 0.5 comes out as
    ''' ".500".
    ''' </summary>
    Public Function FormataMoedaMysql3Casas(Valor)
        Try
            Dim vlr As String = CType(Valor, Decimal).ToString("#,###.000")
            vlr = vlr.Replace(".", "")
            vlr = vlr.Replace(",", ".")
            Return vlr
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
            Return ""
        End Try
    End Function



    ''' <summary>
    ''' Reads the value as a percentage and returns its fraction with four decimals. For 12.34, the
    ''' text "12,34" becomes the digits "1234" and then "0.1234"; for 0.05, the digits "005" become
    ''' "0.0005".
    ''' </summary>
    Public Function FormataValorImpostoSomenteNumero(Valor)
        Try
            Dim vlr As String

            vlr = FormataMoedaBrasil2CasasDecimais(Valor)
            vlr = Replace(vlr, ",", "")
            vlr = Replace(vlr, ".", "")

            Dim numeroValor As String

            numeroValor = ""

            ' Only 1 to 4 digits are mapped. A value of 100 or more gives five or more digits, and
            ' numeroValor stays "".
            Select Case Len(vlr)
                Case "1"
                    numeroValor = "0.000" + vlr
                Case "2"
                    numeroValor = "0.00" + vlr
                Case "3"
                    numeroValor = "0.0" + vlr
                Case "4"
                    numeroValor = "0." + vlr
            End Select

            Return numeroValor
        Catch ex As Exception

            Return ""
        End Try
    End Function

    Public Function FormataMoedaMysql(Valor)
        Try
            Dim vlr As String = CType(Valor, Decimal).ToString("#,##0.00")
            vlr = vlr.Replace(".", "")
            vlr = vlr.Replace(",", ".")
            Return vlr
        Catch ex As Exception

            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Pads to three digits, so 7 gives "007". Larger numbers keep all of their digits.
    ''' </summary>
    Public Function FormataNumeroCaixa(Valor)
        Try
            Return CType(Valor, Single).ToString("000")
        Catch ex As Exception

            Return ""
        End Try
    End Function


    Public Function FormataDataBrasil(Valor)
        Try
            Return CType(Valor, Date).ToString("dd/MM/yyyy")
        Catch ex As Exception

            Return ""
        End Try
    End Function

    Public Function ObterDataAtualPadraoMysql()
        Try
            Return System.DateTime.Now.Date.ToString("yyyy-MM-dd")
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Function ObterDataHoraPadraoMysql()
        Try
            Dim Agora As Date = System.DateTime.Now
            ' Only the date part is zero-padded. Hour, minute and second are concatenated as plain
            ' integers, so 09:05:03 is written as "9:5:3".
            Return Agora.Date.ToString("yyyy-MM-dd") & " " & Agora.Hour & ":" & Agora.Minute & ":" & Agora.Second
        Catch ex As Exception

            Return ""
        End Try
    End Function

    Public Function FormataDataMysql(Valor)
        Try
            Return CType(Valor, Date).ToString("yyyy-MM-dd")
        Catch ex As Exception

            Return ""
        End Try
    End Function

    ''' <summary>
    ''' A master login ("SIM") skips the lookup. Otherwise access is granted only when gw_perfil has
    ''' a row for this profile and store whose SetorChecagem column equals 1. SetorChecagem goes
    ''' into the SQL as a column name, so it must name a real gw_perfil column.
    ''' </summary>
    Public Function VerificaPermissaoUsuario(PerfilOperadorConsulta As String, SetorChecagem As String) As Boolean
        Try
            If UsuarioMasterLogado = "SIM" Then
                Return True
            Else
                Dim TbPermissao As New DataTable
                TbPermissao = RealizaConecaoMysqlDinamicaDataTable("select " & SetorChecagem & " from gw_perfil where perfil='" & MySqlHelper.EscapeString(If(PerfilOperadorConsulta, "")) & "' and excluido=0 and " & SetorChecagem & "=1 and idloja='" & MdlLicenca.Idloja & "'", 1)
                ' The query helper logs errors itself and returns an empty table, so a failing
                ' query also ends here with False.
                If TbPermissao.Rows.Count > 0 Then
                    TbPermissao = Nothing
                    Return True
                End If
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs SqlBanco on the shared myCON3 connection and leaves the open reader in RsTabela3 for
    ''' the caller. The previous reader is closed first, since a MySqlConnection cannot run a new
    ''' command while a reader is open on it.
    ''' </summary>
    Public Sub RealizaConecaoMysql3(SqlBanco As String)
        Try
            If Not IsNothing(RsTabela3) Then
                RsTabela3.Close()
            End If
            ' Creates the connection when none exists and replaces it when it is not Open. An
            ' already open connection is reused as is.
            If IsNothing(myCON3) Then
                myCON3 = Nothing
                myCON3 = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                myCON3.Open()
            Else
                If myCON3.State <> ConnectionState.Open Then
                    myCON3 = Nothing
                    myCON3 = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCON3.Open()
                End If
            End If

            myCMD3 = New MySqlCommand(SqlBanco, myCON3)
            RsTabela3 = myCMD3.ExecuteReader()
        Catch ex As Exception
            ' On failure RsTabela3 still holds the earlier reader, which was already closed above.
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' Same pattern as RealizaConecaoMysql3, using myCON2, myCMD2 and RsTabela2, so the two callers
    ''' can hold results side by side.
    ''' </summary>
    Public Sub RealizaConecaoMysql2(SqlBanco As String)
        Try
            If Not IsNothing(RsTabela2) Then
                RsTabela2.Close()
            End If

            If IsNothing(myCON2) Then
                myCON2 = Nothing
                myCON2 = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                myCON2.Open()
            Else
                If myCON2.State <> ConnectionState.Open Then
                    myCON2 = Nothing
                    myCON2 = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCON2.Open()
                End If
            End If

            myCMD2 = New MySqlCommand(SqlBanco, myCON2)
            RsTabela2 = myCMD2.ExecuteReader()
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub


    Public Sub CriaConexaoBd()
        Try
            Dim VarFor, VarFor2 As Integer

            VarFor = 0
            ' Runs the same query twice on slot 1 and discards the results. This opens or reopens
            ' ConexaoBd(1) before the image loop.
            For VarFor = 1 To 2
                RealizaConecaoMysqlDinamicaDataTable("select id from gw_android_lic", 1)
            Next


            VarFor = 0
            Dim TabelaLoadLogo As New DataTable
            TabelaLoadLogo = RealizaConecaoMysqlDinamicaDataTable("select caminho_img,codigo,subgrupo from gw_produto where idloja='" & MdlLicenca.Idloja & "' and excluido=0 and caminho_img<>''", 1)
            If TabelaLoadLogo.Rows.Count > 0 Then
                ' For each product with an image path, deletes the cached files named
                ' Idloja+codigo and Idloja+subgrupo, then downloads the product image from the
                ' database host's web port into TempImg.
                For VarFor2 = 0 To TabelaLoadLogo.Rows.Count - 1 Step 1
                    If System.IO.File.Exists(Application.StartupPath + "\TempImg\" & MdlLicenca.Idloja & TabelaLoadLogo.Rows(VarFor2)("codigo") & ".jpg") Then
                        System.IO.File.Delete(Application.StartupPath + "\TempImg\" & MdlLicenca.Idloja & TabelaLoadLogo.Rows(VarFor2)("codigo") & ".jpg")
                    End If

                    If System.IO.File.Exists(Application.StartupPath + "\TempImg\" & MdlLicenca.Idloja & TabelaLoadLogo.Rows(VarFor2)("subgrupo") & ".jpg") Then
                        System.IO.File.Delete(Application.StartupPath + "\TempImg\" & MdlLicenca.Idloja & TabelaLoadLogo.Rows(VarFor2)("subgrupo") & ".jpg")
                    End If

                    BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/produtos/" & MdlLicenca.Idloja & TabelaLoadLogo.Rows(VarFor2)("codigo") & ".jpg", "\" & MdlLicenca.Idloja & TabelaLoadLogo.Rows(VarFor2)("codigo") & ".jpg", Application.StartupPath + "\TempImg")
                    ' Both downloads use the codigo URL. This second call saves that same image
                    ' under the subgrupo file name.
                    BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/produtos/" & MdlLicenca.Idloja & TabelaLoadLogo.Rows(VarFor2)("codigo") & ".jpg", "\" & MdlLicenca.Idloja & TabelaLoadLogo.Rows(VarFor2)("subgrupo") & ".jpg", Application.StartupPath + "\TempImg")

                Next
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Runs SqlBanco on the connection slot NumeroBaseTabela and returns the rows as a DataTable.
    ''' Errors are recognised by their upper-cased message text. Two messages trigger retries, one
    ''' returns partial data, and all others are logged and return what was loaded so far.
    ''' </summary>
    Public Function RealizaConecaoMysqlDinamicaDataTable(SqlBanco As String, Optional NumeroBaseTabela As Integer = 1) As DataTable
        Dim MsgRetorno As String
        Dim Rs As MySqlDataReader
        Dim myCMD As MySqlCommand
        Dim TabRegistro As New DataTable
        MsgRetorno = ""
        ' Tentativa starts at 1 and a retry is allowed while it is at most 2. This gives at most
        ' three attempts in total.
        Dim Tentativa As Integer = 1

Reexecuta:
        Try

            ' Closes any reader left in this slot, because the connection cannot start a new
            ' command while one is open.
            If Not IsNothing(RsTab(NumeroBaseTabela)) Then
                RsTab(NumeroBaseTabela).Close()
            End If

            If IsNothing(ConexaoBd(NumeroBaseTabela)) Then
                ConexaoBd(NumeroBaseTabela) = Nothing
                ConexaoBd(NumeroBaseTabela) = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                ConexaoBd(NumeroBaseTabela).Open()
            Else
                If ConexaoBd(NumeroBaseTabela).State <> ConnectionState.Open Then
                    ConexaoBd(NumeroBaseTabela) = Nothing
                    ConexaoBd(NumeroBaseTabela) = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    ConexaoBd(NumeroBaseTabela).Open()
                End If
            End If
            myCMD = New MySqlCommand(SqlBanco, ConexaoBd(NumeroBaseTabela))
            Rs = myCMD.ExecuteReader()
            TabRegistro.Load(Rs)
            Rs.Close()
            myCMD = Nothing
            Return TabRegistro
        Catch ex As Exception
            ' The cases below compare against exact message texts, including a Portuguese
            ' DataTable constraint message, so a change of library language or wording sends the
            ' error to Case Else.
            MsgRetorno = UCase(Err.Description)
            If Not IsNothing(Rs) AndAlso Not Rs.IsClosed Then
                Rs.Close()
            End If
            Select Case MsgRetorno
                ' Constraint violations raised while loading are ignored, and the rows already in
                ' TabRegistro are returned.
                Case UCase("Falha ao ativar restrições. Uma ou mais linhas contêm valores que violam as restrições non-null, unique ou foreign-key.")
                    Rs.Close()
                    Return TabRegistro
                ' This error means the shared connection was lost. GoTo jumps back and the slot's
                ' connection is rebuilt.
                Case UCase("Connection must be valid and open.")
                    If Tentativa <= 2 Then
                        Tentativa += 1
                        GoTo Reexecuta
                    End If
                Case UCase("Invalid attempt to Read when reader is closed.")
                    If Tentativa <= 2 Then
                        Tentativa += 1
                        ' The retry starts from a fresh DataTable so rows from the failed attempt
                        ' are not loaded twice.
                        TabRegistro = New DataTable
                        GoTo Reexecuta
                    End If
                Case Else
                    GravaErroGeral(ex.Message, ex.Message)
            End Select

            ' Reached after logging, or after the retry limit is used up. The table may be empty
            ' or partly filled.
            Return TabRegistro
        End Try
    End Function

End Module
