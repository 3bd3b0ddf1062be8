''' <summary>
''' The label models' routines (gw_etiqueta_modelo of the store, through the module's CadastroModeloEtiqueta,
''' ExcluirModeloEtiqueta and RetornaModeloEtiquetaExcluido) and the handlers the form's controls name. Measures are
''' millimetres, typed with a comma and shown with two decimals.
''' </summary>
Partial Public Class frm_cadastro_modelo_etiqueta

    Dim frmAtivo As Boolean
    Dim etiquetas As New cls_cadastro_etiquetas

    ''' <summary>The measure fields, in the order the model stores them.</summary>
    Private Function Medidas() As DevExpress.XtraEditors.TextEdit()
        Return {txtPaginaTop, txtPaginaRodape, txtPaginaEsquerda, txtPaginaDireita, txtEtiquetaTop, txtEtiquetaEsquerda, txtEtiquetaAltura, txtEtiquetaLargura,
                txtEtiquetaEspaco, txtPaginaAltura, txtPaginaLargura, txtEtiquetaEspacoVertical, txtMargemEsquerdaConteudo, txtMargemTopoConteudo, txtConteudoLargura, txtConteudoAltura}
    End Function

    Private Shared Function Valor(campo As DevExpress.XtraEditors.TextEdit) As Double
        Return If(IsNumeric(campo.Text), CDbl(campo.Text), 0)
    End Function

