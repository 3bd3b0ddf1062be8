' Form for viewing and saving the tax regime of the store in mdllicenca.Idloja. On load it fills
' the combo, then shows the current regime's code and description. Gravar validates the combo,
' saves through the shared cls_regime_tributario instance and can open the company-selection
' dialog to repeat the save. Changing the code box reloads the regime.
Imports DevExpress.XtraEditors.Controls
Public Class frm_regime_tributario

	''' <summary>
	''' The one instance used by every method, so properties set in one call are still there for the
	''' next.
	''' </summary>
	Private cadastroRegimeTributario As New cls_regime_tributario

	Private Sub CarregaCombo()
		Try
			' The store id is set before filling the combo, so the options come for this store.
			cadastroRegimeTributario.idLojaCadastro = mdllicenca.Idloja
			cadastroRegimeTributario.CarregoCombo(cboRegimesTributarios)
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description)
		End Try
	End Sub

	Private Sub CarregaRegimeTributario()
		Try
			cadastroRegimeTributario.CarregaRegimeTributario()
			txtCodigoRegimeTributario.Text = cadastroRegimeTributario.CodigoRegimeTributario
			cboRegimesTributarios.Text = cadastroRegimeTributario.DescricaoRegimeTributario
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description)
		End Try
	End Sub

	Public Sub Gravar(Optional GravaMultiEmpresa As Boolean = False)
		Try
			If cboRegimesTributarios.Text = "" Then
				MsgBox("Nenhum regime tributário foi selecionado.", MsgBoxStyle.Critical, "Gw")
				cboRegimesTributarios.Focus()
				Exit Sub
			End If
			cadastroRegimeTributario.idLojaCadastro = mdllicenca.Idloja
			If GravaMultiEmpresa = False Then
				' In multi-company mode the code is blanked, so the save does not reuse this
				' company's code.
				cadastroRegimeTributario.CodigoRegimeTributario = txtCodigoRegimeTributario.Text
			Else
				cadastroRegimeTributario.CodigoRegimeTributario = ""
			End If
			cadastroRegimeTributario.DescricaoRegimeTributario = cboRegimesTributarios.Text
			' The code returned by the save is shown in the box. A changed value raises
			' EditValueChanged and reloads the regime.
			txtCodigoRegimeTributario.Text = cadastroRegimeTributario.Gravar()
			' The multi-company path shows no prompt and no success message.
			If GravaMultiEmpresa = False Then
				If VerificaEmpresaUsuarioPerfil() = True Then
					If MsgBox("Deseja que a inclusão do regime tributario seja efetuado nas outras empresas ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
						FormChamaEmpresa = Me.Name
						Dim CODIGO As Double
						' The code is kept across the dialog and put back afterwards. Because it
						' passes through a Double, a code of "0012" comes back as "12". A
						' non-numeric code throws and goes to the error log.
						CODIGO = Me.txtCodigoRegimeTributario.Text
						'Chamando a tela de seleção de empresas
						frm_selecao_empresas.ShowDialog()
						Me.txtCodigoRegimeTributario.Text = CODIGO
					End If
				End If

				MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")
			End If
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description)
		End Try
	End Sub

	Private Sub Voltar()
		Try
			If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
				Me.Close()
			End If
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description)
		End Try
	End Sub

	Private Sub frm_regime_tributario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		Try
			If e.KeyCode = Keys.F5 Then
				Gravar()
			End If
			If e.KeyCode = Keys.Escape Then
				Voltar()
			End If
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description)
		End Try
	End Sub

	Private Sub frm_regime_tributario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try
			' The combo is filled before loading, so the loaded description can be set as its
			' text.
			Call CarregaCombo()
			Call CarregaRegimeTributario()
			lblEmpresa.Caption = mdllicenca.NomeFantasia
		Catch ex As Exception
			GravaErroGeral(Err.Number, Err.Description)
		End Try
	End Sub

	Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
		Call Voltar()
	End Sub

	Private Sub btnGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
		Call Gravar()
	End Sub

	Private Sub txtCodigoRegimeTributario_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoRegimeTributario.EditValueChanged
		Call CarregaRegimeTributario()
	End Sub
End Class
