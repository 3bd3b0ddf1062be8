' Fills the NF-e sections for freight, referenced documents, issuer and recipient from MySQL
' tables. Each method reads the rows matching _idLojaCadastro and _numeroControle with excluido=0
' and copies the columns into an object on the class: informacoesFrete,
' NFeNFCe._NfeNFCe.infNFe.ide.NFref, informacaoEmitente or informacaoDestinatario. Every method
' returns a Boolean and writes the reason for a False result into _ocorrencia, so the caller
' checks the result and then reads the message. ObterDadosDestinatario branches on NFeConfig, so
' NFeConfig must be set before it runs. VerificaNotaJaUsada checks whether a note number and
' series are already recorded as finalized and generated.
Imports NFe.Classes
Imports NFe
Imports NFe.Utils
Imports NFe.Servicos
Imports MySql.Data.MySqlClient
Imports ACBrNFeLib
Imports ACBrNFeLib.Types
Imports ACBrNFeLib.Configuracoes

Partial Public Class cls_nfe


    ''' <summary>
    ''' Builds the freight section in two steps: the first gw_nota_frete row sets the freight mode
    ''' and the transporter, then every gw_nota_volume row becomes one vol entry. It returns False
    ''' only when there is no freight row or when a column read or conversion throws, for example a
    ''' DBNull assigned to a string property.
    ''' </summary>
    Private Function ObterDadosFrete() As Boolean
        Try
            Dim dt As New DataTable
            Dim transportadora As New NFe.Classes.Informacoes.Transporte.transporta

            Dim listaVolume As New List(Of NFe.Classes.Informacoes.Transporte.vol)

            Dim volume As New NFe.Classes.Informacoes.Transporte.vol

            Dim i As Integer
            ' Only row 0 of the result is read, so any extra freight rows for the same control
            ' number are ignored.
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_frete where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
            If dt.Rows.Count > 0 Then
                With informacoesFrete
                    ' modulo_frete 0, 1, 2 and 9 map to emitter account, recipient account,
                    ' third-party account and no freight. Example: 9 sets mfSemFrete, so the
                    ' transporter block below is skipped.
                    Select Case CInt(dt.Rows(0)("modulo_frete"))
                        Case 0
                            .modFrete = Classes.Informacoes.Transporte.ModalidadeFrete.mfContaEmitente
                        Case 1
                            .modFrete = Classes.Informacoes.Transporte.ModalidadeFrete.mfContaDestinatario
                        Case 2
                            .modFrete = Classes.Informacoes.Transporte.ModalidadeFrete.mfContaTerceiros
                        Case 3

                        Case 4

                        Case 5

                        Case 6

                        Case 7

                        Case 8

                        Case 9
                            .modFrete = Classes.Informacoes.Transporte.ModalidadeFrete.mfSemFrete

                    End Select
                    If .modFrete <> Classes.Informacoes.Transporte.ModalidadeFrete.mfSemFrete Then
                        If IsNumeric(dt.Rows(0)("CNPJ")) Then
                            ' The digit count of the document picks the field. Eleven digits or
                            ' fewer, for example "12345678901", go to CPF, and a 14-digit value
                            ' goes to CNPJ. A value that fails IsNumeric leaves .transporta unset
                            ' while the freight mode still applies.
                            If (Len(dt.Rows(0)("CNPJ"))) <= 11 Then
                                transportadora.CPF = dt.Rows(0)("CNPJ")
                            Else
                                transportadora.CNPJ = dt.Rows(0)("CNPJ")
                            End If
                            transportadora.IE = dt.Rows(0)("IE")
                            transportadora.xNome = dt.Rows(0)("xNome")
                            transportadora.xEnder = dt.Rows(0)("xEnder")
                            transportadora.xMun = dt.Rows(0)("xMun")
                            transportadora.UF = dt.Rows(0)("UF")
                            .transporta = transportadora
                        End If
                    End If
                    ' The volume query runs for every freight mode, including no freight, and it
                    ' reuses dt because the freight row is no longer needed.
                    dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_volume where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
                    If dt.Rows.Count > 0 Then
                        For i = 0 To dt.Rows.Count - 1
                            volume.qVol = dt.Rows(i)("qVol")
                            ' Empty esp, marca and nVol values are not assigned, so those
                            ' properties keep the defaults of the new vol.
                            If dt.Rows(i)("esp") <> "" Then
                                volume.esp = dt.Rows(i)("esp")
                            End If
                            If dt.Rows(i)("marca") <> "" Then
                                volume.marca = dt.Rows(i)("marca")
                            End If
                            If dt.Rows(i)("nVol") <> "" Then
                                volume.nVol = dt.Rows(i)("nVol")
                            End If
                            volume.pesoL = dt.Rows(i)("pesoL")
                            volume.pesoB = dt.Rows(i)("pesoB")

                            ' After each Add a new vol instance replaces the old one. Without
                            ' that, every list entry would be the same object and would end up
                            ' holding the last row's values.
                            listaVolume.Add(volume)
                            volume = Nothing
                            volume = New NFe.Classes.Informacoes.Transporte.vol
                        Next
                    End If
                    ' The list is assigned even when there are no volume rows, which leaves .vol
                    ' as an empty list.
                    .vol = listaVolume
                End With
                Return True
            Else
                _ocorrencia = "Não foi possível selecionar os dados do frete,operação cancelada!"
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Turns gw_nota_referenciado rows into NFref entries. Only the ECF and NFE types add an entry,
    ''' and the other listed types are matched and left without effect. The method returns True even
    ''' when no rows exist, and only an exception makes it return False.
    ''' </summary>
    Private Function ObterDocumentosReferenciados() As Boolean
        Try
            Dim dt As New DataTable
            Dim listaRef As New List(Of NFe.Classes.Informacoes.Identificacao.NFref)
            Dim referencia As New NFe.Classes.Informacoes.Identificacao.NFref
            Dim referenciaEcf As New NFe.Classes.Informacoes.Identificacao.refECF
            Dim i As Integer
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_referenciado where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    ' Each ECF row gets a new NFref with refECF built from the ecf_nECF and
                    ' ecf_nCOO columns, and its mod is always "2D".
                    Select Case dt.Rows(i)("modelo_referenciado")
                        Case "ECF"
                            referencia = Nothing
                            referencia = New NFe.Classes.Informacoes.Identificacao.NFref
                            referencia.refECF = New NFe.Classes.Informacoes.Identificacao.refECF
                            referencia.refECF.nECF = dt.Rows(i)("ecf_nECF")
                            referencia.refECF.nCOO = dt.Rows(i)("ecf_nCOO")
                            referencia.refECF.[mod] = "2D"
                            listaRef.Add(referencia)
                            referencia = New NFe.Classes.Informacoes.Identificacao.NFref
                        Case "MODELO 1/1A"
                        Case "NFCE"
                        Case "NFE"
                            ' The NFE branch fills the referencia left ready by the start of the
                            ' method or by the end of the previous entry, then replaces it after
                            ' adding it so later rows do not overwrite this one.
                            referencia.refNFe = dt.Rows(i)("chave_nfe")
                            listaRef.Add(referencia)
                            referencia = Nothing
                            referencia = New Classes.Informacoes.Identificacao.NFref
                        Case "PRODUTOR RURAL"
                        Case "SAT"
                    End Select
                Next
                ' When nothing was collected, NFref is left as it was rather than replaced with an
                ' empty list.
                If listaRef.Count > 0 Then
                    NFeNFCe._NfeNFCe.infNFe.ide.NFref = listaRef
                End If
            End If
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Copies the issuer row into informacaoEmitente and its address object. The identifier always
    ''' goes through PreencherZeros with width 14 into CNPJ, whatever the length of the stored
    ''' cnpj_cpf. The method returns False when there is no row or when any column conversion
    ''' throws.
    ''' </summary>
    Private Function ObterDadosEmitente() As Boolean
        Try
            Dim dt As New DataTable
            Dim enderDestinatario As New Classes.Informacoes.Emitente.enderEmit
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_emitente where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
            If dt.Rows.Count > 0 Then
                With informacaoEmitente
                    .CNPJ = utilitarios.PreencherZeros(dt.Rows(0)("cnpj_cpf"), 14, PosicaoZeros.ESQUERDA)
                    .xNome = dt.Rows(0)("razao_social")
                    .xFant = dt.Rows(0)("nome_fantasia")
                    enderDestinatario.xLgr = dt.Rows(0)("endereco")
                    enderDestinatario.nro = dt.Rows(0)("numero")
                    enderDestinatario.xCpl = dt.Rows(0)("complemento")
                    enderDestinatario.xBairro = dt.Rows(0)("bairro")
                    enderDestinatario.cMun = dt.Rows(0)("codigo_municpio")
                    enderDestinatario.xMun = dt.Rows(0)("nome_municipio")

                    enderDestinatario.UF = dt.Rows(0)("estado")
                    enderDestinatario.CEP = dt.Rows(0)("cep")
                    enderDestinatario.cPais = dt.Rows(0)("codigo_pais")
                    enderDestinatario.xPais = dt.Rows(0)("nome_pais")
                    enderDestinatario.fone = dt.Rows(0)("telefone")
                    .enderEmit = enderDestinatario
                    .IE = dt.Rows(0)("inscricao_estadual")
                    ' The code regime column is converted implicitly to the CRT type, so a value
                    ' that does not convert throws and goes to the Catch.
                    .CRT = dt.Rows(0)("codigo_regime_tributario")
                End With
                Return True

            Else
                _ocorrencia = "Não foi possível selecionar os dados do emitente,operação cancelada!"
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies the recipient row into informacaoDestinatario. tipo_pessoa "FISICA" sends cnpj_cpf to
    ''' CPF with width 11, and any other value sends it to CNPJ with width 14. Both tpAmb branches
    ''' of the CNPJ case make the same call.
    ''' </summary>
    Private Function ObterDadosDestinatario() As Boolean
        Try
            Dim dt As New DataTable
            Dim enderDestinatario As New Classes.Informacoes.Destinatario.enderDest
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_destinatario where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'", 1)
            If dt.Rows.Count > 0 Then
                With informacaoDestinatario

                    If dt.Rows(0)("tipo_pessoa") = "FISICA" Then

                        .CPF = utilitarios.PreencherZeros(dt.Rows(0)("cnpj_cpf"), 11, PosicaoZeros.ESQUERDA)
                    Else
                        If NFeConfig.tpAmb = 2 Then
                            .CNPJ = utilitarios.PreencherZeros(dt.Rows(0)("cnpj_cpf"), 14, PosicaoZeros.ESQUERDA)
                        Else
                            .CNPJ = utilitarios.PreencherZeros(dt.Rows(0)("cnpj_cpf"), 14, PosicaoZeros.ESQUERDA)
                        End If
                    End If
                    ' xNome is assigned only for ModeloDocumento 55, so for other models it keeps
                    ' whatever value informacaoDestinatario already had. Under model 55 with tpAmb
                    ' 2, the fixed homologation text replaces razao_social for both person types.
                    If NFeConfig.ModeloDocumento = 55 Then
                        If dt.Rows(0)("tipo_pessoa") = "FISICA" Then
                            If NFeConfig.tpAmb = 2 Then
                                .xNome = "NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
                            Else
                                .xNome = dt.Rows(0)("razao_social")
                            End If


                        Else
                            If NFeConfig.tpAmb = 2 Then
                                .xNome = "NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
                            Else
                                .xNome = dt.Rows(0)("razao_social")
                            End If

                        End If
                    End If


                    enderDestinatario.xLgr = dt.Rows(0)("endereco")
                    enderDestinatario.nro = dt.Rows(0)("numero")
                    enderDestinatario.xCpl = dt.Rows(0)("complemento")
                    enderDestinatario.xBairro = dt.Rows(0)("bairro")
                    enderDestinatario.cMun = dt.Rows(0)("codigo_municpio")
                    enderDestinatario.xMun = dt.Rows(0)("nome_municipio")

                    enderDestinatario.UF = dt.Rows(0)("estado")
                    enderDestinatario.CEP = dt.Rows(0)("cep")
                    enderDestinatario.cPais = dt.Rows(0)("codigo_pais")
                    enderDestinatario.xPais = dt.Rows(0)("nome_pais")
                    enderDestinatario.fone = dt.Rows(0)("telefone")
                    .enderDest = enderDestinatario
                    ' Both branches assign the same IE and indIEDest values and differ only in the
                    ' order of the two assignments.
                    If NFeConfig.tpAmb = 2 Then
                        .IE = dt.Rows(0)("inscricao_estadual")
                        .indIEDest = dt.Rows(0)("indicador_ie")
                    Else
                        .indIEDest = dt.Rows(0)("indicador_ie")
                        .IE = dt.Rows(0)("inscricao_estadual")
                    End If
                    .email = dt.Rows(0)("email")
                End With
                Return True

            Else
                _ocorrencia = "Não foi possível selecionar os dados do destinatário,operação cancelada!"
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when a row for this store, number and series is both finalized and
    ''' generated, or when the check itself fails. In the first case _ocorrencia carries its
    ''' issue date and access key, in the second the error message.
    ''' </summary>
    Private Function VerificaNotaJaUsada(numeroNotaFiscal As Double, numeroSerieNota As Double) As Boolean
        Try
            Dim dtverifica As New DataTable
            dtverifica = RealizaConecaoMysqlDinamicaDataTable("select id,data_base,chNFe from gw_nota_identificacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_nota='" & numeroNotaFiscal & "' and numero_serie='" & numeroSerieNota & "' and finalizado=1 and gerada=1", 1)
            ' The result is True only when a matching row exists with finalizado=1 and gerada=1. A
            ' draft with the same number and series, or one that was never generated, lets the
            ' number be used again.
            If dtverifica.Rows.Count > 0 Then
                _ocorrencia = "Numero da Nota fiscal já foi ultilizada segue os dados: Data Emissão: " & dtverifica.Rows(0)("data_base") & " Chave: " & dtverifica.Rows(0)("chNFe")
                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            _ocorrencia = ex.Message
            Return True
        End Try
    End Function

End Class