#Region "Rotinas"

    Private Sub Novo()
        Try
            txtCodigo.Text = "" : txtTitulo.Text = "" : txtColunas.Text = "" : txtLinhas.Text = "" : txtNumeroEtiquetas.Text = ""
            chkTextoVertical.Checked = False
            For Each campo In Medidas()
                campo.Text = ""
            Next
            Tab_ModelosEtiquetas.SelectedTabPage = Aba_Modelos
            txtTitulo.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub CarregaListas()
        Try
            etiquetas.IdLojaCadastro = Idloja
            grdControlEtiquetas.DataSource = etiquetas.CarregaModelosEtiquetas()
            grdViewEtiquetas.BestFitColumns()
            grdControlHistorico.DataSource = ConsultaMysqlParametros("select * from gw_etiqueta_modelo where excluido=1 and idloja=@p0 order by titulo", Idloja)
            grdViewHistorico.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Gravar()
        Try
            txtTitulo.Text = Trim(RemoveAcentos(UCase(txtTitulo.Text)))
            If txtTitulo.Text = "" Then
                MsgBox("Informe o título do modelo de etiqueta.", MsgBoxStyle.Critical, "Gw")
                txtTitulo.Focus()
                Exit Sub
            End If
            For Each campo In {txtPaginaLargura, txtPaginaAltura, txtEtiquetaLargura, txtEtiquetaAltura, txtColunas, txtLinhas}
                If Valor(campo) <= 0 Then
                    MsgBox("Informe as medidas da página e da etiqueta, as colunas e as linhas.", MsgBoxStyle.Critical, "Gw")
                    campo.Focus()
                    Exit Sub
                End If
            Next
            If ConsultaMysqlParametros("select id from gw_etiqueta_modelo where excluido=0 and idloja=@p0 and titulo=@p1 and id<>@p2", Idloja, txtTitulo.Text, Val(txtCodigo.Text)).Rows.Count > 0 Then
                MsgBox("Modelo de etiqueta já cadastrado.", MsgBoxStyle.Critical, "Gw")
                txtTitulo.Focus()
                Exit Sub
            End If
            Dim m = Medidas().Select(Function(c) Valor(c)).ToArray()
            Dim codigo As String = CadastroModeloEtiqueta(txtCodigo.Text, txtTitulo.Text, m(0), m(1), m(2), m(3), m(4), m(5), m(6), m(7), m(8), m(9), m(10), m(11),
                                                          Valor(txtColunas), Valor(txtLinhas), chkTextoVertical.Checked, m(12), m(13), m(14), m(15))
            If Not IsNumeric(codigo) Then Exit Sub
            txtCodigo.Text = codigo
            MsgBox("Operação realizado com sucesso.", MsgBoxStyle.Information, "Gw")
            CarregaListas()
            If MsgBox("Deseja gravar outros modelos de etiqueta?", vbDefaultButton2 + MsgBoxStyle.YesNo + vbQuestion, "Gw") = MsgBoxResult.Yes Then Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Excluir()
        Try
            If Not IsNumeric(txtCodigo.Text) Then
                MsgBox("Favor informar um modelo de etiqueta cadastrado para poder ser excluído.", MsgBoxStyle.Critical, "Gw")
                grdControlEtiquetas.Focus()
                Exit Sub
            End If
            If MsgBox("Você confirma a exclusão do modelo de etiqueta.: " & txtTitulo.Text & "?", vbDefaultButton2 + MsgBoxStyle.YesNo + vbQuestion, "Gw") = MsgBoxResult.Yes Then
                ExcluirModeloEtiqueta(txtCodigo.Text)
                Novo()
                CarregaListas()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub VoltarExcluido()
        Try
            Dim linha As DataRow = grdViewHistorico.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub
            If MsgBox("Você confirma o retorno do modelo de etiqueta .: " & linha("titulo").ToString & "?", vbDefaultButton2 + MsgBoxStyle.YesNo + vbQuestion, "Gw") = MsgBoxResult.Yes Then
                RetornaModeloEtiquetaExcluido(linha("id").ToString)
                Novo()
                CarregaListas()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Voltar()
        If txtTitulo.Text <> "" AndAlso MsgBox("Deseja realmente fechar esse formulário ?", vbDefaultButton2 + MsgBoxStyle.YesNo + vbQuestion) = MsgBoxResult.No Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>The model of a row of either list in the fields.</summary>
    Private Sub CarregaCampos(linha As DataRow)
        Try
            If IsNothing(linha) Then Exit Sub
            Dim colunas = {"pagina_top", "pagina_rodape", "pagina_esquerda", "pagina_direita", "etiqueta_top", "etiqueta_esquerda", "etiqueta_altura", "etiqueta_largura",
                           "etiqueta_espaco", "pagina_altura", "pagina_largura", "espaco_etiqueta_vertical", "conteudo_margem_esquerda", "conteudo_margem_topo", "conteudo_largura", "conteudo_altura"}
            Dim campos = Medidas()
            For i As Integer = 0 To campos.Length - 1
                campos(i).Text = FormataMoedaBrasil2CasasDecimais(linha(colunas(i)))
            Next
            txtCodigo.Text = linha("id").ToString
            txtTitulo.Text = linha("titulo").ToString
            txtColunas.Text = CInt(linha("total_colunas")).ToString
            txtLinhas.Text = CInt(linha("total_linhas")).ToString
            txtNumeroEtiquetas.Text = CInt(linha("total_colunas")) * CInt(linha("total_linhas"))
            chkTextoVertical.Checked = linha("texto_invertido").ToString = "1"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A page of empty labels laid out by the fields (the mailing labels' report, vertical when the text is), to try
    ''' the model on the printer before saving it; sizes scale as the mailing labels do.
    ''' </summary>
    Private Sub ImprimirExemplo()
        Try
            If chkTextoVertical.Checked Then
                Dim vertical As New relatorio_exemplo_modelo_etiqueta_vertical
                MostraExemplo(vertical, vertical.XrPanel1, vertical.XrTable1, vertical.Detail, vertical.TopMarginBand1, vertical.BottomMarginBand1)
            Else
                Dim horizontal As New relatorio_exemplo_modelo_etiqueta
                MostraExemplo(horizontal, horizontal.XrPanel1, horizontal.XrTable1, horizontal.Detail, horizontal.TopMarginBand1, horizontal.BottomMarginBand1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub MostraExemplo(exemplo As DevExpress.XtraReports.UI.XtraReport, etiqueta As DevExpress.XtraReports.UI.XRPanel, conteudo As DevExpress.XtraReports.UI.XRTable,
                              detalhe As DevExpress.XtraReports.UI.DetailBand, topo As DevExpress.XtraReports.UI.TopMarginBand, rodape As DevExpress.XtraReports.UI.BottomMarginBand)
        Const FATOR As Double = 3.936026936026936
        exemplo.PaperKind = Drawing.Printing.PaperKind.Custom
        exemplo.PageHeight = Valor(txtPaginaAltura) * FATOR
        exemplo.PageWidth = Valor(txtPaginaLargura) * FATOR
        etiqueta.LocationF = New Point(Valor(txtEtiquetaEsquerda) * FATOR, Valor(txtEtiquetaTop) * FATOR)
        etiqueta.SizeF = New Size(Valor(txtEtiquetaLargura) * FATOR, Valor(txtEtiquetaAltura) * FATOR)
        conteudo.LocationF = New Point(Valor(txtMargemEsquerdaConteudo) * FATOR, Valor(txtMargemTopoConteudo) * FATOR)
        conteudo.SizeF = New Size(Valor(txtConteudoLargura) * FATOR, Valor(txtConteudoAltura) * FATOR)
        detalhe.MultiColumn.ColumnCount = Valor(txtColunas)
        detalhe.MultiColumn.ColumnSpacing = Valor(txtEtiquetaEspaco) * FATOR
        detalhe.HeightF = Valor(txtEtiquetaAltura) * FATOR
        topo.HeightF = Valor(txtPaginaTop) * FATOR
        rodape.HeightF = Valor(txtPaginaRodape) * FATOR
        exemplo.Margins.Left = Valor(txtPaginaEsquerda) * FATOR
        exemplo.Margins.Right = Valor(txtPaginaDireita) * FATOR
        exemplo.ReportPrintOptions.DetailCountOnEmptyDataSource = Math.Max(1, Valor(txtColunas) * Valor(txtLinhas))
        exemplo.ShowRibbonPreviewDialog()
    End Sub

#End Region

#Region "Formulário"

    Private Sub frm_cadastro_modelo_etiqueta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblEmpresa.Caption = NomeFantasia
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>The lists load on the first activation, as the suppliers' form does, not again when a dialog closes.</summary>
    Private Sub frm_cadastro_modelo_etiqueta_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If frmAtivo = False Then
            CarregaListas()
            frmAtivo = True
        End If
    End Sub

    Private Sub frm_cadastro_modelo_etiqueta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then
            Novo()
        ElseIf e.KeyCode = Keys.F5 Then
            Gravar()
        ElseIf e.KeyCode = Keys.F8 Then
            Excluir()
        ElseIf e.KeyCode = Keys.Escape Then
            Voltar()
        End If
    End Sub

    ''' <summary>The history tab shows only the restore button and loads the deleted models; the models' tab the others.</summary>
    Private Sub Tab_ModelosEtiquetas_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles Tab_ModelosEtiquetas.SelectedPageChanged
        Dim historico As Boolean = Tab_ModelosEtiquetas.SelectedTabPage Is Aba_Historico
        RibbonPageGroup11.Visible = historico
        RibbonPageGroup8.Visible = Not historico
        RibbonPageGroup9.Visible = Not historico
        RibbonPageGroup10.Visible = Not historico
        If historico Then CarregaListas()
    End Sub

#End Region

#Region "Botões"

    Private Sub btnIncluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIncluir.ItemClick
        Novo()
    End Sub

    Private Sub btnGrava_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGrava.ItemClick
        Gravar()
    End Sub

    Private Sub btnExclui_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExclui.ItemClick
        Excluir()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ImprimirExemplo()
    End Sub

    Private Sub btnVoltarExcluido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltarExcluido.ItemClick, btnVoltardoExlcuido.ItemClick
        VoltarExcluido()
    End Sub

    Private Sub btnVolta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVolta.ItemClick
        Voltar()
    End Sub

#End Region

#Region "Grids e campos"

    Private Sub grdControlEtiquetas_Click(sender As Object, e As EventArgs) Handles grdControlEtiquetas.Click
        CarregaCampos(grdViewEtiquetas.GetFocusedDataRow)
    End Sub

    Private Sub grdControlEtiquetas_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlEtiquetas.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
            CarregaCampos(grdViewEtiquetas.GetFocusedDataRow)
        ElseIf e.KeyCode = Keys.Delete Then
            Excluir()
        End If
    End Sub

    ''' <summary>A click on a deleted model shows its measures in the fields.</summary>
    Private Sub grdControlHistorico_Click(sender As Object, e As EventArgs) Handles grdControlHistorico.Click
        CarregaCampos(grdViewHistorico.GetFocusedDataRow)
    End Sub

    Private Sub txtColunas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtColunas.KeyPress, txtLinhas.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtLinhas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLinhas.KeyDown
        If e.KeyCode = Keys.Enter Then Gravar()
    End Sub

    Private Sub Medida_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPaginaTop.KeyPress, txtPaginaRodape.KeyPress, txtPaginaEsquerda.KeyPress, txtPaginaDireita.KeyPress,
            txtPaginaAltura.KeyPress, txtPaginaLargura.KeyPress, txtEtiquetaTop.KeyPress, txtEtiquetaEsquerda.KeyPress, txtEtiquetaAltura.KeyPress, txtEtiquetaLargura.KeyPress,
            txtEtiquetaEspaco.KeyPress, txtEtiquetaEspacoVertical.KeyPress, txtMargemEsquerdaConteudo.KeyPress, txtMargemTopoConteudo.KeyPress, txtConteudoLargura.KeyPress, txtConteudoAltura.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, CType(sender, DevExpress.XtraEditors.TextEdit).Text)
    End Sub

    Private Sub Medida_LostFocus(sender As Object, e As EventArgs) Handles txtPaginaTop.LostFocus, txtPaginaRodape.LostFocus, txtPaginaEsquerda.LostFocus, txtPaginaDireita.LostFocus,
            txtPaginaAltura.LostFocus, txtPaginaLargura.LostFocus, txtEtiquetaTop.LostFocus, txtEtiquetaEsquerda.LostFocus, txtEtiquetaAltura.LostFocus, txtEtiquetaLargura.LostFocus,
            txtEtiquetaEspaco.LostFocus, txtMargemEsquerdaConteudo.LostFocus, txtMargemTopoConteudo.LostFocus, txtConteudoLargura.LostFocus, txtConteudoAltura.LostFocus
        Dim campo = CType(sender, DevExpress.XtraEditors.TextEdit)
        If IsNumeric(campo.Text) Then campo.Text = FormataMoedaBrasil2CasasDecimais(campo.Text)
    End Sub

#End Region

End Class
