Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils

Partial Public Class frm_cadastro_entregadores
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CarregarGridEntregadores()
        Try
            grdControlEntregadores.DataSource = Nothing
            Dim ds As New DataSet
            Dim dt_entregador As New DataTable("Entregador")
            Dim DrItem As DataRow

            Dim dt_contato As New DataTable("Contato Entregador")
            Dim DrItemContato As DataRow

            dt_entregador.Columns.Add("Código", GetType(Integer))
            dt_entregador.Columns.Add("Nome", GetType(String))
            dt_entregador.Columns.Add("Sobrenome", GetType(String))
            dt_entregador.Columns.Add("Rg", GetType(String))
            dt_entregador.Columns.Add("CPF", GetType(String))
            dt_entregador.Columns.Add("CNH", GetType(String))
            dt_entregador.Columns.Add("Observação", GetType(String))
            dt_entregador.Columns.Add("Cep", GetType(String))
            dt_entregador.Columns.Add("Endereço", GetType(String))
            dt_entregador.Columns.Add("N", GetType(String))
            dt_entregador.Columns.Add("Complemento", GetType(String))
            dt_entregador.Columns.Add("Bairro", GetType(String))
            dt_entregador.Columns.Add("Cidade", GetType(String))
            dt_entregador.Columns.Add("Estado", GetType(String))

            dt_contato.Columns.Add("ID", GetType(Integer))
            dt_contato.Columns.Add("Tipo Contato", GetType(String))
            dt_contato.Columns.Add("DDD", GetType(String))
            dt_contato.Columns.Add("Telefone", GetType(String))
            dt_contato.Columns.Add("E-mail", GetType(String))

            ds.Tables.AddRange(New DataTable() {dt_entregador, dt_contato})

            sql = "select codigo, nome, sobrenome, doc_rg, doc_cpf, doc_cnh, observacao, cep, endereco, endereco_numero, complemento, bairro, cidade, estado from gw_entregadores where idLoja = " & Idloja & " and excluido = 0"

            RealizaConecaoMysql(sql)

            If RsTabela.HasRows Then

                Do While RsTabela.Read

                    DrItem = dt_entregador.NewRow
                    DrItem("Código") = RsTabela("codigo")
                    DrItem("Nome") = RsTabela("nome")
                    DrItem("Sobrenome") = RsTabela("sobrenome")
                    DrItem("Rg") = RsTabela("doc_rg")
                    DrItem("CPF") = RsTabela("doc_cpf")
                    DrItem("CNH") = RsTabela("doc_cnh")
                    DrItem("Observação") = RsTabela("observacao")
                    DrItem("Cep") = RsTabela("cep")
                    DrItem("Endereço") = RsTabela("endereco")
                    DrItem("N") = RsTabela("endereco_numero")
                    DrItem("Complemento") = RsTabela("complemento")
                    DrItem("Bairro") = RsTabela("bairro")
                    DrItem("Cidade") = RsTabela("cidade")
                    DrItem("Estado") = RsTabela("estado")

                    sql = "select codigo_entregador, idloja, numero_caixa, datahora, codigo_operador, nome_operador, excluido, tipo_contato, ddd, telefone, email from gw_entregadores_contato where codigo_entregador = " & RsTabela("codigo") & " and idLoja = " & Idloja & " and excluido = 0"

                    RealizaConecaoMysql2(sql)

                    If RsTabela2.HasRows Then
                        Do While RsTabela2.Read
                            DrItemContato = dt_contato.NewRow
                            DrItemContato("ID") = RsTabela2("codigo_entregador")
                            DrItemContato("Tipo Contato") = RsTabela2("tipo_contato")
                            DrItemContato("DDD") = RsTabela2("ddd")
                            DrItemContato("Telefone") = RsTabela2("telefone")
                            DrItemContato("E-mail") = RsTabela2("email")

                            dt_contato.Rows.Add(DrItemContato)
                        Loop
                        RsTabela2.Close()
                    End If

                    dt_entregador.Rows.Add(DrItem)
                Loop
                RsTabela.Close()
            End If

            Dim dc1 As DataColumn() = New DataColumn(0) {}
            dc1(0) = ds.Tables("Entregador").Columns(0)

            Dim dc2 As DataColumn() = New DataColumn(0) {}
            dc2(0) = ds.Tables("Contato Entregador").Columns(0)

            Dim dr_Contato_Entregador As DataRelation

            dr_Contato_Entregador = New DataRelation("Contato Entregador", dc1, dc2, False)

            ds.Relations.Add(dr_Contato_Entregador)

            grdControlEntregadores.DataSource = ds.Tables("Entregador")
            grdViewEntregadores.OptionsView.ShowFooter = True

            grdViewEntregadores.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
            grdViewEntregadores.ExpandAllGroups()
            grdViewEntregadores.OptionsFilter.AllowMultiSelectInCheckedFilterPopup = True

            Dim node As GridLevelNode = grdControlEntregadores.LevelTree.Nodes("Contato Entregador")
            If node Is Nothing Then
                grdControlEntregadores.ViewCollection.Add(gv1)

                node = grdControlEntregadores.LevelTree.Nodes.Add("Contato Entregador", gv1)
            End If

            Me.gv1.Name = "gv1"
            Me.gv1.OptionsView.ShowFooter = True
            Me.gv1.OptionsFilter.AllowMultiSelectInCheckedFilterPopup = True
            Me.gv1.OptionsBehavior.Editable = False

            gv1.PopulateColumns(ds.Tables("Contato Entregador"))
            Me.gv1.Columns("ID").Visible = False
            Me.gv1.Columns("Tipo Contato").DisplayFormat.FormatType.ToString()
            FormatType.Numeric.ToString()

            FormatType.Numeric.ToString()

            Me.gv1.Columns("E-mail").DisplayFormat.FormatType.ToString()

            PadraoFiltro(grdViewEntregadores)

            grdViewEntregadores.ExpandAllGroups()
            grdViewEntregadores.BestFitColumns()

            grdViewEntregadores.OptionsView.RowAutoHeight = True

            grdViewEntregadores.HorzScrollVisibility = ScrollVisibility.Always
            grdViewEntregadores.OptionsView.ColumnAutoWidth = False

            grdViewEntregadores.Columns("Excluir").Visible = True

            gv1.OptionsView.RowAutoHeight = True
            gv1.OptionsView.ShowGroupPanel = False

            ds = Nothing
            dt_entregador = Nothing
            dt_contato = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Gravar(ByVal VindodoContato As Boolean)
        Try
            If IsNumeric(txtCodigoEntregador.Text) = False Then
                MsgBox("Favor Informar o Código do Entregador, operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoEntregador.Focus()
                Exit Sub
            End If
            If txtNomeEntregador.Text = "" Then
                MsgBox("Favor Informar o nome do entregador", MsgBoxStyle.Critical, "Gw")
                txtNomeEntregador.Focus()
                Exit Sub
            End If
            If txtSobreNomeEntregador.Text = "" Then
                MsgBox("Favor Informar o SobreNome do entregador", MsgBoxStyle.Critical, "Gw")
                txtSobreNomeEntregador.Focus()
                Exit Sub
            End If
            sql = "select * from gw_entregadores where codigo = " & txtCodigoEntregador.Text & " and idloja ='" & mdllicenca.Idloja & "' and excluido=0"
            RealizaConecaoMysql(sql)
            If RsTabela.HasRows = True Then
                RsTabela.Close()
                If VindodoContato = False Then
                    If MsgBox("Deseja realmente editar o cadastro do entregador.", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
            End If
            If cboTipoContato.Text <> "" Or txtTelefoneEntregador.Text <> "" Or txtEmailEntregador.Text <> "" Then
                If cboTipoContato.Text <> "" And txtDDContatoEntregador.Text = "" Then
                    MsgBox("Favor informar o DDD do contato.", MsgBoxStyle.Critical, "Gw")
                    txtDDContatoEntregador.Focus()
                    Exit Sub
                ElseIf cboTipoContato.Text <> "" And txtTelefoneEntregador.Text = "" Then
                    MsgBox("Favor informar o telefone do contato.", MsgBoxStyle.Critical, "Gw")
                    txtTelefoneEntregador.Focus()
                    Exit Sub
                ElseIf cboTipoContato.Text = "" And txtEmailEntregador.Text = "" Then
                    MsgBox("Favor informar o E-Mail do contato.", MsgBoxStyle.Critical, "Gw")
                    txtEmailEntregador.Focus()
                    Exit Sub
                End If
            End If
            If CadastroEntregador(txtCodigoEntregador.Text, txtNomeEntregador.Text, txtSobreNomeEntregador.Text, txtCPFEntregador.Text, txtRGEntregador.Text, txtCNHEntregador.Text, txtCEPEntregador.Text, txtEnderecoEntregador.Text, txtNumeroEntregador.Text, txtComplementoEntregador.Text, txtBairroEntregador.Text, txtCidadeEntregador.Text, cboEstadoEntregador.Text, txtObservacao.Text) = True Then
                If cboTipoContato.Text <> "" Or txtTelefoneEntregador.Text <> "" Or txtEmailEntregador.Text <> "" Then
                    Dim CadastroContatos As New cls_cadastro_contato(mdllicenca.Idloja, SetorCadastroContatos.Entregadores, txtCodigoEntregador.Text, IIf(txtIdContato.Text = "", 0, txtIdContato.Text), Trim(RemoveAcentos(txtNomeContato.Text)), txtDDContatoEntregador.Text, txtTelefoneEntregador.Text, txtRamalContato.Text, cboTipoContato.Text, Trim(RemoveAcentos(txtEmailEntregador.Text)), Trim(RemoveAcentos(txtRedeSocial.Text)))
                    txtNomeContato.Text = ""
                    txtIdContato.Text = ""
                    cboTipoContato.Text = ""
                    txtDDContatoEntregador.Text = ""
                    txtTelefoneEntregador.Text = ""
                    txtRamalContato.Text = ""
                    txtEmailEntregador.Text = ""
                    txtRedeSocial.Text = ""
                End If
                CarregaContatosEntregadores(txtCodigoEntregador.Text)
                MsgBox("Operação realizada com sucesso!", MsgBoxStyle.Information, "Gw")
                If VindodoContato = False Then
                    Novo()
                End If
            End If
            RsTabela.Close()
            CarregarGridEntregadores()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Novo()
        Try
            LimpaTela(False)
            txtCodigoEntregador.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Excluir()
        Try
            If IsNumeric(txtCodigoEntregador.Text) = False Then
                MsgBox("Favor Informar o código do entregador.", MsgBoxStyle.Critical, "Gw")
                txtCodigoEntregador.Focus()
                Exit Sub
            End If
            If CInt(txtCodigoEntregador.Text) <= 0 Then
                MsgBox("Favor Informar o código do entregador.", MsgBoxStyle.Critical, "Gw")
                txtCodigoEntregador.Focus()
                Exit Sub
            End If
            RealizaConecaoMysql("select id from gw_entregadores where excluido=0 and idloja='" & Idloja & "' and codigo='" & txtCodigoEntregador.Text & "'")
            If RsTabela.HasRows = False Then
                RsTabela.Close()
                MsgBox("Este entregador ainda não esta cadastrado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoEntregador.Focus()
                Exit Sub
            End If

            RsTabela.Close()

            If MsgBox("Deseja realmente excluir este entregador ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                ExcluirEntregador(txtCodigoEntregador.Text)
                Novo()
                CarregarGridEntregadores()
                RsTabela.Close()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    'Carrega aos campos os dados já preenchidos
    Private Sub RecarregaContatos(ByVal IdContato As String, ByVal NomeContato As String, ByVal tipoContato As String, ByVal ddd As String, ByVal telefone As String, ByVal RamalContato As String, ByVal email As String, ByVal RedeSocial As String)
        Try
            txtIdContato.Text = IdContato
            txtNomeContato.Text = NomeContato
            cboTipoContato.Text = tipoContato
            txtDDContatoEntregador.Text = ddd
            txtTelefoneEntregador.Text = telefone
            txtRamalContato.Text = RamalContato
            txtEmailEntregador.Text = email
            txtRedeSocial.Text = RedeSocial
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub Voltar()
        Try
            If IsNumeric(txtCodigoEntregador.Text) = True Or txtNomeEntregador.Text <> "" Or txtSobreNomeEntregador.Text <> "" Or txtCEPEntregador.Text <> "" Or cboTipoContato.Text <> "" Or IsNumeric(txtCodigoEntregador.Text) = True And txtNomeEntregador.Text <> "" And txtSobreNomeEntregador.Text <> "" And txtCEPEntregador.Text <> "" And cboTipoContato.Text <> "" Then
                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    'Quando selecionado um item do grid carregaremos alguns dados
    Private Sub CarregaInformacoesContato()
        Try
            If grdViewContatosEntregadores.RowCount > 0 Then
                Dim DlrContatos As DataRow
                DlrContatos = Me.grdViewContatosEntregadores.GetFocusedDataRow()
                If DlrContatos IsNot Nothing Then
                    Call RecarregaContatos(DlrContatos("id").ToString(), DlrContatos("Nome").ToString(), DlrContatos("Cargo Empresa").ToString(), DlrContatos("Ddd").ToString(), DlrContatos("Telefone").ToString(), DlrContatos("Ramal").ToString(), DlrContatos("Email").ToString(), DlrContatos("Rede Social").ToString())
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub CarregaInformacoesCliente()
        Try
            If grdViewEntregadores.RowCount > 0 Then
                Dim DtrCliente As DataRow
                DtrCliente = Me.grdViewEntregadores.GetFocusedDataRow()
                If DtrCliente IsNot Nothing Then
                    txtCodigoEntregador.Text = DtrCliente("Código").ToString()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
