' Shows a license-expiry warning form that, on load, fills the company label and a message with
' the remaining days from shared configuration, and closes when its toolbar button is clicked.
Imports System.Windows.Forms

Public Class frm_aviso_vencimento
    Sub DadosPadroes()
        Try

            lblEmpresa.Caption = NomeFantasia

            ' The day count is read once at load time, so a value of 5 yields "restam 5 dia(s)"
            ' and stays fixed while the form is open.
            txtMsg.Text = "Sr(a) Cliente," & vbNewLine & _
                            "Foi identificado que o vencimento do software esta se aproximando" & vbNewLine & _
                            "restam " & ConfiguracaoSistema.DadosLicenca.DiasVencimentoSoftware & " dia(s) para expirar o sistema." & vbNewLine & _
                            "o mesmo não conseguiu autenticar no provedor. verifique com o seu administrador da rede as possíveis causas que podem ser:" & vbNewLine & _
                            "1 - Cabo de rede desconectado" & vbNewLine & _
                            "2 - Modem da internet desligado" & vbNewLine & _
                            "3 - Algum firewal instalado e bloqueando o dominio www.provedor.example" & vbNewLine & _
                            "4 - Alguma pendencia com o setor financeiro do software" & vbNewLine & _
                            vbNewLine & _
                            "Obrigado e bom trabalho" & vbNewLine & _
                            "Equipe Suporte Exemplo"


        Catch ex As Exception
            ' Any failure is logged via GravaErroGeral, and the form still opens with whatever was
            ' set before the error.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Load runs before the form first appears, so the text is already in place when it is shown.
    ''' </summary>
    Private Sub frm_aviso_vencimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.DadosPadroes()
    End Sub

    ''' <summary>
    ''' Closing the warning is the only action this button takes.
    ''' </summary>
    Private Sub btnAbrirSIstema_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAbrirSIstema.ItemClick
        Me.VoltaTela()
    End Sub
End Class
