' Helper routines for the product sales form. Most guarded actions first check the logged
' operator's profile with VerificaPermissaoUsuario, then open an auxiliary registration form
' modally, and some then reload the matching combo so new records appear. Product search, deletion
' and grid selection go through CarregaListaProduto and PreencheDadosGeralFormulario. The markup
' routines share the Produto object and its Markup member: CarregaGrupoMarkup fills the title
' combo, CalculaMarkup fills the grid and labels, and GravaSugestaoMarkup copies the suggested
' price into the sale price and saves. Errors are caught locally and passed to GravaErroGeral, or
' shown in a message box where the user must see them.
Imports MisaLix.MdlFuncoesGerais

Partial Public Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm


    '' ACIONA O CADASTRO DE SETORES DE IMPRESSAO
    Private Sub AcionarSetoresImpressao()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "setores_impressao") = True Then
                ' The dialog opens only when no instance of that form type is already open;
                ' otherwise the call does nothing, which avoids calling ShowDialog on a form that
                ' is already visible.
                If (From forms In Application.OpenForms.OfType(Of frm_cadastro_setorImpressao)()).Any() = False Then
                    ' The default instance is shown without its title-bar control box while modal,
                    ' and the box is restored after the dialog closes. ShowDialog blocks, so the
                    ' reload below runs only after the user leaves the dialog.
                    frm_cadastro_setorImpressao.ControlBox = False
                    frm_cadastro_setorImpressao.ShowDialog()
                    frm_cadastro_setorImpressao.ControlBox = True
                    ' Reloading after the dialog makes sectors added or changed there available
                    ' without reopening this form.
                    CarregaSetoresImpressao()
                End If
            Else
                ' Operators without the permission get only this warning; nothing is opened or
                ' logged.
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    '' ADICIONA UM NOVO GRUPO FISCAL
    Private Sub AdicionaGrupoFiscal()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cad_impostos") = True Then
                If (From forms In Application.OpenForms.OfType(Of frm_categoria_tributacao)()).Any() = False Then
                    frm_categoria_tributacao.ControlBox = False
                    frm_categoria_tributacao.ShowDialog()
                    frm_categoria_tributacao.ControlBox = True
                    '//CARREGA INFORMAÇÕES NO FRMPRODUTO
                    CarregaGrupoFiscal()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    '' //ADICIONAR CFOP
    Private Sub AdicionarCfop()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cfop") = True Then
                If (From forms In Application.OpenForms.OfType(Of frm_cfop)()).Any() = False Then
                    frm_cfop.ControlBox = False
                    frm_cfop.ShowDialog()
                    frm_cfop.ControlBox = True
                    '//CARREGA DADOS CFOP
                    CarregaCfopProduto()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    '// ADICINAR CODIGO CEST
    Private Sub AdicionarCodigoCest()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cest_cadastro") = True Then
                If (From forms In Application.OpenForms.OfType(Of frm_cadastro_imposto_cest)()).Any() = False Then
                    frm_cadastro_imposto_cest.ControlBox = False
                    frm_cadastro_imposto_cest.ShowDialog()
                    frm_cadastro_imposto_cest.ControlBox = True

                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    '//ADICIONAR UM NOVO NCM
    Private Sub AdicionarNcm()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "ncm") = True Then
                If (From forms In Application.OpenForms.OfType(Of frm_ncm)()).Any() = False Then
                    frm_ncm.ControlBox = False
                    frm_ncm.ShowDialog()
                    frm_ncm.ControlBox = True
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    '//ADICIONA UM NOVO ISS
    Private Sub AdicionarIss()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "iss_federal") = True Then
                If (From forms In Application.OpenForms.OfType(Of frm_cadastro_iss)()).Any() = False Then
                    frm_cadastro_iss.ControlBox = False
                    frm_cadastro_iss.ShowDialog()
                    frm_cadastro_iss.ControlBox = True
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    '// ABRE FORM REAJUSTE
    Private Sub AbreFormReajuste()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "reajuste_preco") = True Then
                ' Unlike the other openers, this one does not check for an open instance and
                ' leaves the control box as it is.
                frm_reajuste_preco.ShowDialog()  '// carrega dados no form produto
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    '// PROCURA PRODUTO FILTRO DADO PELO USUARIO
    Private Sub ProcuraProdutoFiltro()
        Try
            ' The criterion goes through RemoveAcentos and is trimmed at both ends. If nothing is
            ' left, the full list is loaded; otherwise CarregaListaProduto filters by the option
            ' selected in cmbOpcaoProcura.
            If RTrim(LTrim(RemoveAcentos(txtCriterio.Text))) <> "" Then
                CarregaListaProduto(True, cmbOpcaoProcura.Text, RTrim(LTrim(RemoveAcentos(txtCriterio.Text))))
            Else
                CarregaListaProduto(False, "", "")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    '// VOLTA PARA TELA ANTERIOR
    Private Sub VoltarTela()
        Try
            Me.Close()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    '//EXCLUIR PRODUTO
    Private Sub ExcluirProduto()
        Try
            ' A blank or non-numeric code ends the deletion silently, with no message.
            If IsNumeric(txtCodigo.Text) = False Then Exit Sub
            ' Both values are set on the shared Produto object before ExisteProduto and
            ' ExcluiProduto are called.
            Produto.CodigoProduto = txtCodigo.Text
            Produto.IdLojaCadastro = idloja
            If Produto.ExisteProduto = False Then
                MsgBox("Este código não esta cadastrado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigo.Focus()
                Exit Sub
            End If
            ' vbDefaultButton2 makes No the default answer, so pressing Enter does not delete the
            ' product.
            If MsgBox("Você confirma a exclusão deste produto?", vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                Try
                    Produto.ExcluiProduto()
                    '//GERANDO REGISTRO PARA GRAVACAO DE LOG
                    Try
                        ' The log for the other companies has its own Try. If it fails, the user
                        ' sees the returned message, but the local deletion stands and the form
                        ' still resets.
                        GravacaoRegistroMultEmpresa("EXCLUSAO DE CADASTRO PRODUTO")
                    Catch ex As Exception
                        MsgBox("Não foi possível execultar esta operação nas outras empresas, segue o retorno:" & vbCrLf & ex.Message,
                               MsgBoxStyle.Critical, "Gw")
                    End Try
                    '//CARREGAR NOVO FORM
                    NovoForm(True)
                    '//RECARREGA LISTAGEM NO GRID obs (false = RETORNA A LISTA COMPLETA)
                    CarregaListaProduto(False, "", "")
                    ' After the full reload, ProcuraProdutoFiltro applies the current criterion
                    ' again, so a filtered list stays filtered. With an empty criterion, it loads
                    ' the full list a second time.
                    ProcuraProdutoFiltro()
                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                Catch ex As Exception
                    ' A failure in the deletion steps is shown to the user instead of being sent
                    ' to GravaErroGeral, and the success message is skipped.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    '// ATIVA OU DESATIVA CAMPO
    Public Sub DesativaCampoEcf() 'n visualizar
        Try
            ' Only tax codes T and S enable the rate field; any other value, including empty,
            ' disables it and resets the rate to 0. Every statement after Else on this single-line
            ' If belongs to the Else branch.
            If cmbTributo.Text = "T" Or cmbTributo.Text = "S" Then txtAliquota.Enabled = True Else : txtAliquota.Enabled = False : txtAliquota.Text = "0"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    '//CARREGA CODIGO CEST BASEADO NO NCM INFORMADO
    Public Sub CarregaCodigoCest() 'n visualizar
        Try


            ' The CEST list is reloaded only for a numeric NCM; any other text empties the combo
            ' and resets the label.
            If IsNumeric(txtCodigoNcm.Text) = True Then '// ARMAZENA O NCM INFORMADO
                ' codigoCest is created on demand and released at the end, so each call works with
                ' a fresh object.
                If IsNothing(codigoCest) = True Then codigoCest = New cls_impostos_codigo_cest
                Dim tabela As New DataTable
                codigoCest.CodigoNcm = txtCodigoNcm.Text
                tabela = codigoCest.CarregaCodigoCestBaseNcm  '// Carrega código Cest
                cmbCodigoCest.Properties.Items.Clear() '// LIMPA COMBO
                ' Each row's cest column becomes one combo item. The label then shows the count:
                ' three rows give "Código Cest (3)", and no rows give plain "Código Cest".
                For r = 0 To tabela.Rows.Count - 1
                    cmbCodigoCest.Properties.Items.Add(tabela.Rows(r).Item("cest"))
                Next
                If cmbCodigoCest.Properties.Items.Count > 0 Then
                    lblDescricaoCest.Text = "Código Cest (" & cmbCodigoCest.Properties.Items.Count & ")"
                Else
                    lblDescricaoCest.Text = "Código Cest"
                End If
                tabela = Nothing
                codigoCest = Nothing
            Else
                cmbCodigoCest.Properties.Items.Clear()
                lblDescricaoCest.Text = "Código Cest"
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Public Sub SomaTotalMarkupCtv()

    End Sub

    '//DESCRICAO DO MARKUP 
    Public Sub CarregaGrupoMarkup() ' n visualizar
        Try
            ' Produto is created if absent so the markup routines can run before a product is
            ' loaded. The store id is set on both the product and its Markup before the grid data
            ' is read.
            If IsNothing(Produto) = True Then Produto = New cls_produto_venda
            Produto.IdLojaCadastro = idloja
            Produto.Markup.IdLojaCadastro = idloja
            Dim Tabela As New DataTable
            cmbMarkup.Properties.Items.Clear()
            Tabela = Produto.Markup.CarregaInformacoesGrid
            For registro = 0 To Tabela.Rows.Count - 1
                cmbMarkup.Properties.Items.Add(Tabela.Rows(registro).Item("Título"))
            Next
            ' A blank item is appended last so the user can choose no markup; CalculaMarkup treats
            ' an empty title as clearing the result.
            cmbMarkup.Properties.Items.Add("")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    '// CALCULA MARKUP
    Public Sub CalculaMarkup() '// n visualizar
        Try

            ' An empty title clears the factor, total, suggested price and grid without any
            ' message.
            If cmbMarkup.Text = "" Then
                lblMarkupFator.Text = ""
                lblMarkupPrecoVenda.Text = ""
                lblMarkupTotalCtv.Text = ""
                grdControlMarkup.DataSource = Nothing
                Exit Sub
            End If
            If IsNothing(Produto) = True Then Produto = New cls_produto_venda
            ' The purchase price must be numeric and above zero. On either failure, the title is
            ' blanked and the results cleared, so no stale figures remain for GravaSugestaoMarkup.
            If IsNumeric(txtPrecoCompra.Text) = False Then '// VERIFICA SE EXISTE O VALOR DE COMPRA
                MsgBox("Necessário informar o preço de compra,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                cmbMarkup.Text = ""
                lblMarkupFator.Text = ""
                lblMarkupPrecoVenda.Text = ""
                lblMarkupTotalCtv.Text = ""
                grdControlMarkup.DataSource = Nothing
                Exit Sub
            End If
            ' The text is compared with 0 through implicit numeric conversion, which is why the
            ' IsNumeric check must come first.
            If txtPrecoCompra.Text <= 0 Then
                MsgBox("Necessário informar o preço de compra,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                cmbMarkup.Text = ""
                lblMarkupFator.Text = ""
                lblMarkupPrecoVenda.Text = ""
                lblMarkupTotalCtv.Text = ""
                grdControlMarkup.DataSource = Nothing
                Exit Sub
            End If
            ' An invalid factor only warns and exits. Unlike the price checks, it leaves the title
            ' and the previous results in place.
            If IsNumeric(txtFator.Text) = False Then MsgBox("Fator do produto inválido!", MsgBoxStyle.Critical, "Gw") : Exit Sub
            If txtFator.Text <= 0 Then MsgBox("Fator do produto inválido!", MsgBoxStyle.Critical, "Gw") : Exit Sub
            Produto.IdLojaCadastro = idloja
            Produto.Markup.IdLojaCadastro = idloja
            ' Title, purchase price and product factor are given to Markup before CalcularMarkup,
            ' whose result becomes the grid source; the Fator, TotalCusto and PrecoSugestao values
            ' are read after it.
            Produto.Markup.TituloMarkup = cmbMarkup.Text
            Produto.Markup.PrecoCompra = txtPrecoCompra.Text
            Produto.Markup.FatorProduto = txtFator.Text
            Try
                grdControlMarkup.DataSource = Produto.Markup.CalcularMarkup
                ' The factor is shown with four decimals and the money values with two.
                lblMarkupFator.Text = FormataMoedaBrasil4CasasDecimais(Produto.Markup.Fator)
                lblMarkupTotalCtv.Text = FormataMoedaBrasil2CasasDecimais(Produto.Markup.TotalCusto)
                lblMarkupPrecoVenda.Text = FormataMoedaBrasil2CasasDecimais(Produto.Markup.PrecoSugestao)
                ' Rows are grouped by the Setor column and all groups are expanded, so each
                ' sector's items are visible at once.
                grdViewMarkup.Columns("Setor").GroupIndex = 0
                grdViewMarkup.ExpandAllGroups()
            Catch ex As Exception
                ' Calculation errors are shown to the user, not logged.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    '// GRAVAR PRODUTO
    Public Sub GravaSugestaoMarkup() ' n visualizar
        Try
            ' The suggestion is applied only when the price label holds a number above zero. An
            ' empty label, as CalculaMarkup leaves it on each clearing path, does nothing.
            If IsNumeric(lblMarkupPrecoVenda.Text) = True Then
                If lblMarkupPrecoVenda.Text > 0 Then
                    ' No is the default answer. On Yes, the label text is copied into the sale
                    ' price field and GravarProduto(False) saves the product.
                    If MsgBox("Você confirma a alteração do preço de venda para a susgestão do Markup?", vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                        txtPrecoVenda.Text = lblMarkupPrecoVenda.Text
                        GravarProduto(False)
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    '//MARKUP ,, CADASTRO DE MARKUP  (n visualizar)
    Public Sub FormCadastroMarkup() '// ABRE FORM CADASTRO DE MARKUP
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "markup_cadastro") = True Then
                If (From forms In Application.OpenForms.OfType(Of frm_cadastro_markup)()).Any() = False Then
                    frm_cadastro_markup.ControlBox = False
                    frm_cadastro_markup.ShowDialog()
                    frm_cadastro_markup.ControlBox = True
                    ' Titles may have changed in the dialog, so the combo is refilled before
                    ' recalculating with the title still shown in cmbMarkup.
                    CarregaGrupoMarkup() '// carrega combo markup
                    CalculaMarkup()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    '// PREENCHE DADOS GRID
    Public Sub PreencheDadosGrid()
        Try
            ' GetFocusedDataRow can return Nothing when no data row is focused, so both the row
            ' count and the row are checked before loading.
            If grdViewProdutos.RowCount > 0 Then
                Dim row_selecionada As System.Data.DataRow = grdViewProdutos.GetFocusedDataRow
                If IsNothing(row_selecionada) = False Then
                    txtCodigo.Text = row_selecionada.Item("Código").ToString
                    ' The Código value is written to the code field and then passed to
                    ' PreencheDadosGeralFormulario to fill the rest of the form.
                    PreencheDadosGeralFormulario(row_selecionada.Item("Código").ToString)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
