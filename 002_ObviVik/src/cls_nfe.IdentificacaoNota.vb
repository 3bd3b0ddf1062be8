' Builds the identification block of an electronic invoice (NF-e) for the store and control number
' held in _idLojaCadastro and _numeroControle. It reads the gw_nota_identificacao row and appends
' the extra texts from gw_nota_complementar. When that row has no invoice number yet, a new one is
' drawn from the per-store counter table under a row lock, and the series moves forward when the
' number passes 999999999. The number and series in use are then written back to each gw_nota_*
' table of the same control number. The helpers rethrow their exceptions, and the main function
' turns them into _ocorrencia and a False result.
Imports NFe
Imports NFe.Classes
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.ValidarXML
Imports NFe.Utils
Imports NFe.Servicos
Imports NFe.XML
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports NFe.Impressao
Imports System.Drawing.Printing

Partial Public Class cls_nfe

    ''' <summary>
    ''' Fills the shared IdentificacaoNfe and informacoesComplementares objects and the
    ''' numeroNotaFiscal and numeroSerieNotaFiscal fields from row 0 only. It returns True only
    ''' after the duplicate check passes and the stamping updates have run.
    ''' </summary>
    Private Function ObterIdentificacaoNotaFiscal() As Boolean
        Try
            Dim Tabela As New DataTable
            Dim TabelaComplementar As New DataTable
            Tabela = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_identificacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
            If Tabela.Rows.Count > 0 Then
                With IdentificacaoNfe
                    .cUF = Tabela.Rows(0).Item("codigo_uf")
                    ' The code is drawn fresh from the session table on every call that reaches
                    ' this line, not read from the stored codigo_nf. The new value is saved to
                    ' codigo_nf by the update on gw_nota_identificacao below.
                    .cNF = GeraNumeroAleatorio()
                    .natOp = Tabela.Rows(0).Item("natureza_operacao")
                    .indPag = Tabela.Rows(0).Item("indicador_forma_pagamento")
                    .mod = Tabela.Rows(0).Item("modelo_nf")
                    ' A stored number of zero or below means the note has not been numbered yet,
                    ' so a new number is drawn. Otherwise the stored number and series are reused
                    ' and copied into the shared fields, so a retry keeps the same number and the
                    ' updates below write the same values back.
                    If Tabela.Rows(0).Item("numero_nota") <= 0 Then
                        If GeraNumeroNotaFiscal() = False Then
                            Return False
                        End If
                        .serie = numeroSerieNotaFiscal
                        .nNF = numeroNotaFiscal
                    Else
                        numeroNotaFiscal = Tabela.Rows(0).Item("numero_nota")
                        numeroSerieNotaFiscal = Tabela.Rows(0).Item("numero_serie")
                        .serie = Tabela.Rows(0).Item("numero_serie")
                        .nNF = Tabela.Rows(0).Item("numero_nota")
                    End If

                    ' The "zzz" specifier writes the local UTC offset with a colon, such as
                    ' -03:00. A value that CDate cannot convert raises an exception and ends in
                    ' the catch.
                    .dhEmi = CDate(Tabela.Rows(0).Item("data_emissao")).ToString("yyyy-MM-ddTHH:mm:sszzz")
                    .dhSaiEnt = CDate(Tabela.Rows(0).Item("data_saida")).ToString("yyyy-MM-ddTHH:mm:sszzz")
                    .tpNF = Tabela.Rows(0).Item("tipo_operacao")
                    .idDest = Tabela.Rows(0).Item("destino")
                    .cMunFG = Tabela.Rows(0).Item("codigo_municipio_origem")
                    .tpImp = Tabela.Rows(0).Item("formato_impressao")
                    .tpEmis = Tabela.Rows(0).Item("tipo_emissao")
                    .cDV = Tabela.Rows(0).Item("dig_verificador")
                    .tpAmb = Tabela.Rows(0).Item("tipo_ambiente")
                    .finNFe = Tabela.Rows(0).Item("finalidade_emissao")
                    .indPres = Tabela.Rows(0).Item("indicador_presenca")
                    .procEmi = Tabela.Rows(0).Item("programa_emissao")
                    .verProc = Tabela.Rows(0).Item("programa_versao")
                    .indFinal = Tabela.Rows(0).Item("indFinal")
                    With informacoesComplementares
                        ' infCpl from the row is set only when it is not blank.
                        ' informacoesComplementares is not cleared in this method, so otherwise
                        ' the field keeps whatever value it held before.
                        If Trim(Tabela.Rows(0).Item("infCpl")) <> "" Then
                            .infCpl = Tabela.Rows(0).Item("infCpl")
                        End If
                        ' These rows are read for the same store and control number without the
                        ' excluido filter. Each message is appended in the order returned, joined
                        ' by a space: "A" plus rows "B" and "C" gives "A B C".
                        TabelaComplementar = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_complementar where idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                        If TabelaComplementar.Rows.Count > 0 Then
                            For I As Int32 = 0 To TabelaComplementar.Rows.Count - 1
                                If informacoesComplementares.infCpl <> "" Then
                                    informacoesComplementares.infCpl = informacoesComplementares.infCpl & " " & TabelaComplementar.Rows(I).Item("msg_complementar")
                                Else
                                    informacoesComplementares.infCpl = TabelaComplementar.Rows(I).Item("msg_complementar")
                                End If
                            Next
                        End If
                        ' Line breaks become spaces, RemoveAcentos is applied and the ends are
                        ' trimmed. This step is skipped when nothing was set, so infCpl stays
                        ' Nothing.
                        If Not IsNothing(informacoesComplementares.infCpl) Then
                            informacoesComplementares.infCpl = Trim(RemoveAcentos(Replace(informacoesComplementares.infCpl, vbNewLine, " ")))
                        End If
                        If Trim(Tabela.Rows(0).Item("infAdFisco")) <> "" Then
                            .infAdFisco = Tabela.Rows(0).Item("infAdFisco")
                        End If
                    End With
                End With

                ' The check runs after numbering, so a reused stored number is tested too. When a
                ' new number was drawn, its counter update has already been committed by
                ' GeraNumeroSerieNota's caller before this point.
                If VerificaNotaJaUsada(IdentificacaoNfe.nNF, IdentificacaoNfe.serie) = True Then
                    Return False
                End If

                ' Every child table of this control number is stamped with the same number and
                ' series. The results are not checked, so a failing update shows up only as an
                ' exception caught below.
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_cofins set numero_nota='" & numeroNotaFiscal & "',numero_serie='" & numeroSerieNotaFiscal & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_destinatario set numero_nota='" & numeroNotaFiscal & "',numero_serie='" & numeroSerieNotaFiscal & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_emitente set numero_nota='" & numeroNotaFiscal & "',numero_serie='" & numeroSerieNotaFiscal & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_faturamento set numero_nota='" & numeroNotaFiscal & "',numero_serie='" & numeroSerieNotaFiscal & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_frete set numero_nota='" & numeroNotaFiscal & "',numero_serie='" & numeroSerieNotaFiscal & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_icms set numero_nota='" & numeroNotaFiscal & "',numero_serie='" & numeroSerieNotaFiscal & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                ' Besides the number and series, this update also stores the cNF drawn above as
                ' codigo_nf.
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_identificacao set numero_nota='" & numeroNotaFiscal & "',numero_serie='" & numeroSerieNotaFiscal & "',codigo_nf='" & IdentificacaoNfe.cNF & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_ipi set numero_nota='" & numeroNotaFiscal & "',numero_serie='" & numeroSerieNotaFiscal & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_pis set numero_nota='" & numeroNotaFiscal & "',numero_serie='" & numeroSerieNotaFiscal & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_produto set numero_nota='" & numeroNotaFiscal & "',numero_serie='" & numeroSerieNotaFiscal & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_totais set numero_nota='" & numeroNotaFiscal & "',numero_serie='" & numeroSerieNotaFiscal & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
            Else
                ' No live identification row exists for this store and control number, so nothing
                ' is numbered or stamped.
                _ocorrencia = "Não foi possível selecionar a identificação da nota fiscal,operação cancelada!"
                Return False
            End If
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the store's counter row with a lock, adds one and saves both the number and the series
    ''' back. The commit in Finally runs on every exit, whether by True, False or an exception, and
    ''' that releases the lock.
    ''' </summary>
    Private Function GeraNumeroNotaFiscal() As Boolean
        Try
            Dim Tabela As New DataTable
            ' Counters are kept per store and per environment. The ambiente column must hold
            ' exactly these literals, or no row is found. The row stays locked until the commit
            ' below, so another till of the store waits and reads the number this one saves.
            Tabela = RealizaConecaoMysqlDinamicaDataTable("start transaction; select * from gw_nota_numero_nota where idloja='" & _idLojaCadastro & "' and ambiente='" & IIf(NFeConfig.tpAmb = TipoAmbiente.taProducao, "PRODUÇÃO", "HOMOLOGACAO") & "' for update", 1)
            If Tabela.Rows.Count > 0 Then
                ' Example: a stored numero_nfe of 41 gives 42 for this note.
                numeroNotaFiscal = Tabela.Rows(0).Item("numero_nfe") + 1
                ' The number is limited to nine digits. Past 999999999 it restarts at 1 and the
                ' series moves forward, so the number and series pair is not repeated.
                If numeroNotaFiscal > 999999999 Then
                    numeroNotaFiscal = 1
                    If GeraNumeroSerieNota() = False Then
                        Return False
                    End If
                End If
                ' The series is always read again, so after a rollover it picks up the value
                ' GeraNumeroSerieNota just saved; without a rollover it takes the current series.
                If ObterNumeroSerieNota() = False Then
                    Return False
                End If
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_numero_nota set numero_nfe='" & numeroNotaFiscal & "',serie_nfe='" & numeroSerieNotaFiscal & "' where idloja='" & _idLojaCadastro & "' and ambiente='" & IIf(NFeConfig.tpAmb = TipoAmbiente.taProducao, "PRODUÇÃO", "HOMOLOGACAO") & "'", 1)
            Else
                _ocorrencia = "Numero da nota fiscal,não esta configurado!"
                Return False
            End If
            Return True
        Catch ex As Exception
            ' The exception is rethrown with the same message; the catch in
            ' ObterIdentificacaoNotaFiscal stores that message in _ocorrencia.
            Throw New Exception(ex.Message)
        Finally
            RealizaConecaoMysqlDinamicaDataTable("commit", 1)
        End Try
    End Function

    ''' <summary>
    ''' Loads the current series for this store and environment into numeroSerieNotaFiscal. No
    ''' matching row sets _ocorrencia and returns False.
    ''' </summary>
    Private Function ObterNumeroSerieNota() As Boolean
        Try
            Dim Tabela As New DataTable
            Tabela = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_numero_serie where idloja='" & _idLojaCadastro & "' and ambiente='" & IIf(NFeConfig.tpAmb = TipoAmbiente.taProducao, "PRODUÇÃO", "HOMOLOGACAO") & "'", 1)
            If Tabela.Rows.Count > 0 Then
                numeroSerieNotaFiscal = Tabela.Rows(0).Item("serie_nfe")
            Else
                _ocorrencia = "Não foi possível obter os dados do numero de série desta nota,operação cancelada!"
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Increments the stored series, for example 1 to 2, and updates that row by its id. It is
    ''' called only on a number rollover, before GeraNumeroNotaFiscal commits.
    ''' </summary>
    Private Function GeraNumeroSerieNota() As Boolean
        Try
            Dim Tabela As New DataTable
            Tabela = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_numero_serie where idloja='" & _idLojaCadastro & "' and ambiente='" & IIf(NFeConfig.tpAmb = TipoAmbiente.taProducao, "PRODUÇÃO", "HOMOLOGACAO") & "'", 1)
            If Tabela.Rows.Count > 0 Then
                numeroSerieNotaFiscal = Tabela.Rows(0).Item("serie_nfe") + 1
                RealizaConecaoMysqlDinamicaDataTable("update gw_nota_numero_serie set serie_nfe='" & numeroSerieNotaFiscal & "' where id='" & Tabela.Rows(0).Item("id") & "'", 1)
            Else
                _ocorrencia = "Não foi possível obter os dados do numero de série desta nota,operação cancelada!"
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Inserts a session row for this store and till and returns the newest id for that pair as the
    ''' note's code. Older rows of the same pair are then deleted.
    ''' </summary>
    Private Function GeraNumeroAleatorio() As Double
        Try
            Dim Tabela As New DataTable
            Dim Retorno As Double = 0
            ' Backslashes and single quotes are doubled so the till value fits inside a MySQL
            ' string literal.
            Dim Caixa As String = Replace(Replace(NumeroCaixa, "\", "\\"), "'", "''")
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_nota_numero_sessao (idloja,numero_caixa) values ('" & _idLojaCadastro & "','" & Caixa & "')", 1)
            ' Sorting by id descending picks the newest row for this store and till.
            Tabela = RealizaConecaoMysqlDinamicaDataTable("select id from gw_nota_numero_sessao where idloja='" & _idLojaCadastro & "' and numero_caixa='" & Caixa & "' order by id desc limit 0,1", 1)
            If Tabela.Rows.Count > 0 Then
                Retorno = Tabela.Rows(0).Item("id")
                ' Only rows with a smaller id for the same till and store are removed, so the id
                ' just returned stays.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_nota_numero_sessao where id<'" & Retorno & "' and numero_caixa='" & Caixa & "' and idloja='" & _idLojaCadastro & "'", 1)
                Return Retorno
            Else
                ' No row after the insert raises an exception, which ObterIdentificacaoNotaFiscal
                ' catches and stores in _ocorrencia.
                Throw New Exception("Não foi possível selecionar o numero aleatório da nota fiscal,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
