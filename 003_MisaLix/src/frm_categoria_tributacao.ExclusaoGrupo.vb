' Loads, clears and deletes fiscal tax groups on this form, and switches the IPI and interstate
' fields that depend on the user's choices. The category and destination come either from the
' focused grid row or from the combos as they stand. They are pushed into the shared GrupoFiscal
' object, whose model and states must be set before it loads or deletes a record. A loaded record
' fills this form and the embedded ICMS, PIS, COFINS, IPI and base-of-calculation sub-forms.
' Deletion first counts the products that still use the group, and only then asks the user to
' confirm.
Imports DevExpress.XtraEditors
Partial Public Class frm_categoria_tributacao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis Globais"


#End Region


#Region "Métodos"

    ''' <summary>
    ''' When VindoDaGrid is True, Categoria and Destino are copied from the focused grid row before
    ''' loading. The method exits early on an empty grid or when no row is focused. When False, the
    ''' combos are used unchanged.
    ''' </summary>
    Private Sub CarregaDadosForm(ByVal VindoDaGrid As Boolean)

        Try

            Dim FocusedRow As DataRow


            If VindoDaGrid = True Then

                If Me.grdViewImposto.RowCount <= 0 Then
                    Exit Sub
                End If

                FocusedRow = grdViewImposto.GetFocusedDataRow()

                If Not IsNothing(FocusedRow) Then

                    cmbCategoria.Text = FocusedRow("Categoria").ToString
                    cmbDestino.Text = FocusedRow("Destino").ToString

                Else

                    Exit Sub

                End If
            End If

            ' An empty category skips both loading and clearing, so every control keeps its
            ' current value.
            If cmbCategoria.Text <> "" Then

                ' In the NFCe branch only the model is set, and this method leaves GrupoFiscal's
                ' origin and destination states as they were. The NFe branch also copies both
                ' states from the combos, so the lookup can use the state pair.
                If Me.optNFCeSat.Checked = True Then
                    GrupoFiscal.ModeloDocumento = NfeModeloDocumento.NFCE
                Else
                    GrupoFiscal.ModeloDocumento = NfeModeloDocumento.NFE
                    GrupoFiscal.EstadoOrigem = cmbOrigem.Text
                    GrupoFiscal.EstadoDestino = cmbDestino.Text
                End If

                ' If the lookup succeeds, the record fills the controls. If not, the Else branch
                ' blanks the same set of controls, so no values from a previously shown group
                ' remain on screen.
                If GrupoFiscal.CarregaRegistroSelecionado(cmbCategoria.Text) = True Then

                    chkInterEstadual.Checked = GrupoFiscal.InterEstadual
                    txtInterEstadualAliquotaPobreza.Text = GrupoFiscal.InterEstadualFCP
                    ' Only the destination rate here and the IPI rate further down go through
                    ' FormataMoedaBrasil2CasasDecimais. The other values are assigned to the
                    ' controls exactly as GrupoFiscal returns them.
                    txtInterEstadualAliquotaInterna.Text = FormataMoedaBrasil2CasasDecimais(GrupoFiscal.InterEstadualAliquotaDestino)
                    cboInterEstadualAliquotaEnvolvida.Text = GrupoFiscal.InterEstadualAliquotaEnvolvida
                    cboInterEstadualAliquotaProvisoria.Text = GrupoFiscal.InterEstadualAliquotaProvisoria
                    cmbIcms.Text = GrupoFiscal.GrupoIcms
                    formIcmsCupomFiscal.cmbCfopDentro.Text = GrupoFiscal.CfopDentro
                    formIcmsCupomFiscal.cmbCfopFora.Text = GrupoFiscal.CfopFora
                    formIcmsCupomFiscal.cmbNaturezaOperacao.Text = GrupoFiscal.NaturezaOperacao
                    formIcmsCupomFiscal.txtAliquota.Text = GrupoFiscal.AliquotaIcms
                    formIcmsCupomFiscal.txtMsgIcms.Text = GrupoFiscal.MensagemGrupoIcms
                    formIcmsCupomFiscal.txtPercentualReducaoBc.Text = GrupoFiscal.AliquotaReducaoBC
                    formIcmsCupomFiscal.cmbDesoneracao.Text = GrupoFiscal.MotivoDesoneracao
                    formIcmsCupomFiscal.txtDiferimento.Text = GrupoFiscal.Diferimento
                    formIcmsCupomFiscal.txtpMVAST.Text = GrupoFiscal.Icms00pMVAST
                    formIcmsCupomFiscal.txtpRedBCST.Text = GrupoFiscal.Icms00pRedBCST
                    formIcmsCupomFiscal.txtpICMSST.Text = GrupoFiscal.Icms00pICMSST

                    cmbPis.Text = GrupoFiscal.GrupoPis
                    formPisCupomFiscalAliquota.txtAliquota.Text = GrupoFiscal.AliquotaPis
                    cmbCofins.Text = GrupoFiscal.Grupocofins
                    formCofinsAliquota.txtAliquota.Text = GrupoFiscal.AliquotaCofins
                    cmbIPI.Text = GrupoFiscal.GrupoIPI
                    formIpiAliquota.txtAliquota.Text = FormataMoedaBrasil2CasasDecimais(GrupoFiscal.AliquotaIPI)

                    'Preenchendo a BC do ICMS
                    formBcIcms.chkAcrescimo.Checked = GrupoFiscal.BcIcmsAcrescimo
                    formBcIcms.chkFrete.Checked = GrupoFiscal.BcIcmsFrete
                    formBcIcms.chkIPI.Checked = GrupoFiscal.BcIcmsIpi
                    formBcIcms.chkSeguro.Checked = GrupoFiscal.BcIcmsSeguro

                    'Preenchendo a BC do PIS
                    formBcPis.chkAcrescimo.Checked = GrupoFiscal.BcPisAcrescimo
                    formBcPis.chkFrete.Checked = GrupoFiscal.BcPisFrete
                    formBcPis.chkIPI.Checked = GrupoFiscal.BcPisIpi
                    formBcPis.chkSeguro.Checked = GrupoFiscal.BcPisSeguro

                    'Preenchendo a BC do COFINS
                    formBcCofins.chkAcrescimo.Checked = GrupoFiscal.BcCofinsAcrescimo
                    formBcCofins.chkFrete.Checked = GrupoFiscal.BcCofinsFrete
                    formBcCofins.chkSeguro.Checked = GrupoFiscal.BcCofinsSeguro
                    ' The source property is BcConfinsIpi, while the other COFINS properties use
                    ' the Cofins spelling.
                    formBcCofins.chkIPI.Checked = GrupoFiscal.BcConfinsIpi

                Else

                    ' Each assignment in this branch mirrors one in the fill branch above. Any
                    ' field added to one list has to be added to the other.
                    chkInterEstadual.Checked = False
                    txtInterEstadualAliquotaPobreza.Text = ""
                    txtInterEstadualAliquotaInterna.Text = ""
                    cboInterEstadualAliquotaEnvolvida.Text = ""
                    cboInterEstadualAliquotaProvisoria.Text = ""
                    cmbIcms.Text = ""
                    formIcmsCupomFiscal.cmbCfopDentro.Text = ""
                    formIcmsCupomFiscal.cmbCfopFora.Text = ""
                    formIcmsCupomFiscal.cmbNaturezaOperacao.Text = ""
                    formIcmsCupomFiscal.txtDiferimento.Text = ""
                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.txtMsgIcms.Text = ""
                    formIcmsCupomFiscal.txtPercentualReducaoBc.Text = ""
                    formIcmsCupomFiscal.cmbDesoneracao.Text = ""
                    formIcmsCupomFiscal.txtpMVAST.Text = ""
                    formIcmsCupomFiscal.txtpRedBCST.Text = ""
                    formIcmsCupomFiscal.txtpICMSST.Text = ""

                    cmbPis.Text = ""
                    formPisCupomFiscalAliquota.txtAliquota.Text = ""
                    cmbCofins.Text = ""
                    formCofinsAliquota.txtAliquota.Text = ""
                    cmbIPI.Text = ""
                    formIpiAliquota.txtAliquota.Text = ""
                    'Limpando a BC do ICMS
                    formBcIcms.chkAcrescimo.Checked = False
                    formBcIcms.chkFrete.Checked = False
                    formBcIcms.chkIPI.Checked = False
                    formBcIcms.chkSeguro.Checked = False
                    'Limpando a BC do PIS
                    formBcPis.chkAcrescimo.Checked = False
                    formBcPis.chkFrete.Checked = False
                    formBcPis.chkIPI.Checked = False
                    formBcPis.chkSeguro.Checked = False
                    'Limpando a BC do COFINS
                    formBcCofins.chkAcrescimo.Checked = False
                    formBcCofins.chkFrete.Checked = False
                    formBcCofins.chkSeguro.Checked = False
                    formBcCofins.chkIPI.Checked = False

                End If

            End If


        Catch ex As Exception
            ' Exceptions are logged with Nothing as the exception argument and then swallowed. A
            ' partial failure can therefore leave the controls half filled.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order: a category must be selected, no products may be linked, and
    ''' the user must confirm. Only after all three does it set the identifiers and call the delete.
    ''' </summary>
    Private Sub ExcluirGrupoFiscal()

        Try

            ' VerificaVinculacaoProduto also returns False for an empty category, so this earlier
            ' check is what actually stops the deletion when nothing is selected.
            If cmbCategoria.Text = "" Then
                MsgBox("Necessário selecionar o grupo fiscal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If VerificaVinculacaoProduto() = True Then
                Exit Sub
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            If MsgBox("Você confirma a exclusão deste grupo fiscal?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then


                GrupoFiscal.TituloCategoria = cmbCategoria.Text
                GrupoFiscal.IdLojaCadastro = Idloja
                If Me.optNFCeSat.Checked = True Then
                    GrupoFiscal.ModeloDocumento = NfeModeloDocumento.NFCE
                Else
                    GrupoFiscal.ModeloDocumento = NfeModeloDocumento.NFE
                    GrupoFiscal.EstadoOrigem = cmbOrigem.Text
                    GrupoFiscal.EstadoDestino = cmbDestino.Text
                End If
                ' The success message appears only when the delete returns True. The list reload
                ' and NovoForm below run after any confirmed attempt, whatever the delete
                ' returned.
                If GrupoFiscal.ExcluirGrupoFiscal = True Then
                    MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")

                End If

                CarregaListaGrupoFiscal()
                NovoForm()

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation before closing when the form holds data; otherwise it closes
    ''' immediately.
    ''' </summary>
    Private Sub VoltarTela()

        Try

            ' And binds tighter than Or, so the trailing And group is true only when all four
            ' combos are filled. That case already satisfies the first Or, so in effect the prompt
            ' appears when any one of category, ICMS, PIS or COFINS has text. For example, with
            ' only cmbPis filled the user is still asked.
            If cmbCategoria.Text <> "" Or cmbIcms.Text <> "" Or cmbPis.Text <> "" Or cmbCofins.Text <> "" Or cmbCategoria.Text <> "" And cmbIcms.Text <> "" And cmbPis.Text <> "" And cmbCofins.Text <> "" Then

                Dim resposta As New DialogResult
                resposta = MsgBox("Deseja realmente fechar esse formulário ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw")

                If resposta = vbYes Then
                    Me.Close()
                End If

            Else

                Me.Close()

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the store id before loading the regime. RegimeSimplesNacional becomes True only when
    ''' the loaded description equals "SIMPLES NACIONAL"; any other text, including empty, gives
    ''' False.
    ''' </summary>
    Sub CarregaRegimeTributarioCadastrado()

        Try

            cadastroRegimeTributario.idLojaCadastro = Idloja
            cadastroRegimeTributario.CarregaRegimeTributario()

            If cadastroRegimeTributario.DescricaoRegimeTributario = "SIMPLES NACIONAL" Then
                RegimeSimplesNacional = True
            Else
                RegimeSimplesNacional = False
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the IPI panel for the selected CST. The panel and the rate are cleared first. Only
    ''' the texts starting 00, 49, 50 and 99 attach the rate sub-form again; every other option, or
    ''' text that matches no case, leaves the panel empty. The match is on the full option string,
    ''' so the item texts must match these labels exactly.
    ''' </summary>
    Sub CarregaCamposIpiSelecionado()

        Try
            pnlIPI.Controls.Clear()
            formIpiAliquota.txtAliquota.Text = ""

            Select Case cmbIPI.Text

                Case "00=Entrada com recuperação de crédito"
                    CarregaPainelControl(pnlIPI, formIpiAliquota)
                    formIpiAliquota.txtAliquota.Text = ""

                Case "01=Entrada tributada com alíquota zero"

                Case "02=Entrada isenta"

                Case "03=Entrada não-tributada"

                Case "04=Entrada imune"

                Case "05=Entrada com suspensão"

                Case "49=Outras entradas"
                    CarregaPainelControl(pnlIPI, formIpiAliquota)
                    formIpiAliquota.txtAliquota.Text = ""

                Case "50=Saída tributada"
                    CarregaPainelControl(pnlIPI, formIpiAliquota)
                    formIpiAliquota.txtAliquota.Text = ""

                Case "51=Saída tributada com alíquota zero"

                Case "52=Saída isenta"

                Case "53=Saída não-tributada"

                Case "54=Saída imune"

                Case "55=Saída com suspensão"

                Case "99=Outras saídas"
                    CarregaPainelControl(pnlIPI, formIpiAliquota)
                    formIpiAliquota.txtAliquota.Text = ""

            End Select


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the two interstate combos with fixed choices. Items are appended to whatever the lists
    ''' already hold, so each call adds another copy of every entry.
    ''' </summary>
    Sub DadosInterEstadual()

        Try

            cboInterEstadualAliquotaEnvolvida.Properties.Items.Add("4% alíquota interestadual para produtos importados")
            cboInterEstadualAliquotaEnvolvida.Properties.Items.Add("7% para os Estados de origem do Sul e Sudeste (exceto ES),destinado para os Estados do Norte, Nordeste, Centro-Oeste e Espírito Santo")
            cboInterEstadualAliquotaEnvolvida.Properties.Items.Add("12% para os demais casos")

            cboInterEstadualAliquotaProvisoria.Properties.Items.Add("40% em 2016")
            cboInterEstadualAliquotaProvisoria.Properties.Items.Add("60% em 2017")
            cboInterEstadualAliquotaProvisoria.Properties.Items.Add("80% em 2018")
            cboInterEstadualAliquotaProvisoria.Properties.Items.Add("100% a partir de 2019")


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The four interstate fields are enabled only while chkInterEstadual is checked, and disabled
    ''' otherwise.
    ''' </summary>
    Sub DesabilitaCamposInterEstadual()

        Try

            Dim Habilitar As Boolean = True

            If chkInterEstadual.Checked = True Then
                Habilitar = True
            Else
                Habilitar = False
            End If

            txtInterEstadualAliquotaInterna.Enabled = Habilitar
            txtInterEstadualAliquotaPobreza.Enabled = Habilitar
            cboInterEstadualAliquotaEnvolvida.Enabled = Habilitar
            cboInterEstadualAliquotaProvisoria.Enabled = Habilitar

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True, which blocks deletion, only when the query finds at least one linked product;
    ''' in that case it also shows the count to the user. An empty category, no result row, a DBNull
    ''' total, a zero count and any exception all return False.
    ''' </summary>
    Private Function VerificaVinculacaoProduto() As Boolean

        Try

            Dim dtResultado As New DataTable

            If cmbCategoria.Text = "" Then
                MsgBox("Necessário selecionar o grupo fiscal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            ' Counts the store's products that are not marked excluded and whose grupo_fiscal
            ' equals the category text. The category is passed through MySqlHelper.EscapeString
            ' before it is placed in the SQL. For example, a total of 3 shows "Existe 3
            ' produto(s)…" and returns True.
            dtResultado = RealizaConecaoMysqlDataTable("select count(id) as total from gw_produto where excluido=0 and idloja='" & Idloja & "' and grupo_fiscal='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(cmbCategoria.Text) & "'")

            If dtResultado.Rows.Count > 0 Then

                If Not IsDBNull(dtResultado.Rows(0)("total")) Then
                    If CInt(dtResultado.Rows(0)("total")) > 0 Then
                        MsgBox("Existe " & dtResultado.Rows(0)("total") & " produto(s) vinculado(s) a este grupo fiscal,não é possível a sua exclusão,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            ' A failed query is logged and reported as "not linked", so the caller goes on to the
            ' confirmation prompt.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try

    End Function

#End Region

End Class
