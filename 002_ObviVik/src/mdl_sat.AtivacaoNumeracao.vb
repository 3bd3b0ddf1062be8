' Wraps a SAT fiscal device's activation and status calls and hands out per-store RPS and NFC-e
' numbers from MySQL. The SAT wrappers call the native functions, log the request and reply, read
' the pipe-delimited reply, and store one field in a per-register ini file. They then map the
' reply code to a Portuguese message. The numbering functions insert into an auto-increment table
' and read back their own id. When the id outgrows its digit limit they start a new series.
' SatGravaLog is the shared sink that every other function reports through, writing both to the
' on-screen grid and to a daily text file.
Imports System.IO
Imports System.Runtime.InteropServices
Partial Module mdl_sat

    ''' <summary>
    ''' Passes session, subcommand, activation code, CNPJ and UF to the native AtivarSAT.
    ''' NumeroCaixaSat is used only to choose the ini section and file. The result is always a
    ''' message string, never the raw reply.
    ''' </summary>
    Public Function SatAtivaSat(Sessao As Integer, SubComando As Integer, SenhaAtivacao As String, CnpjContribuuinte As String, _
                                 UfContribuinte As Integer, NumeroCaixaSat As String) As String
        Dim Resposta As IntPtr
        Dim lcrRetorno As String = ""
        Dim lcrRespotaSplit As String = ""
        Dim lcrRespotaSplitA() As String
        Dim crIniNomeSecao As String
        Dim crIniNomeChave As String
        Dim crIniValorChave As String
        Dim crIniNomeArquivo As String
        Try
            lcrRetorno = ""
            lcrRespotaSplit = ""
            Resposta = AtivarSAT(Sessao, SubComando, SenhaAtivacao, CnpjContribuuinte, UfContribuinte)
            ' Copies the native null-terminated ANSI buffer into a managed string. A zero pointer
            ' yields Nothing, which VB's <> "" treats as empty, so that case falls to the no-reply
            ' branch.
            lcrRetorno = Marshal.PtrToStringAnsi(Resposta)
            If GravaLogSat Then
                SatGravaLog("SOLICITACAO SatAtivaSat: " & Sessao)
                SatGravaLog("RETORNO: " & lcrRetorno)
            End If

            If lcrRetorno <> "" Then
                ' Field 1 holds the result code. A reply such as "123|04000|..." gives "04000",
                ' which maps to "Ativado corretamente".
                lcrRespotaSplitA = Split(lcrRetorno, "|")
                If lcrRespotaSplitA.Length > 1 Then
                    lcrRespotaSplit = lcrRespotaSplitA(1)
                    crIniNomeSecao = "NumeroCaixa" & NumeroCaixaSat
                    crIniNomeChave = "msgsefaz"
                    crIniValorChave = If(lcrRespotaSplitA.Length > 4, lcrRespotaSplitA(4), "")
                    crIniNomeArquivo = Application.StartupPath & "\Sat\ObviVikResp" & NumeroCaixaSat & ".ini"
                    ' Keeps one ini file per register. For register "01" this writes key msgsefaz
                    ' in section NumeroCaixa01 of Sat\ObviVikResp01.ini.
                    If lcrRespotaSplitA.Length > 4 Then WritePrivateProfileString(crIniNomeSecao, crIniNomeChave, crIniValorChave, crIniNomeArquivo)

                    ' Codes outside the listed 040xx values are echoed in the generic message so
                    ' the caller still sees the raw code.
                    Select Case lcrRespotaSplit
                        Case "04000"
                            Return "Ativado corretamente"
                        Case "04001"
                            Return "Erro na criação do certificado"
                        Case "04002"
                            Return "SEFAZ não reconhece este SAT (CNPJ inválido)"
                        Case "04003"
                            Return "SAT já ativado"
                        Case "04004"
                            Return "SAT com uso cessado"
                        Case "04005"
                            Return "Erro de comunicação com a SEFAZ"
                        Case "04098"
                            Return "SAT em processamento. Tente novamente."
                        Case "04099"
                            Return "Erro desconhecido na ativação"
                        Case Else
                            Return "ERRO DESCONHECIDO: " & lcrRespotaSplitA(1)
                    End Select
                Else
                    Return "ERRO DESCONHECIDO SEM RETORNO DO SAT"
                End If
            Else
                Return "ERRO DESCONHECIDO SEM RETORNO DO SAT"
            End If
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Queries device status through the native ConsultarSAT and follows the same split-and-map
    ''' path as activation, using the 080xx code family.
    ''' </summary>
    Public Function SatConsultaSat(Sessao As Integer, NumeroCaixaSat As String) As String
        Dim Resposta As IntPtr
        Dim lcrRetorno As String = ""
        Dim lcrRespotaSplit As String = ""
        Dim lcrRespotaSplitA() As String
        Dim crIniNomeSecao As String
        Dim crIniNomeChave As String
        Dim crIniValorChave As String
        Dim crIniNomeArquivo As String
        Try
            lcrRetorno = ""
            lcrRespotaSplit = ""

            Resposta = ConsultarSAT(Sessao)
            lcrRetorno = Marshal.PtrToStringAnsi(Resposta)
            If GravaLogSat Then
                SatGravaLog("SOLICITACAO: SatConsultaSat: " & Sessao)
                SatGravaLog("RETORNO: " & lcrRetorno)
            End If

            If lcrRetorno <> "" Then
                lcrRespotaSplitA = Split(lcrRetorno, "|")
                If lcrRespotaSplitA.Length > 1 Then
                    lcrRespotaSplit = lcrRespotaSplitA(1)
                    crIniNomeSecao = "NumeroCaixa" & NumeroCaixaSat
                    crIniNomeChave = "msgsefaz"
                    ' Here the value written under msgsefaz is the code field itself, for example
                    ' "08000", rather than a fifth field.
                    crIniValorChave = lcrRespotaSplitA(1)
                    crIniNomeArquivo = Application.StartupPath & "\Sat\ObviVikResp" & NumeroCaixaSat & ".ini"
                    WritePrivateProfileString(crIniNomeSecao, crIniNomeChave, crIniValorChave, crIniNomeArquivo)
                    Select Case lcrRespotaSplit
                        Case "08000"
                            Return "SAT em operação."
                        Case "08098"
                            Return "SAT em processamento. Tente novamente."
                        Case "08099"
                            Return "Erro desconhecido."
                        Case Else
                            Return "ERRO DESCONHECIDO: " & (lcrRespotaSplitA(1))
                    End Select
                Else
                    Return "ERRO DESCONHECIDO SEM RETORNO DO SAT"
                End If
            Else
                ' An empty reply is returned unchanged, so callers get an empty string (or
                ' Nothing) instead of an error message.
                Return lcrRetorno
            End If
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Central log used by every other function here. It adds a row to the shared DadosCrid table,
    ''' tagged with StrNumeroCaixaLog, and appends the text to a per-day file. It returns False
    ''' instead of throwing when anything fails, such as a missing Sat\Log folder.
    ''' </summary>
    Public Function SatGravaLog(ByVal StrConteudoArquivo As String) As Boolean
        Dim arquivo As StreamWriter
        Dim arquivo2 As StreamWriter
        Dim DialogLog As New SaveFileDialog
        Dim lcData As String
        Try
            ' The file name is today's short date with slashes stripped. A day/month/year form
            ' becomes its eight digits plus ".txt", so each day gets its own file.
            lcData = Date.Now.Date()
            lcData = Replace(lcData, "/", "") & ".txt"

            DadosCrid.Rows.Add(StrNumeroCaixaLog, Date.Now, StrConteudoArquivo)
            ' Clearing DataSource before reassigning it makes the grid rebind and show the row
            ' just added.
            frm_gerenciador.grdControlLog.DataSource = Nothing
            frm_gerenciador.grdControlLog.DataSource = DadosCrid
            ' Selects and focuses the last row so the newest entry is visible, then puts the row
            ' count in the group caption.
            frm_gerenciador.grdViewLog.SelectRow(frm_gerenciador.grdViewLog.RowCount - 1)
            frm_gerenciador.grdViewLog.FocusedRowHandle = frm_gerenciador.grdViewLog.RowCount - 1
            frm_gerenciador.GroupControl1.Text = "Log de Comandos Total Nº: " & frm_gerenciador.grdViewLog.RowCount

            ' Appends when today's file exists, otherwise creates it. Each line is the text
            ' followed by the current date and time.
            If File.Exists(Application.StartupPath & "\Sat\Log\" & lcData) Then
                arquivo = New StreamWriter(Application.StartupPath & "\Sat\Log\" & lcData, True)
                arquivo.WriteLine(StrConteudoArquivo & " " & Date.Now())
                arquivo.Close()
                arquivo.Dispose()
            Else
                arquivo2 = New StreamWriter(Application.StartupPath & "\Sat\Log\" & lcData)
                arquivo2.WriteLine(StrConteudoArquivo & " " & Date.Now())
                arquivo2.Close()
                arquivo2.Dispose()
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Makes a value usable inside a single-quoted SQL literal. Nothing and DBNull become an empty
    ''' string; anything else is converted to a string and escaped by MySqlHelper.
    ''' </summary>
    Private Function EscapaSql(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(Valor))
    End Function
    ''' <summary>
    ''' Returns "number|series" for the current store. Each call consumes a new auto-increment id
    ''' from gw_rps_numero and pairs it with the store's series from RpsGeraSerie. On failure it
    ''' returns a message or an empty string instead, so callers must check the format.
    ''' </summary>
    Public Function RpsGeraNumero() As String
        Dim dtRetorno As New DataTable
        Dim lcrNumeroRps As Double = 0
        Dim dtRetornoSerie As New DataTable
        Try
            dtRetorno = New DataTable
            dtRetornoSerie = New DataTable
            If GravaLogSat Then SatGravaLog("SOLICITACAO NUMERO RPS")

            ' The loop runs at most twice in practice: once normally, and once more after a
            ' rollover has reset the auto-increment.
            Do
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_rps_numero (idloja) values ('" & EscapaSql(Idloja) & "')", 1)
                ' Reads back this connection's own insert, not a number another till took meanwhile.
                dtRetorno = RealizaConecaoMysqlDinamicaDataTable("select id from gw_rps_numero where idloja='" & EscapaSql(Idloja) & "' and id=last_insert_id()", 1)
                If dtRetorno.Rows.Count > 0 Then
                    ' Numbers stop at 12 digits. Past 999999999999 a new series row is created,
                    ' every store's older series rows and all numbers are deleted, and the loop
                    ' inserts again so numbering restarts under the new series.
                    If CDbl(dtRetorno.Rows(0)("id")) > 999999999999 Then
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_rps_serie (idloja) values ('" & EscapaSql(Idloja) & "')", 1)
                        dtRetornoSerie = RealizaConecaoMysqlDinamicaDataTable("select id from gw_rps_serie where idloja='" & EscapaSql(Idloja) & "' order by id desc", 1)
                        If dtRetornoSerie.Rows.Count > 0 Then
                            ' The ids are shared by all stores, so every store's older series and all
                            ' numbers go: each store restarts from 1 under a new series.
                            RealizaConecaoMysqlDinamicaDataTable("delete from gw_rps_serie where id<'" & EscapaSql(dtRetornoSerie.Rows(0)("id")) & "'", 1)
                            RealizaConecaoMysqlDinamicaDataTable("delete from gw_rps_numero", 1)
                            RealizaConecaoMysqlDinamicaDataTable("ALTER TABLE gw_rps_numero AUTO_INCREMENT = 1", 1)
                        Else
                            ' If no series row can be read after inserting one, an empty string is
                            ' returned and the reset is skipped.
                            Return ""
                        End If
                    Else
                        Exit Do
                    End If
                Else
                    Return "NAO FOI POSSÍVEL SELECIONAR O NUMERO DO RPS"
                End If
            Loop
            ' Removes this store's older number rows below the id just issued. Only the latest row
            ' per store remains, and the auto-increment still keeps the sequence going.
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_rps_numero where idloja='" & EscapaSql(Idloja) & "' and id<'" & EscapaSql(dtRetorno.Rows(0)("id")) & "'", 1)
            If GravaLogSat Then SatGravaLog("RETORNO: " & dtRetorno.Rows(0)("id") & "|" & RpsGeraSerie())
            ' RpsGeraSerie is called here again after the log line, so with logging on the series
            ' table is queried twice.
            Return (dtRetorno.Rows(0)("id") & "|" & RpsGeraSerie())
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Returns the id of a gw_rps_serie row for the store. When the store has none, it inserts one
    ''' and returns the highest id for the store, so the first call for a new store creates its
    ''' series. The DataRow value is converted to String on return.
    ''' </summary>
    Public Function RpsGeraSerie() As String
        Dim dtRetorno As New DataTable
        Dim lcrNumeroRps As Double = 0
        Dim dtRetornoSerie As New DataTable
        Try
            dtRetorno = New DataTable
            dtRetornoSerie = New DataTable

            dtRetorno = RealizaConecaoMysqlDinamicaDataTable("select id from gw_rps_serie where idloja='" & EscapaSql(Idloja) & "'", 1)
            If dtRetorno.Rows.Count > 0 Then
                Return dtRetorno.Rows(0)("id")
            Else
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_rps_serie (idloja) values ('" & EscapaSql(Idloja) & "')", 1)
                dtRetornoSerie = RealizaConecaoMysqlDinamicaDataTable("select id from gw_rps_serie where idloja='" & EscapaSql(Idloja) & "' order by id desc", 1)
                If dtRetornoSerie.Rows.Count > 0 Then
                    Return dtRetornoSerie.Rows(0)("id")
                Else
                    ' Reached only if the row just inserted cannot be read back.
                    Return "SÉRIE NÃO ENCONTRADA"
                End If
            End If
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Same scheme as RpsGeraNumero on the gw_nfce tables, but it returns only the number, without
    ''' the series. The series is fetched here only for the log line.
    ''' </summary>
    Public Function NFCeGeraNumero() As String
        Dim dtRetorno As New DataTable
        Dim lcrNumeroRps As Double = 0
        Dim dtRetornoSerie As New DataTable
        Try
            dtRetorno = New DataTable
            dtRetornoSerie = New DataTable
            If GravaLogSat Then SatGravaLog("SOLICITACAO NUMERO NFCE")

            Do
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_nfce_numero (idloja) values ('" & EscapaSql(Idloja) & "')", 1)
                dtRetorno = RealizaConecaoMysqlDinamicaDataTable("select id from gw_nfce_numero where idloja='" & EscapaSql(Idloja) & "' and id=last_insert_id()", 1)
                If dtRetorno.Rows.Count > 0 Then
                    ' NFC-e numbers stop at 9 digits. An id of 1000000000 triggers the new series
                    ' and the table reset, and the loop then inserts again starting at 1.
                    If CDbl(dtRetorno.Rows(0)("id")) > 999999999 Then
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_nfce_serie (idloja) values ('" & EscapaSql(Idloja) & "')", 1)
                        dtRetornoSerie = RealizaConecaoMysqlDinamicaDataTable("select id from gw_nfce_serie where idloja='" & EscapaSql(Idloja) & "' order by id desc", 1)
                        If dtRetornoSerie.Rows.Count > 0 Then
                            ' The ids are shared by all stores, so every store's older series and all
                            ' numbers go: each store restarts from 1 under a new series.
                            RealizaConecaoMysqlDinamicaDataTable("delete from gw_nfce_serie where id<'" & EscapaSql(dtRetornoSerie.Rows(0)("id")) & "'", 1)
                            RealizaConecaoMysqlDinamicaDataTable("delete from gw_nfce_numero", 1)
                            RealizaConecaoMysqlDinamicaDataTable("ALTER TABLE gw_nfce_numero AUTO_INCREMENT = 1", 1)
                        Else
                            Return ""
                        End If
                    Else
                        Exit Do
                    End If
                Else
                    Return "NAO FOI POSSÍVEL SELECIONAR O NUMERO DO RPS"
                End If
            Loop
            ' Keeps only this store's newest number row, as in the RPS path.
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_nfce_numero where idloja='" & EscapaSql(Idloja) & "' and id<'" & EscapaSql(dtRetorno.Rows(0)("id")) & "'", 1)
            If GravaLogSat Then SatGravaLog("RETORNO: " & dtRetorno.Rows(0)("id") & "|" & NFCeGeraSerie())
            Return dtRetorno.Rows(0)("id")
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Mirror of RpsGeraSerie for gw_nfce_serie. It creates the store's series on first use and
    ''' otherwise returns the first row the query yields.
    ''' </summary>
    Public Function NFCeGeraSerie() As String
        Dim dtRetorno As New DataTable
        Dim lcrNumeroRps As Double = 0
        Dim dtRetornoSerie As New DataTable
        Try
            dtRetorno = New DataTable
            dtRetornoSerie = New DataTable

            dtRetorno = RealizaConecaoMysqlDinamicaDataTable("select id from gw_nfce_serie where idloja='" & EscapaSql(Idloja) & "'", 1)
            If dtRetorno.Rows.Count > 0 Then
                Return dtRetorno.Rows(0)("id")
            Else
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_nfce_serie (idloja) values ('" & EscapaSql(Idloja) & "')", 1)
                dtRetornoSerie = RealizaConecaoMysqlDinamicaDataTable("select id from gw_nfce_serie where idloja='" & EscapaSql(Idloja) & "' order by id desc", 1)
                If dtRetornoSerie.Rows.Count > 0 Then
                    Return dtRetornoSerie.Rows(0)("id")
                Else
                    Return "SÉRIE NÃO ENCONTRADA"
                End If
            End If
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function

End Module
