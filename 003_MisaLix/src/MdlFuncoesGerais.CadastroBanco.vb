Partial Module MdlFuncoesGerais



#Region "GW"

    Public Function CadastroBanco(ByVal IdBanco As String, ByVal agencia As String, ByVal conta As String, ByVal nomeinstituicao As String, ByVal endereco As String, ByVal numero As String, ByVal complemento As String,
                                  ByVal referencia As String, ByVal limite As Double, ByVal taxa As Double, ByVal cep As String, ByVal bairro As String, ByVal cidade As String, ByVal estado As String, ByVal uf As String,
                                  ByVal taxamensal As Double, ByVal bloqueado As Integer, ByVal desativado As Integer, ByVal compartilhado As Integer, ByVal ativarboleto As Integer, ByVal nomeboleto As String,
                                  ByVal msglinha1 As String, ByVal msglinha2 As String, ByVal msglinha3 As String, ByVal visualizarorcamento As Integer, ByVal morames As Double, ByVal multa As Double,
                                  ByVal diasprotesto As Double, ByVal nomecedente As String, ByVal digitoverificador As String, ByVal plano1 As String, ByVal plano2 As String, ByVal plano3 As String,
                                  ByVal plano4 As String, ByVal carteira As String, ByVal instrucao1 As String, ByVal instrucao2 As String, ByVal aceite As String, ByVal espdoc As String,
                                  ByVal plano1Despesas As String, ByVal plano2Despesas As String, ByVal plano3Despesas As String, ByVal plano4Despesas As String) As String

        Try

            Dim vLinha As DataTable
            vLinha = New DataTable

            If Not IsNumeric(IdBanco) Then
                RealizaConecaoMysqlDataTable("INSERT INTO gw_banco (idLoja, numero_caixa) VALUES ('" & Idloja & "', '" & NumeroCaixa & "')")
                vLinha = RealizaConecaoMysqlDataTable("SELECT id FROM gw_banco WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_caixa = '" & NumeroCaixa & "' ORDER BY id desc limit 0,1")
                If vLinha.Rows.Count > 0 Then
                    IdBanco = vLinha.Rows(0).Item("id")
                Else
                    MsgBox("Não foi possível encontrar o id do banco de dados função de gravação do Banco!", MsgBoxStyle.Critical, "Gw")
                End If
            End If

            RealizaConecaoMysqlDataTable("UPDATE gw_banco SET agencia = '" & EscapaTextoSql(agencia) & "', conta = '" & EscapaTextoSql(conta) & "', nome_instituicao = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(nomeinstituicao)))) &
                                         "', endereco = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(endereco)))) & "', numero = '" & EscapaTextoSql(RemoveAcentos(UCase(numero))) & "', complemento = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(complemento)))) &
                                         "', referencia = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(referencia)))) & "', limite = " & FormataMoedaMysql(limite) & ", taxa = " & FormataMoedaMysql(taxa) & ", cep = '" & EscapaTextoSql(cep) &
                                         "', bairro = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(bairro)))) & "', cidade = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(cidade)))) & "', estado = '" & EscapaTextoSql(estado) & "', uf = '" & EscapaTextoSql(uf) &
                                         "', taxa_mensal = " & FormataMoedaMysql(taxamensal) & ", bloqueado = " & bloqueado & ", desativado = " & desativado & ", compartilhado = " & compartilhado &
                                         ", ativar_boleto = " & ativarboleto & ", nome_boleto = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(nomeboleto)))) & "', msg_linha1 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(msglinha1)))) &
                                         "', msg_linha2 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(msglinha2)))) & "', msg_linha3 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(msglinha3)))) & "', visualizar_orcamento = " & visualizarorcamento &
                                         ", mora_mes = " & FormataMoedaMysql(morames) & ", multa = " & FormataMoedaMysql(multa) & ", dias_protesto = " & diasprotesto & ", nome_cedente = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(nomecedente)))) &
                                         "', digito_verificador = '" & EscapaTextoSql(digitoverificador) & "', plano1 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(plano1)))) & "', plano2 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(plano2)))) &
                                         "', plano3 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(plano3)))) & "', plano4 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(plano4)))) & "', carteira = '" & EscapaTextoSql(carteira) & "', instrucao1 = '" & EscapaTextoSql(instrucao1) &
                                         "', instrucao2 = '" & EscapaTextoSql(instrucao2) & "', aceite = '" & EscapaTextoSql(aceite) & "', esp_doc = '" & EscapaTextoSql(espdoc) & "', plano1_despesa = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(plano1Despesas)))) &
                                         "', plano2_despesa = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(plano2Despesas)))) & "', plano3_despesa = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(plano3Despesas)))) & "', plano4_despesa = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(plano4Despesas)))) &
                                         "', codigo_operador ='" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaTextoSql(NomeUsuarioAbertura) & "'" &
                                         ", datahora = '" & ObterDataHoraPadraoMysql() & "' WHERE excluido = 0 AND idloja = '" & Idloja & "' AND id = '" & IdBanco & "'")
            vLinha = Nothing

            Return IdBanco

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        Finally
        End Try

    End Function

    Public Function ExcluirBanco(ByVal codigoBanco As String, ByVal Setor As String) As Boolean

        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_banco SET excluido = 1 WHERE excluido = 0 AND idloja = '" & Idloja & "' AND id = '" & codigoBanco & "'")
            RealizaConecaoMysqlDataTable("update gw_contatos_gerais set excluido = '1' where codigo_setor = '" & codigoBanco & "' and descricao_setor = '" & Setor & "' and idLoja = '" & Idloja & "' and excluido = 0")
            Return True

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        Finally
        End Try

    End Function

