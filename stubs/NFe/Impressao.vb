' Stand-in for the NF-e library's NFC-e printing helpers: the DANFE NFC-e settings (token, CSC, how items are
' listed) and the address of the state's NFC-e consultation page.
Imports NFe.Classes
Imports NFe.Classes.Informacoes.Identificacao.Tipos

Namespace NFe.Impressao.NFCe
    Public Class ConfiguracaoDanfeNfce
        Public Sub New(detalheVendaNormal As NfceDetalheVendaNormal, detalheVendaContigencia As NfceDetalheVendaContigencia, cIdToken As String, csc As String, logomarca As Byte(), imprimeDescontoItem As Boolean)
            Me.DetalheVendaNormal = detalheVendaNormal
            Me.DetalheVendaContigencia = detalheVendaContigencia
            Me.cIdToken = cIdToken
            Me.CSC = csc
        End Sub

        Public Property DetalheVendaNormal As NfceDetalheVendaNormal
        Public Property DetalheVendaContigencia As NfceDetalheVendaContigencia
        Public Property cIdToken As String
        Public Property CSC As String
    End Class

    Public NotInheritable Class EnderecadorDanfeNfce
        ' The consultation page of the state's NFC-e portal, on its homologation host outside production.
        Public Shared Function ObterUrl(tpAmb As TipoAmbiente, cUF As Estado, tipoUrl As TipoUrlDanfeNfce) As String
            Return String.Format("http://{0}nfce.sefaz.{1}.gov.br/consulta", If(tpAmb = TipoAmbiente.taHomologacao, "homologacao.", ""), cUF.ToString().ToLowerInvariant())
        End Function
    End Class
End Namespace
