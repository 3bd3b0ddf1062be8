Partial Module mdlecf
    ''' <summary>
    ''' The consumer document, name and address come from module-level values that must be filled
    ''' before opening the receipt.
    ''' </summary>
    Public Function EcfAbreCupomFiscal() As Boolean
        Try
            If EcfBase.Ativo = False Then 'verifica se o componente está ligado
                EcfBase.Ativar() 'liga o componente
            End If
            EcfBase.AbreCupom(ConsumidorCpfCnpj, ConsumidorNome, ConsumidorEndereco, False) 'abre o cupom fiscal
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Passing Nothing uses the Produtos report index found by EcfAcharIndiceRelatorioGerencial,
    ''' which must run first. An empty string is not Nothing; Val turns "" or any non-numeric text
    ''' into 0, so report 0 is opened.
    ''' </summary>
    Public Function EcfRelatorioAbre(NumeroRelatorioGerencial As String) As Boolean
        Try
            If IsNothing(NumeroRelatorioGerencial) Then
                AuteracaoCombo = True
                AuteracaoCombo = False
                If IsNumeric(NumeroRelatorioGerencialProduto) Then
                    EcfBase.AbreRelatorioGerencial(Val(NumeroRelatorioGerencialProduto)) 'Abre o relatório Gerencial
                    Return True
                End If
                EcfMensagemErroRetorno = "Numero do relatorio não definido"
                Return False
            End If
            EcfBase.AbreRelatorioGerencial(Val(NumeroRelatorioGerencial)) 'Abre o relatório Gerencial
            Return True
        Catch ex As Exception
            EcfMensagemErroRetorno = Err.Description
            Return False
        End Try
    End Function
End Module
