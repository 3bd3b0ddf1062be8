Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports System.Text.RegularExpressions

Partial Public Class frm_mala_direta
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CarregaCampanhasCriadas()
        On Error GoTo TrataErro
        Dim bc As GridColumn
        Dim colunas As New DataTable
        Dim TotalEnviado As Integer
        Dim TotalNaoEnviado As Integer
        Dim PendenteEnviar As Integer


        colunas.Columns.Add("Cod. da Campanha", GetType(Double))
        colunas.Columns.Add("Assunto", GetType(String))
        colunas.Columns.Add("Cod. modelo", GetType(Double))
        colunas.Columns.Add("Total de Emails", GetType(Double))
        colunas.Columns.Add("E-mails Enviados", GetType(Double))
        colunas.Columns.Add("E-mails Não Enviados", GetType(Double))
        colunas.Columns.Add("E-mails Pendentes", GetType(Double))
        colunas.Columns.Add("Operador", GetType(String))
        colunas.Columns.Add("Data e hora da Criação", GetType(DateTime))

        GridControl5.DataSource = Nothing
        Dim gridView4 As ColumnView
        gridView4 = GridControl5.MainView
        gridView4.Columns.Clear()

        bc = gridView4.Columns.AddField("Cod. da Campanha")
        bc.VisibleIndex = GridView5.Columns.Count
        bc.DisplayFormat.FormatType = FormatType.Numeric
        bc.OptionsColumn.AllowEdit = False
        bc.OptionsFilter.AllowFilter = True


        bc = gridView4.Columns.AddField("Assunto")
        bc.VisibleIndex = GridView5.Columns.Count
        bc.DisplayFormat.FormatType.ToString()
        bc.OptionsColumn.AllowEdit = False
        bc.OptionsFilter.AllowFilter = True

        bc = gridView4.Columns.AddField("Cod. modelo")
        bc.VisibleIndex = GridView5.Columns.Count
        bc.DisplayFormat.FormatType = FormatType.Numeric
        bc.OptionsColumn.AllowEdit = False
        bc.OptionsFilter.AllowFilter = True

        bc = gridView4.Columns.AddField("Total de Emails")
        bc.VisibleIndex = GridView5.Columns.Count
        bc.DisplayFormat.FormatType = FormatType.Numeric
        bc.OptionsColumn.AllowEdit = False
        bc.OptionsFilter.AllowFilter = True

        bc = gridView4.Columns.AddField("E-mails Enviados")
        bc.VisibleIndex = GridView5.Columns.Count
        bc.DisplayFormat.FormatType = FormatType.Numeric
        bc.OptionsColumn.AllowEdit = False
        bc.OptionsFilter.AllowFilter = True

        bc = gridView4.Columns.AddField("E-mails Não Enviados")
        bc.VisibleIndex = GridView5.Columns.Count
        bc.DisplayFormat.FormatType = FormatType.Numeric
        bc.OptionsColumn.AllowEdit = False
        bc.OptionsFilter.AllowFilter = True

        bc = gridView4.Columns.AddField("E-mails Pendentes")
        bc.VisibleIndex = GridView5.Columns.Count
        bc.DisplayFormat.FormatType = FormatType.Numeric
        bc.OptionsColumn.AllowEdit = False
        bc.OptionsFilter.AllowFilter = True

        bc = gridView4.Columns.AddField("Operador")
        bc.VisibleIndex = GridView5.Columns.Count
        bc.DisplayFormat.FormatType.ToString()
        bc.OptionsColumn.AllowEdit = False
        bc.OptionsFilter.AllowFilter = True

        bc = gridView4.Columns.AddField("Data e hora da Criação")
        bc.VisibleIndex = GridView5.Columns.Count
        bc.DisplayFormat.FormatString = "G"
        bc.OptionsColumn.AllowEdit = False
        bc.OptionsFilter.AllowFilter = True

        Sql = "select numero_campanha, id, assunto, numero_modelo, COUNT(id) as qtdemail, datahora, nome_operador from gw_maladireta_campanha where excluido = 0 and idloja='" & mdllicenca.Idloja & "' group by numero_campanha order by id desc"
        RealizaConecaoMysql(Sql)


        If RsTabela.HasRows = True Then

            Do While RsTabela.Read

                TotalEnviado = 0
                TotalNaoEnviado = 0
                PendenteEnviar = 0



                Sql = "select numero_campanha, COUNT(enviado) as enviado from gw_maladireta_campanha where enviado=1 and idloja='" & mdllicenca.Idloja & "' and numero_campanha = '" & RsTabela("numero_campanha") & "' group by numero_campanha order by id desc"
                RealizaConecaoMysql2(Sql)
                If RsTabela2.HasRows = True Then
                    Do While RsTabela2.Read()
                        TotalEnviado = RsTabela2("enviado")
                    Loop
                End If


                Sql = "select numero_campanha, COUNT(enviado) as enviado from gw_maladireta_campanha where enviado=2 and idloja='" & mdllicenca.Idloja & "' and numero_campanha = '" & RsTabela("numero_campanha") & "' group by numero_campanha order by id desc"
                RealizaConecaoMysql2(Sql)
                If RsTabela2.HasRows = True Then
                    Do While RsTabela2.Read()
                        TotalNaoEnviado = RsTabela2("enviado")
                    Loop
                End If


                Sql = "select numero_campanha, COUNT(enviado) as enviado from gw_maladireta_campanha where enviado=0 and idloja='" & mdllicenca.Idloja & "' and numero_campanha = '" & RsTabela("numero_campanha") & "' group by numero_campanha order by id desc"
                RealizaConecaoMysql2(Sql)
                If RsTabela2.HasRows = True Then
                    Do While RsTabela2.Read()
                        PendenteEnviar = RsTabela2("enviado")
                    Loop
                End If
                RsTabela2.Close()

                colunas.Rows.Add(RsTabela("numero_campanha"), RsTabela("assunto"), RsTabela("numero_modelo"), RsTabela("qtdemail"), TotalEnviado, TotalNaoEnviado, PendenteEnviar,
                                 RsTabela("nome_operador"), RsTabela("datahora"))

            Loop
        End If
        RsTabela.Close()
        GridControl5.DataSource = colunas
        GridView5.OptionsView.ShowFooter = False
        GridView5.OptionsView.ShowGroupedColumns = False
        GridView5.OptionsView.ShowGroupPanel = False
        CType(GridControl5.FocusedView, GridView).BestFitColumns()
        Exit Sub
