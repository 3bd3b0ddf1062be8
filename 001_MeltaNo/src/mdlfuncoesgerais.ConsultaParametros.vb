Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Runs SqlBanco on the shared connection 1 with the values bound in order as @p0, @p1, ...,
    ''' and returns the rows it reads (none for a write).
    ''' </summary>
    Public Function RealizaConsultaMysqlParametros(ByVal SqlBanco As String, ByVal ParamArray Valores() As Object) As DataTable
        Dim tabela As New DataTable
        Try
            If IsNothing(ConexaoBd(1)) OrElse ConexaoBd(1).State <> ConnectionState.Open Then
                ConexaoBd(1) = New MySqlConnection("server=" & ServidorBancoGw & ";user id=" & UsuarioBancoGw & ";password=" & SenhaBancoGw & ";database=evrafen")
                ConexaoBd(1).Open()
            End If
            If Not IsNothing(RsTab(1)) Then RsTab(1).Close()
            Dim myCMD1 As New MySqlCommand(SqlBanco, ConexaoBd(1))
            For i As Integer = 0 To Valores.Length - 1
                Dim Parametro As New MySqlParameter
                Parametro.ParameterName = "@p" & i
                Parametro.Value = Valores(i)
                myCMD1.Parameters.Add(Parametro)
            Next
            Using rsDados As MySqlDataReader = myCMD1.ExecuteReader
                tabela.Load(rsDados)
            End Using
        Catch ex As Exception
            GravaErroGeral(Err.Number, ex.Message + vbCrLf + " COMANDO SQL: " + SqlBanco, ex)
        End Try
        Return tabela
    End Function

    ''' <summary>
    ''' Fills the panel with a touch keypad (digits, comma, backspace and enter) that types into
    ''' the field; enter runs Confirma.
    ''' </summary>
    Public Sub CriaTecladoNumerico(ByVal Painel As Control, ByVal Campo As DevExpress.XtraEditors.TextEdit, ByVal Confirma As Action)
        Dim Teclas() As String = {"7", "8", "9", "4", "5", "6", "1", "2", "3", ",", "0", "VOLTA", "ENTER"}
        Painel.Controls.Clear()
        For i As Integer = 0 To Teclas.Length - 1
            Dim Tecla As New DevExpress.XtraEditors.SimpleButton
            Tecla.Text = IIf(Teclas(i) = "VOLTA", "<", Teclas(i))
            Tecla.Tag = Teclas(i)
            Tecla.Font = New Font("Tahoma", 12, FontStyle.Bold)
            Tecla.SetBounds(4 + (i Mod 3) * 60, 4 + (i \ 3) * 46, IIf(Teclas(i) = "ENTER", 176, 56), 42)
            AddHandler Tecla.Click, Sub(sender As Object, e As EventArgs)
                                        Select Case CStr(CType(sender, Control).Tag)
                                            Case "VOLTA"
                                                If Campo.Text <> "" Then Campo.Text = Mid(Campo.Text, 1, Len(Campo.Text) - 1)
                                            Case "ENTER"
                                                Confirma()
                                            Case Else
                                                Campo.Text = Campo.Text & CStr(CType(sender, Control).Tag)
                                        End Select
                                    End Sub
            Painel.Controls.Add(Tecla)
        Next
    End Sub

End Module
