' Watches a caller-ID device on a serial port and passes each identified phone number to the
' delivery sales form. ChecagemTelefone opens the port named by PortaBinaClasse and polls in an
' endless loop until the shared flag mdlfuncoesgerais.PararTheardsBina turns True, handing parsed
' numbers to SetText. SetText reruns itself on the form's thread through Invoke, looks up the
' customer's name, records a history entry, and either fills the phone field and loads the
' customer or only shows an alert. FormBase must be set before polling starts, since both methods
' reach it.
Imports System.Windows.Forms

Public Class BinaIdentificador
    Public Property PortaBinaClasse As String
    Public Property FormBase As frm_vendas_delivery
    Sub ChecagemTelefone()

        Try
            Dim ic As New IcBoxClassLibrary.IcBox
            Dim retBuffer As String
            Dim status As Integer
            Dim RETORNO As String

            ' The port is opened once here and is reopened inside the loop whenever isConnected
            ' reports it dropped.
            ic.initialize("")
            ic.openCom(PortaBinaClasse)


            My.Application.DoEvents()

            status = 0
            ' Runs until the stop flag is seen; any exception also leaves the loop through the
            ' empty Catch, with no message.
            Do While 1 = 1

                ' Checked on every 100 ms pass, so a stop request takes effect within about one
                ' pass plus any pending getEvent wait; the port is closed before leaving.
                If mdlfuncoesgerais.PararTheardsBina = True Then

                    If ic.isConnected = True Then
                        ic.closeCom()
                    End If
                    Exit Do
                End If

                If Not ic.isConnected Then
                    If ic.openCom(PortaBinaClasse) Then
                    End If
                End If


                ' status rises by ten each pass, so getEvent runs on every tenth pass and the
                ' counter then resets; the other passes only sleep.
                status = status + 10
                If status = 100 Then
                    retBuffer = ic.getEvent(500)

                    If retBuffer.Length > 0 Then

                        ' Only events whose 23rd character is E are parsed, and the number is read
                        ' from the first 22 characters with spaces removed. Example:
                        ' "X11987654321" gives DDD "11" and number "987654321", because the first
                        ' character is skipped.
                        If Mid(retBuffer, 23, 1) = "E" Then
                            RETORNO = Mid(retBuffer, 1, 22)
                            RETORNO = Replace(RETORNO, " ", "")
                            Dim DddTelefone As String
                            DddTelefone = Mid(RETORNO, 2, 2)
                            RETORNO = Mid(RETORNO, 4, 50)
                            ' Text that is not numeric is ignored; a numeric zero shows "Não
                            ' Identificado" on the label, set through Invoke on the form's thread.
                            If IsNumeric(RETORNO) Then

                                If RETORNO > 0 Then
                                    ' DDD and number are joined so that SetText can split them
                                    ' again by position.
                                    SetText(DddTelefone & RETORNO)
                                Else
                                    Me.FormBase.Invoke(New MethodInvoker(Sub() Me.FormBase.lblbina.Caption = "Não Identificado"))
                                End If

                            End If
                        End If
                    End If
                    status = 0
                End If
                retBuffer = ""
                Threading.Thread.Sleep(100)
            Loop

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Delegate that SetText uses to call itself on the form's thread.
    ''' </summary>
    Delegate Sub SetTextCallback(ByVal valor As String)
    Sub SetText(ByVal StrNumeroTelefone As String)
        Try
            If IsNumeric(StrNumeroTelefone) Then
                If StrNumeroTelefone > 0 Then
                    Dim NumeroTelefone As String
                    ' When called from the polling loop, the same value is passed back through
                    ' Invoke so that the branch below runs on the form's thread.
                    If Me.FormBase.txttelefone.InvokeRequired Then
                        Dim D As New SetTextCallback(AddressOf SetText)
                        Me.FormBase.Invoke(D, New Object() {StrNumeroTelefone})
                    Else
                        NumeroTelefone = ""
                        Dim tbCliente As New DataTable
                        ' The first two characters are the DDD, so the lookup uses only the digits
                        ' from the third on; only the first matching non-deleted row is used.
                        tbCliente = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select nome,sobrenome from gw_clientes where telefone='" & Mid(StrNumeroTelefone, 3, 50) & "' and excluido=0", 1, 30, True)
                        If tbCliente.Rows.Count > 0 Then
                            NumeroTelefone = tbCliente.Rows(0).Item("nome") & " " & tbCliente.Rows(0).Item("sobrenome")
                        Else
                            NumeroTelefone = "Não cadastrado!"
                        End If

                        'CHAMA PARA GRAVAR HISTORICO DE BINA
                        mdlfuncoesgerais.GravaHistoricoBina(StrNumeroTelefone, NumeroTelefone)

                        ' If the phone box does not yet hold a number, the caller's number fills
                        ' it, its DDD becomes the delivery default and the customer data is
                        ' loaded; otherwise only the alert is shown.
                        If Not IsNumeric(Me.FormBase.txttelefone.Text) Then
                            Me.FormBase.lblbina.Caption = StrNumeroTelefone
                            mdlfuncoesgerais.DddPadraoDelivery = Mid(StrNumeroTelefone, 1, 2)

                            Me.FormBase.txttelefone.Text = Mid(StrNumeroTelefone, 3, 50)
                            Me.FormBase.alcMensagem.Show(frm_vendas_delivery, Mid(StrNumeroTelefone, 3, 50), NumeroTelefone)

                            Me.FormBase.ConsultaDadosCliente()


                        Else

                            Me.FormBase.alcMensagem.Show(frm_vendas_delivery, Mid(StrNumeroTelefone, 3, 50), NumeroTelefone)

                        End If

                    End If

                Else
                    Me.FormBase.lblbina.Caption = StrNumeroTelefone
                End If
            End If

        Catch ex As Exception
            ' The message is shown only on the form's thread once its handle exists; otherwise the
            ' error is dropped.
            If Me.FormBase.IsHandleCreated AndAlso Not Me.FormBase.InvokeRequired Then MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class
