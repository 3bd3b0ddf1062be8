''' <summary>
''' Lists, in a checkbox grid, the companies tied to the logged operator's profile, leaving out the
''' company currently logged in. For every checked company it repeats the action named by the global
''' FormChamaEmpresa. Load builds the grid columns first and then fills the rows through
''' CarregaInformacoesGrdSelecaoEmpresa. Gravar temporarily points the global idloja and
''' NomeFantasia at each checked company, runs the matching action, then restores both globals and
''' closes the form. F5 or the save button saves, Escape or the back button returns, and F8/F9 or
''' their buttons check or clear every row.
''' </summary>
Public Class frm_selecao_empresas

    ''' <summary>
    ''' Holds the global idloja as it was when Gravar started, so the loop can switch the global per
    ''' company and put it back afterwards.
    ''' </summary>
    Dim idLojaLogada As String
    ''' <summary>
    ''' Holds the global NomeFantasia as it was when Gravar started, so it can be restored after the
    ''' loop.
    ''' </summary>
    Dim NomeFantasiaLojaLogada As String
    Dim utilitarios As cls_utilitarios
    Dim produto As cls_produto_venda
    ''' <summary>
    ''' Created once with the form and reused for every product copied by the invoice case, so
    ''' values loaded for one product stay in it until the next load replaces them.
    ''' </summary>
    Dim produtoDestino As New cls_produto_venda
    Dim cadastroFichaTecnica As cls_ficha_tecnica
    Dim notaFiscal As New cls_entrada_nota
    ''' <summary>
    ''' Prepara um valor para ser usado dentro de um literal de texto entre aspas simples no MySQL.
    ''' </summary>
    Private Shared Function LiteralMysql(ByVal valor As String) As String
        ' A missing value becomes an empty string, so the query compares the column against ''.
        If valor Is Nothing Then Return ""
        ' Escapes each backslash and doubles each single quote so the value cannot close the
        ' surrounding quoted literal; for example a\b'c becomes a\\b''c.
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Voltar para a tela anterior da rotina onde foi chamado o Load do Form de Seleção de Empresas.
    ''' </summary>
    Private Sub Voltar(Optional ByVal vemdoGravar As Boolean = False)
        Try

            If vemdoGravar = False Then

                ' Both branches close the form, so the flag passed by Gravar does not change the
                ' result.
                Me.Close()

            Else

                Me.Close()

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Gravar as informações para as empresas selecionadas voltando para a estação anterior da rotina.
    ''' </summary>
    Private Sub Gravar()
        Try
            Dim Existe As Boolean = False
            Dim ResultadoConsulta As New DataTable
            Dim i As Integer

            ' Snapshot the logged company before the loop overwrites the globals with each
            ' selected row.
            idLojaLogada = idloja
            NomeFantasiaLojaLogada = NomeFantasia

            ' Moves focus out of the grid before the Checar values are read below.
            Me.RibbonControl1.Select()

            '//LaçoVerifica se existe empresa selecionada
            For linha As Integer = 0 To grdViewSelecaoEmpresas.RowCount - 1

                ' Jumps out at the first checked row, since one is enough to proceed.
                If grdViewSelecaoEmpresas.GetRowCellValue(linha, "Checar") = 1 Then

                    Existe = True
                    GoTo Continua
                End If

            Next
