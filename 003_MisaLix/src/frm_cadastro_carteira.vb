' Maintains wallet (carteira) records in gw_banco_carteira for the current store (Idloja), with a
' read-only grid listing every non-deleted wallet and a set of edit fields for one record. On load
' the form clears the fields, fills the combos, builds the grid columns and then binds the grid
' rows. Selecting a grid row by click or Up/Down reloads the edit fields from the database by id.
' Gravar validates the fields, resolves the bank id from gw_banco, saves through CadastroCarteira
' and then refreshes the grid. txtIdBancoCarteira is the shared state that every action relies on:
' numeric text means an existing record is loaded, and empty text means a new one.
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports Boleto.Net
Imports Boleto.Net.Utils


Public Class frm_cadastro_carteira

#Region "Funções Carteira"

    ''' <summary>
    ''' Fetches one wallet by id, limited to the current store and to rows with excluido = 0, and
    ''' copies its columns into the edit controls. Callers pass the id as text, and Visual Basic
    ''' converts it to Double at the call. When no row matches, nothing is overwritten, so the form
    ''' keeps whatever it showed before. instrucao3 is selected but not placed in any control.
    ''' </summary>
    Private Sub CarregaFormCarteira(ByVal idBancoCarteira As Double)
        Try
            Dim dt_carteira As New DataTable
            dt_carteira = RealizaConecaoMysqlDataTable("SELECT id, id_banco, nome_banco, codigo_carteira, descricao_manual, instrucao1, instrucao2, instrucao3, aceite, especie_doc, juros_mora, multa, dias_protesto, mensagem1, mensagem2, mensagem3 FROM gw_banco_carteira WHERE excluido = 0 AND idloja = '" & Idloja & "' AND id = '" & idBancoCarteira & "'")
            If dt_carteira.Rows.Count > 0 Then
                ' Each assignment converts a column value to text implicitly. A DBNull in any
                ' column raises an exception that goes to the Catch, so the fields after it stay
                ' unchanged.
                txtIdBancoCarteira.Text = dt_carteira.Rows(0)("id")
                txtNomeCarteira.Text = dt_carteira.Rows(0)("descricao_manual")
                cboInstituicaoHomologadas.Text = dt_carteira.Rows(0)("nome_banco")
                cboCarteira.Text = dt_carteira.Rows(0)("codigo_carteira")
                cboInstituicao1.Text = dt_carteira.Rows(0)("instrucao1")
                cboInstituicao2.Text = dt_carteira.Rows(0)("instrucao2")
                cboAceito.Text = dt_carteira.Rows(0)("aceite")
                cboEspDoc.Text = dt_carteira.Rows(0)("especie_doc")
                ' Interest and fine are shown through the two-decimal formatter. Gravar later
                ' reads this text back with CDbl, so the text must stay convertible under the
                ' current culture.
                txtJurasMora.Text = FormataMoedaBrasil2CasasDecimais(dt_carteira.Rows(0)("juros_mora"))
                txtMulta.Text = FormataMoedaBrasil2CasasDecimais(dt_carteira.Rows(0)("multa"))
                txtProtestar.Text = dt_carteira.Rows(0)("dias_protesto")
                txtMensagem1.Text = dt_carteira.Rows(0)("mensagem1")
                txtMensagem2.Text = dt_carteira.Rows(0)("mensagem2")
                txtMensagem3.Text = dt_carteira.Rows(0)("mensagem3")
            End If
            dt_carteira = Nothing
        Catch ex As Exception
            ' Inside a Catch, Visual Basic fills the Err object from the caught exception, so
            ' Err.Number and Err.Description describe that exception.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try


    End Sub

    Private Sub btnImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Try
            Imprimir()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the grid through FormataImpressaoRelatorio and does nothing when the grid has no
    ''' rows. The Excluir button column is hidden for the printout and shown again afterwards. If
    ''' the print call throws, that column stays hidden until CarregaInformacoesGridCarteira makes
    ''' it visible again.
    ''' </summary>
    Private Sub Imprimir()
        Try
            If grdViewCarteira.RowCount <= 0 Then
                Return
            End If
            ' Print options expand every group, include detail rows, and use bold footers on a
            ' white background. The new Font objects copy the current print fonts with only the
            ' style changed to bold.
            grdViewCarteira.OptionsPrint.ExpandAllGroups = True
            grdViewCarteira.Columns("Excluir").Visible = False
            grdViewCarteira.OptionsPrint.PrintDetails = True
            grdViewCarteira.OptionsPrint.UsePrintStyles = True
            grdViewCarteira.AppearancePrint.GroupFooter.BackColor = Color.White
            grdViewCarteira.AppearancePrint.GroupFooter.Font = New System.Drawing.Font(grdViewCarteira.AppearancePrint.GroupFooter.Font, System.Drawing.FontStyle.Bold)
            grdViewCarteira.AppearancePrint.FooterPanel.Font = New System.Drawing.Font(grdViewCarteira.AppearancePrint.FooterPanel.Font, System.Drawing.FontStyle.Bold)
            grdViewCarteira.AppearancePrint.FooterPanel.BackColor = Color.White
            ' Passes the report title and an impression-date caption built from the current time.
            ' The remaining arguments go to FormataImpressaoRelatorio unchanged.
            FormataImpressaoRelatorio(grdControlCarteira, "Cadastro de Carteira", "Data Impressão:" & Date.Now, True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            grdViewCarteira.Columns("Excluir").Visible = True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid data from scratch. A DataTable is built whose column names match the
    ''' fields that CriaEstruturaGridCarteira added, so the grid binds each value to its predefined
    ''' column by name. Every non-deleted wallet of the store is loaded in id order. The Excluir
    ''' column has no DataTable counterpart and stays unbound, carrying only the delete button.
    ''' Interest and fine are stored as strings, so the grid shows the raw database text, not the
    ''' formatted text used in the edit fields.
    ''' </summary>
    Private Sub CarregaInformacoesGridCarteira()
        Try
            ' Detaching the old source first means the grid shows nothing if the query below
            ' fails.
            grdControlCarteira.DataSource = Nothing
            Dim dt_carteira As New DataTable
            Dim dt_dados As New DataTable
            ' The hidden id column holds the key that the row-click, arrow-key and delete-button
            ' handlers read back from the focused row.
            dt_dados.Columns.Add("id", GetType(Double))
            dt_dados.Columns.Add("Nome Carteira", GetType(String))
            dt_dados.Columns.Add("Nome Instituição", GetType(String))
            dt_dados.Columns.Add("Carteira Homologada", GetType(String))
            dt_dados.Columns.Add("Carteira", GetType(String))
            dt_dados.Columns.Add("Instituição 1", GetType(String))
            dt_dados.Columns.Add("Instituição 2", GetType(String))
            dt_dados.Columns.Add("Aceito", GetType(String))
            dt_dados.Columns.Add("Esp. Doc.", GetType(String))
            dt_dados.Columns.Add("Juros Mora(am)%", GetType(String))
            dt_dados.Columns.Add("Multa %", GetType(String))
            dt_dados.Columns.Add("Protestar", GetType(String))
            dt_dados.Columns.Add("Mensagem 1", GetType(String))
            dt_dados.Columns.Add("Mensagem 2", GetType(String))
            dt_dados.Columns.Add("Mensagem 3", GetType(String))
            dt_carteira = RealizaConecaoMysqlDataTable("SELECT id, nome_banco, codigo_carteira, descricao_manual, instrucao1, instrucao2, aceite, especie_doc, juros_mora, multa, dias_protesto, mensagem1, mensagem2, mensagem3, carteira_homologada FROM gw_banco_carteira WHERE excluido = 0 AND idloja = '" & Idloja & "' order by id asc")
            ' An empty result still binds the empty table, which clears the grid.
            If dt_carteira.Rows.Count > 0 Then
                For i As Integer = 0 To dt_carteira.Rows.Count - 1
                    ' Values are added by position, so their order must match the Columns.Add
                    ' order above. For example, the second value, descricao_manual, lands in "Nome
                    ' Carteira", and the fourth, carteira_homologada, lands in "Carteira
                    ' Homologada".
                    dt_dados.Rows.Add(dt_carteira.Rows(i)("id"),
                                      dt_carteira.Rows(i)("descricao_manual"),
                                      dt_carteira.Rows(i)("nome_banco"),
                                      dt_carteira.Rows(i)("carteira_homologada"),
                                      dt_carteira.Rows(i)("codigo_carteira"),
                                      dt_carteira.Rows(i)("instrucao1"),
                                      dt_carteira.Rows(i)("instrucao2"),
                                      dt_carteira.Rows(i)("aceite"),
                                      dt_carteira.Rows(i)("especie_doc"),
                                      dt_carteira.Rows(i)("juros_mora"),
                                      dt_carteira.Rows(i)("multa"),
                                      dt_carteira.Rows(i)("dias_protesto"),
                                      dt_carteira.Rows(i)("mensagem1"),
                                      dt_carteira.Rows(i)("mensagem2"),
                                      dt_carteira.Rows(i)("mensagem3"))
                Next
            End If
            grdControlCarteira.DataSource = dt_dados
            grdViewCarteira.ExpandAllGroups()
            ' Columns are fitted to their content first. Turning ColumnAutoWidth off afterwards
            ' keeps those widths instead of squeezing the columns into the view, and the automatic
            ' horizontal scroll bar covers any overflow.
            grdViewCarteira.BestFitColumns()
            ' Row auto height lets the memo editors assigned to each column show wrapped
            ' multi-line text.
            grdViewCarteira.OptionsView.RowAutoHeight = True
            grdViewCarteira.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
            grdViewCarteira.OptionsView.ColumnAutoWidth = False
            ' Setting Excluir visible here also undoes the hiding done in Imprimir. It requires
            ' the column created by CriaEstruturaGridCarteira, which is why the Load handler
            ' builds the structure first.
            grdViewCarteira.Columns("Excluir").Visible = True
            grdViewCarteira.OptionsView.ShowGroupPanel = False
            grdViewCarteira.OptionsView.ShowAutoFilterRow = True
            dt_carteira = Nothing
            dt_dados = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the main view's columns and re-adds them in display order. Each VisibleIndex is set
    ''' to the column count right after the column is added: the first added column gets 1, the next
    ''' gets 2, and so on. Because the indices keep rising, the visible order follows the order of
    ''' the AddField calls. Data columns are read-only (AllowEdit = False), so all editing happens
    ''' in the form fields. Each data column gets its own memo editor so long text can wrap.
    ''' </summary>
    Private Sub CriaEstruturaGridCarteira()
        Try
            With grdControlCarteira
                Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                view.Columns.Clear()
                Dim colView As DevExpress.XtraGrid.Columns.GridColumn
                '@ID
                colView = view.Columns.AddField("id")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                colView.Visible = False
                '@Nome Carteira
                colView = view.Columns.AddField("Nome Carteira")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt10 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt10
                '@ExcluirGW
                Dim rep_excluir As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
                rep_excluir.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
                rep_excluir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
                AddHandler rep_excluir.ButtonClick, AddressOf Me.btnExcluir_ButtonClick
                colView = view.Columns.AddField("Excluir")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.OptionsFilter.AllowFilter = False
                colView.ColumnEdit = rep_excluir
                colView.Width = 20
                '@Nome Instituição
                colView = view.Columns.AddField("Nome Instituição")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt9 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt9
                '@Carteira Homologada
                colView = view.Columns.AddField("Carteira Homologada")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt1 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt1
                '@Carteira
                colView = view.Columns.AddField("Carteira")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt2 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt2
                '@Instituição 1
                colView = view.Columns.AddField("Instituição 1")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt3 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt3
                '@Instituição 2
                colView = view.Columns.AddField("Instituição 2")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt4 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt4
                '@Aceito
                colView = view.Columns.AddField("Aceito")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt5 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt5
                '@Esp Doc
                colView = view.Columns.AddField("Esp. Doc.")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt6 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt6
                '@Juros Mora
                colView = view.Columns.AddField("Juros Mora(am)%")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt7 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt7
                '@Multa %
                colView = view.Columns.AddField("Multa %")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt8 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt8
                '@Dias Protestar
                colView = view.Columns.AddField("Protestar")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt11 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt11
                '@Mensagem 1
                colView = view.Columns.AddField("Mensagem 1")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt12 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt12
                '@Mensagem 2
                colView = view.Columns.AddField("Mensagem 2")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt13 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt13
                '@Mensagem 3
                colView = view.Columns.AddField("Mensagem 3")
                colView.VisibleIndex = grdViewCarteira.Columns.Count
                colView.DisplayFormat.FormatType.ToString()
                colView.OptionsColumn.AllowEdit = False
                colView.OptionsFilter.AllowFilter = True
                Dim txt14 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                colView.ColumnEdit = txt14
            End With
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Refills every combo from its loader helper. cboCarteiraHomologada is cleared before its
    ''' single "ITAU" item is added, so repeated calls from Novo or the delete handler do not stack
    ''' duplicate items.
    ''' </summary>
    Private Sub CarregaCombos()
        Try
            CarregaInstituicoesHomologadasCombo(cboInstituicaoHomologadas)
            cboCarteiraHomologada.Properties.Items.Clear()
            cboCarteiraHomologada.Properties.Items.Add("ITAU")
            CarregaCarteiraCombo(cboCarteira)
            CarregaInstituicaoCombo(cboInstituicao1)
            CarregaInstituicaoCombo(cboInstituicao2)
            CarregaAceitoCombo(cboAceito)
            CarregaEspDocCombo(cboEspDoc)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the fields in a fixed order. The first empty required field shows a message, takes
    ''' focus and ends the method without saving. The institution name must match a non-deleted
    ''' gw_banco row of the store; its id becomes idBanco, and an unknown name cancels the save.
    ''' After validation the wallet name is normalised. For a new record the name is then checked
    ''' against existing names, the record is saved, and the returned id is stored back in the form.
    ''' </summary>
    Private Sub Gravar()
        Try
            Dim idBanco As Double
            Dim idLista As Double
            Dim dt_verifica As New DataTable
            'valida informações boleto bancario
            If txtNomeCarteira.Text = "" Then
                MsgBox("Favor Informar o nome da carteira, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtNomeCarteira.Select()
                Exit Sub
            End If
            If cboInstituicaoHomologadas.Text = "" Then
                MsgBox("Favor informar uma Instituição Homologada, Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                cboInstituicaoHomologadas.Select()
                Exit Sub
            Else
                ' The institution text is escaped with MySqlHelper.EscapeString before it is
                ' placed inside the quoted SQL literal.
                dt_verifica = RealizaConecaoMysqlDataTable("SELECT id FROM gw_banco WHERE excluido = 0 AND idloja = '" & Idloja & "' AND nome_instituicao = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(cboInstituicaoHomologadas.Text) & "'")
                If dt_verifica.Rows.Count > 0 Then
                    idBanco = dt_verifica.Rows(0)("id")
                Else
                    MsgBox("Banco informado não esta cadastrado, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
                dt_verifica = Nothing
            End If
            If cboCarteira.Text = "" Then
                MsgBox("Favor informar uma carteira, Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                cboCarteira.Select()
                Exit Sub
            End If
            If cboInstituicao1.Text = "" Then
                MsgBox("Favor informar a instituição 1, Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                cboInstituicao1.Select()
                Exit Sub
            End If
            If cboInstituicao2.Text = "" Then
                MsgBox("Favor informar a instituição 2, Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                cboInstituicao2.Select()
                Exit Sub
            End If
            If cboAceito.Text = "" Then
                MsgBox("Favor informar o aceito, Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                cboAceito.Select()
                Exit Sub
            End If
            If cboEspDoc.Text = "" Then
                MsgBox("Favor informar a espécie do documento, Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                cboEspDoc.Select()
                Exit Sub
            End If
            If txtJurasMora.Text = "" Then
                MsgBox("Favor informar o juros mora(%), Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtJurasMora.Select()
                Exit Sub
            End If
            If txtMulta.Text = "" Then
                MsgBox("Favor informar a multa, Operação Cancelada.", MsgBoxStyle.Critical, "Gw")
                txtMulta.Select()
                Exit Sub
            End If
            If txtProtestar.Text = "" Then
                MsgBox("Favor informar os dias para ir a protesto, Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtProtestar.Select()
                Exit Sub
            End If
            'Transforma os nomes em maiúsculo
            txtNomeCarteira.Text = UCase(RemoveAcentos(txtNomeCarteira.Text))
            ' Non-numeric id text marks a new record, and only new records are checked for a
            ' duplicate name. Saving an already loaded record skips this check.
            If Not IsNumeric(txtIdBancoCarteira.Text) Then
                dt_verifica = RealizaConecaoMysqlDataTable("SELECT id FROM gw_banco_carteira WHERE excluido = 0 AND idloja= '" & Idloja & "' AND descricao_manual = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtNomeCarteira.Text) & "'")
                If dt_verifica.Rows.Count > 0 Then
                    MsgBox("Já existe uma carteira: '" & txtNomeCarteira.Text & "' registrada. Favor verificar, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                    txtNomeCarteira.Select()
                    Exit Sub
                End If
                dt_verifica = Nothing
            End If
            ' The id text is passed as-is, so it is empty for a new record and numeric for an
            ' existing one. Interest and fine go through CDbl and the protest days through CInt.
            ' Text these cannot convert throws an exception, which the Catch logs without saving.
            idLista = CadastroCarteira(txtIdBancoCarteira.Text,
                                            CInt(idBanco),
                                            cboInstituicaoHomologadas.Text,
                                            cboCarteira.Text,
                                            txtNomeCarteira.Text,
                                            cboInstituicao1.Text,
                                            cboInstituicao2.Text,
                                            cboAceito.Text,
                                            cboEspDoc.Text,
                                            CDbl(txtJurasMora.Text),
                                            CDbl(txtMulta.Text),
                                            CInt(txtProtestar.Text),
                                            txtMensagem1.Text,
                                            txtMensagem2.Text,
                                            txtMensagem3.Text,
                                            cboCarteiraHomologada.Text)
            ' Writing the returned id back switches the form into existing-record mode. A second
            ' save of the same fields then passes this id and skips the duplicate-name check.
            txtIdBancoCarteira.Text = idLista
            MsgBox("Operação realizada com Sucesso.", MsgBoxStyle.Information, "Gw")
            ' No is the default button. Yes clears the form through Novo; otherwise the saved
            ' record stays loaded. The grid is reloaded in both cases.
            If MsgBox("Deseja grava mais carteiras?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                Novo()
            End If
            CarregaInformacoesGridCarteira()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form to new-record mode: it clears the fields (including the id), refills the
    ''' combos and puts the cursor on the name field.
    ''' </summary>
    Private Sub Novo()
        Try
            LimpaCampos()
            CarregaCombos()
            txtNomeCarteira.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the record currently loaded in the form, identified by txtIdBancoCarteira. When both
    ''' the id and the name are empty, the user is asked to pick a wallet. When a name is typed but
    ''' the id is not numeric, the record was never saved, so the form is reset. Deletion runs only
    ''' after a Yes, and No is the default. The grid is then reloaded and the form cleared.
    ''' </summary>
    Private Sub Excluir()
        Try
            If Not IsNumeric(txtIdBancoCarteira.Text) And txtNomeCarteira.Text = "" Then
                MsgBox("Favor informar uma carteira para exclusão, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtNomeCarteira.Select()
                Exit Sub
            End If
            If Not IsNumeric(txtIdBancoCarteira.Text) Then
                MsgBox("Carteira não cadastrado, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Novo()
                txtNomeCarteira.Select()
                Exit Sub
            End If
            If MsgBox("Deseja realmente excluir a carteira: " & txtNomeCarteira.Text & " ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                ExcluirCarteira(CDbl(txtIdBancoCarteira.Text))
                CarregaInformacoesGridCarteira()
                Novo()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every edit field, including the id, which puts the form back in new-record mode.
    ''' Interest, fine and protest days are set to 0, not to empty text, so Gravar's empty checks
    ''' pass for them unless the user erases them.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtIdBancoCarteira.Text = ""
            txtNomeCarteira.Text = ""
            cboInstituicaoHomologadas.Text = ""
            cboCarteira.Text = ""
            cboInstituicao1.Text = ""
            cboInstituicao2.Text = ""
            cboAceito.Text = ""
            cboEspDoc.Text = ""
            txtJurasMora.Text = 0
            txtMulta.Text = 0
            txtProtestar.Text = 0
            txtMensagem1.Text = ""
            txtMensagem2.Text = ""
            txtMensagem3.Text = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Because And binds tighter than Or, this condition is true when at least one of name,
    ''' institution or carteira is non-empty. With only cboCarteira filled, the user is asked before
    ''' closing; with all three empty, the form closes at once. The numeric fields are not
    ''' considered, so their default 0 does not trigger the prompt.
    ''' </summary>
    Private Sub Voltar()
        Try
            If Not txtNomeCarteira.Text = "" Or Not cboInstituicaoHomologadas.Text = "" Or Not cboCarteira.Text = "" Or
                Not txtNomeCarteira.Text = "" And Not cboInstituicaoHomologadas.Text = "" And
                Not cboCarteira.Text = "" Then
                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region


#Region "Eventos Carteira"

    ''' <summary>
    ''' The order matters. LimpaCampos and CarregaCombos prepare the fields. The grid columns are
    ''' built before the data so the DataTable binds to them, and so that Columns("Excluir") exists
    ''' when CarregaInformacoesGridCarteira sets its visibility. Afterwards the homologated carteira
    ''' defaults to "ITAU", and the company label shows NomeFantasia.
    ''' </summary>
    Private Sub frm_cadastro_carteira_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            LimpaCampos()
            CarregaCombos()
            CriaEstruturaGridCarteira()
            CarregaInformacoesGridCarteira()
            cboCarteiraHomologada.Text = "ITAU"
            txtNomeCarteira.Select()
            lblEmpresa.Caption = NomeFantasia
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: F5 saves, F3 starts a new record, Esc closes through Voltar, and F8
    ''' deletes. In WinForms, keys pressed inside child controls reach this handler only when the
    ''' form's KeyPreview is enabled.
    ''' </summary>
    Private Sub frm_cadastro_carteira_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.F5 Then
                Gravar()
            ElseIf e.KeyCode = Keys.F3 Then
                Novo()
            ElseIf e.KeyCode = Keys.Escape Then
                Voltar()
            ElseIf e.KeyCode = Keys.F8 Then
                Excluir()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused row's wallet into the edit fields. A click anywhere on the grid uses
    ''' whichever row currently has focus. The id travels as text and is converted at the
    ''' CarregaFormCarteira call.
    ''' </summary>
    Private Sub grdControlCarteira_Click(sender As System.Object, e As System.EventArgs) Handles grdControlCarteira.Click
        Try
            If grdViewCarteira.RowCount > 0 Then
                Dim row As DataRow
                row = grdViewCarteira.GetFocusedDataRow
                If Not IsNothing(row) Then
                    CarregaFormCarteira(row("id").ToString)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' KeyUp runs after the grid has moved the focus, so arrowing through rows keeps the edit
    ''' fields in step with the newly focused row.
    ''' </summary>
    Private Sub grdControlCarteira_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlCarteira.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
                If grdViewCarteira.RowCount > 0 Then
                    Dim row As DataRow
                    row = grdViewCarteira.GetFocusedDataRow
                    If Not IsNothing(row) Then
                        CarregaFormCarteira(row("id").ToString)
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the Delete button in the grid's Excluir column and acts on the focused row, not on
    ''' the record loaded in the form. After confirmation (No is the default) the wallet is deleted
    ''' and the fields and combos are reset. CarregaFormCarteira then fills the fields only if that
    ''' id still matches a row with excluido = 0; otherwise the cleared values remain. The name is
    ''' blanked in either case before the grid reloads.
    ''' </summary>
    Private Sub btnExcluir_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Dim row As DataRow = grdViewCarteira.GetFocusedDataRow
            Dim dt_carteira As New DataTable
            If Not IsNothing(row) Then
                If MsgBox("Você confirma a exclusão da carteira?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                    ExcluirCarteira(row("id").ToString)
                    LimpaCampos()
                    CarregaCombos()
                    CarregaFormCarteira(row("id").ToString)
                    txtNomeCarteira.Text = ""
                    CarregaInformacoesGridCarteira()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region


#Region "Acões do menu"

    ''' <summary>
    ''' Menu buttons only delegate to the same routines as the keyboard shortcuts. Each delegate has
    ''' its own Catch, and Voltar handles its own exceptions.
    ''' </summary>
    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Try
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Try
            Gravar()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Try
            Excluir()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

#End Region


#Region "Validações PRESS"

    ''' <summary>
    ''' The typed character is replaced by the helper's return value. The helper also receives the
    ''' field's current text, so its decision can depend on what is already typed.
    ''' </summary>
    Private Sub txtJurasMora_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtJurasMora.KeyPress
        Try
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtJurasMora.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtMulta_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtMulta.KeyPress
        Try
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtMulta.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The protest-days field goes through SomenteNumeros, and the character it returns is the one
    ''' that gets typed. Gravar later converts this field with CInt.
    ''' </summary>
    Private Sub txtProtestar_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtProtestar.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region


#Region "keyDown"

    ''' <summary>
    ''' Enter in the last message field saves through Gravar, then returns focus to the name field
    ''' whether the save succeeded, was cancelled by validation, or was followed by Novo.
    ''' </summary>
    Private Sub txtMensagem3_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtMensagem3.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Gravar()
                txtNomeCarteira.Focus()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


#End Region


End Class
