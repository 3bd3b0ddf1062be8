' Shared helpers for the forms: key-press filters that pass only digits (and one decimal comma),
' formatters that turn values into pt-BR display text or into the dotted numbers and yyyy-MM-dd
' dates that MySQL statements expect, and login and permission checks. Queries run through
' module-level connection and reader pairs (myCON/RsTabela, myCON2/RsTabela2, myCON3/RsTabela3)
' that are opened on demand and reused. Each Realiza call closes the reader left by the previous
' call on its pair and leaves a new one open for the caller to read. myCON3 also serves the report
' fill, myCONnew serves the locked DataTable loader, and ConsultaMysqlParametros opens and
' disposes a connection of its own. Most helpers catch errors and return an empty string, False or
' Nothing, logging through GravaErroGeral where it is called.
Imports System.Net
Imports MySql.Data.MySqlClient

Partial Module MdlFuncoesGerais


    '### variável de uso geral  - configuracao auxiliar geral do banco de dados
    '##########################################################################################

    '############################################################################################################################
    '#########   VARIAVEIS GLOBAIS -- INICIO -- GENÉRICAS
    '#############################################################################################################################


    '###################################################################################
    '###################################################################################
    ' MODULO DE FUNÇÕES GERAIS 
    '###################################################################################

    '###################################################################################
    '***********************************************************************************************************************************
    '*************************FUNÇÃO SOMENTE NÚMEROS *********************************
    '***********************************************************************************************************************************
    Public Function SomenteNumeros(ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' Only a single digit or Backspace (ControlChars.Back) is handed back. Any other key, such
        ' as a letter, a minus sign or a comma, leaves the result unassigned, so the function
        ' returns Nothing. It only reports the decision and does not set e.Handled itself.
        If ((e.KeyChar.ToString = "0") _
        Or (e.KeyChar.ToString = "1") _
        Or (e.KeyChar.ToString = "2") _
        Or (e.KeyChar.ToString = "3") _
        Or (e.KeyChar.ToString = "4") _
        Or (e.KeyChar.ToString = "5") _
        Or (e.KeyChar.ToString = "6") _
        Or (e.KeyChar.ToString = "7") _
        Or (e.KeyChar.ToString = "8") _
        Or (e.KeyChar.ToString = "9") _
        Or (e.KeyChar = ControlChars.Back)) Then

            SomenteNumeros = e.KeyChar

            Exit Function

        Else

        End If
    End Function
    '###################################################################################
    ' FIM - MODULO DE FUNÇÕES GERAIS 
    '###################################################################################

    '###################################################################################

    Public Function ValidaValorMonetarioDigitacao(ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal ValorCampo As String)
        '**********************************************************************************
        If ((e.KeyChar.ToString = "0") _
    Or (e.KeyChar.ToString = "1") _
    Or (e.KeyChar.ToString = "2") _
    Or (e.KeyChar.ToString = "3") _
    Or (e.KeyChar.ToString = "4") _
    Or (e.KeyChar.ToString = "5") _
    Or (e.KeyChar.ToString = "6") _
    Or (e.KeyChar.ToString = "7") _
    Or (e.KeyChar.ToString = "8") _
    Or (e.KeyChar.ToString = "9") _
    Or (e.KeyChar.ToString = ",") _
    Or (e.KeyChar = ControlChars.Back)) Then
            ' Digits, the comma and Backspace pass the outer test, and a comma is then accepted
            ' only while the field text has none yet. With ValorCampo "12,5", typing "," returns
            ' Nothing, while typing "3" returns "3". The point "." is never accepted, so the user
            ' types the pt-BR decimal comma.
            If (e.KeyChar.ToString = ",") Then
                ' InStr is 1-based and returns 0 when the comma is absent, so any positive result
                ' means a comma is already there. A Nothing field text counts as having none.
                If InStr(ValorCampo, ",") > 0 Then
                Else
                    ValidaValorMonetarioDigitacao = e.KeyChar
                End If
            Else
                ValidaValorMonetarioDigitacao = e.KeyChar
            End If

        Else

        End If
    End Function

    '###################################################################################
    '>-----------------> FUNÇÃO PARA FORMATAÇÃO N PARA MOEDA BRASIL COM 4 CASAS DECIMAIS
    '###################################################################################
    Public Function FormataMoedaBrasil4CasasDecimais(ByVal Valor)
        ' Math.Round on a Decimal sends a midpoint to the even neighbour, so with 4 places 1.23455
        ' becomes 1.2346 and 1.23445 becomes 1.2344. The value becomes a Double only to be
        ' formatted with the current culture, which under pt-BR gives 1234.5 as "1.234,5000".
        Try
            FormataMoedaBrasil4CasasDecimais = Convert.ToDouble(Math.Round(CType(Valor, Decimal), 4)).ToString("#,##0.0000")
        Catch ex As Exception
            ' A value that cannot become a Decimal, such as DBNull or non-numeric text, yields an
            ' empty string. Nothing converts to 0 and formats as "0,0000".
            FormataMoedaBrasil4CasasDecimais = ""
        End Try
    End Function
    '###################################################################################
    '>-----------------> FUNÇÃO PARA FORMATAÇÃO N PARA MOEDA BRASIL COM 3 CASAS DECIMAIS
    '###################################################################################
    Public Function FormataMoedaBrasil3CasasDecimais(ByVal Valor)
        Try
            ' The pattern "#,##0.000" keeps a leading zero, so under pt-BR 0.5 shows as "0,500" and
            ' zero as "0,000". Rounding is half to even, as in the four-decimal version.
            FormataMoedaBrasil3CasasDecimais = Convert.ToDouble(Math.Round(CType(Valor, Decimal), 3)).ToString("#,##0.000")
        Catch ex As Exception
            FormataMoedaBrasil3CasasDecimais = ""
        End Try
    End Function

    '###################################################################################
    '>-----------------> FUNÇÃO PARA FORMATAÇÃO N PARA MOEDA BRASIL COM 2 CASAS DECIMAIS
    '###################################################################################
    Public Function FormataMoedaBrasil2CasasDecimais(ByVal Valor)
        Try
            ' Same path with two places: 2.345 rounds to 2.34 and 2.355 to 2.36 (midpoint to
            ' even), and 1234567.891 shows as "1.234.567,89" under pt-BR.
            FormataMoedaBrasil2CasasDecimais = Convert.ToDouble(Math.Round(CType(Valor, Decimal), 2)).ToString("#,##0.00")
        Catch ex As Exception
            FormataMoedaBrasil2CasasDecimais = ""
        End Try
    End Function
    '###################################################################################
    '>-----------------> FUNÇÃO PARA FORMATAÇÃO N PARA MOEDA america mysql 2 casasdecimais
    '###################################################################################
    Public Function FormataMoedaMysql(ByVal Valor)
        Try
            ' Relies on the current culture using "." to group thousands and "," for decimals, as
            ' pt-BR does. 1234.5 becomes "1.234,50", then "1234,50", then "1234.50". The pattern
            ' has no leading zero, so 0.5 gives ".50" and zero gives ".00".
            Dim ValorFormatacao As String = CType(Valor, Decimal).ToString("#,###.00")
            ' The grouping points must go before the comma becomes a point. Swapping the two
            ' replaces would delete the decimal separator as well.
            ValorFormatacao = ValorFormatacao.Replace(".", "")
            ValorFormatacao = ValorFormatacao.Replace(",", ".")
            FormataMoedaMysql = ValorFormatacao
        Catch ex As Exception
            FormataMoedaMysql = ""
        End Try
    End Function
    '###################################################################################
    '>-----------------> FUNÇÃO PARA FORMATAÇÃO N PARA MOEDA AMERICA MYSQL 3 CASAS DECIMAIS
    '###################################################################################
    Public Function FormataMoedaMysql3CasasDecimais(ByVal Valor)
        Try
            ' Three-place variant with the same culture rule and no leading zero: 1234.5678 gives
            ' "1234.568" and 0.25 gives ".250".
            Dim ValorFormatacao As String = CType(Valor, Decimal).ToString("#,###.000")
            ValorFormatacao = ValorFormatacao.Replace(".", "")
            ValorFormatacao = ValorFormatacao.Replace(",", ".")
            FormataMoedaMysql3CasasDecimais = ValorFormatacao
        Catch ex As Exception
            FormataMoedaMysql3CasasDecimais = ""
        End Try
    End Function
    '###################################################################################
    '>-----------------> FUNÇÃO PARA FORMATAÇÃO N PARA MOEDA AMERICA MYSQL 4 CASAS DECIMAIS
    '###################################################################################
    Public Function FormataMoedaMysql4CasasDecimais(ByVal Valor)
        Try
            ' Same culture rule as FormataMoedaMysql. The "0" before the point keeps a leading
            ' zero, so 0.5 gives "0.5000".
            Dim ValorFormatacao As String = CType(Valor, Decimal).ToString("#,##0.0000")
            ' 12345.6 goes "12.345,6000", then "12345,6000", then "12345.6000".
            ValorFormatacao = ValorFormatacao.Replace(".", "")
            ValorFormatacao = ValorFormatacao.Replace(",", ".")
            FormataMoedaMysql4CasasDecimais = ValorFormatacao
        Catch ex As Exception
            FormataMoedaMysql4CasasDecimais = ""
        End Try
    End Function
    '###################################################################################
    '>-----------------> FUNÇÃO PARA FORMATAÇÃO N PARA DATA BRASIL *******
    '###################################################################################
    Public Function FormataDataBrasil(ByVal Valor)
        Try
            ' The "/" in the pattern is the culture's date separator, which is "/" under pt-BR.
            ' Text is parsed with the current culture first, Nothing becomes the default Date, and
            ' DBNull or unparsable text returns "".
            FormataDataBrasil = (CType(Valor, Date)).ToString("dd/MM/yyyy")

        Catch ex As Exception
            FormataDataBrasil = ""
        End Try
    End Function
    '###################################################################################
    '>-----------------> FUNÇÃO PARA OBTER DATA ATUAL PADRÃO MYSQL   YYYY-MM-DD
    '###################################################################################
    Public Function ObterDataAtualPadraoMysql()
        Try
            Dim DataAtual As String
            ' Date.Now.Date drops the time, and the fixed yyyy-MM-dd pattern matches MySQL's DATE
            ' literal so it can be placed straight into SQL text.
            DataAtual = Date.Now.Date.ToString("yyyy-MM-dd")
            DataAtual = DataAtual
            ObterDataAtualPadraoMysql = DataAtual
        Catch ex As Exception
            ObterDataAtualPadraoMysql = ""
        End Try
    End Function
    '###################################################################################
    '>-----------------> FUNÇÃO PARA OBTER DATA E HORA ATUAL PADRÃO MYSQL   YYYY-MM-DD H:M:S
    '###################################################################################
    Public Function ObterDataHoraPadraoMysql()
        Try
            Dim DataAtual As String
            ' Now is read once, so the date and time parts come from the same instant even across
            ' midnight.
            Dim Agora As Date = Date.Now
            DataAtual = Agora.Date.ToString("yyyy-MM-dd")

            ' The time is joined from plain integers with no padding, so parts under 10 have one
            ' digit: five past nine and three seconds gives "9:5:3".
            DataAtual = DataAtual & " " & Agora.Hour & ":" & Agora.Minute & ":" & Agora.Second
            ObterDataHoraPadraoMysql = DataAtual
        Catch ex As Exception
            ObterDataHoraPadraoMysql = ""
        End Try
    End Function
    '###################################################################################
    '>-----------------> FUNÇÃO PARA FORMATAÇÃO N PARA DATA HORA MYSQL
    '###################################################################################
    Public Function FormataDataHoraMysql(ByVal Valor)
        Try
            ' HH is the 24-hour clock and every part has two digits, giving MySQL's DATETIME
            ' literal form. Nothing becomes the default Date, while DBNull or unparsable text
            ' gives "".
            FormataDataHoraMysql = (CType(Valor, Date)).ToString("yyyy-MM-dd HH:mm:ss")
        Catch ex As Exception
            FormataDataHoraMysql = ""
        End Try
    End Function
    '###################################################################################
    '>-----------------> FUNÇÃO PARA FORMATAÇÃO N PARA DATA  MYSQL  yyyy-MM-dd
    '###################################################################################
    Public Function FormataDataMysql(ByVal Valor)
        Try
            ' Drops the time part, leaving text for a MySQL DATE column.
            FormataDataMysql = (CType(Valor, Date)).ToString("yyyy-MM-dd")
        Catch ex As Exception
            FormataDataMysql = ""
        End Try
    End Function
    '###################################################################################
    '**************************
    '>-----------------> FUNÇÃO QUE TESTA SE USUARIO TEM PERMISSÂO DE ACESSO AO SISTEMA
    '**************************
    '###################################################################################
    Public Function VerificaPermissaoUsuario(ByVal PerfilOperadorConsulta As String, ByVal SetorChecagem As String) As Boolean
        Try
            If UsuarioMasterLogado <> "SIM" Then ' vendedor master possui acesso a todo o sistema
                ' SetorChecagem is written into the SQL as a column name twice, once to select it
                ' and once to require it to equal 1, so it must name a column of gw_perfil. Only
                ' the profile text is escaped, and a Nothing profile becomes an empty string. The
                ' statement goes through the shared Sql field and RealizaConecaoMysql, which
                ' closes any reader a caller still has open on RsTabela.
                Sql = "select " & SetorChecagem & " from gw_perfil where perfil='" & MySqlHelper.EscapeString(If(PerfilOperadorConsulta, "")) & "' and excluido=0 and " & SetorChecagem & "=1 AND idloja = '" & Idloja & "'"
                RealizaConecaoMysql(Sql)
                ' Only the presence of a matching row matters. The reader is closed on both
                ' branches, so myCON has no open reader when the caller runs its next query.
                If RsTabela.HasRows = True Then ' Div de cadastro de clioente
                    RsTabela.Close()
                    Return True
                Else
                    RsTabela.Close()
                    Return False
                End If

            Else
                Return True
            End If

        Catch ex As Exception
            ' Any failure here is logged and denies access.
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
            Return False
        End Try
    End Function

    ' The maker's own back-office permissions (its profile descriptions and form operations) are not kept
    ' in gw_perfil: only the master user holds them.
    Public Function VerificaPermissaoUsuario(ByVal PerfilOperadorConsulta As String, ByVal descricaoPerfil As GwOffice.EnumGw.DescricaoPerfilEnum, ByVal operacao As GwCadastro.OperacoesFormularioEnum) As Boolean
        Return UsuarioMasterLogado = "SIM"
    End Function

    '###################################################################################
    Public Sub RealizaConecaoMysql3(ByVal SqlBanco As String)
        Try
            ' caso já haja uma pesquisa aberta, então devemos fecha-la
            If Not (IsNothing(RsTabela3)) Then
                ' A MySqlConnection serves one open reader at a time, so the previous reader must
                ' be closed before a new command runs on myCON3.
                RsTabela3.Close()
            Else
            End If
            ' An open connection is reused. A missing or non-open one is replaced by a new
            ' connection to evrafen built from the module's server, user and password fields.
            If IsNothing(myCON3) Then
                myCON3 = Nothing
                myCON3 = New MySql.Data.MySqlClient.MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                myCON3.Open()
            Else
                If myCON3.State = ConnectionState.Open Then
                Else
                    myCON3 = Nothing
                    myCON3 = New MySql.Data.MySqlClient.MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCON3.Open()
                End If
            End If

            ' The new reader stays in RsTabela3 for the caller to read, until the caller closes it
            ' or the next call here does. If anything fails, the error is only logged and
            ' RsTabela3 keeps its earlier reader, which was closed at the start of the call.
            myCMD3 = New MySqlCommand(SqlBanco, myCON3)
            RsTabela3 = myCMD3.ExecuteReader

        Catch ex As Exception
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub
    '###################################################################################
    Public Sub RealizaConecaoMysql2(ByVal SqlBanco As String)
        ' This pair follows the same lifecycle as RealizaConecaoMysql3, so a caller can read
        ' RsTabela2 while another query is still open on RsTabela or RsTabela3.
        Try
            ' caso já haja uma pesquisa aberta, então devemos fecha-la
            If Not (IsNothing(RsTabela2)) Then
                RsTabela2.Close()
            Else
            End If
            If IsNothing(myCON2) Then
                myCON2 = Nothing
                myCON2 = New MySql.Data.MySqlClient.MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                myCON2.Open()
            Else
                If myCON2.State = ConnectionState.Open Then
                Else
                    myCON2 = Nothing
                    myCON2 = New MySql.Data.MySqlClient.MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCON2.Open()
                End If
            End If

            myCMD2 = New MySqlCommand(SqlBanco, myCON2)
            ' The reader is left open for the caller and is closed at the start of the next call.
            RsTabela2 = myCMD2.ExecuteReader

        Catch ex As Exception
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub
    '###################################################################################

    '###################################################################################
    Public Function RealizaConecaoMysqlReport(ByVal SqlBanco As String) As DataSet
        ' caso utilizado para relatório
        Try
            If Not (IsNothing(RsTabela)) Then
            Else
            End If
            ' This is the same connection as RealizaConecaoMysql3. If RsTabela3 is still open on
            ' it, the fill fails because the connection already has an open reader, and the error
            ' is logged.
            If IsNothing(myCON3) Then
                myCON3 = Nothing
                myCON3 = New MySql.Data.MySqlClient.MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                myCON3.Open()
            Else
                If myCON3.State = ConnectionState.Open Then
                Else
                    myCON3 = Nothing
                    myCON3 = New MySql.Data.MySqlClient.MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCON3.Open()
                End If
            End If
            Dim data = New DataSet
            ' The connection is already open, so the adapter leaves it open after Fill. Each
            ' result set of the statement becomes one table in the DataSet.
            Dim da = New MySqlDataAdapter(SqlBanco, myCON3)
            da.Fill(data)
            Return data
        Catch ex As Exception
            ' On failure the function ends without a Return, so the caller gets Nothing rather
            ' than an empty DataSet.
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Function
    '###################################################################################
    Public Sub RealizaConecaoMysql(ByVal SqlBanco As String)
        Try
            ' caso já haja uma pesquisa aberta, então devemos fecha-la
            If Not (IsNothing(RsTabela)) Then
                RsTabela.Close()
            Else
            End If
            ' This is the primary pair, used here by the login and permission checks. Reuse
            ' follows the same rule as myCON3.
            If IsNothing(myCON) Then
                myCON = Nothing
                myCON = New MySql.Data.MySqlClient.MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                myCON.Open()
            Else
                If myCON.State = ConnectionState.Open Then
                Else
                    myCON = Nothing
                    myCON = New MySql.Data.MySqlClient.MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCON.Open()
                End If
            End If

            myCMD = New MySqlCommand(SqlBanco, myCON)
            ' RsTabela stays open after this call. VerificaPermissaoUsuario closes it, while
            ' VerificaAcessoSistema leaves it for the next call here to close.
            RsTabela = myCMD.ExecuteReader

        Catch ex As Exception
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub
    '###################################################################################
    ' myCONnew serves one query at a time, also when a background worker (the main screen's
    ' dashboard) queries while the screen does.
    Private ReadOnly BloqueioConexaoNew As New Object
    ''' <summary>
    ''' Loads the whole result into a detached DataTable, so no reader stays open after the call. On
    ''' failure the error is logged and the table comes back empty or partly filled, never Nothing.
    ''' </summary>
    Public Function RealizaConecaoMysqlDataTable(ByVal SqlBanco As String) As DataTable
        Dim tabela As New DataTable
        Dim ds As New DataSet
        ' The lock covers opening, querying and loading, so a second thread waits instead of
        ' starting a command on myCONnew while the first reader is still open.
        SyncLock BloqueioConexaoNew
            Try
                If IsNothing(myCONnew) Then
                    myCONnew = New MySql.Data.MySqlClient.MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCONnew.Open()
                ElseIf myCONnew.State <> ConnectionState.Open Then
                    myCONnew = New MySql.Data.MySqlClient.MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                    myCONnew.Open()
                End If

                myCMDnew = New MySqlCommand(SqlBanco, myCONnew)
                ' The table sits in a DataSet only so that EnforceConstraints can be turned off.
                ' Load copies key and not-null rules from the reader's schema, and rows that break
                ' them would otherwise make it throw.
                ds.Tables.Add(tabela)
                ds.EnforceConstraints = False
                ' Using disposes the reader even if Load throws, which frees myCONnew for the next
                ' query.
                Using rs As MySqlDataReader = myCMDnew.ExecuteReader
                    tabela.Load(rs)
                End Using
                ' Removing the table detaches it from the temporary DataSet, so the caller gets a
                ' standalone table.
                ds.Tables.Remove(tabela)
            Catch ex As Exception
                Call GravaErroGeral(ex.Message, ex.Message, Nothing)
            End Try
        End SyncLock
        Return tabela
    End Function
    '###################################################################################
    ' Query whose values go in as parameters @p0, @p1, ... on a connection of its own.
    Public Function ConsultaMysqlParametros(ByVal SqlBanco As String, ByVal ParamArray valores() As Object) As DataTable
        ' There is no Try here, unlike the other query helpers, so connection, command and SQL
        ' errors reach the caller. The fresh connection shares no reader or lock with the
        ' module-level ones.
        Dim tabela As New DataTable
        Using conexao As New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
            conexao.Open()
            Using comando As New MySqlCommand(SqlBanco, conexao)
                ' Values are bound in order: the first extra argument is @p0 and the second is
                ' @p1, so "select * from gw_usuarios where codigo=@p0 and excluido=@p1" takes two
                ' values. With no values the loop does not run and the SQL is sent as is.
                For i As Integer = 0 To valores.Length - 1
                    comando.Parameters.Add(New MySqlParameter With {.ParameterName = "@p" & i, .Value = valores(i)})
                Next
                Using rs As MySqlDataReader = comando.ExecuteReader
                    tabela.Load(rs)
                End Using
            End Using
        End Using
        Return tabela
    End Function
    '###################################################################################
    '**************************
    '>-----------------> FUNÇÃO QUE TESTA SE USUARIO TEM PERMISSÂO DE ACESSO AO SISTEMA
    '**************************
    '###################################################################################
    Public Function VerificaAcessoSistema(ByVal CodigoCampo As String, ByVal SenhaCampo As String) As Boolean
        Try

            ' Code and password are escaped, and a Nothing argument is sent as an empty string.
            ' The row must also carry the module's Idloja and excluido=0.
            Call RealizaConecaoMysql("select * from gw_usuarios where idloja='" & Idloja & "' and excluido=0 and codigo='" & MySqlHelper.EscapeString(If(CodigoCampo, "")) & "' and senha='" & MySqlHelper.EscapeString(If(SenhaCampo, "")) & "'")
            ' verifica se este usuário tem acesso ao sistema 
            If RsTabela.HasRows = True Then
                ' Every matching row is read, so when several match, PerfilOperadorSistema ends
                ' with the perfil of the last one. The reader is left at its end for the next
                ' RealizaConecaoMysql call to close.
                Do While RsTabela.Read
                    ' obtem variável com perfil  de desconto de produtos do operador
                    PerfilOperadorSistema = RsTabela("perfil").ToString
                Loop
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Errors here, such as RsTabela being Nothing, are not logged and simply deny access.
            Return False
        End Try
    End Function
    '###################################################################################

    '*******************************************************************************************
    '*************#********************************************************************************
    '>-----------------> FUNÇÃO QUE OBTÉM OS NOMES DAS EMPRESAS MARCADAS PARA O RELATÓRIO
    Private Function ObtemNomeEmpresaRelatorio(ByVal GridEmpresa As DevExpress.XtraGrid.Views.Grid.GridView)
        ' Each row whose Check cell equals "1" adds its Fantasia value, or Nome Fantasia when
        ' Fantasia gives Nothing, and the names are joined with " \ ". Checked rows A and B give
        ' "A \ B", and an empty string comes back when none is checked.
        Try
            Dim I As Integer
            Dim Campos As String = ""
            For I = 0 To GridEmpresa.DataRowCount - 1
                ' Every visited row is selected in the grid, whether checked or not.
                GridEmpresa.SelectRow(I)
                If GridEmpresa.GetRowCellValue(I, "Check") = "1" Then
                    If Campos = "" Then ' verifica primeiro campo
                        ' If this read fails, Campos stays empty and the next checked name is
                        ' taken as the first, so no leading separator appears.
                        Try
                            If IsNothing(GridEmpresa.GetRowCellValue(I, "Fantasia")) Then
                                Campos = GridEmpresa.GetRowCellValue(I, "Nome Fantasia")
                            Else
                                Campos = GridEmpresa.GetRowCellValue(I, "Fantasia")
                            End If
                        Catch ex As Exception

                        End Try

                    Else
                        Try
                            If IsNothing(GridEmpresa.GetRowCellValue(I, "Fantasia")) Then
                                Campos = Campos & " \ " & GridEmpresa.GetRowCellValue(I, "Nome Fantasia")
                            Else
                                Campos = Campos & " \ " & GridEmpresa.GetRowCellValue(I, "Fantasia")
                            End If
                        Catch ex As Exception

                        End Try

                    End If
                End If
            Next
            Return Campos
        Catch ex As Exception
            ' Errors outside the per-name reads are logged, and the function returns Nothing.
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Function
    '*******************************************************************************************
    ' compos para legenda de relatóriuo 
    '*******************************************************************************************
    '###################################################################################
    '>-----------------> FUNÇÃO PARA SALVAR ARQUIVO NA WEB PARA LOCALIDADE ESPECIFICADA
    '###################################################################################
    Public Function BaixaArquivoWeb(CaminhoSite As String, NomeImagem As String, CaminhoSalva As String) As Boolean
        Try
            ' verifica se diretório existe
            Try
                ' CreateDirectory also makes any missing parent folders. Errors here are ignored,
                ' and if the folder really is missing, the download below fails and returns False.
                If (Not System.IO.Directory.Exists(CaminhoSalva)) Then
                    Dim CriaDiretorio As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(CaminhoSalva)
                End If
            Catch ex As Exception
                ' caso esteja dando erro, então significa que existe o diretório 
                ' testamos e caso der erro, certamente o diretório existe portanto seguimos 

            End Try
            Dim client As WebClient = New WebClient()
            Try
                ' The target path is plain concatenation, so CaminhoSalva needs a trailing
                ' separator: "C:\img\" with "logo.png" gives "C:\img\logo.png", while "C:\img"
                ' would give "C:\imglogo.png". DownloadFile overwrites an existing file of that
                ' name.
                client.DownloadFile(CaminhoSite, CaminhoSalva & NomeImagem)
                client.Dispose()
                Return True
            Catch ex As Exception
                ' caso erro no download, então seguimos 
                client.Dispose()
                ' Every download failure returns False after the client is disposed, so the caller
                ' cannot tell a network error from a bad path.
                Return False
            End Try

        Catch ex As Exception
            Return False
        End Try
    End Function
    '>-----------------> FUNÇÃO PARA SALVAR ARQUIVO NA WEB PARA LOCALIDADE ESPECIFICADA
    '###################################################################################
End Module