Continua:
            ' With no row checked nothing is written, the globals are untouched and the form stays
            ' open.
            If Existe = False Then
                MsgBox("Necessário selecionar a(s) Empresa(s).", MsgBoxStyle.Critical, "Gw")

                Exit Sub
            End If

            '//LaçoPrincipal
            For linha As Integer = 0 To grdViewSelecaoEmpresas.RowCount - 1

                '//Se empresa foi selecionada irá fazer a rotina
                If Me.grdViewSelecaoEmpresas.GetRowCellValue(linha, "Checar") = 1 Then

                    ' If no caller action was set, every row is skipped and the form simply closes
                    ' after restoring the globals.
                    If FormChamaEmpresa <> "" Then

                        ' From here until the restore at the end, the globals name the target
                        ' company, so every case below runs against it.
                        idloja = Me.grdViewSelecaoEmpresas.GetRowCellValue(linha, "Código")
                        NomeFantasia = Me.grdViewSelecaoEmpresas.GetRowCellValue(linha, "Nome Fantasia")

                        Select Case FormChamaEmpresa
                            Case "ENTRADA NOTA FISCAL ALTERACAO DADOS" '//Precisa primeiro ser sempre antes do case COMPRAS ENTRADA NOTA FISCAL

                                ' Reads the products of the invoice shown on
                                ' frm_compras_entrada_nota from the logged company, not from the
                                ' target one.
                                ResultadoConsulta = RealizaConecaoMysqlDataTable("select codigo_produto from gw_compras_produto where excluido=0 and idloja='" & LiteralMysql(idLojaLogada) & "' and identradanfe='" & LiteralMysql(frm_compras_entrada_nota.txtNumeroControle.Text) & "'")
                                If ResultadoConsulta.Rows.Count > 0 Then

                                    For i = 0 To ResultadoConsulta.Rows.Count - 1

                                        produtoDestino.CodigoProduto = ResultadoConsulta.Rows(i)("codigo_produto")
                                        produtoDestino.IdLojaCadastro = idLojaLogada
                                        ' The product is loaded while IdLojaCadastro still names
                                        ' the logged company, then IdLojaCadastro is switched to
                                        ' the target company before saving, so the target receives
                                        ' a copy of the source product.
                                        If produtoDestino.CarregaVariaveisProdutoSelecionado(produtoDestino.CodigoProduto, "") = True Then

                                            produtoDestino.IdLojaCadastro = idloja
                                            produtoDestino.GravarProduto(Nothing, Nothing)

                                        End If

                                    Next

                                End If

                            Case "EXCLUI INSUMO FICHA TECNICA COMPLETO"

                                ' A new instance per row, so the store set on it only ever names
                                ' the current target company.
                                cadastroFichaTecnica = New cls_ficha_tecnica
                                cadastroFichaTecnica.idLojaCadastro = idloja
                                cadastroFichaTecnica.Excluir(frm_ficha_tecnica.txtCodigoProdutoFicha.Text)

                            Case "EXCLUI INSUMO FICHA TECNICA"

                                cadastroFichaTecnica = New cls_ficha_tecnica
                                cadastroFichaTecnica.idLojaCadastro = idloja
                                ' The product code comes from frm_ficha_tecnica, so it must be the
                                ' open form that set this action.
                                cadastroFichaTecnica.ExcluirInsumo(frm_ficha_tecnica.txtCodigoProdutoFicha.Text, ConfiguracaoSistema.Email.NumeroReferencia)


                            Case "EXCLUSAO DE CADASTRO PRODUTO"
                                ' A new product per row; it is released after deletion so no state
                                ' carries over to the next company.
                                produto = New cls_produto_venda
                                produto.IdLojaCadastro = idloja
                                produto.CodigoProduto = frm_cadastro_produto_venda.txtCodigo.Text
                                produto.ExcluiProduto()
                                produto = Nothing

                            Case "DUPLICACAO PLANO DE CONTA DESPESA"
                                Try
                                    ' utilitarios is cleared after each use, so a fresh instance
                                    ' is created for every selected company.
                                    If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios

                                    ' Copies the debit plan of accounts from the logged company to
                                    ' this row's company.
                                    utilitarios.DuplicacaoPlanoConta(idLojaLogada, Me.grdViewSelecaoEmpresas.GetRowCellValue(linha, "Código"), SetorFinanceiro.DEBITO)
                                    utilitarios = Nothing
                                Catch ex As Exception

                                    ' A failure here is shown and the loop goes on with the next
                                    ' selected company.
                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

                                End Try
                            Case "DUPLICACAO PLANO DE CONTA RECEITA"
                                Try
                                    If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios

                                    ' Same copy as the debit case, but for the credit plan of
                                    ' accounts.
                                    utilitarios.DuplicacaoPlanoConta(idLojaLogada, Me.grdViewSelecaoEmpresas.GetRowCellValue(linha, "Código"), SetorFinanceiro.CREDITO)
                                    utilitarios = Nothing
                                Catch ex As Exception

                                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

                                End Try


                            Case "CADASTRO DE PLANO DE CONTA"

                                ' The other forms' Gravar calls below run while the global idloja
                                ' holds this row's company.
                                frm_plano_conta_receita_despesa.Gravar(True)

                            Case "frm_cadastro_produto_venda"
                                If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
                                ' The progress bar is opened and closed once per company being
                                ' saved.
                                utilitarios.BarraProgressoInicializa(Me)
                                ' The same product object held by frm_cadastro_produto_venda is
                                ' re-targeted to each company and saved again, together with its
                                ' picture.
                                frm_cadastro_produto_venda.Produto.IdLojaCadastro = Me.grdViewSelecaoEmpresas.GetRowCellValue(linha, "Código")


                                frm_cadastro_produto_venda.Produto.GravarProduto(frm_cadastro_produto_venda.pctImagem, utilitarios)
                                utilitarios.BarraProgressoFecha()
                                utilitarios = Nothing

                            Case "frm_categoria_tributacao"

                                ' Re-targets the tax group held by frm_categoria_tributacao to
                                ' this row's company before saving it.
                                frm_categoria_tributacao.GrupoFiscal.IdLojaCadastro = Me.grdViewSelecaoEmpresas.GetRowCellValue(linha, "Código")
                                frm_categoria_tributacao.GrupoFiscal.SalvarNFCeSat()

                            Case "frm_cadastro_perfil"
                                frm_cadastro_perfil.Gravar(True)

                            Case "frm_cadastro_operadores"
                                frm_cadastro_operadores.Gravar(False, True)

                            Case "frm_cadastro_forma_recebimento_pagamento"

                                frm_cadastro_forma_recebimento_pagamento.Gravar(True)

                            Case "frm_cadunidade"
                                frm_cadunidade.rotinaGravar(True)


                            Case "frm_cadastro_produto"


                            Case "frm_cadastro_categoriaclientes"
                                frm_cadastro_categoriaclientes.Gravar(True)

                            Case "Frm_plano_conta_receita_despesa"
                                Frm_plano_conta_receita_despesa.Gravar(True)

                            Case "frm_ficha_tecnica"
                                frm_ficha_tecnica.Gravar(True)

                            Case "frm_desconto"
                                frm_desconto.Gravar(True)

                            Case "frm_cadastro_setorImpressao"
                                frm_cadastro_setorImpressao.rotinaGravar(True)

                            Case "frm_cadastro_observacao"
                                frm_cadastro_observacao.Gravar(True)

                            Case "frm_cadastro_grupo_subgrupo"
                                frm_cadastro_grupo_subgrupo.Gravar(True)

                            Case "frm_regime_tributario"
                                frm_regime_tributario.Gravar(True)

                            Case "frm_requisicao_setor_consumo"

                                Dim cadastroSetor As New cls_requisicao_estoque_setor_consumo
                                Try
                                    cadastroSetor.IdLojaCadastro = Me.grdViewSelecaoEmpresas.GetRowCellValue(linha, "Código")
                                    cadastroSetor.Descricao = frm_requisicao_setor_consumo.txtDescricao.Text

                                    ' If the sector already exists in this company, the whole save
                                    ' stops here: the globals are restored, later companies are
                                    ' not processed and the form stays open.
                                    If cadastroSetor.VerificaSeJaEstaCadastrado() = True Then

                                        idloja = idLojaLogada
                                        NomeFantasia = NomeFantasiaLojaLogada
                                        Exit Sub

                                    Else

                                        cadastroSetor.GravaSetor()

                                    End If

                                    cadastroSetor = Nothing
                                Catch ex As Exception

                                    ' An error also stops the whole loop after restoring the
                                    ' globals, leaving the form open.
                                    MsgBox("Problema ao gravar o registro do setor.", MsgBoxStyle.Critical, "Gw")

                                    idloja = idLojaLogada
                                    NomeFantasia = NomeFantasiaLojaLogada
                                    Exit Sub

                                End Try

                            Case "frm_cotacao_compras_favoritos"
                                ' This and the following favourites cases delegate to the owning
                                ' form with True, once per selected company.
                                frm_cotacao_compras.GravarTituloFavorito(True)

                            Case "frm_cotacao_compras_favoritos_excluir"
                                frm_cotacao_compras.FavoritoExcluir(True)

                            Case "frm_solicitacao_compras_favoritos"

                                frm_solicitacao_compras.GravaFavoritos(True)

                            Case "frm_solicitacao_compras_favoritos_excluir"

                                frm_solicitacao_compras.ExcluirFavorito(True)

                            Case "frm_inventario_favoritos"

                                frm_inventario.GravaFavoritos(True)

                            Case "frm_inventario_favoritos_excluir"

                                frm_inventario.ExcluirFavorito(True)

                        End Select


                    End If
                End If

            Next

            ' Restores the logged company so the rest of the program sees the original context
            ' again.
            idloja = idLojaLogada
            NomeFantasia = NomeFantasiaLojaLogada

            ' Passing True marks the return as coming from a completed save.
            Voltar(True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Buscar no Banco de Dados e carregar na tela a(s) empresas que estão associadas ao Perfil que o Operador logado na tela está vinculado.
    ''' </summary>
    Private Sub CarregaInformacoesGrdSelecaoEmpresa()
        Try
            ' Unbinding first means the grid is empty if the query below fails.
            grdControlSelecaoEmpresas.DataSource = Nothing

            Dim ResultadoConsulta As New DataTable
            Dim Empresas As New DataTable

            ' Left untyped so it holds the strings "0" and "1", matching the values set on the
            ' check editor in Load.
            Empresas.Columns.Add("Checar")
            Empresas.Columns.Add("Código", GetType(Double))
            Empresas.Columns.Add("Nome Fantasia", GetType(String))

            ' Only companies configured for the current company and the operator's profile are
            ' returned.
            ResultadoConsulta = RealizaConecaoMysqlDataTable("SELECT idloja, fantasia FROM gw_perfil_empresas WHERE perfil = '" & LiteralMysql(PerfildoOperadorLogado) & "' AND idloja_config = '" & LiteralMysql(idloja) & "'")

            If ResultadoConsulta.Rows.Count > 0 Then

                For a = 0 To ResultadoConsulta.Rows.Count - 1

                    ' Skips the logged company, since the actions are meant for the other
                    ' companies.
                    If ResultadoConsulta.Rows(a)("idloja") <> idloja Then

                        ' Each company starts unchecked.
                        Empresas.Rows.Add("0", ResultadoConsulta.Rows(a)("idloja"), ResultadoConsulta.Rows(a)("fantasia"))
                    End If
                Next
            End If

            grdControlSelecaoEmpresas.DataSource = Empresas

            grdViewSelecaoEmpresas.OptionsView.RowAutoHeight = True
            grdViewSelecaoEmpresas.OptionsView.ColumnAutoWidth = True
            ' Sizes the columns to the loaded data, so it has to run after the data source is set.
            grdViewSelecaoEmpresas.BestFitColumns()

            ResultadoConsulta = Nothing
            Empresas = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Marca Todas as empresas para terem uma acão sobre a rotina que foi chamado.
    ''' </summary>
    Private Sub SelecionaEmpresas()
        Try

            For i As Integer = 0 To grdViewSelecaoEmpresas.RowCount - 1
                ' Marks every visible row; Gravar treats a Checar value equal to 1 as selected.
                grdViewSelecaoEmpresas.SetRowCellValue(i, "Checar", 1)

            Next

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Desmarca Todas as empresas para que não terem uma acão sobre a rotina que foi chamado.
    ''' </summary>
    Private Sub TiraSelecaoEmpresas()
        Try

            For i As Integer = 0 To grdViewSelecaoEmpresas.RowCount - 1
                ' Clears every row, which makes Gravar refuse to save until a company is checked
                ' again.
                grdViewSelecaoEmpresas.SetRowCellValue(i, "Checar", 0)

            Next
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_selecao_empresas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Clears any existing columns so loading the form again does not add duplicates.
            grdViewSelecaoEmpresas.Columns.Clear()

            CriaColunaGridGeral(grdViewSelecaoEmpresas, grdControlSelecaoEmpresas, False, "Checar", DevExpress.Utils.FormatType.Numeric, True, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' A check editor mapping checked to "1" and unchecked to "0", so ticking a box writes
            ' the same values the data table uses.
            Dim fCOlumnEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()

            fCOlumnEdit.ValueChecked = "1"
            fCOlumnEdit.ValueUnchecked = "0"
            fCOlumnEdit.ValueGrayed = ""
            grdViewSelecaoEmpresas.Columns("Checar").ColumnEdit = fCOlumnEdit
            CriaColunaGridGeral(grdViewSelecaoEmpresas, grdControlSelecaoEmpresas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewSelecaoEmpresas, grdControlSelecaoEmpresas, False, "Nome Fantasia", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Rows are loaded only after the columns exist, so the bound fields land in the
            ' configured columns.
            CarregaInformacoesGrdSelecaoEmpresa()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_selecao_empresas_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Ignores keys while the form is disabled, so a running save cannot be started again
            ' or interrupted from the keyboard.
            If Me.Enabled = False Then Exit Sub

            If e.KeyCode = Keys.Escape Then
                Voltar()

            End If

            If e.KeyCode = Keys.F5 Then
                ' F5 saves, matching the save button.
                Gravar()

            End If

            If e.KeyCode = Keys.F8 Then
                ' F8 checks and F9 clears all companies, matching the two selection buttons.
                SelecionaEmpresas()
            End If

            If e.KeyCode = Keys.F9 Then
                TiraSelecaoEmpresas()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        ' Gravar handles its own errors, so no handler is needed here.
        Gravar()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Try
            Voltar()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnSelecionaEmpresas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSelecionaEmpresas.ItemClick
        SelecionaEmpresas()
    End Sub

    Private Sub btnTiraSelecaoEmpresas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTiraSelecaoEmpresas.ItemClick
        TiraSelecaoEmpresas()
    End Sub

End Class
