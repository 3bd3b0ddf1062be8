' Wraps one shared ACBrTEFD instance for card payments. TefAcbrConfigurar sets its options, then
' initializes and activates TefTipo value 8, the same value TefAcbrDesconectar later shuts down.
' Once configured, TefRealizarTransacao sends a CRT request for an amount together with the
' current COO from mdlEcf.EcfBase. Each public function returns False on an exception and stores
' the error text in mdlEcf.EcfMensagemErroRetorno. The event handlers answer the component's ECF
' callbacks by reporting success.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports ACBrFramework.TEFD
Imports ACBrFramework
Imports ACBrFramework.MDFe
Imports ACBrFramework.NFe
Imports IcBox.PAF.ECF

Module mdlTef

    ''' <summary>
    ''' Encapsula a classe ACBrTEFD
    ''' </summary>
    Public WithEvents TefAcbr As New ACBrTEFD()

    ''' <summary>
    ''' Shuts down the same TefTipo value that TefAcbrConfigurar initialized; True only means no
    ''' exception was raised.
    ''' </summary>
    Public Function TefAcbrDesconectar() As Boolean

        Try
            With TefAcbr
                .DesInicializar(CType(8, TefTipo))
            End With
            Return True
        Catch ex As Exception
            mdlEcf.EcfMensagemErroRetorno = Err.Description
            Return False

        End Try

    End Function


    Public Function TefAcbrConfigurar() As Boolean

        Try
            With TefAcbr
                .EsperaSleep = 250
                .ArqLOG = "logtef.txt"
                .EsperaSTS = 7
                .AutoAtivar = True
                .MultiplosCartoes = True
                .AutoEfetuarPagamento = False
                .AutoFinalizarCupom = False
                ' GPAtual is set before Initializar and AtivarGP, and all three use the same
                ' TefTipo value.
                .GPAtual = CType(8, TefTipo)
                .Initializar(CType(8, TefTipo))
                .AtivarGP(CType(8, TefTipo))
                .ExibirMsgAutenticacao = True
            End With

            Return True
        Catch ex As Exception
            mdlEcf.EcfMensagemErroRetorno = Err.Description
            Return False
        End Try

    End Function

    Public Function TefRealizarTransacao(ValorTransacao As String) As Boolean

        Try

            ' CDec parses using the current culture, so a non-numeric string throws and the
            ' function returns False.
            Dim Data As Decimal = CDec(ValorTransacao)
            Dim Documento As String = "0"
            Dim Resposta As Boolean = False
            TefAcbr.ExibirMsgAutenticacao = True
            ' Documento is fixed at "0", and the last argument is always 0.
            Resposta = TefAcbr.CRT(Data, Documento, mdlEcf.EcfBase.NumCOO, 0)

            If Resposta Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            mdlEcf.EcfMensagemErroRetorno = Err.Description
            Return False
        End Try

    End Function

    Sub TefAcbr_OnExibeMsg(sender As Object, e As ExibeMensagemEventArgs) Handles TefAcbr.OnExibeMensagem

    End Sub

    ''' <summary>
    ''' Each ECF callback below sets RetornoECF to True without sending any printer command, so the
    ''' component continues as if every step succeeded.
    ''' </summary>
    Sub TefAcbr_OnComandaECF(sender As Object, e As ComandaECFEventArgs) Handles TefAcbr.OnComandaECF
        e.RetornoECF = True
    End Sub

    Sub TefAcbr_OnComandaECFAbreVinculado(sender As Object, e As ComandaECFAbreVinculadoEventArgs) Handles TefAcbr.OnComandaECFAbreVinculado
        e.RetornoECF = True
    End Sub

    Sub TefAcbr_OnComandaECFImprimeVia(sender As Object, e As ComandaECFImprimeViaEventArgs) Handles TefAcbr.OnComandaECFImprimeVia
        e.RetornoECF = True
    End Sub

    Sub TefAcbr_OnComandaECFPagamento(sender As Object, e As ComandaECFPagamentoEventArgs) Handles TefAcbr.OnComandaECFPagamento
        e.RetornoECF = True
    End Sub

    Sub TefAcbr_OnComandaECFSubtotaliza(sender As Object, e As ComandaECFSubtotalizaEventArgs) Handles TefAcbr.OnComandaECFSubtotaliza
        e.RetornoECF = True
    End Sub

    ''' <summary>
    ''' Every info request gets "2", whatever is being asked.
    ''' </summary>
    Private Sub TefAcbr_OnInfoECF(sender As Object, e As ACBrFramework.TEFD.InfoECFEventArgs) Handles TefAcbr.OnInfoECF

        e.Value = "2"

    End Sub
End Module
