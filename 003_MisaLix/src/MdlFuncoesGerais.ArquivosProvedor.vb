' Offers to repeat an operation in other companies, and talks to a web server whose address is
' built from ServidorBancoGw and PortaWamp. GravacaoRegistroMultEmpresa asks the user only when
' more than one store row exists and the profile check passes. It then opens a selection dialog
' and uses MsgErroGeralSistema as a shared message buffer. The two provider functions send HTTP
' requests to that server and report the outcome as a Boolean, turning exceptions into False.
Partial Module MdlFuncoesGerais


    Public Sub GravacaoRegistroMultEmpresa(FormularioChamada As String)
        Try

            ' Cleared first so that only messages added during this call are reported after the
            ' dialog.
            MsgErroGeralSistema = ""
            FormChamaEmpresa = FormularioChamada
            ' With one store row or none there is nothing else to choose, so the prompt is
            ' skipped.
            If LojasEmpresa.Rows.Count > 1 Then

                If VerificaEmpresaUsuarioPerfil() = True Then
                    Dim Alerta As Boolean = False
                    Alerta = MsgBox("Você deseja realizar a operação em outras Empresas?", MsgBoxStyle.YesNo, "Gw") = vbYes
                    If Alerta = True Then
                        frm_selecao_empresas.ShowDialog()
                        ' Any text left in the buffer once the dialog closes is treated as alerts
                        ' to show.
                        Alerta = MsgErroGeralSistema <> ""
                        If Alerta = True Then
                            MsgBox("Ocorreu alerta(s) segue o retorno:" & vbNewLine & MsgErroGeralSistema, MsgBoxStyle.Critical, "Gw")
                            MsgErroGeralSistema = ""
                        End If
                    End If
                End If
            End If


        Catch ex As Exception
            Call MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Public Function ProvedorCriarPasta(ByVal CaminhoPastaServidor As String) As Boolean
        Try
            Dim Prov As New WebBrowser
            Prov.Navigate("http://" & ServidorBancoGw & ":" & PortaWamp & CaminhoPastaServidor)
            ' The WebBrowser control only advances while window messages are processed, so
            ' DoEvents keeps the loop from stalling.
            While Prov.ReadyState <> WebBrowserReadyState.Complete
                Application.DoEvents()
            End While
            Prov.Dispose()
            ' True means only that loading finished without an exception; the page content is not
            ' inspected.
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Grava arquivo no servidor Apache
    ''' </summary>
    Public Function ProvedorGravaArquivo(ByVal CaminhoPasta As String, ByVal CaminhoArquivoLocal As String) As Boolean
        Try
            Dim Enderecoupload As String = "http://" & ServidorBancoGw & ":" & PortaWamp & CaminhoPasta
            Dim ArquivoLocal As String = CaminhoArquivoLocal
            Using Cliente As New System.Net.WebClient
            ' The file is sent with WebClient's default POST method, and the server's reply body
            ' is returned as bytes.
            Dim Retornodados As Byte() = Cliente.UploadFile(Enderecoupload, ArquivoLocal)
            Dim Resposta As String = System.Text.Encoding.ASCII.GetString(Retornodados)
            ' Only an exact reply of "OK" counts as success, so "ok" or "OK" followed by a newline
            ' returns False.
            If Resposta = "OK" Then
                Return True
            Else
                Return False
            End If
            End Using

        Catch ex As Exception
            Return False

        End Try
    End Function
End Module
