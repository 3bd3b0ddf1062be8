' Helpers that turn numbers and dates into Brazilian display text or MySQL literal text, filter
' keystrokes, read INI settings, check profile permissions and total monthly commissions or sales.
' They work through module-level state declared outside these lines: the Sql text, the RsTabela,
' RsTabela2 and RsTabela3 readers, the myCON2 and myCON3 connections, and the ArredondarValor,
' UsuarioMasterLogado and Idloja values. The monthly totals build a first and last day, turn both
' into yyyy-MM-dd with FormataDataMysql, run the query and read the shared reader. Most failures
' go to GravaErroGeral and return an empty string, zero or Nothing instead of throwing.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text
Imports System.Drawing.Drawing2D
Imports Newtonsoft
Imports GMap.NET
Imports GMap.NET.WindowsForms
Imports GMap.NET.WindowsForms.Markers
Imports System.Net.Mail
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Partial Module mdlfuncoesgerais


    ''' <summary>
    ''' Returns ValorBase as a percentage of ValorPrincipal, e.g. 25 and 200 give 12.5. Double
    ''' division by a zero ValorPrincipal does not throw; it yields Infinity or NaN. If a conversion
    ''' fails, the result is left as Nothing.
    ''' </summary>
    Public Function ObterPorcentagemValor(ValorBase, ValorPrincipal)
        Try
            Dim TotalPorcentagem As Double
            Dim ValorBaseC As Double
            Dim ValorPrincipalC As Double
            ValorBaseC = CDbl(ValorBase)

            ValorPrincipalC = CDbl(ValorPrincipal)


            TotalPorcentagem = (ValorBaseC / ValorPrincipalC) * 100

            ObterPorcentagemValor = TotalPorcentagem
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Sums valor_comissao for one store over a whole calendar month. Returns 0 when there are no
    ''' rows or the sum is NULL, and Nothing if an exception is caught.
    ''' </summary>
    Public Function ObterComissaoPeriodo(ByVal MesVendas, ByVal AnoVendas, ByVal IdEmpresa)
        Try
            Dim DataAteConsulta As Date
            Dim DataDeConsulta As Date
            ' The date is parsed from text under the current culture, so "01/" must be read as day
            ' one for the month range to be right.
            DataDeConsulta = "01/" & MesVendas & "/" & AnoVendas
            DataAteConsulta = DateAdd(DateInterval.Month, 1, DataDeConsulta)
            ' Adding one month and then subtracting one day gives the month's last day, e.g. 29
            ' for month 2 of a leap year, so both range ends are inclusive.
            DataAteConsulta = DateAdd(DateInterval.Day, -1, DataAteConsulta)

            Dim DataMysqlin As String
            Dim DataMysqlout As String

            DataMysqlin = FormataDataMysql(DataDeConsulta)
            DataMysqlout = FormataDataMysql(DataAteConsulta)

            Sql = "select sum(valor_comissao) as total from gw_financeiro_comissao where excluido=0 and idloja='" & MySqlHelper.EscapeString("" & IdEmpresa) & "' and data_base>='" & DataMysqlin & "' and data_base<='" & DataMysqlout & "'"
            RealizaConecaoMysql(Sql)
            ' RealizaConecaoMysql leaves its result in the shared RsTabela, so the sum is read
            ' from there and not from a return value.
            If RsTabela.HasRows Then
                RsTabela.Read()
                If Not IsDBNull(RsTabela("total")) Then
                    ObterComissaoPeriodo = RsTabela("total")
                Else
                    ObterComissaoPeriodo = 0
                End If
            Else
                ObterComissaoPeriodo = 0
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Same month range as ObterComissaoPeriodo but sums total_produto in gw_produto_mov, and it
    ''' also returns 0 when an exception is caught.
    ''' </summary>
    Public Function ObterVendasMes(ByVal MesVendas, ByVal AnoVendas, ByVal IdEmpresa)
        Try
            Dim DataAteConsulta As Date
            Dim DataDeConsulta As Date
            DataDeConsulta = "01/" & MesVendas & "/" & AnoVendas
            DataAteConsulta = DateAdd(DateInterval.Month, 1, DataDeConsulta)
            DataAteConsulta = DateAdd(DateInterval.Day, -1, DataAteConsulta)

            Dim DataMysqlin As String
            Dim DataMysqlout As String

            DataMysqlin = FormataDataMysql(DataDeConsulta)
            DataMysqlout = FormataDataMysql(DataAteConsulta)

            Sql = "select sum(total_produto) as total from gw_produto_mov where excluido=0 and idloja='" & MySqlHelper.EscapeString("" & IdEmpresa) & "' and data_base>='" & DataMysqlin & "' and data_base<='" & DataMysqlout & "'"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                RsTabela.Read()
                If Not IsDBNull(RsTabela("total")) Then
                    ObterVendasMes = RsTabela("total")
                Else
                    ObterVendasMes = 0
                End If
            Else
                ObterVendasMes = 0
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            ObterVendasMes = 0
        End Try
    End Function

    ''' <summary>
    ''' Reads one INI key through the Win32 GetPrivateProfileString call. An empty file name means
    ''' Gwconfig.ini, and any other name is treated as relative to the startup folder. Any exception
    ''' returns the literal "Error" and not default_value.
    ''' </summary>
    Function LeArquivoINI(ByVal file_name As String, ByVal section_name As String, ByVal key_name As String, ByVal default_value As String) As String
        Try
            If file_name = "" Then
                file_name = Application.StartupPath + "\Gwconfig.ini"
            Else
                file_name = Application.StartupPath + "\" + file_name
            End If
            ' The 500-character buffer caps the value; longer entries come back truncated.
            Dim sb As New System.Text.StringBuilder(500)
            GetPrivateProfileString(section_name, key_name, default_value, sb, 500, file_name)
            LeArquivoINI = sb.ToString
        Catch ex As Exception
            LeArquivoINI = "Error"
        End Try
    End Function


    ''' <summary>
    ''' Sets every column of the grid to use a checked-list filter popup; an empty column set does
    ''' nothing.
    ''' </summary>
    Public Sub PadraoFiltro(ByVal GridBase As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Dim Cont As Integer
            Cont = 0
            If GridBase.Columns.Count > 0 Then
                For Cont = 0 To GridBase.Columns.Count - 1
                    GridBase.Columns(Cont).OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
                Next
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the typed character for digits 0–9 and backspace; for any other key the result stays
    ''' Nothing.
    ''' </summary>
    Public Function SomenteNumeros(e As KeyPressEventArgs)
        If e.KeyChar.ToString = "0" Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or e.KeyChar.ToString = "4" Or e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" Or e.KeyChar = Chr(Keys.Back) Then
            SomenteNumeros = e.KeyChar
        Else
        End If
    End Function

    ''' <summary>
    ''' Like SomenteNumeros but also accepts a comma as decimal separator. A comma is accepted only
    ''' if ValorCampo has none yet (InStr returns 0), so at most one can be typed.
    ''' </summary>
    Public Function ValidaValorMonetarioDigitacao(e As KeyPressEventArgs, ValorCampo As String)
        If e.KeyChar.ToString = "0" Or e.KeyChar.ToString = "1" Or e.KeyChar.ToString = "2" Or e.KeyChar.ToString = "3" Or e.KeyChar.ToString = "4" Or e.KeyChar.ToString = "5" Or e.KeyChar.ToString = "6" Or e.KeyChar.ToString = "7" Or e.KeyChar.ToString = "8" Or e.KeyChar.ToString = "9" Or e.KeyChar.ToString = "," Or e.KeyChar = Chr(Keys.Back) Then
            If e.KeyChar.ToString = "," Then
                If InStr(ValorCampo, ",") <= 0 Then
                    ValidaValorMonetarioDigitacao = e.KeyChar
                Else
                End If
            Else
                ValidaValorMonetarioDigitacao = e.KeyChar
            End If
        Else
        End If
    End Function

    Public Function FormataMoedaBrasil4CasasDecimais(ByVal Valor)
        Try
            Dim ValorSistema As String

            ' With "#,###" an integer part of zero prints nothing, so 0.5 becomes ",5000" in a
            ' comma-decimal culture, unlike the "0" used in the three-decimal version.
            ValorSistema = CDbl(Valor).ToString("#,###.0000")

            FormataMoedaBrasil4CasasDecimais = ValorSistema
        Catch ex As Exception
            FormataMoedaBrasil4CasasDecimais = ""
        End Try
    End Function

    Public Function FormataMoedaBrasil3CasasDecimais(ByVal Valor)
        Try
            Dim ValorSistema As String

            ValorSistema = CDbl(Valor).ToString("#,##0.000")

            FormataMoedaBrasil3CasasDecimais = ValorSistema
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            FormataMoedaBrasil3CasasDecimais = ""
        End Try
    End Function

    ''' <summary>
    ''' Cuts a comma-decimal string to two decimal places without rounding, e.g. "1.234,56789"
    ''' becomes "1.234,56".
    ''' </summary>
    Public Function TruncaValor(ValorTrunca As String)
        Try
            Dim ValorFinal As String
            Dim RetornoRemove() As String

            RetornoRemove = Split(ValorTrunca, ",")
            If RetornoRemove.Length > 0 Then
                ' When the text has no comma, index 1 does not exist. The exception is caught and
                ' the input comes back unchanged.
                ValorFinal = RetornoRemove(0) & "," & Mid(RetornoRemove(1), 1, 2)
            Else
                ValorFinal = ValorTrunca
            End If

            TruncaValor = ValorFinal
        Catch ex As Exception
            TruncaValor = ValorTrunca
        End Try
    End Function

    Public Function FormataZeros12Dig(ByVal Valor)
        Try
            Dim ValorSistema As String

            ' Non-numeric input is formatted as zero, giving twelve zeros.
            If Not IsNumeric(Valor) Then
                Valor = "0"
            End If

            ' Double precision keeps every digit of a twelve-digit code. Fractions are rounded
            ' by the format, e.g. 4.6
            ' gives "000000000005".
            ValorSistema = CDbl(Valor).ToString("000000000000")

            FormataZeros12Dig = ValorSistema
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            FormataZeros12Dig = ""
        End Try
    End Function

    ''' <summary>
    ''' Pads to at least five digits, e.g. 42 gives "00042". Longer values keep all their digits, so
    ''' 123456 gives "123456".
    ''' </summary>
    Public Function FormataZeros5Dig(ByVal Valor)
        Try
            Dim ValorSistema As String

            If Not IsNumeric(Valor) Then
                Valor = "0"
            End If

            ValorSistema = CSng(Valor).ToString("00000")

            FormataZeros5Dig = ValorSistema
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            FormataZeros5Dig = ""
        End Try
    End Function

    ''' <summary>
    ''' Formats to two decimals, either truncating or rounding depending on the module-level
    ''' ArredondarValor flag.
    ''' </summary>
    Public Function FormataMoedaBrasil2CasasDecimais(ByVal Valor)
        Try
            Dim ValorSistema As String

            If Not IsNumeric(Valor) Then
                Valor = "0"
            End If
            ' Five decimals are printed first so TruncaValor has digits to cut. This relies on the
            ' current culture using ',' as the decimal mark.
            ValorSistema = CDbl(Valor).ToString("#,##0.00000")

            If Not ArredondarValor Then
                ' Truncating path: 1234.5678 becomes "1.234,56780" and then "1.234,56".
                ValorSistema = TruncaValor(ValorSistema)
            Else
                ' Rounding path: Math.Round with its default midpoint rule (to even) gives 1234.57
                ' for 1234.5678. The Double is stored back into the String variable.
                ValorSistema = Math.Round(CDbl(ValorSistema), 2)
            End If

            ' Both paths are parsed again under the current culture and reformatted, so thousands
            ' grouping and two fixed decimals are restored.
            ValorSistema = CDbl(ValorSistema).ToString("#,##0.00")

            FormataMoedaBrasil2CasasDecimais = ValorSistema
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            FormataMoedaBrasil2CasasDecimais = ""
        End Try
    End Function

    ''' <summary>
    ''' Produces a MySQL numeric literal with ten decimals. Decimal is used here so the extra places
    ''' come from exact decimal arithmetic rather than from Double.
    ''' </summary>
    Public Function FormataMoedaMysql10Casas(ByVal Valor)
        Try
            Dim ValorSistema As String

            ValorSistema = CDec(Valor).ToString("#,###.0000000000")

            ' These replacements assume a culture grouping with '.' and separating decimals with
            ' ','. Removing the dots first and then turning the comma into a dot turns
            ' "1.234,5000000000" into "1234.5000000000".
            ValorSistema = ValorSistema.Replace(".", "")
            ValorSistema = ValorSistema.Replace(",", ".")

            FormataMoedaMysql10Casas = ValorSistema
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            FormataMoedaMysql10Casas = ""
        End Try
    End Function

    Public Function FormataMoedaMysql4Casas(ByVal Valor)
        Try
            Dim ValorSistema As String

            ' Same culture conversion as FormataMoedaMysql10Casas, with four decimals. A zero
            ' integer part prints nothing, so 0.25 becomes ".2500".
            ValorSistema = CDbl(Valor).ToString("#,###.0000")

            ValorSistema = ValorSistema.Replace(".", "")
            ValorSistema = ValorSistema.Replace(",", ".")

            FormataMoedaMysql4Casas = ValorSistema
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            FormataMoedaMysql4Casas = ""
        End Try
    End Function

    Public Function FormataMoedaMysql3Casas(ByVal Valor)
        Try
            Dim ValorSistema As String

            ' Three-decimal variant of the same conversion, e.g. 1234.5 gives "1234.500".
            ValorSistema = CDbl(Valor).ToString("#,###.000")

            ValorSistema = ValorSistema.Replace(".", "")
            ValorSistema = ValorSistema.Replace(",", ".")

            FormataMoedaMysql3Casas = ValorSistema
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            FormataMoedaMysql3Casas = ""
        End Try
    End Function

    Public Function FormataMoedaMysql(ByVal Valor)
        Try
            Dim ValorSistema As String

            ' Two-decimal variant, e.g. 1234.5 gives "1234.50". Unlike the other Mysql formatters,
            ' a failure returns "" without logging.
            ValorSistema = CDbl(Valor).ToString("#,###.00")

            ValorSistema = ValorSistema.Replace(".", "")
            ValorSistema = ValorSistema.Replace(",", ".")

            FormataMoedaMysql = ValorSistema
        Catch ex As Exception
            FormataMoedaMysql = ""
        End Try
    End Function

    Public Function FormataDataBrasil(ByVal Valor)
        Try
            Dim ValorSistema As String

            ' Any value CDate accepts is rendered day-first. Unparseable input returns "" without
            ' logging.
            ValorSistema = CDate(Valor).ToString("dd/MM/yyyy")

            FormataDataBrasil = ValorSistema
        Catch ex As Exception
            FormataDataBrasil = ""
        End Try
    End Function

    Public Function ObterDataAtualPadraoMysql()
        Try
            Dim ValorSistema As String
            ' Today's date only, with no time part, in the yyyy-MM-dd form MySQL date columns
            ' take.
            ValorSistema = Date.Now.Date.ToString("yyyy-MM-dd")
            ValorSistema = ValorSistema
            ObterDataAtualPadraoMysql = ValorSistema
        Catch ex As Exception
            ObterDataAtualPadraoMysql = ""
        End Try
    End Function

    Public Function ObterDataHoraPadraoMysql()
        Try
            Dim ValorSistema As String
            ' The current time is captured once, so the date and time parts come from the same
            ' instant even across midnight.
            Dim Agora As Date = Date.Now
            ValorSistema = Agora.Date.ToString("yyyy-MM-dd")
            ' Hour, minute and second are not zero-padded, so a time early in the day comes out as
            ' e.g. "9:5:3".
            ValorSistema = ValorSistema & " " & CStr(Agora.Hour) & ":" & CStr(Agora.Minute) & ":" & CStr(Agora.Second)
            ObterDataHoraPadraoMysql = ValorSistema
        Catch ex As Exception
            ObterDataHoraPadraoMysql = ""
        End Try
    End Function

    ''' <summary>
    ''' Used by the monthly totals to turn the range ends into yyyy-MM-dd. An invalid date gives "",
    ''' which would leave an empty bound in the query text.
    ''' </summary>
    Public Function FormataDataMysql(ByVal Valor)
        Try
            Dim ValorSistema As String

            ValorSistema = CDate(Valor).ToString("yyyy-MM-dd")

            FormataDataMysql = ValorSistema
        Catch ex As Exception
            FormataDataMysql = ""
        End Try
    End Function

    ''' <summary>
    ''' Returns True without querying when UsuarioMasterLogado is "SIM". Otherwise it returns True
    ''' only if the profile row for the current store has the SetorChecagem column set to 1. Any
    ''' exception returns False.
    ''' </summary>
    Public Function VerificaPermissaoUsuario(PerfilOperadorConsulta As String, ByVal SetorChecagem As String) As Boolean
        Try
            Dim DtbDadosAux As DataTable
            If UsuarioMasterLogado <> "SIM" Then
                'Buscando o perfil de acesso do usuário
                DtbDadosAux = New DataTable
                ' SetorChecagem names the column both in the select list and in the filter, while
                ' the profile and store values go through EscapeString.
                DtbDadosAux = RealizaConecaoMysqlDinamicaDataTable("select " & SetorChecagem & " from gw_perfil where perfil='" & MySqlHelper.EscapeString(PerfilOperadorConsulta & "") & "' and excluido=0 and " & SetorChecagem & "=1 and idloja='" & MySqlHelper.EscapeString(Idloja & "") & "'", 1, 30, True)
                If DtbDadosAux.Rows.Count > 0 Then
                    DtbDadosAux = Nothing
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs a query on the third shared connection and leaves the open reader in RsTabela3 for the
    ''' caller. The reader stays open until the next call to this method closes it.
    ''' </summary>
    Public Sub RealizaConecaoMysql3(ByVal SqlBanco As String)
        Try

            If Not IsNothing(RsTabela3) Then
                ' The previous reader is closed first because a MySqlConnection allows only one
                ' open data reader at a time, so ExecuteReader below would fail otherwise.
                RsTabela3.Close()
            End If

            If IsNothing(myCON3) Then
                myCON3 = Nothing
                myCON3 = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                myCON3.Open()
            Else
                ' Any state other than Open gets a fresh connection to the evrafen database with
                ' the module's credentials.
                If myCON3.State <> ConnectionState.Open Then
                    myCON3 = Nothing
                    myCON3 = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCON3.Open()
                End If
            End If

            ' On failure the error is logged, and RsTabela3 may still refer to the reader closed
            ' above.
            myCMD3 = New MySqlCommand(SqlBanco, myCON3)
            RsTabela3 = myCMD3.ExecuteReader()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as RealizaConecaoMysql3 but on the second connection and reader pair, so the
    ''' two can stay open side by side. Errors are logged by message only.
    ''' </summary>
    Public Sub RealizaConecaoMysql2(ByVal SqlBanco As String)
        Try

            If Not IsNothing(RsTabela2) Then
                RsTabela2.Close()
            End If

            If IsNothing(myCON2) Then
                myCON2 = Nothing
                myCON2 = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                myCON2.Open()
            Else
                ' A connection that is not Open is replaced with a new one to the evrafen
                ' database, built from the module's server and credential values.
                If myCON2.State <> ConnectionState.Open Then
                    myCON2 = Nothing
                    myCON2 = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCON2.Open()
                End If
            End If

            myCMD2 = New MySqlCommand(SqlBanco, myCON2)
            RsTabela2 = myCMD2.ExecuteReader()

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    Public Sub BaixaImagensPadraoSistema()
        Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Module
