' Builds the per-store, per-date folder tree for NF-e XML files, both under the application folder
' and on a server reached over HTTP, and fills the billing and totals parts of the shared NF-e
' object from MySQL rows keyed by _idLojaCadastro and _numeroControle. It also maps
' authorization-service return codes to a continue or stop result and signs the document. Failures
' are reported through the shared _ocorrencia field with a False or empty-string result instead of
' an exception. ObterFaturamento and ObterTotalNFe write into shared objects (cobrancaNfe,
' totalNfe, NFeNFCe._NfeNFCe), so those must exist first, and NFeAssina signs only what was filled
' in before it runs.
Imports System.IO
Imports NFe.Classes.Informacoes.Identificacao.Tipos

Partial Public Class cls_nfe

#Region "Objeto tipo NFE"

#End Region


    ''' <summary>
    ''' Returns the full local folder for the note's XML, or "" with _ocorrencia set when the note
    ''' row is missing or any step throws. As a side effect it sets _camihoProvedor to the matching
    ''' relative path on the server.
    ''' </summary>
    Private Function CriaDiretorioBaseXmlNFeNFCe() As String
        Try
            If Not Directory.Exists(Application.StartupPath + "\Sat") Then
                Directory.CreateDirectory(Application.StartupPath + "\Sat")
            End If

            If Not Directory.Exists(Application.StartupPath + "\Sat\NFe") Then
                Directory.CreateDirectory(Application.StartupPath + "\Sat\NFe")
            End If

            If Not Directory.Exists(Application.StartupPath + "\Sat\NFe\Emissao") Then
                Directory.CreateDirectory(Application.StartupPath + "\Sat\NFe\Emissao")
            End If

            ' The store id is a folder level, so notes of different stores never share a folder.
            If Not Directory.Exists(Application.StartupPath + "\Sat\NFe\Emissao\" & _idLojaCadastro) Then
                Directory.CreateDirectory(Application.StartupPath + "\Sat\NFe\Emissao\" & _idLojaCadastro)
            End If

            Dim dtbicms As New DataTable
            Dim dataBase As DateTime
            Dim ano As String = ""
            Dim mes As String = ""
            Dim dia As String = ""


            ' The date folders come from the note's data_base column, not from the current clock,
            ' so reprocessing a note later still targets the folder of its original date.
            dtbicms = RealizaConecaoMysqlDinamicaDataTable("select data_base from gw_nota_identificacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
            If dtbicms.Rows.Count > 0 Then
                dataBase = dtbicms.Rows(0).Item("data_base")
                ' Year, month and day are turned into text with no padding, so month 3 gives
                ' folder "3", not "03"; code that looks these folders up must build the names the
                ' same way.
                ano = dataBase.Year
                dataBase = dtbicms.Rows(0).Item("data_base")
                mes = dataBase.Month
                dataBase = dtbicms.Rows(0).Item("data_base")
                dia = dataBase.Day

                If Not Directory.Exists(Application.StartupPath + "\Sat\NFe\Emissao\" & _idLojaCadastro & "\" & ano) Then
                    Directory.CreateDirectory(Application.StartupPath + "\Sat\NFe\Emissao\" & _idLojaCadastro & "\" & ano)
                End If

                If Not Directory.Exists(Application.StartupPath + "\Sat\NFe\Emissao\" & _idLojaCadastro & "\" & ano & "\" & mes) Then
                    Directory.CreateDirectory(Application.StartupPath + "\Sat\NFe\Emissao\" & _idLojaCadastro & "\" & ano & "\" & mes)
                End If

                If Not Directory.Exists(Application.StartupPath + "\Sat\NFe\Emissao\" & _idLojaCadastro & "\" & ano & "\" & mes & "\" & dia) Then
                    Directory.CreateDirectory(Application.StartupPath + "\Sat\NFe\Emissao\" & _idLojaCadastro & "\" & ano & "\" & mes & "\" & dia)
                End If
                ' The server tree is built one level per call, from the root down. Its order
                ' differs from the local one: store before "Emissao" here, "Emissao" before store
                ' locally.
                CriaPastaProvedor("NFe")
                CriaPastaProvedor("NFe\" & _idLojaCadastro)
                CriaPastaProvedor("NFe\" & _idLojaCadastro & "\Emissao")
                CriaPastaProvedor("NFe\" & _idLojaCadastro & "\Emissao\" & ano)
                CriaPastaProvedor("NFe\" & _idLojaCadastro & "\Emissao\" & ano & "\" & mes)
                CriaPastaProvedor("NFe\" & _idLojaCadastro & "\Emissao\" & ano & "\" & mes & "\" & dia)

                ' Example: store 7 gives "Gwfuncoes\NFe\7\Emissao\<year>\3\5" for month 3 and day
                ' 5, while the local path ends in "Sat\NFe\Emissao\7\<year>\3\5".
                _camihoProvedor = "Gwfuncoes\NFe\" & _idLojaCadastro & "\Emissao\" & ano & "\" & mes & "\" & dia
            Else
                ' No row means no date to build the year, month and day levels from, so the method
                ' stops before returning a partial path.
                _ocorrencia = "Não foi possível grava o diretório padrão"
                Return ""
            End If


            ' This is reached only when the note row was found, so year, month and day are filled
            ' in here.
            Dim caminho As String = Application.StartupPath + "\Sat\NFe\Emissao\" & _idLojaCadastro & "\" & ano & "\" & mes & "\" & dia

            Return caminho

        Catch ex As Exception
            ' Any exception, such as a folder that cannot be created, turns into an empty result,
            ' so callers must check for "" before using the path.
            _ocorrencia = ex.Message
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Asks a PHP page on the database server to create one folder, given as a path relative to its
    ''' Gwfuncoes root. The folder name goes into the query string exactly as given, backslashes
    ''' included.
    ''' </summary>
    Private Function CriaPastaProvedor(ByVal caminhoPasta As String) As Boolean
        Try

            Try

                Dim MeuNav As New System.Net.WebClient
                ' DownloadString blocks until the page answers; only the call's success counts,
                ' and the reply body is ignored.
                Call MeuNav.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/criapasta.php?caminho=" & caminhoPasta)
                ' Each call returns before the next, so parent folders on the server exist before
                ' their children.

            Catch ex As Exception
                ' Server errors are logged and swallowed, so a server that cannot be reached does
                ' not stop CriaDiretorioBaseXmlNFeNFCe from returning the local path.
                SatGravaLog("ERROR NA GRAVACAO NA CRIACAO DA PASTA NO SERVIDOR: " & ex.Message)
            End Try

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Turns a service status code into True (the process may go on) or False (stop). Codes 100 to
    ''' 105 also set _retornoConfimado, and some codes leave a readable message in _ocorrencia.
    ''' </summary>
    Private Function TrataRetornoNfe(ByVal codigoRetorno As Integer) As Boolean
        Try
            Select Case codigoRetorno

                ' Only 100 to 105 mark the return as confirmed; other True codes, such as 107 or
                ' 135, leave _retornoConfimado as it was.
                Case 100
                    'Autorizado o uso da NF-e
                    _retornoConfimado = True
                    Return True
                Case 101
                    'Cancelamento de NF-e homologado
                    _retornoConfimado = True
                    Return True
                Case 102
                    'Inutilização de número homologado
                    _retornoConfimado = True
                    Return True

                Case 103
                    'Lote recebido com sucesso
                    _retornoConfimado = True
                    Return True
                Case 104
                    'Lote processado
                    _retornoConfimado = True
                    Return True
                Case 105
                    'Lote em processamento
                    _retornoConfimado = True
                    Return True
                ' 106 and 109 are the only codes from 100 to 110 that give False.
                Case 106
                    'Lote não localizado
                    Return False
                Case 107
                    'Serviço em Operação
                    Return True
                ' 136 and 137 give False, like any code not listed here.
                Case 108
                    'Serviço paralisado momentaneamente (curto prazo)
                    _ocorrencia = "Serviço Paralisado Momentaneamente (curto prazo)"
                    Return True
                Case 109
                    'Serviço paralisado sem previsão
                    _ocorrencia = "Serviço Paralisado sem Previsão"
                    Return False
                ' 110 gives True yet sets _ocorrencia, so callers need both the result and the
                ' message to tell a denial from a success.
                Case 110
                    _ocorrencia = "Uso Denegado"
                    Return True
                Case 111
                    Return True
                Case 112
                    Return True
                Case 128
                    Return True
                Case 135
                    Return True
                Case 136
                    Return False 'quando não existe
                Case 137
                    Return False
                Case 138
                    Return True
                Case 139
                    Return True
                Case 140
                    Return True
                Case 155 ' cancelamento para fora do prazo
                    Return True
                ' Outside the listed cases, only 301 and 302 give True, each with its own denial
                ' message; for example 204 gives False and leaves _ocorrencia unchanged.
                Case Else
                    If codigoRetorno = 301 Then
                        _ocorrencia = "Uso Denegado : Irregularidade fiscal do emitente"
                        Return True
                    ElseIf codigoRetorno = 302 Then
                        _ocorrencia = "Uso Denegado : Irregularidade fiscal do destinatario"
                        Return True
                    End If

                    Return False

            End Select
        Catch ex As Exception
            _ocorrencia = ex.InnerException.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Signs the shared NF-e in place, so it must run after every group of the document has been
    ''' filled.
    ''' </summary>
    Private Function NFeAssina() As Boolean
        Try
            NFe.Utils.NFe.ExtNFe.Assina(NFeNFCe._NfeNFCe)
            Return True
        Catch ex As Exception
            ' The inner exception is preferred because it usually carries the specific cause;
            ' without one the outer message is used.
            If ex.InnerException IsNot Nothing Then
                _ocorrencia = ex.InnerException.Message
            Else
                _ocorrencia = ex.Message
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the note's installments into listaFaturamento and the invoice header into cobrancaNfe,
    ''' then sets the payment indicator from the row count. It returns False, with indPag set to
    ''' "other", when the note has no billing rows.
    ''' </summary>
    Private Function ObterFaturamento() As Boolean
        Try

            Dim faturalocal As New NFe.Classes.Informacoes.Cobranca.fat
            Dim dtbFatura As New DataTable
            dtbFatura = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_faturamento where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
            If dtbFatura.Rows.Count > 0 Then

                ' Each row fills the shared itemFaturamento, so that field must hold an object
                ' when the method is entered.
                For i As Integer = 0 To dtbFatura.Rows.Count - 1
                    With itemFaturamento
                        .dVenc = FormataDataMysql(dtbFatura.Rows(i).Item("data_vencimento"))
                        If Not dtbFatura.Rows(i).Item("numero_duplicata") = "" Then
                            .nDup = dtbFatura.Rows(i).Item("numero_duplicata")
                        End If
                        .vDup = CDbl(dtbFatura.Rows(i).Item("valor_duplicata"))
                    End With
                    ' The object itself goes into the list, so a fresh dup is created next;
                    ' reusing the same one would make every entry show the last row's values.
                    listaFaturamento.Add(itemFaturamento)
                    itemFaturamento = Nothing
                    If IsNothing(itemFaturamento) Then
                        itemFaturamento = New NFe.Classes.Informacoes.Cobranca.dup
                    End If
                Next

                ' The invoice header comes from the first row only; every row carries the header
                ' columns, but the others are not read for them.
                With faturalocal

                    If Not dtbFatura.Rows(0).Item("numero_fatura") = "" Then
                        .nFat = dtbFatura.Rows(0).Item("numero_fatura")
                    End If

                    ' Values of zero or less are left unset on the object and keep their default.
                    If dtbFatura.Rows(0).Item("valor_desconto") > 0 Then
                        .vDesc = dtbFatura.Rows(0).Item("valor_desconto")
                    End If

                    If dtbFatura.Rows(0).Item("valor_liquido") > 0 Then
                        .vLiq = dtbFatura.Rows(0).Item("valor_liquido")
                    End If

                    If dtbFatura.Rows(0).Item("valor_original") > 0 Then
                        .vOrig = dtbFatura.Rows(0).Item("valor_original")
                    End If

                End With

                cobrancaNfe.fat = faturalocal
                cobrancaNfe.dup = listaFaturamento
                ' Example: three rows give ipPrazo, one row gives ipVista, and no rows never get
                ' here and give ipOutras.
                If dtbFatura.Rows.Count > 1 Then
                    NFeNFCe._NfeNFCe.infNFe.ide.indPag = IndicadorPagamento.ipPrazo
                Else
                    NFeNFCe._NfeNFCe.infNFe.ide.indPag = IndicadorPagamento.ipVista
                End If
                Return True

            Else
                NFeNFCe._NfeNFCe.infNFe.ide.indPag = IndicadorPagamento.ipOutras
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies the note's single totals row into a new ICMSTot and attaches it to totalNfe. It
    ''' returns False, with a message, when no row exists.
    ''' </summary>
    Private Function ObterTotalNFe() As Boolean

        Try
            Dim dtbicms As New DataTable
            Dim icmstotal As New NFe.Classes.Informacoes.Total.ICMSTot
            ' Only the first matching row is read.
            dtbicms = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_totais where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
            If dtbicms.Rows.Count > 0 Then

                With icmstotal

                    ' vBC, vProd, vNF and vTotTrib are always copied, even when zero, so they are
                    ' always present in the totals.
                    .vBC = dtbicms.Rows(0).Item("vBC")

                    ' Most other totals are copied only when above zero; otherwise they keep the
                    ' ICMSTot default.
                    If dtbicms.Rows(0).Item("vICMS") > 0 Then
                        .vICMS = dtbicms.Rows(0).Item("vICMS")
                    End If

                    If dtbicms.Rows(0).Item("vICMSDeson") > 0 Then
                        .vICMSDeson = dtbicms.Rows(0).Item("vICMSDeson")
                    End If

                    .vICMSDeson = dtbicms.Rows(0).Item("vICMSDeson")

                    If dtbicms.Rows(0).Item("vBCST") > 0 Then
                        .vBCST = dtbicms.Rows(0).Item("vBCST")
                    End If

                    .vBCST = dtbicms.Rows(0).Item("vBCST")

                    If dtbicms.Rows(0).Item("vST") > 0 Then
                        .vST = dtbicms.Rows(0).Item("vST")
                    End If

                    .vProd = dtbicms.Rows(0).Item("vProd")

                    If dtbicms.Rows(0).Item("vFrete") > 0 Then
                        .vFrete = dtbicms.Rows(0).Item("vFrete")
                    End If

                    If dtbicms.Rows(0).Item("vSeg") > 0 Then
                        .vSeg = dtbicms.Rows(0).Item("vSeg")
                    End If

                    If dtbicms.Rows(0).Item("vDesc") > 0 Then
                        .vDesc = dtbicms.Rows(0).Item("vDesc")
                    End If

                    If dtbicms.Rows(0).Item("vII") > 0 Then
                        .vII = dtbicms.Rows(0).Item("vII")
                    End If

                    If dtbicms.Rows(0).Item("vIPI") > 0 Then
                        .vIPI = dtbicms.Rows(0).Item("vIPI")
                    End If

                    If dtbicms.Rows(0).Item("vPIS") > 0 Then
                        .vPIS = dtbicms.Rows(0).Item("vPIS")
                    End If

                    If dtbicms.Rows(0).Item("vCOFINS") > 0 Then
                        .vCOFINS = dtbicms.Rows(0).Item("vCOFINS")
                    End If

                    If dtbicms.Rows(0).Item("vOutro") > 0 Then
                        .vOutro = dtbicms.Rows(0).Item("vOutro")
                    End If

                    If dtbicms.Rows(0).Item("vFCPUFDest") > 0 Then
                        .vFCPUFDest = dtbicms.Rows(0).Item("vFCPUFDest")
                    End If

                    If dtbicms.Rows(0).Item("vICMSUFDest") > 0 Then
                        .vICMSUFDest = dtbicms.Rows(0).Item("vICMSUFDest")
                    End If

                    If dtbicms.Rows(0).Item("vICMSUFRemet") > 0 Then
                        .vICMSUFRemet = dtbicms.Rows(0).Item("vICMSUFRemet")
                    End If

                    .vNF = dtbicms.Rows(0).Item("vNF")

                    .vTotTrib = dtbicms.Rows(0).Item("vTotTrib")
                End With


                ' totalNfe is replaced only after every field is read, so a failure partway leaves
                ' the earlier totals in place.
                totalNfe.ICMSTot = icmstotal
                Return True
            Else
                ' This message tells the user the whole operation stops when the totals row is
                ' missing.
                _ocorrencia = "Não foi possível selecionar o total da nota fiscal,operação cancelada!"
                Return False
            End If

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try

    End Function

End Class
