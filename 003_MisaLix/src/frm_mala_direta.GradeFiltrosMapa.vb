' Drives the direct-mail form's sector filters, the recipient grid and its summaries, a map of
' recipients and the linkage between the tab pages and the ribbon. A sector choice enables the
' matching filter controls, resets form-level paging counters and runs the matching load routine
' that fills GridView2. The grid then feeds three features: distinct counts of states, cities and
' districts in its footer, expand, collapse and print actions, and an HTML map page built from its
' rows and shown in WebBrowser1. Tab and ribbon handlers select each other's pages by caption, so
' the captions tested here must match the designer's page texts.
Imports DevExpress.XtraGrid.Views.Grid
Imports MySql.Data.MySqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraCharts
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting.XamlExport
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraRichEdit
Imports System.IO
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars.Docking
Imports ACBrNFeNET
Imports ACBrNFeNET.Enums
Imports ACBrNFeNET.NFe
Imports ACBrNFeNET.WinServices
Imports System.Security
Imports System.Net.Mail
Imports DevExpress.XtraDashboardLayout
Imports System.Globalization.CultureInfo
Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Partial Public Class frm_mala_direta
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reloads the grid for the sector named in cbosetor; an unmatched text does nothing. Each
    ''' branch resets the three counters to 0, 5000 and 0 before loading, so a new load starts from
    ''' those values rather than where an earlier load stopped. The business-type filter is shown
    ''' only for suppliers.
    ''' </summary>
    Private Sub CarregaSetorSelecao()
        On Error GoTo TrataErro
        Select Case cbosetor.Text
            Case "CLIENTES"
                ChkCbBRamoAtividade.Visible = False 'não exibe o ramo
                lblRamoAtive.Visible = False 'não exibe o ramo
                ContadorInicioBd = 0
                ContadorFinalBd = 5000
                TotalPaginaDados = 0
                CarregaTodosClientesGeral()
            Case "FUNCIONARIOS"
                ChkCbBRamoAtividade.Visible = False 'não exibe o ramo
                lblRamoAtive.Visible = False 'não exibe o ramo
                ContadorInicioBd = 0
                ContadorFinalBd = 5000
                TotalPaginaDados = 0
                CarregaTodosFuncionariosGeral()
            Case "FORNECEDORES"
                ChkCbBRamoAtividade.Visible = True 'exibe o ramo
                lblRamoAtive.Visible = True 'exibe o ramo
                ContadorInicioBd = 0
                ContadorFinalBd = 5000
                TotalPaginaDados = 0
                CarregaTodosFornecedoresGeral()
        End Select
        Exit Sub