TrataErro:
        GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
    End Sub

    Private Sub BarButtonItem16_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        Try

            Dim VarId, VarModelo, VarHorario, VarPeriodo, VarDiaSemana, VarSemana As String
            Dim VarIdCliente, VarNomeCliente, VarEmailCliente As String
            Dim ListaGrid As CurrencyManager
            Dim TotalLinhasGrid As Integer
            Dim NumeroCampanha As String
            Dim VarVerificaoOperacao As DialogResult
            Dim NomeAba As String
            Dim ic As Integer

            If txtId.Text = "" Then
                MsgBox("Modelo não selecionado, Selecione um modelo para continuar!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If txtHorario.MaskFull = False Then
                MsgBox("Horário de Envio Inválido, digite a hora correta!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If IsDate(txtHorario.Text) = False Then
                MsgBox("Horário de Envio Inválido, digite a hora correta!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If


            If cmbPeriodo.Text = "" Then
                MsgBox("Período não selecionado, Selecione um Período para continuar!", MsgBoxStyle.Critical, "Gw")
                cmbPeriodo.Focus()
                Exit Sub
            End If

            If cmbPeriodo.Text <> "Diário" And cmbPeriodo.Text <> "Semanal" And cmbPeriodo.Text <> "Data" Then
                If cmbDiaSemana.Text = "" Then
                    MsgBox("Dia da Semana não selecionado, Selecione um Dia da Semana para continuar!", MsgBoxStyle.Critical, "Gw")
                    cmbDiaSemana.Focus()
                    Exit Sub
                End If
                If cmbSemana.Text = "" Then
                    MsgBox("Semana não selecionado, Selecione uma Semana para continuar!", MsgBoxStyle.Critical, "Gw")
                    cmbSemana.Focus()
                    Exit Sub
                End If
            End If

            If cmbPeriodo.Text = "Data" Then
                If txtData.MaskFull = False Then
                    MsgBox("Data informada inválida, digite um data correta!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
                If IsDate(txtData.Text) = False Then
                    txtData.Text = ""
                    MsgBox("Data informada inválida, digite um data correta!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                Else
                    Dim Dn2 As Date = Now
                    Dim ano As String = Format(Dn2, "d")
                    If CDate(txtData.Text) < CDate(ano) Then
                        MsgBox("Data informada deve ser superior ou igual a hoje!", MsgBoxStyle.Critical, "Gw")
                        txtData.Text = ano
                        Exit Sub
                    End If
                End If
            End If

            If txtPrevDataHoraEnvio.Text = "" Then
                MsgBox("Erro na Data ou hora do envio de sua Campanha, tente novamente!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If


            If GridView2.RowCount = 0 Then
                MsgBox("Não foi selecionado Nenhum cliente na lista, favor selecione para continuar com a operação!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If


            If TipoEnvio = 1 Then 'se for 1 ele não é personaliado 
                If GridView2.RowCount > txtSaldoEnvio.Text Then
                    MsgBox("Salso de Envio Insuficiente, adquira mais saldo para a criação da campanha!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If


            VarVerificaoOperacao = MessageBox.Show("Confirma a Criação desta Campanha?", "Gw", MessageBoxButtons.YesNo)
            If VarVerificaoOperacao = DialogResult.No Then
                Exit Sub
            End If


            If txtNomeRemetente.Text = "" Then
                MsgBox("Digite o nome do Remetente!", MsgBoxStyle.Critical, "Gw")
                txtNomeRemetente.Focus()
                Exit Sub
            End If

            prgbar.Links(0).Visible = True
            Me.Enabled = False


            NomeAba = ""
            VarIdCliente = ""
            VarModelo = ""
            StrRemetenteNome = txtNomeRemetente.Text
            VarNomeCliente = ""
            VarEmailCliente = ""
            VarPeriodo = cmbPeriodo.Text
            VarDiaSemana = cmbDiaSemana.Text
            VarHorario = txtHorario.Text
            VarSemana = cmbSemana.Text
            NumeroCampanha = geraNumeroCanpanha()


            VarId = txtId.Text
            VarModelo = txtModelo.Text
            ListaGrid = TryCast(Me.BindingContext(GridControl1.DataSource), CurrencyManager)
            TotalLinhasGrid = ListaGrid.Count - 1

            For ic = 0 To TotalLinhasGrid
                VarEmailCliente = ""
                VarIdCliente = ""

                My.Application.DoEvents()

                If cbosetor.Text = "CLIENTES" Then
                    VarIdCliente = GridView2.GetListSourceRowCellValue(ic, "Id")
                    Sql = "select nome, email from gw_clientes where excluido=0 and idloja='" & mdllicenca.Idloja & "' and id='" & MySqlHelper.EscapeString(VarIdCliente) & "'"
                    NomeAba = "CLIENTES"
                ElseIf cbosetor.Text = "FUNCIONARIOS" Then
                    VarIdCliente = GridView2.GetListSourceRowCellValue(ic, "Código")
                    Sql = "select nome, email from gw_usuarios where excluido=0 and idloja='" & mdllicenca.Idloja & "' and codigo='" & MySqlHelper.EscapeString(VarIdCliente) & "'"
                    NomeAba = "FUNCIONARIOS"
                ElseIf cbosetor.Text = "FORNECEDORES" Then
                    VarIdCliente = GridView2.GetListSourceRowCellValue(ic, "Código")
                    Sql = "select fantasia as nome, email_empresa as email from gw_fornecedores where excluido=0 and idloja='" & mdllicenca.Idloja & "' and codigo='" & MySqlHelper.EscapeString(VarIdCliente) & "'"
                    NomeAba = "FORNECEDORES"
                End If

                RealizaConecaoMysql(Sql)

                If RsTabela.HasRows = True Then
                    Do While RsTabela.Read
                        VarNomeCliente = RsTabela("nome")
                        VarEmailCliente = RsTabela("email")
                    Loop
                End If


                RsTabela.Close()

                Sql = "INSERT INTO gw_maladireta_campanha " &
                    "(idloja,numero_campanha,numero_modelo,assunto,email_smtp,email_usuario,email_senha,email_autenticacao,email_usuario_autenticacao,email_senha_autenticacao,email_porta,email_remetente,codigo_cliente,nome_cliente,email_cliente,email_remetentenome, datahora, data_base, nome_operador, setor_cadastro) " &
                    "VALUES ('" & mdllicenca.Idloja & "', '" & NumeroCampanha & "', '" & MySqlHelper.EscapeString(VarId) & "', '" & MySqlHelper.EscapeString(VarModelo) & "', " &
                    "'" & MySqlHelper.EscapeString(StrSmtp) & "'," &
                    "'" & MySqlHelper.EscapeString(StrEmailSmtp) & "', '" & MySqlHelper.EscapeString(StrSenhaSmtp) & "', '" & MySqlHelper.EscapeString(StrSmtpAutenticacao) & "', '" & MySqlHelper.EscapeString(StrEmailSmtp) & "', '" & MySqlHelper.EscapeString(StrSenhaSmtp) & "', '" & MySqlHelper.EscapeString(StrSmtpPorta) & "', " &
                    "'" & MySqlHelper.EscapeString(StrRemetenteEmail) & "', '" & MySqlHelper.EscapeString(VarIdCliente) & "','" & MySqlHelper.EscapeString(VarNomeCliente) & "','" & MySqlHelper.EscapeString(VarEmailCliente) & "','" & MySqlHelper.EscapeString(StrRemetenteNome) & "','" & ObterDataHoraPadraoMysql() & "', " &
                    "'" & ObterDataAtualPadraoMysql() & "', '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "', '" & NomeAba & "')"

                If VarEmailCliente <> "" Then
                    RealizaConecaoMysql(Sql)

                End If

            Next

            Dim Dn As Date
            Dn = CDate(txtPrevDataHoraEnvio.Text)
            Dn = CDate(Format(Dn, "d"))


            Sql = "INSERT INTO gw_maladireta_gerenciador " &
                "(idloja,numero_caixa,numero_campanha,opcao,dia_semana,hora_envio, semana_mes, data_inicio) " &
                "VALUES ('" & mdllicenca.Idloja & "', " &
                "'" & mdllicenca.NumeroCaixa & "', '" & NumeroCampanha & "', '" & MySqlHelper.EscapeString(VarPeriodo) & "', '" & MySqlHelper.EscapeString(VarDiaSemana) & "', '" & MySqlHelper.EscapeString(VarHorario) & "', '" & MySqlHelper.EscapeString(VarSemana) & "', '" & FormataDataMysql(Dn) & "')"


            RealizaConecaoMysql(Sql)


            prgbar.Links(0).Visible = False
            Me.Enabled = True
            txtId.Text = ""
            txtModelo.Text = ""
            txtHorario.Text = ""
            cmbPeriodo.Text = ""
            cmbDiaSemana.Text = ""
            cmbSemana.Text = ""
            txtPrevDataHoraEnvio.Text = ""
            MsgBox("Campanha Criada com Sucesso!", MsgBoxStyle.Information, "Gw")

            Exit Sub

        Catch ex As Exception
            prgbar.Links(0).Visible = False
            Me.Enabled = True
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            Exit Sub
        End Try

    End Sub


    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub


End Class
