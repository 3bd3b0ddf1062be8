' Manages the contact and carteira parts of the bank registration form: it copies the focused row
' of a grid into the edit fields, loads grids and combos through Banco, and deletes carteiras or
' contacts after the user confirms. Banco is driven by properties set just before each call, such
' as IdLojaCadastro, CodigoBancoInterno and the selected carteira's keys, so each call site sets
' them first. A grid's columns are built with CriaColunaGridGeral before any data is bound to it,
' and the column captions must match the names read from the focused DataRow. Typing a numeric
' bank code reloads the bank, contact and carteira data. Errors are caught and passed to
' MdErroGeral.GravaErroGeral.
Imports MisaLix.Banco
Imports MisaLix.Financeiro.Contas

#Region "Imports"

Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports MisaLix.Financeiro
Imports DevExpress.XtraGrid.Views.Grid
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors.Repository

#End Region


Partial Public Class frm_cadastro_banco
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the contact editor from the focused contact row. The grid's data source must have
    ''' columns named exactly "id", "Nome", "Cargo Empresa", "Ddd", "Telefone", "Ramal", "Email" and
    ''' "Rede Social", or the lookup throws and the error is logged. ToString on a DBNull cell
    ''' yields an empty string, so null columns clear the field rather than failing.
    ''' </summary>
    Private Sub CarregainformacoesContato()
        Try

            ' An empty grid has no focused data row, so the method returns early and the fields
            ' keep their current values.
            If Me.grdViewContatos.RowCount <= 0 Then
                Exit Sub
            End If

            Dim rowDados As DataRow
            rowDados = Me.grdViewContatos.GetFocusedDataRow()

            If IsNothing(rowDados) Then
                Exit Sub
            End If

            txtIdContato.Text = rowDados("id").ToString
            txtNomeContato.Text = rowDados("Nome").ToString
            cboTipoContato.Text = rowDados("Cargo Empresa").ToString
            txtDDContato.Text = rowDados("Ddd").ToString
            txtTelefone.Text = rowDados("Telefone").ToString
            txtRamalContato.Text = rowDados("Ramal").ToString
            txtEmail.Text = rowDados("Email").ToString
            txtRedeSocialContato.Text = rowDados("Rede Social").ToString

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the carteira grid to the carteiras of the current store and bank code. It is called
    ''' from Load, after a deletion and whenever txtCodigo holds a numeric value.
    ''' </summary>
    Private Sub CarregaInformacoesCarteiraGrid()
        Try

            ' CarregaInformacoesCarteiras takes no arguments and reads these two properties, so
            ' they must be set first; otherwise it would use whatever store and bank code an
            ' earlier call left behind.
            Banco.IdLojaCadastro = mdllicenca.Idloja
            Banco.CodigoBancoInterno = Me.txtCodigo.Text

            grdControlCarteira.DataSource = Banco.CarregaInformacoesCarteiras()
            grdViewCarteira.BestFitColumns()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Defines the carteira grid columns. Their captions are the keys that
    ''' CarregaInformacaoCarteiraSelecionada and ExcluiCarteira use to read the focused row, so
    ''' renaming one here means renaming it there too.
    ''' </summary>
    Private Sub CriaEstruturaGridCarteira()
        Try

            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Instituição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Carteira", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Doc", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Aceita", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "C.Cedente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' "{0:n2}" shows two decimals with group separators for Juros/Mora and Multa, e.g.
            ' 1234.5 is shown as 1,234.50 under an en-US culture. Protesto, below, is numeric but
            ' has no format string.
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Juros/Mora", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n2}", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Multa", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n2}", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Protesto", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Mensagem1", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Mensagem2", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Mensagem3", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCarteira, grdControlCarteira, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewCarteira.BestFitColumns()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the focused carteira into the edit fields, then asks Banco for the instructions
    ''' linked to that carteira and ticks the matching rows in the instructions grid. The
    ''' instructions grid must already be loaded, through CarregaInstrucoes, for anything to be
    ''' ticked.
    ''' </summary>
    Private Sub CarregaInformacaoCarteiraSelecionada()

        Try
            If grdViewCarteira.RowCount > 0 Then
                Dim rowCarteira As DataRow
                rowCarteira = grdViewCarteira.GetFocusedDataRow
                If Not IsNothing(rowCarteira) Then
                    cboInstituicaoHomologadas.Text = ""
                    cboInstituicaoHomologadas.Text = rowCarteira("Instituição").ToString
                    txtDescricaoCarteira.Text = rowCarteira("Descrição").ToString
                    cboCarteira.Text = rowCarteira("Carteira").ToString
                    cboEspDoc.Text = rowCarteira("Doc").ToString
                    cboAceito.Text = rowCarteira("Aceita").ToString
                    txtCodigoCedente.Text = rowCarteira("C.Cedente").ToString
                    txtJurasMora.Text = rowCarteira("Juros/Mora").ToString
                    txtMulta.Text = rowCarteira("Multa").ToString
                    txtProtestar.Text = rowCarteira("Protesto").ToString
                    txtMensagem1.Text = rowCarteira("Mensagem1").ToString
                    txtMensagem2.Text = rowCarteira("Mensagem2").ToString
                    txtMensagem3.Text = rowCarteira("Mensagem3").ToString

                    Dim tbCarteiraInstrucoes As New DataTable

                    ' ConsultaIntrucoesCarteira has no parameters; it relies on these five
                    ' properties. The institution, description and carteira code are taken from
                    ' the grid row, not from the edit fields, so changes the user typed into the
                    ' fields do not affect the lookup.
                    Banco.IdLojaCadastro = mdllicenca.Idloja
                    Banco.CodigoBancoInterno = Me.txtCodigo.Text
                    Banco.InstrituicaoSelecionada = rowCarteira("Instituição").ToString
                    Banco.DescricaoCarteira = rowCarteira("Descrição").ToString
                    Banco.CodigoCarteira = rowCarteira("Carteira").ToString
                    tbCarteiraInstrucoes = Banco.ConsultaIntrucoesCarteira()

                    ' Each returned instruction is compared with every grid row on "Nº" as text.
                    ' For example, with 2 returned rows and 10 grid rows there are 20 comparisons,
                    ' and a grid row whose Nº is "3" gets ticked if any returned row also has "3".
                    ' Because the comparison is on strings, "03" and "3" do not match.
                    If tbCarteiraInstrucoes.Rows.Count > 0 Then
                        For x = 0 To tbCarteiraInstrucoes.Rows.Count - 1
                            For i = 0 To grdViewInstrucoes.RowCount - 1
                                grdViewInstrucoes.SelectRow(i)
                                If grdViewInstrucoes.GetRowCellValue(i, "Nº").ToString = tbCarteiraInstrucoes(x)("Nº").ToString Then
                                    ' "1" is the ValueChecked of the check editor set up in
                                    ' CriaEstruturaGridInstrucoes, so this value makes the box
                                    ' show as ticked.
                                    grdViewInstrucoes.SetRowCellValue(i, "Check", "1")
                                End If
                            Next
                        Next
                    End If

                End If
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the focused carteira after two gates: a usage check through Financeiro, then a
    ''' Yes/No confirmation. The usage check identifies the carteira by the bank name in txtNome and
    ''' the carteira's description, while the deletion itself uses the row's "id".
    ''' </summary>
    Private Sub ExcluiCarteira()
        Try

            If grdViewCarteira.RowCount > 0 Then
                Dim rowGridCarteira As DataRow
                rowGridCarteira = grdViewCarteira.GetFocusedDataRow

                If Not IsNothing(rowGridCarteira) Then
                    ' VerificaCarteiraEmUso takes no arguments, so the store, bank name and
                    ' carteira description must be placed in Financeiro's shared data before the
                    ' call.
                    Financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
                    Financeiro.DadosBanco.NomeBanco = Me.txtNome.Text
                    Financeiro.DadosBanco.NomeCarteiraBancaria = rowGridCarteira("Descrição").ToString

                    If Financeiro.VerificaCarteiraEmUso = True Then
                        MsgBox("Não é possível excluir esta carteira ela esta em uso,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If

                    ' "No" is the default button, so pressing Enter cancels the deletion.
                    If MsgBox("Você confirma a exclusão desta carteira?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then

                        ' The order matters. LimpaCamposCarteira unbinds the carteira grid, and
                        ' CarregaInformacoesCarteiraGrid then rebinds it without the deleted row.
                        ' The instructions grid is also unbound by LimpaCamposCarteira and is not
                        ' reloaded here.
                        Banco.IdCarteiraBd = rowGridCarteira("id").ToString
                        Banco.ExcluiCarteiraBancaria()
                        LimpaCamposCarteira()
                        CarregaInformacoesCarteiraGrid()
                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                    End If

                End If
            End If


        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Empties the carteira fields and unbinds both the carteira and instructions grids. Callers
    ''' must reload whichever grid they need afterwards.
    ''' </summary>
    Private Sub LimpaCamposCarteira()
        Try
            cboInstituicaoHomologadas.Text = ""
            txtDescricaoCarteira.Text = ""
            cboCarteira.Text = ""
            cboEspDoc.Text = ""
            cboAceito.Text = ""
            txtCodigoCedente.Text = ""
            txtJurasMora.Text = ""
            txtMulta.Text = ""
            txtProtestar.Text = ""
            txtMensagem1.Text = ""
            txtMensagem2.Text = ""
            txtMensagem3.Text = ""
            grdControlCarteira.DataSource = Nothing
            grdControlInstrucoes.DataSource = Nothing
            txtDescricaoCarteira.Focus()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboInstituicaoHomologadas. The carteira and document-type combos and the instructions
    ''' grid all depend on its text.
    ''' </summary>
    Private Sub CarregaInstituicoesHomologadas()
        Try
            Banco.CarregaInstituicoesHomologadas(Me.cboInstituicaoHomologadas)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub CarregaCarteirasDisponiveis()
        Try

            ' The text is cleared first so that a carteira chosen for a previous institution does
            ' not stay displayed after the list is reloaded for a new one.
            cboCarteira.Text = ""

            ' The list is filtered by the institution text, so this method must run after an
            ' institution is selected for the list to be meaningful.
            Banco.CarregaCarteirasDisponiveis(Me.cboCarteira, Me.cboInstituicaoHomologadas.Text)

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub CarregaEspecieDocumento()
        Try

            ' Cleared for the same reason as cboCarteira: document types differ by institution.
            cboEspDoc.Text = ""

            Banco.CarregaEspecieDocumento(Me.cboEspDoc, Me.cboInstituicaoHomologadas.Text)

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the instructions available for the chosen institution into the instructions grid. The
    ''' grid's "Check", "Nº" and "Descrição" columns must already exist.
    ''' </summary>
    Private Sub CarregaInstrucoes()
        Try
            ' With no institution selected there is nothing to filter by, so the grid keeps
            ' whatever it was last bound to.
            If Me.cboInstituicaoHomologadas.Text = "" Then
                Exit Sub
            End If
            grdControlInstrucoes.DataSource = Banco.CarregaInstrucoes(Me.cboInstituicaoHomologadas.Text)
            grdViewInstrucoes.BestFitColumns()

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused contact after a Yes/No confirmation where "No" is the default. Contato
    ''' is keyed by the store id, placed in IdSetorCadastro, and the row's "id". The grid is
    ''' reloaded before the fields are cleared.
    ''' </summary>
    Private Sub ExcluirContato()
        Try
            Dim rowcontato As DataRow

            If Me.grdViewContatos.RowCount > 0 Then
                rowcontato = Me.grdViewContatos.GetFocusedDataRow
                If Not IsNothing(rowcontato) Then
                    If MsgBox("Você confirma a exclusão deste contato?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        Contato.IdSetorCadastro = mdllicenca.Idloja
                        Contato.IdContato = rowcontato("id").ToString
                        Contato.Excluir()
                        CarregaInformacoesgrdContato()
                        LimpaCamposContato()
                    End If
                End If
            End If


        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the contact text fields and moves focus to txtNome. txtIdContato and cboTipoContato
    ''' are not touched here.
    ''' </summary>
    Private Sub LimpaCamposContato()
        Try

            txtNomeContato.Text = ""
            txtDDContato.Text = ""
            txtTelefone.Text = ""
            txtRamalContato.Text = ""
            txtEmail.Text = ""
            txtRedeSocialContato.Text = ""
            txtNome.Focus()

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the instructions grid. Its "Check" column uses a check editor that stores the strings
    ''' "1" and "0" instead of Boolean values, and CarregaInformacaoCarteiraSelecionada writes "1"
    ''' to tick a row.
    ''' </summary>
    Private Sub CriaEstruturaGridInstrucoes()
        Try

            CriaColunaGridGeral(grdViewInstrucoes, grdControlInstrucoes, True, "Check", DevExpress.Utils.FormatType.Numeric, True, True, "", False, True, True, False, "", True, 0.0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' ValueChecked and ValueUnchecked must match the string values that the data source
            ' and SetRowCellValue use, or the boxes will not reflect the data. An empty string is
            ' shown as the grayed state.
            Dim repItemCheck As New RepositoryItemCheckEdit
            repItemCheck.ValueChecked = "1"
            repItemCheck.ValueUnchecked = "0"
            repItemCheck.ValueGrayed = ""

            grdViewInstrucoes.Columns("Check").ColumnEdit = repItemCheck

            CriaColunaGridGeral(grdViewInstrucoes, grdControlInstrucoes, False, "Nº", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewInstrucoes, grdControlInstrucoes, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewInstrucoes.BestFitColumns()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Upper-cases every key the form receives and then passes it through RemoveAcentos.
    ''' Convert.ToChar throws unless that result is exactly one character, in which case the already
    ''' upper-cased key is kept and the exception is discarded.
    ''' </summary>
    Private Sub frm_cadastro_banco_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
            e.KeyChar = Char.ToUpper(e.KeyChar)
            e.KeyChar = Convert.ToChar(RemoveAcentos(Convert.ToString(e.KeyChar)))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The startup order follows the dependencies: combos are filled before the lists that read
    ''' their text, and each grid's columns are created before its data is bound.
    ''' </summary>
    Private Sub frm_cadastro_banco_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            ' LimpaCampos(True) runs first so that the loads below start from empty fields.
            LimpaCampos(True)

            CarregaCombo()

            CarregaInstituicoesHomologadas()
            CarregaCarteirasDisponiveis()
            CarregaEspecieDocumento()
            ' The instruction columns must exist before CarregaInstrucoes binds data and before
            ' any carteira selection ticks the "Check" cells.
            CriaEstruturaGridInstrucoes()
            CarregaInstrucoes()

            CriaEstruturaGridCarteira()
            CarregaInformacoesCarteiraGrid()

            CriaEstruturagrdBanco()
            CriaEstruturagrdContato()
            CarregaInformacoesgrdBanco()

            ' The form always opens on the bank data tab with focus in txtNome, whichever tab was
            ' active in the designer.
            Tab_Banco.SelectedTabPage = Aba_Dados_Banco

            txtNome.Select()
            lblEmpresa.Caption = mdllicenca.NomeFantasia
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtCodigo_KeyPress(sender As System.Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress
        Try
            ' The character returned by SomenteNumeros replaces the typed key. The same filter is
            ' applied to the agency, account, digit and CEP boxes below.
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Every numeric edit of the code reloads the bank record, its contacts and its carteiras, so
    ''' these three stay consistent with the code shown. Non-numeric text, including an empty box,
    ''' reloads nothing and leaves the previous data on screen.
    ''' </summary>
    Private Sub txtCodigo_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtCodigo.EditValueChanged
        Try
            If IsNumeric(txtCodigo.Text) Then
                CarregaInformacoesBanco(txtCodigo.Text)
                CarregaInformacoesgrdContato()
                CarregaInformacoesCarteiraGrid()
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtAgencia_KeyPress(sender As System.Object, e As KeyPressEventArgs) Handles txtAgencia.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtConta_KeyPress(sender As System.Object, e As KeyPressEventArgs) Handles txtConta.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtDigito_KeyPress(sender As System.Object, e As KeyPressEventArgs) Handles txtDigito.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtCEP_KeyPress(sender As System.Object, e As KeyPressEventArgs) Handles txtCEP.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

End Class
