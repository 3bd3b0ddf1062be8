' Code for the operator registration form that deletes an operator, resets the form to a blank
' entry and builds and fills the operator and contact grids. Excluir takes the operator either
' from the code text box or from the focused grid row. It checks the operator, asks for
' confirmation and deletes the operator and its contacts. It then calls Novo, which clears the
' fields through LimpaCampos, rebuilds both grid layouts and reloads the operator list.
' CarregaInformacoesGridOperadores rebuilds the operator grid columns itself before binding, so
' the Excluir button column is present each time data arrives.
Imports System
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting

Partial Public Class frm_cadastro_operadores
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' VindoGrid picks the source of the operator: False reads the code and name from the text
    ''' boxes, True reads them from the focused row of the operator grid. Every failed check shows a
    ''' message and leaves without deleting anything. Any exception, including a failed conversion,
    ''' goes to GravaErroGeral.
    ''' </summary>
    Private Sub Excluir(ByVal VindoGrid As Boolean)
        Try
            Dim Codigo As Double
            Dim Nome As String
            If Not VindoGrid Then
                ' IsNumeric runs first so the CInt and CDbl conversions below are only reached
                ' with numeric text.
                If Not IsNumeric(txtCodigoOperador.Text) Then
                    MsgBox("Favor Informar o código do operador.", vbCritical, "Gw")
                    txtCodigoOperador.Focus()
                    Exit Sub
                End If
                ' A numeric text outside the Integer range makes CInt throw, and the Catch block
                ' handles that instead of a message.
                If CInt(txtCodigoOperador.Text) <= 0 Then
                    MsgBox("Favor Informar o código do operador.", vbCritical, "Gw")
                    txtCodigoOperador.Focus()
                    Exit Sub
                End If
                ' Deletion is refused here for a code that the existence check does not confirm,
                ' before any confirmation is asked.
                If Not cadastroOperadores.VerificaExisteOperador(False, CDbl(txtCodigoOperador.Text)) Then
                    MsgBox("Este operador ainda não esta cadastrado. Operação cancelada!", vbCritical, "Gw")
                    txtCodigoOperador.Focus()
                    Exit Sub
                End If
                Codigo = CDbl(txtCodigoOperador.Text)
                Nome = txtNomeOperador.Text

            Else
                ' An empty grid is caught before GetFocusedDataRow is asked for a row.
                If grdViewOperadores.RowCount = 0 Then
                    MsgBox("Não exitem operadores no cadastro. Operação cancelada.", vbCritical, "Gw")
                    Exit Sub
                End If
                Dim dr As DataRow
                ' GetFocusedDataRow gives Nothing when the focus is not on a data row, such as the
                ' auto filter row that CarregaInformacoesGridOperadores turns on, so the check
                ' below is needed.
                dr = grdViewOperadores.GetFocusedDataRow()
                If IsNothing(dr) Then
                    MsgBox("Não existem linhas selecionadas. Operação cancelada.", vbCritical, "Gw")
                    Exit Sub
                End If
                ' The text of the Código cell is converted implicitly to Double, so "12" becomes
                ' 12 and is then compared and passed on as a number.
                Codigo = dr("Código").ToString
                Nome = dr("Nome").ToString
            End If
            ' Both branches reach this check, so the operator whose code equals
            ' CodigoUsuarioAbertura cannot be deleted from the text boxes or from the grid.
            If Codigo = CodigoUsuarioAbertura Then
                MsgBox("Usuário em uso, operação cancelada.", vbCritical, "Gw")
                Exit Sub
            End If
            ' vbDefaultButton2 makes "No" the default answer, so pressing Enter cancels the
            ' deletion.
            If MsgBox("Deseja realmente excluir este operador : " & Codigo & " " & Nome & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                ' The store and operator code are set on the shared cadastroOperadores object
                ' before Excluir is called on it, because Excluir takes no arguments.
                cadastroOperadores.IdLojaCadastro = Idloja
                cadastroOperadores.CodigoOperador = Codigo
                cadastroOperadores.Excluir()
                ' The operator's contacts are deleted after the operator, keyed by store, by the
                ' operator code as IdSetorCadastro and by Setor_Empresa 3. If the operator
                ' deletion throws, this step is skipped.
                cadastroContato.IdLojaCadastro = Idloja
                cadastroContato.IdSetorCadastro = Codigo
                cadastroContato.Setor_Empresa = 3
                cadastroContato.ExcluirContatoCliente()
                ' Novo clears the form and reloads the grid, so the deleted operator no longer
                ' appears.
                Novo()
                CarregaInformacoesGridOperadores()
                RsTabela.Close()
            Else
                Exit Sub
            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form for a new entry. The fields are cleared first, then the combos are loaded,
    ''' both grid layouts are rebuilt and the operator list is reloaded. Finally the first tab is
    ''' shown with the cursor in the code box.
    ''' </summary>
    Private Sub Novo()
        Try
            LimpaCampos(True)
            CarregaCombos()
            CriaEstruturaGriOperadores()
            CriaEstruturaGridContato()
            CarregaInformacoesGridOperadores()
            Tab_Operadores.SelectedTabPage = Aba_Pessoa_Perfil
            txtCodigoOperador.Select()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' limpaCodigo False keeps the operator code and clears every other field. Some fields get
    ''' defaults instead of blanks: points "0", contact id "0", connection "FIXO", port "587" and
    ''' salary "0,00" in comma decimal format.
    ''' </summary>
    Private Sub LimpaCampos(ByVal limpaCodigo As Boolean)
        Try
            If limpaCodigo Then txtCodigoOperador.Text = ""
            txtNomeOperador.Text = ""
            txtSobreNomeOperador.Text = ""
            chkDesabilitado.Checked = False
            txtCEPOperador.Text = ""
            txtEnderecoOperador.Text = ""
            txtNumeroOperador.Text = ""
            txtComplementoOperador.Text = ""
            txtBairroOperador.Text = ""
            txtCidadeOperador.Text = ""
            cboEstadoOperador.Text = ""
            cboPerfilOperador.Text = ""
            cboSetorOperador.Text = ""
            cboComissaoOrcamento.Text = ""
            txtPontosOperador.Text = "0"
            txtObservacao.Text = ""
            txtIdContato.Text = "0"
            txtNomeContato.Text = ""
            cboTipoContato.Text = ""
            cboConexao.Text = "FIXO"
            txtDDContatoOperador.Text = ""
            txtTelefoneOperador.Text = ""
            txtRamalContato.Text = ""
            txtEmailOperador.Text = ""
            txtRedeSocialContato.Text = ""
            txtSmtp.Text = ""
            txtSenha.Text = ""
            txtPorta.Text = "587"
            txtPlano1.Text = ""
            txtPlano2.Text = ""
            txtPlano3.Text = ""
            txtPlano4.Text = ""
            txtCPFOperadores.Text = ""
            txtRGOperadores.Text = ""
            txtCNHOperadores.Text = ""
            txtCarteiraProfissionalOperadores.Text = ""
            cboCargoOperador.Text = ""
            txtSalarioProlaboreOperador.Text = "0,00"
            txtCodigoOperador.Select()
            dtpDataNascimento.Text = ""
            dtpAdmissao.Text = ""
            dtpDemissao.Text = ""
            ' The dismissal date is cleared through EditValue as well as Text.
            dtpDemissao.EditValue = ""
            ' Unbinding the contact grid keeps the previous operator's contacts from showing after
            ' the fields are cleared.
            grdControlContatosOperadores.DataSource = Nothing
            txtCodigoOperador.Focus()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Each call creates new editor items and assigns them to the columns, replacing the ones set
    ''' before. Both Novo and CarregaInformacoesGridOperadores call this method. Each Columns("...")
    ''' lookup depends on CriaColunaGridGeral having just added a column with that exact name.
    ''' </summary>
    Private Sub CriaEstruturaGriOperadores()
        Try
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, True, "Código", FormatType.Numeric)
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Nome")
            ' Memo editors together with RowAutoHeight let long text wrap inside the cell and make
            ' the row taller instead of cutting the text off.
            Dim txtNome As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewOperadores.Columns("Nome").ColumnEdit = txtNome
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Sobrenome")
            Dim txtSobreNome As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewOperadores.Columns("Sobrenome").ColumnEdit = txtSobreNome
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Data Atualização", CType(-1, FormatType))
            Dim txtDataAtualizacao As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewOperadores.Columns("Data Atualização").ColumnEdit = txtDataAtualizacao
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Operador")
            Dim txtOperador As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewOperadores.Columns("Operador").ColumnEdit = txtOperador
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Perfil")
            Dim txtPerfil As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewOperadores.Columns("Perfil").ColumnEdit = txtPerfil
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Endereço")
            Dim txtEndereco As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewOperadores.Columns("Endereço").ColumnEdit = txtEndereco
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Numero", FormatType.Numeric)
            Dim txtNumero As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewOperadores.Columns("Numero").ColumnEdit = txtNumero
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Complemento")
            Dim txtComplemento As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewOperadores.Columns("Complemento").ColumnEdit = txtComplemento
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Cep", FormatType.Numeric)
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Bairro")
            Dim txtBairro As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewOperadores.Columns("Bairro").ColumnEdit = txtBairro
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Cidade")
            Dim txtCidade As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewOperadores.Columns("Cidade").ColumnEdit = txtCidade
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Estado")
            ' The Excluir column holds a delete button instead of data, and the row's deletion is
            ' handled by btnExcluir_ButtonClick.
            CriaColunaGridGeral(grdViewOperadores, grdControlOperadores, False, "Excluir", , True)
            Dim Btnexcluir As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            Btnexcluir.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            ' With the text editor disabled, a click on the cell only works the button and never
            ' opens the cell for typing.
            Btnexcluir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            AddHandler Btnexcluir.ButtonClick, AddressOf btnExcluir_ButtonClick
            grdViewOperadores.Columns("Excluir").ColumnEdit = Btnexcluir
            ' VisibleIndex 0 moves the button to the first position, and the fixed width of 20
            ' fits only the button.
            grdViewOperadores.Columns("Excluir").VisibleIndex = 0
            grdViewOperadores.Columns("Excluir").Width = 20
            grdViewOperadores.BestFitColumns()
            grdViewOperadores.OptionsView.RowAutoHeight = True
            ' With ColumnAutoWidth off, the best-fit widths are kept and the grid scrolls sideways
            ' instead of squeezing the columns.
            grdViewOperadores.OptionsView.ColumnAutoWidth = False
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the operator list. The grid is unbound first, the column layout is rebuilt, the
    ''' store, search option and search word are copied from the form onto cadastroOperadores, and
    ''' the grid is bound to the list it returns.
    ''' </summary>
    Private Sub CarregaInformacoesGridOperadores()
        Try
            Dim ids As New DataSet
            grdControlOperadores.DataSource = Nothing
            Dim DtTabela1 As New DataTable, DtTabela2 As New DataTable
            Dim TabelaInformacoes As New DataTable("Operadores"), tabelaContato As New DataTable("Contato Operadores")

            TabelaInformacoes.Columns.Add("Código", GetType(Double))
            TabelaInformacoes.Columns.Add("Nome", GetType(String))
            TabelaInformacoes.Columns.Add("Sobrenome", GetType(String))
            TabelaInformacoes.Columns.Add("Data Atualização", GetType(DateTime))
            TabelaInformacoes.Columns.Add("Operador", GetType(String))
            TabelaInformacoes.Columns.Add("Perfil", GetType(String))
            TabelaInformacoes.Columns.Add("Endereço", GetType(String))
            TabelaInformacoes.Columns.Add("Numero", GetType(String))
            TabelaInformacoes.Columns.Add("Complemento", GetType(String))
            TabelaInformacoes.Columns.Add("Cep", GetType(String))
            TabelaInformacoes.Columns.Add("Bairro", GetType(String))
            TabelaInformacoes.Columns.Add("Cidade", GetType(String))
            TabelaInformacoes.Columns.Add("Estado", GetType(String))

            tabelaContato.Columns.Add("Codigo Setor", GetType(Double))
            tabelaContato.Columns.Add("id", GetType(String))
            tabelaContato.Columns.Add("Tipo contato", GetType(String))
            tabelaContato.Columns.Add("Conexao", GetType(String))
            tabelaContato.Columns.Add("DDD", GetType(String))
            tabelaContato.Columns.Add("Telefone", GetType(String))
            tabelaContato.Columns.Add("E-mail", GetType(String))
            tabelaContato.Columns.Add("Rede Social", GetType(String))

            ' The layout is rebuilt before binding, so the Excluir button column and the memo
            ' editors are in place when the data arrives.
            CriaEstruturaGriOperadores()
            cadastroOperadores.IdLojaCadastro = Idloja
            ' Whatever is typed in the search combo and search box filters the list, and empty
            ' boxes are passed on as empty strings.
            cadastroOperadores.opcaoPesquisa = cboOpcaoPesquisaOperador.Text
            cadastroOperadores.palavraPesquisa = txtPalavraPesquisaOperador.Text
            grdControlOperadores.DataSource = cadastroOperadores.CarregaInformacoesListaOperadores()
            grdViewOperadores.ExpandAllGroups()
            grdViewOperadores.BestFitColumns()
            grdViewOperadores.OptionsView.RowAutoHeight = True
            ' Horizontal scrolling is always shown because columns keep their best-fit widths
            ' instead of shrinking to the grid.
            grdViewOperadores.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
            grdViewOperadores.OptionsView.ColumnAutoWidth = False
            ' The Excluir column is made visible again after binding so the delete button shows on
            ' every row.
            grdViewOperadores.Columns("Excluir").Visible = True
            grdViewOperadores.OptionsView.ShowGroupPanel = False
            grdViewOperadores.OptionsView.ShowAutoFilterRow = True
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the contact grid columns only and does not bind any data. The id column is created
    ''' with True in the third argument, as Código is in the operator grid. It and the smtp, senha,
    ''' requer autenticacao and email porta columns are passed False in the last position.
    ''' </summary>
    Private Sub CriaEstruturaGridContato()
        Try
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, True, "id", FormatType.Numeric, , , , , False)
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "Nome")
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "Cargo Empresa")
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "Ddd", FormatType.Numeric)
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "Telefone", FormatType.Numeric)
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "Ramal", FormatType.Numeric)
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "Email")
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "Rede Social")
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "smtp", , , , , , False)
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "senha", , , , , , False)
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "requer autenticacao", , , , , , False)
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "email porta", , , , , , False)
            ' The contact grid gets its own delete button column, handled by
            ' btnExcluirContato_ButtonClick and not by the operator handler.
            CriaColunaGridGeral(grdViewContatosOperadores, grdControlContatosOperadores, False, "Excluir", , True)
            Dim Btnexcluir As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            Btnexcluir.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            Btnexcluir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            AddHandler Btnexcluir.ButtonClick, AddressOf btnExcluirContato_ButtonClick
            grdViewContatosOperadores.Columns("Excluir").ColumnEdit = Btnexcluir
            ' As in the operator grid, the button is moved first and kept narrow. The text editor
            ' is disabled so a click only works the button.
            grdViewContatosOperadores.Columns("Excluir").VisibleIndex = 0
            grdViewContatosOperadores.Columns("Excluir").Width = 20
            grdViewContatosOperadores.BestFitColumns()
            grdViewContatosOperadores.OptionsView.RowAutoHeight = True
            grdViewContatosOperadores.OptionsView.ColumnAutoWidth = False
            grdViewContatosOperadores.OptionsView.ShowGroupPanel = False
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

End Class
