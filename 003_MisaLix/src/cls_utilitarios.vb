Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Shared helpers of the screens: progress bar, child windows inside the main window, grid columns,
''' favourites, store lists, dates and the web server.
''' </summary>
Public Class cls_utilitarios
    Public Web As New cls_utilitarios_web
    Public Ibge As New cls_utilitarios_ibge
    Public Pdf As New cls_utilitarios_pdf
    Public ArquivoPasta As New cls_utilitarios_arquivo
    Public Calculo As New cls_utilitarios_calculo

    Public Property IdlojaCadastro As String
    Public Property MensagemErroRetorno As String = ""
    Public Property TotalEmpresasSelecao As Integer
    Public Property DataFeriado As Date = Date.Now.Date
    Public Property DataInicialCalendario As Date = Date.Now.Date.AddYears(-1)
    Public Property DataFinalCalendario As Date = Date.Now.Date.AddYears(1)
    Public Property PlanoConta1 As String = ""
    Public Property PlanoConta2 As String = ""
    Public Property PlanoConta3 As String = ""
    Public Property PlanoConta4 As String = ""
    Public Property GrupoProduto As String = ""
    Public Property SubGrupoProduto As String = ""
    Public Property Endereco As String = ""
    Public Property Bairro As String = ""
    Public Property Cidade As String = ""
    Public Property Estado As String = ""

    Private formBarraProgresso As frm_barra_progresso

