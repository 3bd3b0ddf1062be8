' Stands in for the maker's GwEnum library: Enuns, Retorno and Urls as MisaLix uses them.
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("GwUtilitarios")>
Namespace GwEnum

    Public Class Enuns

        Public Enum StatusCobrancaRecorrente
            TodosAtivos
            Ativos
            Inativo
            Desativado
            Excluido
            Todos
            Vinculados
        End Enum

        Public Enum RecorrenteOpcao
            Todas
            Processados
            Pendentes
        End Enum

        Public Enum SetorConfigEmailCobranca
            Financeiro_CobrancaPontual
            Financeiro_AvisoCobranca
        End Enum

        ' Values stored in gw_financeiro_contas.setor_financeiro: receivables are 0, as MisaLix's CREDITO.
        Public Enum SetorFinanceiro
            Recebimentos_Recebimento = 0
            SetorPadrao = 0
        End Enum

        ' Stored in gw_financeiro_contas.setor_cadastro.
        Public Enum SetorCadastro
            SetorPadrao = 0
        End Enum

        ' Stored in gw_financeiro_contas.setor_referencia.
        Public Enum SetorReferencia
            NFe = 1
        End Enum

    End Class

    Public Class Retorno

        ' A chart-of-accounts choice: chave is "plano1|plano2|plano3|plano4", empty when nothing was chosen.
        Public Class PlanoContas
            Public Property chave As String = ""
        End Class

        ' A slip instruction as "code - description".
        Public Class BoletoInstrucoes
            Public Property instrucao As String
        End Class

        ' A remittance occurrence as "code - description".
        Public Class BoletoOcorrencia
            Public Property ocorrencia As String
        End Class

    End Class

    Public Class Urls

        ' The provider's file API; a setting (Gwconfig.ini [SERVIDOR] SERVER) points it at the local server.
        Public Shared ReadOnly Property UrlProvedorBase As String
            Get
                Return ServidorWamp() & "/GwApiPdv"
            End Get
        End Property

        ' http://<SERVER>:80, SERVER from Gwconfig.ini beside the program, as the programs build it (PortaWamp "80").
        Friend Shared Function ServidorWamp() As String
            Return "http://" & Servidor() & ":80"
        End Function

        Friend Shared Function Servidor() As String
            Dim nome = LeIni("SERVIDOR", "SERVER")
            Return If(nome = "", "localhost", nome)
        End Function

        ' Reads one key of Gwconfig.ini; "" when the file, the section or the key is missing.
        Friend Shared Function LeIni(secao As String, chave As String) As String
            Dim arquivo = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Gwconfig.ini")
            If Not File.Exists(arquivo) Then Return ""
            Dim atual = ""
            For Each linha In File.ReadAllLines(arquivo)
                Dim l = linha.Trim
                If l.StartsWith("[") AndAlso l.EndsWith("]") Then
                    atual = l.Substring(1, l.Length - 2).Trim
                ElseIf String.Equals(atual, secao, StringComparison.OrdinalIgnoreCase) AndAlso l.Contains("=") Then
                    If String.Equals(l.Substring(0, l.IndexOf("=")).Trim, chave, StringComparison.OrdinalIgnoreCase) Then Return l.Substring(l.IndexOf("=") + 1).Trim
                End If
            Next
            Return ""
        End Function

    End Class

End Namespace