' Any runtime error in the method jumps here and is logged through GravaErroGeral instead of being
' raised to the caller.
TrataErro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        CarregaSetorSelecao()
    End Sub

    ''' <summary>
    ''' Computes custom footer values for the Estado, Cidade and Bairro columns as the number of
    ''' distinct values, not the row count. The grid raises Start, then Calculate once per row, then
    ''' Finalize for each summary item, so the three form-level strings are cleared at Start and
    ''' rebuilt on each pass.
    ''' </summary>
    Private Sub GridView2_CustomSummaryCalculate1(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView2.CustomSummaryCalculate
        Dim columnId As Integer = Convert.ToInt32(CType(e.Item, DevExpress.XtraGrid.GridSummaryItem).Tag)
        Dim view = CType(sender, GridView)
        Dim _handleTotalSummary As Boolean
        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
            StrCampoEstados = ""
            StrCidades = ""
            StrBairros = ""
        End If
        ' Appends each row's value to a comma-joined list; the first value is assigned without a
        ' leading comma so the later Split yields no empty entry.
        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
            If StrCampoEstados = "" Then
                StrCampoEstados = CType(view.GetRowCellValue(e.RowHandle, "Estado"), String)
            Else
                StrCampoEstados = StrCampoEstados & "," & view.GetRowCellValue(e.RowHandle, "Estado")
            End If
            If StrCidades = "" Then
                StrCidades = CType(view.GetRowCellValue(e.RowHandle, "Cidade"), String)
            Else
                StrCidades = StrCidades & "," & view.GetRowCellValue(e.RowHandle, "Cidade")
            End If
            If StrBairros = "" Then
                StrBairros = CType(view.GetRowCellValue(e.RowHandle, "Bairro"), String)
            Else
                StrBairros = StrBairros & "," & view.GetRowCellValue(e.RowHandle, "Bairro")
            End If
        End If
        ' Only the item whose column matches is filled in. Example: Estado values SP, RJ, SP give
        ' "SP,RJ,SP", which splits to three entries, and Distinct leaves SP and RJ, so the footer
        ' shows 2.
        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
            _handleTotalSummary = False
            Dim _currentItemValue As Double = 0
            If e.IsTotalSummary Then
                _currentItemValue = 0
            Else
                _currentItemValue = 0
                If e.GroupRowHandle = -1 Then
                    _handleTotalSummary = True
                End If
            End If
            If e.Item Is view.Columns("Estado").SummaryItem Then
                If StrCampoEstados <> "" Then
                    Dim strCont() As String = Split(StrCampoEstados, ",")
                    Dim result = strCont.Distinct()
                    For Each itm In result
                        _currentItemValue += 1
                    Next
                    e.TotalValue = _currentItemValue
                Else
                    e.TotalValue = 0
                End If
            End If
            If e.Item Is view.Columns("Cidade").SummaryItem Then
                If StrCidades <> "" Then
                    Dim strCont() As String = Split(StrCidades, ",")
                    Dim result = strCont.Distinct()
                    For Each itm In result
                        _currentItemValue += 1
                    Next
                    e.TotalValue = _currentItemValue
                Else
                    e.TotalValue = 0
                End If
            End If
            If e.Item Is view.Columns("Bairro").SummaryItem Then
                If StrBairros <> "" Then
                    Dim strCont() As String = Split(StrBairros, ",")
                    Dim result = strCont.Distinct()
                    For Each itm In result
                        _currentItemValue += 1
                    Next
                    e.TotalValue = _currentItemValue
                Else
                    e.TotalValue = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Expands every group and every master row, passing True so ExpandAllRows skips its 300-row
    ''' cap, and sets print details to expanded so a later print keeps them open.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        On Error GoTo TrataErro
        Me.Enabled = False
        prgbar.Links.Item(0).Visible = True
        GridView2.OptionsPrint.ExpandAllDetails = True
        GridView2.ExpandAllGroups()
        ExpandAllRows(Me.GridView2, True)
        Me.Enabled = True
        prgbar.Links.Item(0).Visible = False
        Exit Sub
TrataErro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub

    ''' <summary>
    ''' Expands master rows one by one, showing progress in the first link of prgbar. Without
    ''' AbrirTodas the last handle is capped at 300, so rows 0 to 300 (301 rows) open. Example: 1000
    ''' rows gives 0 to 300 instead of 0 to 999. With no rows the limit is -1 and the loop does not
    ''' run.
    ''' </summary>
    Sub ExpandAllRows(View As GridView, Optional AbrirTodas As Boolean = False)

        With View
            ' BeginUpdate batches the visual changes, and the matching EndUpdate sits in Finally
            ' so the view is unlocked even if an expansion raises.
            .BeginUpdate()
            Try
                Dim TotalRows As Integer = .DataRowCount
                Dim Limimite As Double = TotalRows - 1
                If Not AbrirTodas Then
                    If Limimite > 300 Then
                        Limimite = 300
                    End If
                End If

                prgbar.Links.Item(0).Visible = True

                For I As Integer = 0 To Limimite
                    prgbar.Links.Item(0).Caption = I & " de " & TotalRows - 1
                    ' Lets the form repaint the caption while the loop runs on the UI thread.
                    My.Application.DoEvents()
                    .SetMasterRowExpanded(I, True)
                Next
                prgbar.Links.Item(0).Visible = False

            Finally
                .EndUpdate()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Reverses the expand action: groups and details are collapsed, and print details are no
    ''' longer forced open.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        On Error GoTo TrataErro
        Me.Enabled = False
        prgbar.Links.Item(0).Visible = True

        GridView2.CollapseAllGroups()
        GridView2.OptionsPrint.ExpandAllDetails = False
        GridView2.CollapseAllDetails()


        prgbar.Links.Item(0).Visible = False
        Me.Enabled = True
        Exit Sub
TrataErro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub

    ''' <summary>
    ''' Sets up the grid's print appearance before building the report. Groups are not expanded for
    ''' printing, detail views are included, and group footers and the footer panel print bold on
    ''' white. The styles are applied to GridView2 before the call so the printed report picks them
    ''' up.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        On Error GoTo TrataErro
        Me.Enabled = False
        prgbar.Links.Item(0).Visible = True

        GridView2.OptionsPrint.ExpandAllGroups = False
        GridView2.OptionsPrint.PrintDetails = True
        GridView2.OptionsPrint.UsePrintStyles = True
        GridView2.AppearancePrint.GroupFooter.BackColor = Color.White
        GridView2.AppearancePrint.GroupFooter.Font = New Font(GridView2.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
        GridView2.AppearancePrint.FooterPanel.Font = New Font(GridView2.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
        GridView2.AppearancePrint.FooterPanel.BackColor = Color.White
        FormataImpressaoRelatorio(GridControl1, "Cadastro de Clientes", "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
        Me.Enabled = True
        prgbar.Links.Item(0).Visible = False
        Exit Sub
TrataErro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        CarregaSetorSelecao()
    End Sub

    ''' <summary>
    ''' SomenteNumeros decides which key character reaches the box; typing is filtered here.
    ''' </summary>
    Private Sub txtidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtidade.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Catches text that bypasses the key filter, such as a paste, and clears the box when the
    ''' whole text is not numeric.
    ''' </summary>
    Private Sub txtidade_TextChanged(sender As Object, e As EventArgs) Handles txtidade.TextChanged
        If Not IsNumeric(txtidade.Text) Then
            txtidade.Text = ""
        End If
    End Sub

    Private Sub txtdiasempedidos_TextChanged(sender As Object, e As EventArgs) Handles txtdiasempedidos.TextChanged
        If Not IsNumeric(txtdiasempedidos.Text) Then
            txtdiasempedidos.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' No Handles clause, so these two run only if wired elsewhere; they apply the same key filter
    ''' and clearing rule to txtvalormes.
    ''' </summary>
    Private Sub txtvalormes_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtvalormes_TextChanged(sender As Object, e As EventArgs)
        If Not IsNumeric(txtvalormes.Text) Then
            txtvalormes.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Enables only the filters that apply to the chosen sector. Clients get every filter.
    ''' Employees lose the person-type and sex filters. Suppliers lose all of them but get the
    ''' business-type list, which buscaRamosAtividade fills each time this branch runs.
    ''' </summary>
    Private Sub HabilitaCampos()
        On Error GoTo TrataErro
        Select Case cbosetor.Text
            Case "CLIENTES"
                ChkCbBRamoAtividade.Visible = False 'não exibe o ramo
                lblRamoAtive.Visible = False 'não exibe o ramo
                cbopessoa.Enabled = True
                cbosexo.Enabled = True
                cbooperadoridade.Enabled = True
                txtidade.Enabled = True
                cbooperador.Enabled = True
                txtvalormes.Enabled = True
            Case "FORNECEDORES"
                ChkCbBRamoAtividade.Visible = True 'exibe o ramo
                lblRamoAtive.Visible = True 'exibe o ramo
                cbopessoa.Enabled = False
                cbosexo.Enabled = False
                cbooperadoridade.Enabled = False
                txtidade.Enabled = False
                cbooperador.Enabled = False
                txtvalormes.Enabled = False
                buscaRamosAtividade()
            Case "FUNCIONARIOS"
                ChkCbBRamoAtividade.Visible = False 'não exibe o ramo
                lblRamoAtive.Visible = False 'não exibe o ramo
                cbopessoa.Enabled = False
                cbosexo.Enabled = False
                cbooperadoridade.Enabled = True
                txtidade.Enabled = True
                cbooperador.Enabled = True
                txtvalormes.Enabled = True
        End Select
        Exit Sub
TrataErro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub

    Private Sub cbosetor_SelectedIndexChanged(sender As Object, e As EventArgs)
        HabilitaCampos()

    End Sub

    ''' <summary>
    ''' Builds a map page as one HTML string from the Google helper functions in a fixed order:
    ''' header, company start function, marker list opening, one marker per located record, list
    ''' closing, marker function and page end. Markers are added only between the list opening and
    ''' closing calls, so the helper order must not change.
    ''' </summary>
    Private Sub CarregaMapa()
        On Error GoTo TrataErro
        Me.Enabled = False
        prgbar.Links.Item(0).Visible = True
        prgbar.Links.Item(0).Caption = "Carregando Mapa"
        Dim I As Double
        Dim MapaCarregado As Boolean = False
        Dim Varquivo As FileStream
        Dim url As String
        Dim NomeArquivo, Informacoes As String
        Dim CoorClientes() As String
        Dim vJ As Double
        ' The company position is stored as "latitude;longitude"; the two fields are set only when
        ' the split yields at least two parts, otherwise they keep their earlier values.
        CoorClientes = Split(LatLongEmpresa, ";")
        If CoorClientes.Length > 1 Then
            LatitudeEmpresa = CoorClientes(0)
            LogitudeEmpresa = CoorClientes(1)
        End If
        Dim ContSemLocalizacao As Double = 0
        I = 1
        Informacoes = GoogleCabecalho()
        Informacoes = Informacoes & GoogleInicializaFuncaoEmpresa(13)
        Informacoes = Informacoes & GoogleInicializaVariavelMarcas()
        ' An empty grid maps every client not flagged as deleted, read straight from gw_clientes;
        ' otherwise only the rows currently in GridView2 are mapped.
        If GridView2.DataRowCount = 0 Then
            Sql = "select nome,lat,lng from gw_clientes where excluido=0"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                Do While RsTabela.Read
                    My.Application.DoEvents()
                    ' A record needs both coordinates; appending "" turns a database null into an
                    ' empty string for the test. Missing ones are counted for the message at the
                    ' end.
                    If RsTabela("lat") & "" <> "" And RsTabela("lng") & "" <> "" Then
                        Informacoes = Informacoes & GoogleIncluiMarcasMapa(RsTabela("nome"), RsTabela("lat"), RsTabela("lng"), I)
                        ' In this path the marker number rises only for located records, so
                        ' numbers run 1, 2, 3 without gaps.
                        I = I + 1
                        MapaCarregado = True
                    Else
                        ContSemLocalizacao = ContSemLocalizacao + 1
                    End If
                Loop
            End If
            RsTabela.Close()
        Else
            ' Here the marker number is the row position plus one, so skipped rows leave gaps.
            ' Example: rows 0 and 2 located, row 1 without coordinates, gives markers 1 and 3.
            For vJ = 0 To GridView2.DataRowCount - 1 Step 1
                If GridView2.GetRowCellValue(vJ, "Lat") & "" <> "" And GridView2.GetRowCellValue(vJ, "Long") & "" <> "" Then
                    Informacoes = Informacoes & GoogleIncluiMarcasMapa(GridView2.GetRowCellValue(vJ, "Nome\Fantasia"), GridView2.GetRowCellValue(vJ, "Lat"), GridView2.GetRowCellValue(vJ, "Long"), vJ + 1)
                    MapaCarregado = True
                Else
                    ContSemLocalizacao = ContSemLocalizacao + 1
                End If
            Next
        End If
        Informacoes = Informacoes & GoogleFinalizaVariavelMarcas()
        Informacoes = Informacoes & GoogleIncluiFuncaoMarcas()
        Informacoes = Informacoes & GoogleFinalizaPagina(False, "", False)


        ' The name is built from the date and the current hour, minute and second, with slashes
        ' removed so it can be used as a file name.
        NomeArquivo = CStr(Date.Now.Date) & CStr(Date.Now.Hour) & CStr(Date.Now.Minute) & CStr(Date.Now.Second)
        NomeArquivo = Replace(NomeArquivo, "/", "") & ".html"
        ' The TempImg folder must already exist under the startup folder; otherwise File.Create
        ' raises and control jumps to TrataErro with the form still disabled.
        If Not File.Exists(Application.StartupPath & "\TempImg\" & NomeArquivo) Then
            Varquivo = File.Create(Application.StartupPath & "\TempImg\" & NomeArquivo)
            Varquivo.Close()
        End If
        ' False replaces any earlier content of the file.
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\TempImg\" & NomeArquivo, Informacoes, False)
        url = Application.StartupPath & "\TempImg\"
        url = Replace(url, "\", "/") & NomeArquivo
        ' The page is written in every case, but it is shown only when at least one marker was
        ' added; otherwise the user gets a message instead.
        If MapaCarregado = True Then
            WebBrowser1.Navigate("file:///" & url)
        Else
            MsgBox("Não há registros a serem visualizados!", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, "Gw")
        End If
        Me.Enabled = True
        prgbar.Links.Item(0).Visible = False
        If ContSemLocalizacao > 0 Then
            MsgBox("Existe " & ContSemLocalizacao & " registro(s) sem sua localização!", MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal, "Gw")
        End If
        Exit Sub
TrataErro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        CarregaMapa()
    End Sub

    ''' <summary>
    ''' Lets the user set the page layout first, then opens the preview of the map currently loaded
    ''' in the browser.
    ''' </summary>
    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        WebBrowser1.ShowPageSetupDialog()
        WebBrowser1.ShowPrintPreviewDialog()
    End Sub

    ''' <summary>
    ''' Keeps the ribbon in step with the main tabs by matching tab captions to ribbon page
    ''' positions 0 to 3; a renamed tab stops switching the ribbon.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        If e.Page.Text = "Clientes" Then
            RibbonControl1.SelectedPage = RibbonControl1.Pages(0)
        End If
        If e.Page.Text = "Mapa" Then
            RibbonControl1.SelectedPage = RibbonControl1.Pages(1)
        End If
        If e.Page.Text = "Email Marketing" Then
            RibbonControl1.SelectedPage = RibbonControl1.Pages(2)
        End If
        If e.Page.Text = "Etiqueta/Envelope" Then
            RibbonControl1.SelectedPage = RibbonControl1.Pages(3)
        End If
    End Sub

    ''' <summary>
    ''' Does the reverse of the tab handler and also shows only the side navigation groups that suit
    ''' the chosen page. The ribbon page "Operações" opens tab 0, and "Etiqueta/Envelope" opens tab
    ''' 5, not 3, so ribbon and tab positions do not correspond one to one.
    ''' </summary>
    Private Sub RibbonControl1_SelectedPageChanging(sender As Object, e As DevExpress.XtraBars.Ribbon.RibbonPageChangingEventArgs) Handles RibbonControl1.SelectedPageChanging
        If e.Page.Text = "Operações" Then
            XtraTabControl1.SelectedTabPage = XtraTabControl1.TabPages(0)
            NavBarGroup1.Visible = True
            NavBarGroup4.Visible = True
            NavBarGroup6.Visible = False
        End If
        If e.Page.Text = "Mapa" Then
            XtraTabControl1.SelectedTabPage = XtraTabControl1.TabPages(1)
            NavBarGroup1.Visible = False
            NavBarGroup4.Visible = False
            NavBarGroup6.Visible = False
        End If
        If e.Page.Text = "Email Marketing" Then
            XtraTabControl1.SelectedTabPage = XtraTabControl1.TabPages(2)
            NavBarGroup6.Visible = False
            NavBarGroup1.Visible = True
            NavBarGroup4.Visible = True
        End If
        If e.Page.Text = "Etiqueta/Envelope" Then
            XtraTabControl1.SelectedTabPage = XtraTabControl1.TabPages(5)
            NavBarGroup6.Visible = True
            NavBarGroup1.Visible = False
            NavBarGroup4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Enables only the toolbar buttons that apply to the chosen campaign tab. The two later tabs
    ''' reload their data first, so the buttons act on freshly loaded models or campaigns.
    ''' </summary>
    Private Sub XtraTabControl2_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl2.SelectedPageChanged
        If e.Page.Text = "Novo Modelo" Then
            BarButtonItem10.Enabled = True
            BarButtonItem16.Enabled = False
            BarButtonItem11.Enabled = False
            BarButtonItem17.Enabled = False
            BarButtonItem18.Enabled = False
            BarButtonItem19.Enabled = False
        End If
        If e.Page.Text = "Gerar Campanha" Then
            CarregaModeloNovaCampanha()
            BarButtonItem10.Enabled = False
            BarButtonItem11.Enabled = False
            BarButtonItem16.Enabled = True
            BarButtonItem17.Enabled = True
            BarButtonItem18.Enabled = False
            BarButtonItem19.Enabled = False
        End If
        If e.Page.Text = "Campanhas Geradas" Then
            CarregaCampanhasCriadas()
            BarButtonItem10.Enabled = False
            BarButtonItem11.Enabled = False
            BarButtonItem16.Enabled = False
            BarButtonItem17.Enabled = False
            BarButtonItem18.Enabled = True
            BarButtonItem19.Enabled = True
        End If
    End Sub

End Class
