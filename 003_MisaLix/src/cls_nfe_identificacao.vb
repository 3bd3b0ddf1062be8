''' <summary>
''' The identification of one NF-e of a store (gw_nota_identificacao), keyed by store and control
''' number. The fiscal manager reads this row to emit the note and writes the key, protocol and
''' file paths back into it.
''' </summary>
Public Class cls_nfe_identificacao

    Public Property IdLojaCadastro As Double
    Public Property NumeroControle As Double
    Public Property NumeroOrcamento As Double
    Public Property NumeroNotaFiscal As Double
    Public Property NumeroSerie As Double
    Public Property Ambiente As NfeAmbiente
    Public Property CodigoModeloDocumento As NfeModeloDocumento
    Public Property TipoOperacao As NfeTipoOperacao
    Public Property FormatoImpressao As NFeFormatoImpressao
    Public Property DestinoDocumento As NFeDestino
    Public Property TipoEmissao As NFeTipoEmissao
    Public Property IndFinal As NFeIndicadorConsumidorFinal
    Public Property FinalidadeEmissao As NFeFinalidadeEmissao
    Public Property consumidorFinal As NFeConsumidorFinal
    Public Property IndicadorPresencial As NFeIndicadorPresenca
    Public Property NaturezaOperacao As String
    Public Property DataEmissao As Date
    Public Property InfComplementar As String
    Public Property InfFisco As String
    Public Property ChaveNfe As String
    Public Property caminhoProvedor As String
    ''' <summary>
    ''' Control numbers joined by "|", e.g. "15|18", for the operations on several notes.
    ''' </summary>
    Public Property SequenciaNumeroControle As String

    ''' <summary>
    ''' Reads the last number used in the active environment and gives the next one with its series.
    ''' Returns False when the environment has no numbering yet.
    ''' </summary>
    Public Function ObterProximoNumeroNFe() As Boolean
        Try
            Dim tb As DataTable = ConsultaMysqlParametros("select numero_nfe,serie_nfe from gw_nota_numero_nota where idloja=@p0 and ambiente=@p1", IdLojaCadastro, NomeAmbiente())
            If tb.Rows.Count <= 0 Then Return False
            NumeroNotaFiscal = CDbl(tb.Rows(0)("numero_nfe")) + 1
            NumeroSerie = CDbl(tb.Rows(0)("serie_nfe"))
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when a note of the store that is not deleted already holds this number and series.
    ''' </summary>
    Public Function VerificaNFeUso() As Boolean
        Try
            Return ConsultaMysqlParametros("select id from gw_nota_identificacao where excluido=0 and idloja=@p0 and numero_nota=@p1 and numero_serie=@p2", IdLojaCadastro, NumeroNotaFiscal, NumeroSerie).Rows.Count > 0
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads number, series, dates, key and the provider folder of the note. A missing row throws.
    ''' </summary>
    Public Sub CarregaDadosIndentificacao()
        Try
            Dim tb As DataTable = ConsultaMysqlParametros("select * from gw_nota_identificacao where excluido=0 and idloja=@p0 and numero_controle=@p1", IdLojaCadastro, NumeroControle)
            If tb.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar a nota fiscal,operação cancelada!")
            With tb.Rows(0)
                NumeroNotaFiscal = CDbl(.Item("numero_nota"))
                NumeroSerie = CDbl(.Item("numero_serie"))
                NumeroOrcamento = CDbl(.Item("numero_orcamento"))
                If Not IsDBNull(.Item("data_emissao")) Then DataEmissao = CDate(.Item("data_emissao"))
                NaturezaOperacao = .Item("natureza_operacao").ToString
                InfComplementar = .Item("infcpl").ToString
                InfFisco = .Item("infadfisco").ToString
                ChaveNfe = If(.Item("chnfe").ToString <> "", .Item("chnfe").ToString, .Item("chave_nfe").ToString)
                caminhoProvedor = .Item("caminho_provedor").ToString
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Gives a note without a control number the next one of the store, then finds or creates its row
    ''' and writes every identification field the fiscal manager reads.
    ''' </summary>
    Public Sub GravaIdentificacao()
        Try
            If NumeroControle <= 0 Then
                NumeroControle = CDbl(ConsultaMysqlParametros("select ifnull(max(numero_controle),0)+1 as proximo from gw_nota_identificacao where idloja=@p0", IdLojaCadastro).Rows(0)("proximo"))
            End If
            Dim tb As DataTable = ConsultaMysqlParametros("select id from gw_nota_identificacao where excluido=0 and idloja=@p0 and numero_controle=@p1", IdLojaCadastro, NumeroControle)
            If tb.Rows.Count <= 0 Then
                ConsultaMysqlParametros("insert into gw_nota_identificacao (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle) values (@p0,@p1,@p2,@p3,@p4)", IdLojaCadastro, NumeroCaixa, CodigoUsuarioAbertura, NomeUsuarioAbertura, NumeroControle)
                tb = ConsultaMysqlParametros("select id from gw_nota_identificacao where excluido=0 and idloja=@p0 and numero_controle=@p1", IdLojaCadastro, NumeroControle)
                If tb.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar a identificação da nota,operação cancelada!")
            End If
            Dim ibge As New cls_utilitarios_ibge
            ibge.EstadoProcura = EstadoEmpresa
            ibge.ObterCodigoEstado()
            ibge.MunicipioProcura = CidadeEmpresa
            ibge.ObterCodigoMunicipio()
            ConsultaMysqlParametros("update gw_nota_identificacao set datahora=now(),data_base=@p1,data_emissao=@p1,data_saida=@p1,numero_orcamento=@p2,codigo_uf=@p3,natureza_operacao=@p4," &
                                    "modelo_nf=@p5,tipo_operacao=@p6,destino=@p7,codigo_municipio_origem=@p8,formato_impressao=@p9,tipo_emissao=@p10,tipo_ambiente=@p11,finalidade_emissao=@p12," &
                                    "indicador_presenca=@p13,indfinal=@p14,programa_emissao=@p15,programa_versao=@p16,indicador_forma_pagamento=@p17 where id=@p0",
                                    tb.Rows(0)("id"), DataEmissao.Date, NumeroOrcamento, ibge.CodigoEstado, If(NaturezaOperacao, ""), CInt(CodigoModeloDocumento).ToString,
                                    CInt(TipoOperacao), CInt(DestinoDocumento), ibge.CodigoMunicipio, CInt(FormatoImpressao), CInt(TipoEmissao), CInt(Ambiente), CInt(FinalidadeEmissao),
                                    CInt(IndicadorPresencial), CInt(IndFinal), CInt(NFeSoftwareEmissao.APLICATIVO_CONTRIBUINTE), NomeVersaoGw, CInt(NfeFormaPagamento.PAGAMENTO_A_VISTA))
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the notes for the customer (infCpl) and for the tax office (infAdFisco) of the note.
    ''' </summary>
    Public Sub GravaInformacoesAdicionais()
        Try
            ConsultaMysqlParametros("update gw_nota_identificacao set infcpl=@p2,infadfisco=@p3 where excluido=0 and idloja=@p0 and numero_controle=@p1", IdLojaCadastro, NumeroControle, Trim(If(InfComplementar, "")), Trim(If(InfFisco, "")))
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Private Function NomeAmbiente() As String
        Return If(Ambiente = NfeAmbiente.PROCUCAO, "PRODUÇÃO", "HOMOLOGAÇÃO")
    End Function

End Class
