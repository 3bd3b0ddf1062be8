' Drives the boleto remittance and return screen: it validates the chosen search, loads generated
' boletos into a grid with dropdown editors for the instruction and occurrence columns, and builds
' a remittance file from the rows flagged for export. A folder chooser stores the default output
' folder, and a remittance cannot be generated until that folder is set. Return files are read
' through MdlFuncoesGerais.financeiroDll. After each remittance or return call its ocorrencia text
' decides whether the user sees a success or a warning message. The shared financeiro field is
' created for each operation and set to Nothing afterwards, in the error handlers as well.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports GwEnum.Retorno
Imports GwGestorDll
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports ACBrLib.Core.Boleto

Partial Public Class frm_financeiro_gestor_boletos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaração de variaveis"

#End Region

    ''' <summary>
    ''' Three new combo editors are built on every call, so reloading the grid replaces the previous
    ''' item lists instead of adding to them.
    ''' </summary>
    Public Sub ConsultaContas()
        Try
            Dim rpi_instrucao1 As New RepositoryItemComboBox
            Dim rpi_instrucao2 As New RepositoryItemComboBox
            Dim rpi_ocorrencia As New RepositoryItemComboBox

            ' HideTextEditor makes these combos selection-only, so a cell can only take a value
            ' that is in the loaded list.
            With rpi_instrucao1
                .TextEditStyle = TextEditStyles.HideTextEditor
            End With

            With rpi_instrucao2
                .TextEditStyle = TextEditStyles.HideTextEditor
            End With

            With rpi_ocorrencia
                .TextEditStyle = TextEditStyles.HideTextEditor
            End With

            Dim lst As List(Of GwEnum.Retorno.BoletoInstrucoes)

            ' Only the listed option texts get checks; any other text goes straight to the query.
            ' On a failed check, focus moves to the offending field and the sub exits before
            ' anything is queried.
            Select Case cboOpcaoProcura.Text
                Case Is = "Por Período"
                    If Not (IsDate(dtpInicial.EditValue)) Then
                        MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                        dtpInicial.Focus()
                        Exit Sub
                    End If
                    If Not (IsDate(dtpFinal.EditValue)) Then
                        MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                        dtpFinal.Focus()
                        Exit Sub
                    End If
                    ' The comparison is strict, so equal dates pass, while a start on the 10th
                    ' with an end on the 5th is rejected.
                    If CDate(dtpInicial.EditValue) > CDate(dtpFinal.EditValue) Then
                        MsgBox("Data inicial superior a data final!", MsgBoxStyle.Critical, "Gw")
                        dtpInicial.Focus()
                        Exit Sub
                    End If
                Case Is = "Nº Ctrl"
                    If Not (IsNumeric(txtCriterio.Text)) Then
                        MsgBox("Numero de controle inválido!", MsgBoxStyle.Critical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    End If
                Case Is = "Fantasia", "Razão"
                    If txtCriterio.Text = "" Then
                        MsgBox("Informe o critério!", MsgBoxStyle.Critical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    End If
            End Select

            ' Every filter field is copied whatever option is chosen, and OpcaoProcura carries the
            ' option text along with them to ConsultaBoletosGerados.
            financeiro = New GwFinanceiro.cls_financeiro_contas
            financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
            financeiro.DadosGerais.OpcaoProcura = cboOpcaoProcura.Text
            financeiro.DadosGerais.DataInicial = CDate(dtpInicial.EditValue)
            financeiro.DadosGerais.DataFinal = CDate(dtpFinal.EditValue)
            financeiro.DadosGerais.Carteira = cboHomologados.Text
            financeiro.DadosGerais.CriterioPesquisa = txtCriterio.Text

            grdControlBoletos.DataSource = financeiro.ConsultaBoletosGerados()

            banco = New cls_cadastro_bancos

            ' The instruction list is fetched for the current store and a fixed cobrança type. The
            ' same items then fill both instruction combos, so the two columns offer identical
            ' choices.
            lst = MdlFuncoesGerais.financeiroDll.GetBoletoInstrucoes(CLng(mdllicenca.Idloja), ACBrTipoCobranca.cobItau)

            For Each objeto As GwEnum.Retorno.BoletoInstrucoes In lst
                rpi_instrucao1.Items.Add(objeto.instrucao)
                rpi_instrucao2.Items.Add(objeto.instrucao)
            Next

            ' Occurrences are fetched for the store only, with no cobrança type.
            For Each objeto As GwEnum.Retorno.BoletoOcorrencia In MdlFuncoesGerais.financeiroDll.GetBoletoOcorrencias(CLng(mdllicenca.Idloja))
                rpi_ocorrencia.Items.Add(objeto.ocorrencia)
            Next

            ' Columns are found by field name, so the bound data must contain these three fields
            ' or the lookup fails and the catch shows the error.
            With grdViewBoletos
                .Columns("boleto_ocorrencia").ColumnEdit = rpi_ocorrencia
                .Columns("boleto_instrucao1").ColumnEdit = rpi_instrucao1
                .Columns("boleto_instrucao2").ColumnEdit = rpi_instrucao2
                .BestFitColumns()
            End With

            financeiro = Nothing
        Catch ex As Exception
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the validation in ConsultaContas: the period option shows the two date fields, and
    ''' the three criterion options show only the text criterion. Any other text leaves the
    ''' visibility as it was.
    ''' </summary>
    Public Sub OcultaCamposOpcaoProcura()
        Try
            Select Case cboOpcaoProcura.Text
                Case Is = "Por Período"
                    lciCriterio.Visibility = LayoutVisibility.Never
                    lciDataInicial.Visibility = LayoutVisibility.Always
                    lciDataFinal.Visibility = LayoutVisibility.Always
                Case Is = "Nº Ctrl", "Fantasia", "Razão"
                    lciCriterio.Visibility = LayoutVisibility.Always
                    lciDataInicial.Visibility = LayoutVisibility.Never
                    lciDataFinal.Visibility = LayoutVisibility.Never
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub GeraArquivoRemessa()
        Try
            'Verifica se existem registros na grid
            If grdViewBoletos.RowCount <= 0 Then Exit Sub

            ' When no folder is set, the configuration tab is opened so the user can choose one
            ' through SelecionaPastaPadrao.
            If lblDiretorioPadrao.Text = "" Then
                MsgBox("Pasta padrão não configurada!", MsgBoxStyle.Critical, "Gw")
                tabGeral.SelectedTabPage = abaConfiguracao
                Exit Sub
            End If

            cboHomologados.Focus()

            Dim lstId As String = ""
            'Carrega lista de boletos selecionados
            For I As Integer = 0 To grdViewBoletos.RowCount - 1
                ' A row counts as selected when its "excluido" cell reads "1", the same value
                ' HabilitaDesabilitaBoletos writes. The ids are joined with commas, so flagged ids
                ' 12 and 15 give "12,15".
                If grdViewBoletos.GetRowCellValue(I, "excluido").ToString = "1" Then
                    If lstId = "" Then
                        lstId = grdViewBoletos.GetRowCellValue(I, "id").ToString
                    Else
                        lstId = lstId & "," & grdViewBoletos.GetRowCellValue(I, "id").ToString
                    End If
                End If
            Next

            If lstId = "" Then
                MsgBox("Nenhuma conta selecionada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' DefaultButton2 makes No the default button, so pressing Enter cancels the
            ' generation.
            If MsgBox("Você confirma a geração do arquivo?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            ' The outcome is not returned. It is read afterwards from financeiroDll.ocorrencia.
            MdlFuncoesGerais.financeiroDll.SetBoletoEmissao(CLng(mdllicenca.Idloja), lstId, True, lblDiretorioPadrao.Text)

            ' An empty ocorrencia means success. Otherwise the operation is still reported as
            ' concluded, and the ocorrencia text is shown as a warning together with the output
            ' folder.
            If String.IsNullOrEmpty(MdlFuncoesGerais.financeiroDll.ocorrencia) Then
                MsgBox("Operação concluída com sucesso!" & vbNewLine &
                               "Caminho: " & lblDiretorioPadrao.Text, MsgBoxStyle.Information, "Gw")
            Else
                MessageBox.Show("Operação concluída com ocorrência:" & vbNewLine & MdlFuncoesGerais.financeiroDll.ocorrencia & vbNewLine &
                                "Caminho: " & lblDiretorioPadrao.Text, "Gw",
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Writes "1" or "0" into the "excluido" cell of each row from 0 to RowCount - 1. These are the
    ''' values GeraArquivoRemessa checks when it picks rows.
    ''' </summary>
    Public Sub HabilitaDesabilitaBoletos(ByVal habilitar As Boolean)
        Try
            For I As Integer = 0 To grdViewBoletos.RowCount - 1
                grdViewBoletos.SetRowCellValue(I, "excluido", IIf(habilitar, "1", "0"))
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub SelecionaPastaPadrao()
        Try
            Dim dialogo As New FolderBrowserDialog

            ' The folder is saved only when the dialog returns OK. Cancelling keeps the previous
            ' folder in the label and in storage.
            If dialogo.ShowDialog() = DialogResult.OK Then
                lblDiretorioPadrao.Text = dialogo.SelectedPath
                financeiro = New GwFinanceiro.cls_financeiro_contas
                financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
                financeiro.DadosGerais.PastaPadrao = lblDiretorioPadrao.Text
                ' Stores the chosen folder for the current store id, so the label can show it
                ' again later.
                financeiro.GravaPastaPadrao()
                financeiro = Nothing
            End If
        Catch ex As Exception
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a return file, reads it for the current store, and binds the parsed rows
    ''' to the return grid.
    ''' </summary>
    Public Sub ArquivoRetorno()
        Try
            Dim objDialogo As New OpenFileDialog

            If objDialogo.ShowDialog = DialogResult.OK Then
                lblArquivoRetorno.Text = objDialogo.FileName
                objDialogo = Nothing

                'Carrega arquivo retorno e lê as informações
                financeiro = New GwFinanceiro.cls_financeiro_contas
                financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
                financeiro.DadosGerais.PastaPadrao = lblArquivoRetorno.Text
                ' The third argument is passed as an empty string, and the rows come back as the
                ' grid's data source.
                grdControlRetorno.DataSource = MdlFuncoesGerais.financeiroDll.LerArquivoRetorno(CLng(mdllicenca.Idloja), lblArquivoRetorno.Text, "")
                grdControlRetorno.RefreshDataSource()
                ' Column widths are refitted to the newly loaded content.
                grdViewRetorno.BestFitColumns()
                ' A non-empty ocorrencia is shown as a warning only after the grid has been bound.
                If Not String.IsNullOrEmpty(MdlFuncoesGerais.financeiroDll.ocorrencia) Then
                    MessageBox.Show(MdlFuncoesGerais.financeiroDll.ocorrencia, "Gw",
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                financeiro = Nothing
            End If
            objDialogo = Nothing
        Catch ex As Exception
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

End Class