#Region "BANCO"
    Public Function RealizaConexaoBd(ByVal SqlBanco As String) As DataTable
        Return RealizaConecaoMysqlDataTable(SqlBanco)
    End Function

    Public Sub CarregaConfiguracaoDadosSistema()
        With ConfiguracaoSistema.DadosLicenca
            .DiasVencimentoSoftware = mdllicenca.DiasVencimentoSoftware
            If IsDate(mdllicenca.VencimentoSoftware) Then .DataVencimentoSoftware = CDate(mdllicenca.VencimentoSoftware)
            .ModuloEcommerce = (mdllicenca.ModuloEcommerce = "SIM" Or mdllicenca.ModuloEcommerce = "1")
            .ModuloBackOffice = (mdllicenca.ModuloBackOffice = "SIM" Or mdllicenca.ModuloBackOffice = "1")
            .ModuloBackOfficeLight = (mdllicenca.ModuloBackLight = "SIM" Or mdllicenca.ModuloBackLight = "1")
            .ModuloOrcamento = (mdllicenca.ModuloOrcamento = "1")
            .ModuloOs = (mdllicenca.ModuloAssistencia = "1")
            .ModuloRecerva = (mdllicenca.ModuloReserva = "1")
        End With
    End Sub

    Public Function CarregaDadosEmpresa(ByVal idLoja As Object) As DataTable
        Return ConsultaMysqlParametros("select * from gw_empresasatende where idloja=@p0", idLoja)
    End Function

    Public Function ObterNomeEmpresaPeloCodigoInformado(ByVal idLoja As Object, Optional ByVal nomeFantasia As Boolean = True) As String
        Dim tabela As DataTable = CarregaDadosEmpresa(idLoja)
        If tabela.Rows.Count > 0 Then Return tabela.Rows(0)(IIf(nomeFantasia, "fantasia", "razao")).ToString
        Return ""
    End Function

    ''' <summary>
    ''' Every store served, as Check ("1" ticked, "0" not), Código and Nome Fantasia; with
    ''' marcarLojaAtual the logged-in store comes ticked.
    ''' </summary>
    Public Function CarregaInformacoesGrdSelecaoEmpresa(ByVal marcarLojaAtual As Boolean) As DataTable
        Dim empresas As New DataTable
        empresas.Columns.Add("Check", GetType(String))
        empresas.Columns.Add("Código", GetType(Double))
        empresas.Columns.Add("Nome Fantasia", GetType(String))
        For Each linha As DataRow In ConsultaMysqlParametros("select idloja,fantasia from gw_empresasatende order by fantasia asc").Rows
            empresas.Rows.Add(IIf(marcarLojaAtual And linha("idloja").ToString = Convert.ToString(mdllicenca.Idloja), "1", "0"), linha("idloja"), linha("fantasia"))
        Next
        Return empresas
    End Function

    ''' <summary>
    ''' The stores the profile may see (gw_perfil_empresas of the logged-in store), as Check, Id and Fantasia.
    ''' </summary>
    Public Function CarregaListaEmpresaFiltro(ByVal perfil As String, ByVal idLoja As Object) As DataTable
        Dim empresas As New DataTable
        empresas.Columns.Add("Check", GetType(String))
        empresas.Columns.Add("Id", GetType(Double))
        empresas.Columns.Add("Fantasia", GetType(String))
        For Each linha As DataRow In ConsultaMysqlParametros("select idloja,fantasia from gw_perfil_empresas where excluido=0 and perfil=@p0 and idloja_config=@p1 order by fantasia asc", perfil, idLoja).Rows
            empresas.Rows.Add(IIf(linha("idloja").ToString = idLoja.ToString, "1", "0"), linha("idloja"), linha("fantasia"))
        Next
        If empresas.Rows.Count = 0 Then empresas.Rows.Add("1", idLoja, mdllicenca.NomeFantasia)
        Return empresas
    End Function

    ''' <summary>
    ''' Counts the ticked stores and keeps their codes in IdlojaCadastro, joined by "|".
    ''' </summary>
    Public Sub CarregaEmpresasSelecionadas(ByVal gridEmpresas As GridView)
        TotalEmpresasSelecao = 0
        Dim lojas As New List(Of String)
        Dim campo As String = If(gridEmpresas.Columns("Código") IsNot Nothing, "Código", "Id")
        For i As Integer = 0 To gridEmpresas.RowCount - 1
            If Convert.ToString(gridEmpresas.GetRowCellValue(i, "Check")) = "1" Then
                TotalEmpresasSelecao += 1
                lojas.Add(Convert.ToString(gridEmpresas.GetRowCellValue(i, campo)))
            End If
        Next
        IdlojaCadastro = String.Join("|", lojas)
    End Sub

    ''' <summary>
    ''' The names of the ticked stores joined with " \ "; with somenteUma, only the first.
    ''' </summary>
    Public Function ObtemNomeEmpresaRelatorio(ByVal gridEmpresas As GridView, ByVal somenteUma As Boolean) As String
        Dim nomes As String = ""
        For i As Integer = 0 To gridEmpresas.DataRowCount - 1
            If Convert.ToString(gridEmpresas.GetRowCellValue(i, "Check")) = "1" Then
                Dim nome As Object = gridEmpresas.GetRowCellValue(i, "Fantasia")
                If IsNothing(nome) Then nome = gridEmpresas.GetRowCellValue(i, "Nome Fantasia")
                nomes = IIf(nomes = "", "", nomes & " \ ") & Convert.ToString(nome)
                If somenteUma Then Exit For
            End If
        Next
        Return nomes
    End Function

    ''' <summary>
    ''' Copies the expense (DEBITO) or revenue (CREDITO) chart of accounts of one store to another,
    ''' leaving out the lines the other store already has.
    ''' </summary>
    Public Sub DuplicacaoPlanoConta(ByVal idLojaOrigem As Object, ByVal idLojaDestino As Object, ByVal setor As SetorFinanceiro)
        Dim tabela As String = IIf(setor = SetorFinanceiro.DEBITO, "gw_planodespesa", "gw_planoreceita")
        ConsultaMysqlParametros("insert into " & tabela & " (idloja,plano1,plano2,plano3,plano4,codigo_operador,nome_operador,datahora) " &
                 "select @p1,o.plano1,o.plano2,o.plano3,o.plano4,@p2,@p3,now() from " & tabela & " o where o.excluido=0 and o.idloja=@p0 and not exists " &
                 "(select 1 from " & tabela & " d where d.excluido=0 and d.idloja=@p1 and d.plano1=o.plano1 and d.plano2=o.plano2 and d.plano3=o.plano3 and d.plano4=o.plano4)",
                 idLojaOrigem, idLojaDestino, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub
#End Region

#Region "FORMULARIOS"
    Public Function BarraProgressoInicializa(ByVal formChamada As Form) As Boolean
        If IsNothing(formBarraProgresso) OrElse formBarraProgresso.IsDisposed Then formBarraProgresso = New frm_barra_progresso
        SetParent(formBarraProgresso.Handle, formChamada.Handle)
        formBarraProgresso.Location = New Point((formChamada.Width / 2) - (formBarraProgresso.Width / 2), formChamada.Height / 2)
        formBarraProgresso.Show()
        formBarraProgresso.BringToFront()
        Return True
    End Function

    Public Function BarraProgressoEditaValor(ByVal ValorMaximoBarra As Integer, ByVal ValorAtual As Integer, ByVal TextoBarra As String) As Boolean
        If IsNothing(formBarraProgresso) Then Return False
        formBarraProgresso.prgBarraProgresso.Properties.Maximum = ValorMaximoBarra
        formBarraProgresso.prgBarraProgresso.EditValue = ValorAtual
        formBarraProgresso.lblTexto.Text = TextoBarra
        Application.DoEvents()
        Return True
    End Function

    Public Function BarraProgressoFecha() As Boolean
        If Not IsNothing(formBarraProgresso) Then formBarraProgresso.Hide()
        Application.DoEvents()
        Return True
    End Function

    ''' <summary>
    ''' Fits a child window placed inside the main window into the area the ribbon and the status bar leave free; one the designer maximizes fills it.
    ''' </summary>
    Public Sub AjusteTelaFormMdi(ByVal formPai As Form, ByVal formFilho As Form)
        Dim area As Rectangle = formPai.ClientRectangle
        Dim baixo As Integer = area.Bottom
        For Each controle As Control In formPai.Controls
            If controle.Visible And Not controle Is formFilho Then
                If controle.Dock = DockStyle.Top Then area.Y = Math.Max(area.Y, controle.Bottom)
                If controle.Dock = DockStyle.Bottom Then baixo = Math.Min(baixo, controle.Top)
            End If
        Next
        area.Height = baixo - area.Y
        Dim maximizado As Boolean = formFilho.WindowState = FormWindowState.Maximized
        formFilho.WindowState = FormWindowState.Normal
        If maximizado Then formFilho.Size = area.Size
        formFilho.Size = New Size(Math.Min(formFilho.Width, area.Width), Math.Min(formFilho.Height, area.Height))
        formFilho.Location = New Point(area.X + (area.Width - formFilho.Width) \ 2, area.Y + (area.Height - formFilho.Height) \ 2)
        formFilho.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens a screen inside the main window: the profile permission named by permissao (none when it is
    ''' not text), one copy at a time, then the fit to the free area when ajustarTela.
    ''' </summary>
    Public Sub AbreFormFilho(ByVal formPai As Form, ByVal formFilho As Form, ByVal permissao As Object, ByVal ajustarTela As Boolean)
        If TypeOf permissao Is String AndAlso Not VerificaPermissaoUsuario(PerfildoOperadorLogado, permissao) Then
            MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        If formFilho.Visible Then
            If formFilho.WindowState = FormWindowState.Minimized Then formFilho.WindowState = FormWindowState.Normal
            formFilho.BringToFront()
            Exit Sub
        End If
        SetParent(formFilho.Handle, formPai.Handle)
        formFilho.Show()
        If ajustarTela Then AjusteTelaFormMdi(formPai, formFilho)
    End Sub

    ''' <summary>
    ''' Opens a screen from another one: inside it (dentroFormulario), as a dialog (modal) or on its own,
    ''' centred on the caller when centralizar.
    ''' </summary>
    Public Sub AbreFormGeralPadraoUsarEste(ByVal formPai As Form, ByVal formFilho As Form, ByVal perfil As Object, ByVal dentroFormulario As Boolean, ByVal modal As Boolean, ByVal centralizar As Boolean)
        If centralizar Then
            formFilho.StartPosition = FormStartPosition.Manual
            formFilho.Location = New Point(Math.Max(0, (formPai.Width - formFilho.Width) \ 2), Math.Max(0, (formPai.Height - formFilho.Height) \ 2))
        End If
        If modal Then
            formFilho.ShowDialog(formPai)
        Else
            If dentroFormulario Then SetParent(formFilho.Handle, formPai.Handle)
            formFilho.Show()
            formFilho.BringToFront()
        End If
    End Sub

    Public Sub FocaFormulario(ByVal formulario As Form)
        If IsNothing(formulario) Then Exit Sub
        formulario.Activate()
        formulario.Focus()
    End Sub

    Public Function ObterDadosLookEdit(ByVal campo As DevExpress.XtraEditors.LookUpEdit, ByVal coluna As String) As Object
        Return campo.GetColumnValue(coluna)
    End Function

    Public Sub CarregaEstadosCombo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        MdlFuncoesGerais.CarregaEstadosCombo(combo)
    End Sub

    Public Sub CarregaTipoFiscal(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        MdlFuncoesGerais.CarregaTipoFiscal(combo)
    End Sub

    Public Sub CarregaPerfisCombo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        MdlFuncoesGerais.CarregaPerfisCombo(combo)
    End Sub

    Public Sub CarregaOpcoesProcuraCadastroCombo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        MdlFuncoesGerais.CarregaOpcoesProcuraCadastroCombo(combo)
    End Sub
#End Region

#Region "GRID"
    Public Sub CriaColunaGridGeral(ByVal GridViewEntrada As GridView, ByVal GridControlEntrada As DevExpress.XtraGrid.GridControl, ByVal LimparColuna As Boolean, ByVal NomeColuna As String,
                                   ByVal TipoColuna As DevExpress.Utils.FormatType, ByVal HabilitarEdiacao As Boolean, ByVal HabilitarProcura As Boolean, ByVal StrFormatacao As String,
                                   ByVal HabilitarCampoSoma As Boolean, ByVal ColunaVisivel As Boolean, ByVal OrdernarColuna As Boolean, ByVal CriaCampoMemo As Boolean, ByVal TamanhoCampo As String,
                                   ByVal PermitirRemoverColuna As Boolean, ByVal HabilitaTag As Double, ByVal ExibirGroupPainel As Boolean, ByVal ExibirFootPanel As Boolean,
                                   ByVal HabiliaSomaCustomizada As Boolean, ByVal HabilitarFiltroNaGrid As Boolean, ByVal LarguraFixa As Boolean, ByVal FiltroColunaCheck As Boolean,
                                   ByVal PermitirMenuColuna As Boolean, ByVal PermitirMenuFooter As Boolean, ByVal PermitirMenuGrupo As Boolean)
        MdlFuncoesGerais.CriaColunaGridGeral(GridViewEntrada, GridControlEntrada, LimparColuna, NomeColuna, TipoColuna, HabilitarEdiacao, HabilitarProcura, StrFormatacao, HabilitarCampoSoma,
                                             ColunaVisivel, OrdernarColuna, CriaCampoMemo, TamanhoCampo, PermitirRemoverColuna, HabilitaTag, ExibirGroupPainel, ExibirFootPanel,
                                             HabiliaSomaCustomizada, HabilitarFiltroNaGrid, LarguraFixa, FiltroColunaCheck, PermitirMenuColuna, PermitirMenuFooter, PermitirMenuGrupo)
    End Sub

    ''' <summary>
    ''' Adds a column to a detail view shown under the relation nomeRelacao of the grid. opcoes: group
    ''' panel, footer, custom sum, filter row, fixed width, checked-list filter, column/footer/group menus,
    ''' row highlight, detail buttons, ..., then an optional caption and summary type.
    ''' </summary>
    Public Sub CriaColunasSubGrid(ByVal GridViewSub As GridView, ByVal GridControlEntrada As DevExpress.XtraGrid.GridControl, ByVal nomeRelacao As String, ByVal LimparColuna As Boolean,
                                  ByVal NomeColuna As String, ByVal TipoColuna As DevExpress.Utils.FormatType, ByVal HabilitarEdiacao As Boolean, ByVal HabilitarProcura As Boolean,
                                  ByVal StrFormatacao As String, ByVal HabilitarCampoSoma As Boolean, ByVal ColunaVisivel As Boolean, ByVal OrdernarColuna As Boolean,
                                  ByVal CriaCampoMemo As Boolean, ByVal TamanhoCampo As String, ByVal PermitirRemoverColuna As Boolean, ByVal HabilitaTag As Double,
                                  ByVal ParamArray opcoes() As Object)
        If Not GridControlEntrada.LevelTree.Nodes.Any(Function(n) n.RelationName = nomeRelacao) Then GridControlEntrada.LevelTree.Nodes.Add(nomeRelacao, GridViewSub)
        If LimparColuna Then GridViewSub.Columns.Clear()
        Dim campo As DevExpress.XtraGrid.Columns.GridColumn = GridViewSub.Columns.AddField(NomeColuna)
        campo.VisibleIndex = GridViewSub.Columns.Count
        campo.Visible = ColunaVisivel
        If TipoColuna <> DevExpress.Utils.FormatType.None Then campo.DisplayFormat.FormatType = TipoColuna
        If StrFormatacao <> "" Then campo.DisplayFormat.FormatString = StrFormatacao
        campo.OptionsColumn.AllowEdit = HabilitarEdiacao
        campo.OptionsColumn.AllowMove = PermitirRemoverColuna
        campo.OptionsColumn.AllowSort = IIf(OrdernarColuna, DevExpress.Utils.DefaultBoolean.True, DevExpress.Utils.DefaultBoolean.False)
        campo.OptionsFilter.AllowFilter = HabilitarProcura
        If opcoes.Length > 20 AndAlso Convert.ToString(opcoes(20)) <> "" Then campo.Caption = opcoes(20)
        If CriaCampoMemo Then
            campo.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            GridViewSub.OptionsView.RowAutoHeight = True
        End If
        If HabilitarCampoSoma Then campo.SummaryItem.SetSummary(If(opcoes.Length > 21, opcoes(21), DevExpress.Data.SummaryItemType.Sum), StrFormatacao)
        If IsNumeric(TamanhoCampo) Then campo.Width = CInt(TamanhoCampo)
        If HabilitaTag > 0 Then campo.Tag = HabilitaTag
        If opcoes.Length > 0 Then GridViewSub.OptionsView.ShowGroupPanel = opcoes(0)
        If opcoes.Length > 1 Then GridViewSub.OptionsView.ShowFooter = opcoes(1)
        If opcoes.Length > 3 Then GridViewSub.OptionsView.ShowAutoFilterRow = opcoes(3)
        If opcoes.Length > 5 AndAlso opcoes(5) Then campo.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
    End Sub

    Public Sub ExpandirDetaisGrid(ByVal grid As GridView)
        For i As Integer = 0 To grid.DataRowCount - 1
            grid.SetMasterRowExpanded(i, True)
        Next
    End Sub

    ''' <summary>
    ''' Applies to the grid the fonts saved (frm_controle_fonte) for the screen named by
    ''' ConfiguracaoSistema.DadosGridFonte.SetorGrid.
    ''' </summary>
    Public Sub CarregaFonteGrid(ByVal grid As GridView)
        Dim fonte As New cls_fonte_padrao
        fonte.CarregaInformacaoForm()
        AplicaFonte(fonte.FonteLinha, grid.Appearance.Row, grid.AppearancePrint.Row)
        AplicaFonte(fonte.FontePainelCabecalho, grid.Appearance.HeaderPanel, grid.AppearancePrint.HeaderPanel)
        AplicaFonte(fonte.FonteGrupoLinha, grid.Appearance.GroupRow, grid.AppearancePrint.GroupRow)
        AplicaFonte(fonte.FonteGrupoRodape, grid.Appearance.GroupFooter, grid.AppearancePrint.GroupFooter)
        AplicaFonte(fonte.FontePainelRodape, grid.Appearance.FooterPanel, grid.AppearancePrint.FooterPanel)
    End Sub

    ' A font is kept as "name|size|colour|style", e.g. "Tahoma|8,25|Black|Bold".
    Private Sub AplicaFonte(ByVal fonte As String, ByVal ParamArray aparencias() As DevExpress.Utils.AppearanceObject)
        Dim partes() As String = Convert.ToString(fonte).Split("|"c)
        If partes.Length < 4 OrElse Not IsNumeric(partes(1)) Then Exit Sub
        Dim estilo As FontStyle = FontStyle.Regular
        [Enum].TryParse(partes(3), estilo)
        For Each aparencia In aparencias
            aparencia.Font = New Font(partes(0), CSng(partes(1)), estilo)
            aparencia.ForeColor = Color.FromName(partes(2))
        Next
    End Sub

    Public Function FavoritoCarregaRelatorios(ByVal setor As SetorRelatorioFavorito) As DataTable
        Return ConsultaMysqlParametros("select id,titulo,comando,conteudo from gw_relatorio_favorito where excluido=0 and idloja=@p0 and codigo_operador=@p1 and setor_relatorio=@p2 order by titulo asc",
                        IdlojaCadastro, CodigoUsuarioAbertura, setor.ToString)
    End Function

    ''' <summary>
    ''' Saves the grid's layout as the operator's favourite report under the title; a favourite of the
    ''' same title is replaced.
    ''' </summary>
    Public Sub FavoritoSalvaRelatorio(ByVal setor As SetorRelatorioFavorito, ByVal titulo As String, ByVal grid As GridView, ByVal comando As String)
        Dim conteudo As New IO.MemoryStream
        grid.SaveLayoutToStream(conteudo)
        FavoritoExcluiRelatorio(setor, titulo)
        ConsultaMysqlParametros("insert into gw_relatorio_favorito (idloja,numero_caixa,datahora,data_base,codigo_operador,nome_operador,setor_relatorio,titulo,comando,conteudo) values (@p0,@p1,now(),curdate(),@p2,@p3,@p4,@p5,@p6,@p7)",
                 IdlojaCadastro, NumeroCaixa, CodigoUsuarioAbertura, NomeUsuarioAbertura, setor.ToString, titulo, comando, Text.Encoding.UTF8.GetString(conteudo.ToArray))
    End Sub

    Public Sub FavoritoExcluiRelatorio(ByVal setor As SetorRelatorioFavorito, ByVal titulo As String)
        ConsultaMysqlParametros("update gw_relatorio_favorito set excluido=1,datahora=now() where excluido=0 and idloja=@p0 and codigo_operador=@p1 and setor_relatorio=@p2 and titulo=@p3",
                 IdlojaCadastro, CodigoUsuarioAbertura, setor.ToString, titulo)
    End Sub

    Public Sub FavoritoCarregaLayoutGrid(ByVal setor As SetorRelatorioFavorito, ByVal titulo As String, ByVal grid As GridView)
        For Each linha As DataRow In FavoritoCarregaRelatorios(setor).Rows
            If linha("titulo").ToString = titulo Then
                grid.OptionsLayout.Columns.StoreAllOptions = True
                grid.RestoreLayoutFromStream(New IO.MemoryStream(Text.Encoding.UTF8.GetBytes(linha("conteudo").ToString)))
                Exit Sub
            End If
        Next
    End Sub
#End Region

#Region "TEXTO E DATAS"
    Public Function RemoveApostrofo(ByVal texto As String) As String
        Return Replace(texto, "'", "")
    End Function

    Public Function removeAcentos(ByVal texto As String) As String
        Return MdlFuncoesGerais.RemoveAcentos(texto)
    End Function

    Public Function ObterNomeMesPeloNumeroMes(ByVal numeroMes As Object) As String
        Return ObtemNomeMes(CInt(numeroMes))
    End Function

    Public Function ObterNumeroMesSelecionadoPelaDescricaoMes(ByVal descricaoMes As String) As Integer
        For mes As Integer = 1 To 12
            If String.Equals(ObtemNomeMes(mes), descricaoMes, StringComparison.OrdinalIgnoreCase) Then Return mes
        Next
        Return 0
    End Function

    ''' <summary>
    ''' The weekday of DataFeriado (Dom, Seg, ...); with informarFeriado, the holiday's name when it is one.
    ''' </summary>
    Public Function VerificaDiaSemana(ByVal informarFeriado As Boolean) As String
        If informarFeriado Then
            Dim feriado As String = NomeFeriado(DataFeriado)
            If feriado <> "" Then Return feriado
        End If
        Return ObterDiaSemana(DataFeriado)
    End Function

    Private Function NomeFeriado(ByVal data As Date) As String
        Dim tabela As DataTable = ConsultaMysqlParametros("select descricao from gw_feriados where excluido=0 and dia=@p0 and mes=@p1", data.Day.ToString, data.Month.ToString)
        If tabela.Rows.Count > 0 Then Return tabela.Rows(0)("descricao").ToString
        Return ""
    End Function

    ''' <summary>
    ''' The due date: the issue date plus the days; moved forward past Saturday and Sunday (diaUtil) and
    ''' past holidays (feriado).
    ''' </summary>
    Public Function CalculaDiaVencimento(ByVal dataEmissao As Object, ByVal dias As Object, ByVal diaUtil As Boolean, ByVal feriado As Boolean) As Date
        Dim vencimento As Date = CDate(dataEmissao).Date.AddDays(IIf(IsNumeric(dias), dias, 0))
        Return ProximoDiaUtil(vencimento, diaUtil, feriado)
    End Function

    Private Function ProximoDiaUtil(ByVal data As Date, ByVal diaUtil As Boolean, ByVal feriado As Boolean) As Date
        Do While (diaUtil And (data.DayOfWeek = DayOfWeek.Saturday Or data.DayOfWeek = DayOfWeek.Sunday)) OrElse (feriado AndAlso NomeFeriado(data) <> "")
            data = data.AddDays(1)
        Loop
        Return data
    End Function

    ''' <summary>
    ''' The day a meal ticket is paid: the first deposit weekday of the form of payment (gw_formas_recebimento
    ''' dia_semanda, e.g. "Qua") after the issue date plus the days; no weekday set, the plain due date.
    ''' </summary>
    Public Function CalculaDiaRecebimentoTicket(ByVal formaRecebimento As String, ByVal dataEmissao As Object, ByVal diaUtil As Boolean, ByVal dias As Object) As Date
        Dim tabela As DataTable = ConsultaMysqlParametros("select dia_semanda,dias from gw_formas_recebimento where excluido=0 and descricao=@p0", formaRecebimento)
        If Not IsNumeric(dias) And tabela.Rows.Count > 0 Then dias = tabela.Rows(0)("dias")
        Dim vencimento As Date = CDate(dataEmissao).Date.AddDays(IIf(IsNumeric(dias), dias, 0))
        If tabela.Rows.Count > 0 AndAlso tabela.Rows(0)("dia_semanda").ToString <> "" Then
            Do While Not ObterDiaSemana(vencimento).Equals(tabela.Rows(0)("dia_semanda").ToString, StringComparison.OrdinalIgnoreCase)
                vencimento = vencimento.AddDays(1)
            Loop
        End If
        Return ProximoDiaUtil(vencimento, diaUtil, False)
    End Function

    Public Function PorcentagemCalculaValor(ByVal valor As Double, ByVal porcentagem As Double) As Double
        Return Calculo.PorcentagemCalcularValor(valor, porcentagem)
    End Function

    Public Function CarregaNomeEstadoPelaUf(ByVal uf As String) As String
        Ibge.EstadoProcura = uf
        Ibge.ObterCodigoEstado()
        Return Ibge.NomeCompletoEstado
    End Function

    Public Function ConsultaCodigoMunicipio(ByVal cidade As String, ByVal uf As String) As String
        Ibge.MunicipioProcura = cidade
        Ibge.EstadoProcura = uf
        If Ibge.ObterCodigoMunicipio() Then Return Ibge.CodigoMunicipio.ToString
        Return ""
    End Function
#End Region

#Region "WEB"
    Public Function ConsultaCep(ByVal cep As String) As Boolean
        Web.Cep = cep
        If Not Web.ConsultaCep() Then Return False
        Endereco = Web.Endereco
        Bairro = Web.Bairro
        Cidade = Web.Cidade
        Estado = Web.Estado
        Return True
    End Function

    Public Function ProvedorWebGravaArquivo(ByVal endereco As String, ByVal arquivoLocal As String) As Boolean
        Try
            Using cliente As New Net.WebClient
            Dim resposta As String = Text.Encoding.ASCII.GetString(cliente.UploadFile(endereco, arquivoLocal))
            MensagemErroRetorno = IIf(resposta = "OK", "", resposta)
            Return resposta = "OK"
            End Using
        Catch ex As Exception
            MensagemErroRetorno = ex.Message
            Return False
        End Try
    End Function

    Public Function DownloadArquivo(ByVal endereco As String, ByVal arquivoLocal As String) As Boolean
        Try
            Dim cliente As New Net.WebClient
            cliente.DownloadFile(endereco, arquivoLocal)
            MensagemErroRetorno = ""
            Return True
        Catch ex As Exception
            MensagemErroRetorno = ex.Message
            Return False
        End Try
    End Function

    Public Function AcionaPaginaTrataRetornoXml(ByVal caminhoProvedor As String) As String
        Dim documento As New System.Xml.XmlDocument
        documento.XmlResolver = Nothing
        documento.Load(caminhoProvedor)
        For Each node As System.Xml.XmlNode In documento.DocumentElement.SelectNodes("/geral/funcoes")
            Return node.SelectSingleNode("resp").InnerText
        Next
        Return ""
    End Function

    Public Function XmlCriptografarDados(ByVal dadosCriptografar As String, ByVal criptografarArquivo As Boolean) As String
        Return AcionaPaginaTrataRetornoXml("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/criptografia.php?opcao=" & IIf(criptografarArquivo, "1", "0") & "&dados=" & dadosCriptografar)
    End Function
#End Region
End Class

''' <summary>
''' Time and percentage calculations.
''' </summary>
Public Class cls_utilitarios_calculo
    Public Function PorcentagemCalcularValor(ByVal valor As Double, ByVal porcentagem As Double) As Double
        Return valor * porcentagem / 100
    End Function

    ''' <summary>
    ''' The time from the start until now, e.g. "1 dia(s) 2h5min".
    ''' </summary>
    Public Function CalculoDiferencaDataHoraTexto(ByVal dataHoraInicio As Object) As String
        Return New cls_utilitarios_data().CalcularDiferencaDatas(CDate(dataHoraInicio), Date.Now)
    End Function

    Public Function CalculoDiferencaDataHoraHMS(ByVal dataHoraInicio As Object) As TimeSpan
        Dim tempo As TimeSpan = Date.Now.Subtract(CDate(dataHoraInicio))
        Return New TimeSpan(tempo.Days, tempo.Hours, tempo.Minutes, tempo.Seconds)
    End Function
End Class