#Region "Carteira"


    Public Function CadastroCarteira(ByVal vIdBancoCarteira As String, ByVal vIdBanco As Integer, ByVal vNomeBanco As String, ByVal vCodigoCarteira As String, ByVal vDescricaoManual As String,
                                     ByVal vInstrucao1 As String, ByVal vInstrucao2 As String, ByVal vAceite As String, ByVal vEspecie_doc As String, ByVal vJuros_mora As Double,
                                     ByVal vMulta As Double, ByVal vDiasProtesto As Integer, ByVal vMensagem1 As String, ByVal vMensagem2 As String, ByVal vMensagem3 As String,
                                     ByVal carteira_homologada As String) As String

        Try

            Dim vLinha As DataTable
            vLinha = New DataTable

            If Not IsNumeric(vIdBancoCarteira) Then
                RealizaConecaoMysqlDataTable("INSERT INTO gw_banco_carteira (idLoja, numero_caixa) VALUES ('" & Idloja & "', '" & NumeroCaixa & "')")
                vLinha = RealizaConecaoMysqlDataTable("SELECT id FROM gw_banco_carteira WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_caixa = '" & NumeroCaixa & "' ORDER BY id desc limit 0,1")
                If vLinha.Rows.Count > 0 Then
                    vIdBancoCarteira = vLinha.Rows(0).Item("id")
                Else
                    MsgBox("Não foi possível encontrar o id do bancao de dados função de gravação do Banco!", MsgBoxStyle.Critical, "Gw")
                End If
            End If

            RealizaConecaoMysqlDataTable("UPDATE gw_banco_carteira SET  " &
                                         "id_banco = " & vIdBanco & " , " &
                                         "nome_banco = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vNomeBanco)))) & "', " &
                                         "codigo_carteira = '" & EscapaTextoSql(vCodigoCarteira) & "', " &
                                         "descricao_manual = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vDescricaoManual)))) & "', " &
                                         "instrucao1 = '" & EscapaTextoSql(vInstrucao1) & "', " &
                                         "instrucao2 = '" & EscapaTextoSql(vInstrucao2) & "', " &
                                         "aceite = '" & EscapaTextoSql(vAceite) & "', " &
                                         "especie_doc = '" & EscapaTextoSql(vEspecie_doc) & "', " &
                                         "juros_mora = " & FormataMoedaMysql(vJuros_mora) & ", " &
                                         "multa = " & FormataMoedaMysql(vMulta) & ", " &
                                         "dias_protesto = '" & vDiasProtesto & "', " &
                                         "mensagem1 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vMensagem1)))) & "', " &
                                         "mensagem2 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vMensagem2)))) & "', " &
                                         "mensagem3 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vMensagem3)))) & "', " &
                                         "carteira_homologada = '" & EscapaTextoSql(carteira_homologada) & "', " &
                                         "codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaTextoSql(NomeUsuarioAbertura) & "', " &
                                         "datahora = '" & ObterDataAtualPadraoMysql() & "' WHERE id = '" & vIdBancoCarteira & "'")
            vLinha = Nothing

            Return vIdBancoCarteira

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        Finally
        End Try

    End Function

    Public Function ExcluirCarteira(ByVal vIdBancoCarteira As Double) As Boolean

        Try

            If IsNumeric(vIdBancoCarteira) Then
                RealizaConecaoMysqlDataTable("UPDATE gw_banco_carteira SET excluido = 1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(NomeUsuarioAbertura) & "' WHERE excluido = 0 and idloja = '" & Idloja & "' and id = '" & vIdBancoCarteira & "'")
                Return True
            Else
                MsgBox("Id da carteira não informada!", MsgBoxStyle.Critical, "Gw")
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        Finally
        End Try

    End Function


#End Region

#End Region

End Module
