' Builds a master-detail grid of staff records read from gw_usuarios, filtered by the companies
' checked in grdViewEmpresas and by the profile type, title, birth-date part and age options on
' the form. Each filter becomes a SQL fragment appended to one query. Each row read is split
' across six DataTables that share the "Código" value. DataRelations then link the master table to
' the five detail tables, and five detail GridViews are rebuilt under GridControl1, one level per
' relation. The form stays disabled with the progress bar shown from the start of a load until
' every exit path, including the Catch, restores them.
Imports DevExpress.XtraExport
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Export
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid

Imports MySql.Data.MySqlClient

Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports Microsoft.Win32
Imports System.Net.Mail
Imports System.IO.Ports

Imports System.Data.OleDb


Partial Public Class frm_mala_direta
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Runs the whole load: checks the company selection and input boxes, builds the WHERE
    ''' fragments, reads the rows, links the tables and rebuilds the grid levels. Every early Exit
    ''' Sub first re-enables the form and hides the progress bar, so any new exit path must do the
    ''' same.
    ''' </summary>
    Private Sub CarregaTodosFuncionariosGeral()

        Try

            ' Processes pending window messages before the form is disabled and the progress bar
            ' link is shown.
            Call System.Windows.Forms.Application.DoEvents()
            prgbar.Links(0).Visible = True

            Me.Enabled = False
            Dim dsdados As New DataSet

            ' These names are used as DataTable names, DataRelation names and level-node names.
            ' GridControl attaches a level's view to the relation with the same name, so all three
            ' uses must stay identical.
            Dim strmaster As String = "Operadores"
            Dim strEndereco As String = "Endereço"
            Dim strContato As String = "Contato"
            Dim strDocumentos As String = "Documentos"
            Dim strFinanceiro As String = "Financeiro"
            Dim strDatas As String = "Datas"

            ' Unbinding and clearing columns makes GridView2 create its columns again from the new
            ' master table instead of keeping the layout from a previous run.
            GridControl1.DataSource = Nothing
            GridView2.Columns.Clear()

            ' Master table with one row per record. Column 0 "Código" is the key that each detail
            ' table repeats as its own column 0. The relations below refer to it by position.
            Dim vFuncionarios As New System.Data.DataTable(strmaster)
            vFuncionarios.Columns.Add("Código", GetType(Double))
            vFuncionarios.Columns.Add("Nome", GetType(String))
            vFuncionarios.Columns.Add("Sobrenome", GetType(String))
            vFuncionarios.Columns.Add("Perfil", GetType(String))
            vFuncionarios.Columns.Add("Setor", GetType(String))
            vFuncionarios.Columns.Add("Desabilitado", GetType(String))

            Dim vEnderecos As New System.Data.DataTable(strEndereco)
            vEnderecos.Columns.Add("Código", GetType(Double))
            vEnderecos.Columns.Add("Cep", GetType(String))
            vEnderecos.Columns.Add("Endereço", GetType(String))
            vEnderecos.Columns.Add("Número", GetType(String))
            vEnderecos.Columns.Add("Complemento", GetType(String))
            vEnderecos.Columns.Add("Referência", GetType(String))
            vEnderecos.Columns.Add("Bairro", GetType(String))
            vEnderecos.Columns.Add("Cidade", GetType(String))
            vEnderecos.Columns.Add("Estado", GetType(String))

            Dim vContatos As New System.Data.DataTable(strContato)
            vContatos.Columns.Add("Código", GetType(Double))
            vContatos.Columns.Add("Tel. Fixo", GetType(String))
            vContatos.Columns.Add("Tel. Celular", GetType(String))
            vContatos.Columns.Add("E-mail", GetType(String))

            Dim vDocumentos As New System.Data.DataTable(strDocumentos)
            vDocumentos.Columns.Add("Código", GetType(Double))
            vDocumentos.Columns.Add("CPF", GetType(String))
            vDocumentos.Columns.Add("RG", GetType(String))
            vDocumentos.Columns.Add("Carteira Profissional", GetType(String))

            Dim vFinanceiro As New System.Data.DataTable(strFinanceiro)
            vFinanceiro.Columns.Add("Código", GetType(Double))
            vFinanceiro.Columns.Add("Cargo", GetType(String))
            vFinanceiro.Columns.Add("Salário/Prolabore", GetType(Double))
            vFinanceiro.Columns.Add("Comissão", GetType(String))
            vFinanceiro.Columns.Add("Pontos", GetType(Double))
            vFinanceiro.Columns.Add("Plano 1", GetType(String))
            vFinanceiro.Columns.Add("Plano 2", GetType(String))
            vFinanceiro.Columns.Add("Plano 3", GetType(String))
            vFinanceiro.Columns.Add("Plano 4", GetType(String))

            Dim vDatasAdicionais As New System.Data.DataTable(strDatas)
            vDatasAdicionais.Columns.Add("Código", GetType(Double))
            vDatasAdicionais.Columns.Add("Data de Nascimento", GetType(Date))
            vDatasAdicionais.Columns.Add("Data de Admissão", GetType(Date))

            ' The AddRange order fixes the indexes 0 to 5 that gv1 to gv5 use later through
            ' dsdados.Tables(1) to Tables(5). Reordering the tables here would populate a view
            ' with another table's columns.
            dsdados.Tables.AddRange(New System.Data.DataTable() {vFuncionarios, vEnderecos, vContatos, vDocumentos, vFinanceiro, vDatasAdicionais})

            Dim linhadadosadd As DataRow = vFuncionarios.NewRow

            Dim perfil As String = ""
            Dim sexo As String = ""
            Dim datas As String = ""
            Dim selempresas As String = ""

            Call cbopessoa.Focus()

            ' Counts the checked companies. The count decides whether the filter uses "=", "in
            ' (...)", or whether the load is cancelled.
            Dim empresaschecadas As Double = 0

            'Checando as empresas qual será filtrado.
            For E As Integer = 0 To Me.grdViewEmpresas.RowCount - 1
                grdViewEmpresas.SelectRow(E)
                'limpa se tiver algo selecionado para não dar erro no filtro
                'checa as empresas selecionada do grid..
                If grdViewEmpresas.GetRowCellValue(E, "Checar") = "1" Then
                    empresaschecadas = empresaschecadas + 1
                End If
            Next

            ' With no company checked the load stops before any query runs.
            If empresaschecadas <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa, operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Me.Enabled = True
                prgbar.Links(0).Visible = False
                Exit Sub
            ElseIf empresaschecadas = 1 Then
                For E As Integer = 0 To Me.grdViewEmpresas.RowCount - 1
                    If grdViewEmpresas.GetRowCellValue(E, "Checar") = "1" Then
                        ' A single checked company gives, for example, " AND idLoja = '3'".
                        selempresas = " AND idLoja = '" & grdViewEmpresas.GetRowCellValue(E, "Código") & "'"
                    End If
                Next
            ElseIf empresaschecadas > 1 Then
                ' Several checked companies build an IN list. The first one opens it as " AND
                ' idLoja in ('3'". Each later one appends ", '7'". The closing parenthesis is
                ' added after the loop, giving " AND idLoja in ('3', '7')".
                For E As Integer = 0 To Me.grdViewEmpresas.RowCount - 1
                    If grdViewEmpresas.GetRowCellValue(E, "Checar") = "1" Then
                        If selempresas = "" Then
                            selempresas = " AND idLoja in ('" & grdViewEmpresas.GetRowCellValue(E, "Código") & "'"
                        Else
                            selempresas = selempresas & ", '" & grdViewEmpresas.GetRowCellValue(E, "Código") & "'"
                        End If
                    End If
                Next
                selempresas = selempresas & ")"
            End If


            ' For DIA/MÊS, when the first two characters are digits, the whole text must parse as
            ' a date (for example "15/08"). Text shorter than two characters makes Substring
            ' throw, and the Catch block then handles it.
            If cbooperador.Text = "DIA/MÊS" Then
                Dim data As String
                data = txtvalormes.Text
                Dim mediaporcento As String = data.Substring(0, 2)
                If IsNumeric(mediaporcento) Then
                    If Not IsDate(txtvalormes.Text) Then
                        MsgBox("Dia e Mês Informado inválido", MsgBoxStyle.Critical, "Gw")
                        Call Me.txtvalormes.Focus()
                        Me.Enabled = True
                        prgbar.Links(0).Visible = False
                        Exit Sub
                    End If
                End If
            End If

            Dim valor As Integer
            ' A numeric value must be positive or the load stops. Non-numeric text such as "15/08"
            ' becomes 0 and passes.
            If IsNumeric(txtvalormes.Text) Then
                valor = CInt(txtvalormes.Text)
                If valor <= 0 Then
                    MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Gw")
                    Call Me.txtvalormes.Focus()
                    Me.Enabled = True
                    prgbar.Links(0).Visible = False
                    Exit Sub
                End If
            Else
                valor = 0
            End If

            Dim idadebanco As Integer
            ' The age must be a positive number. Non-numeric text becomes 0, and that 0 is what
            ' goes into the age comparison below when it is used.
            If IsNumeric(txtidade.Text) Then
                idadebanco = CInt(txtidade.Text)
                If idadebanco <= 0 Then
                    MsgBox("Idade informada inválida!", MsgBoxStyle.Critical, "Gw")
                    Call Me.txtidade.Focus()
                    Me.Enabled = True
                    prgbar.Links(0).Visible = False
                    Exit Sub
                End If
            Else
                idadebanco = 0
            End If

            'Verificando se o usuario selecionado é Fisica o Juridica..
            If cbopessoa.Text <> "AMBOS" Then
                ' With any choice other than AMBOS, everything that is not FISICA is treated as
                ' JURIDICA.
                If cbopessoa.Text = "FISICA" Then
                    perfil = " and tipo_cliente='FISICA'"
                Else
                    perfil = " and tipo_cliente='JURIDICA'"
                End If
            End If


            If cbosexo.Text <> "AMBOS" Then
                ' Sex is filtered through the titulo column: HOMEM matches 'Sr(o),' and any other
                ' non-AMBOS choice matches 'Sr(a),'.
                If cbosexo.Text = "HOMEM" Then
                    sexo = " and titulo='Sr(o),'"
                Else
                    sexo = " and titulo='Sr(a),'"
                End If
            End If

            Dim data_ser As Date = Date.Now

            Dim idfuncionario As String = "0"
            TotalClientes = 0

            ' Both spellings of the month option are accepted. The typed month is placed into a
            ' complete date with a fixed year and day, so MONTH() returns just that month. For
            ' example, "8" gives MONTH('2014-8-24') = 8, which is compared with the month of
            ' data_nascimento read as '%Y-%m-%d'.
            If (cbooperador.Text = "MÊS" Or cbooperador.Text = "MêS") And txtvalormes.Text <> "" Then
                datas = " and MONTH(STR_TO_DATE(data_nascimento, '%Y-%m-%d')) = MONTH('" & "2014-" & MySqlHelper.EscapeString(txtvalormes.Text) & "-24')"

            ElseIf cbooperador.Text = "DIA" And txtvalormes.Text <> "" Then
                ' The typed day is placed into a May date, so DAY() returns it. Any day from 1 to
                ' 31 is a valid May day, for example "15" gives 15.
                datas = " and DAY(STR_TO_DATE(data_nascimento, '%Y-%m-%d')) = DAY('" & "2014-05-" & MySqlHelper.EscapeString(txtvalormes.Text) & "')"

            ElseIf cbooperador.Text = "ANO" And txtvalormes.Text <> "" Then
                ' The typed year is placed before a fixed month and day, so Year() returns the
                ' typed year.
                datas = " and Year(STR_TO_DATE(data_nascimento, '%Y-%m-%d')) = Year('" & "" & MySqlHelper.EscapeString(txtvalormes.Text) & "-05-24')"

            ElseIf cbooperador.Text = "DIA/MÊS" And txtvalormes.Text <> "" Then
                Dim data As String
                data = txtvalormes.Text
                Dim dia As String
                Dim mes As String
                Dim mediaporcento As String = data.Substring(0, 2)
                If IsNumeric(mediaporcento) Then
                    dia = data.Substring(0, 2)
                    mes = data.Substring(3, Math.Min(2, data.Length - 3))
                    datas = " and DAY(STR_TO_DATE(data_nascimento, '%Y-%m-%d')) = DAY('" & "2014-05-" & dia & "') and  MONTH(STR_TO_DATE(data_nascimento, '%Y-%m-%d')) = MONTH('" & "2014-" & mes & "-24')"
                End If

            Else
                datas = ""
            End If

            Dim ConsultaIdades As String = ""
            ' The operator is accepted only when trimming <, >, =, ! and spaces leaves nothing,
            ' that is, when it consists only of comparison characters. Only such text is
            ' concatenated into the SQL.
            If cbooperadoridade.Text <> "" And txtidade.Text <> "" AndAlso cbooperadoridade.Text.Trim("<"c, ">"c, "="c, "!"c, " "c) = "" Then

                ' Age is the difference in years minus one when this year's month-day is still
                ' before the birth month-day. The '00-%m-%d' strings compare as text, and the
                ' boolean result counts as 1 or 0 in MySQL. For example, a year difference of 34
                ' with the birthday not yet reached gives 33. Rows with an empty data_nascimento
                ' are excluded.
                ConsultaIdades = " and data_nascimento <> '' and DATE_FORMAT(NOW( ),'%Y') - DATE_FORMAT(STR_TO_DATE(data_nascimento, '%Y-%m-%d'),'%Y') - (DATE_FORMAT(NOW( ),'00-%m-%d') < DATE_FORMAT(STR_TO_DATE(data_nascimento, '%Y-%m-%d'),'00-%m-%d')) " & cbooperadoridade.Text & " " & CStr(idadebanco) & ""

            End If


            ' Each fragment starts with its own " and" or " AND", so each one can be left empty
            ' independently. "group by id" returns at most one row per id, ordered by id.
            Sql = "select * from gw_usuarios where excluido=0 " & perfil & sexo & datas & ConsultaIdades & selempresas & " group by id order by id asc"
            RealizaConecaoMysql(Sql)
            ' With no rows, the six tables stay empty, and the relations and levels below are
            ' still built, so the grid shows an empty result.
            If RsTabela.HasRows = True Then

                While RsTabela.Read

                    ' Keeps the window repainting during a long read. The form is disabled, so
                    ' this cannot let the user start another load.
                    Call System.Windows.Forms.Application.DoEvents()

                    ' Each reader row adds exactly one row to each of the six tables, all carrying
                    ' the same codigo. Each master row therefore has one child per relation.
                    linhadadosadd = vFuncionarios.NewRow
                    linhadadosadd.Item("Código") = RsTabela.Item("codigo")
                    linhadadosadd.Item("Nome") = RsTabela.Item("nome")
                    linhadadosadd.Item("Sobrenome") = RsTabela.Item("sobrenome")
                    linhadadosadd.Item("Perfil") = RsTabela.Item("perfil")
                    linhadadosadd.Item("Setor") = RsTabela.Item("setor_trabalho")
                    ' A desabilitado value of 0 shows as "NAO". Any other value shows as "SIM".
                    If RsTabela.Item("desabilitado") = 0 Then
                        linhadadosadd.Item("Desabilitado") = "NAO"
                    Else
                        linhadadosadd.Item("Desabilitado") = "SIM"
                    End If
                    vFuncionarios.Rows.Add(linhadadosadd)

                    linhadadosadd = vEnderecos.NewRow
                    linhadadosadd.Item("Código") = RsTabela.Item("codigo")
                    linhadadosadd.Item("Cep") = RsTabela.Item("cep")
                    linhadadosadd.Item("Endereço") = RsTabela.Item("endereco")
                    linhadadosadd.Item("Número") = RsTabela.Item("numero")
                    linhadadosadd.Item("Complemento") = RsTabela.Item("complemento")
                    linhadadosadd.Item("Referência") = RsTabela.Item("referencia")
                    linhadadosadd.Item("Bairro") = RsTabela.Item("bairro")
                    linhadadosadd.Item("Cidade") = RsTabela.Item("cidade")
                    linhadadosadd.Item("Estado") = RsTabela.Item("estado")
                    vEnderecos.Rows.Add(linhadadosadd)

                    linhadadosadd = vContatos.NewRow
                    linhadadosadd.Item("Código") = RsTabela.Item("codigo")
                    linhadadosadd.Item("Tel. Fixo") = RsTabela.Item("telfixo")
                    linhadadosadd.Item("Tel. Celular") = RsTabela.Item("celular")
                    linhadadosadd.Item("E-mail") = RsTabela.Item("email")
                    vContatos.Rows.Add(linhadadosadd)

                    linhadadosadd = vDocumentos.NewRow
                    linhadadosadd.Item("Código") = RsTabela.Item("codigo")
                    linhadadosadd.Item("CPF") = RsTabela.Item("cpf")
                    linhadadosadd.Item("RG") = RsTabela.Item("rg")
                    linhadadosadd.Item("Carteira Profissional") = RsTabela.Item("carteira")
                    vDocumentos.Rows.Add(linhadadosadd)

                    linhadadosadd = vFinanceiro.NewRow
                    linhadadosadd.Item("Código") = RsTabela.Item("codigo")
                    linhadadosadd.Item("Cargo") = RsTabela.Item("funcao")
                    linhadadosadd.Item("Salário/Prolabore") = RsTabela.Item("salario")
                    linhadadosadd.Item("Comissão") = RsTabela.Item("orcamento_comissao")
                    linhadadosadd.Item("Pontos") = RsTabela.Item("pontos")
                    linhadadosadd.Item("Plano 1") = RsTabela.Item("plano1")
                    linhadadosadd.Item("Plano 2") = RsTabela.Item("plano2")
                    linhadadosadd.Item("Plano 3") = RsTabela.Item("plano3")
                    linhadadosadd.Item("Plano 4") = RsTabela.Item("plano4")
                    vFinanceiro.Rows.Add(linhadadosadd)

                    linhadadosadd = vDatasAdicionais.NewRow
                    linhadadosadd.Item("Código") = RsTabela.Item("codigo")
                    linhadadosadd.Item("Data de Nascimento") = RsTabela.Item("data_nascimento")
                    linhadadosadd.Item("Data de Admissão") = RsTabela.Item("admissao")
                    vDatasAdicionais.Rows.Add(linhadadosadd)

                End While
            End If

            ' The reader is closed once reading ends, whether or not it returned rows.
            RsTabela.Close()

            ' Passing False for createConstraints adds no unique or foreign-key constraints.
            ' Repeated or unmatched "Código" values therefore do not throw; they just link by
            ' equal values.
            Dim dr1 As DataRelation = New DataRelation(strEndereco,
                                           New DataColumn() {dsdados.Tables(strmaster).Columns(0)},
                                           New DataColumn() {dsdados.Tables(strEndereco).Columns(0)},
                                           False)

            dsdados.Relations.Add(dr1)

            Dim dr2 As DataRelation = New DataRelation(strContato,
                                          New DataColumn() {dsdados.Tables(strmaster).Columns(0)},
                                          New DataColumn() {dsdados.Tables(strContato).Columns(0)},
                                          False)

            dsdados.Relations.Add(dr2)

            Dim dr3 As DataRelation = New DataRelation(strDocumentos,
                                          New DataColumn() {dsdados.Tables(strmaster).Columns(0)},
                                          New DataColumn() {dsdados.Tables(strDocumentos).Columns(0)},
                                          False)

            dsdados.Relations.Add(dr3)

            Dim dr4 As DataRelation = New DataRelation(strFinanceiro,
                                          New DataColumn() {dsdados.Tables(strmaster).Columns(0)},
                                          New DataColumn() {dsdados.Tables(strFinanceiro).Columns(0)},
                                          False)

            dsdados.Relations.Add(dr4)

            Dim dr5 As DataRelation = New DataRelation(strDatas,
                                          New DataColumn() {dsdados.Tables(strmaster).Columns(0)},
                                          New DataColumn() {dsdados.Tables(strDatas).Columns(0)},
                                          False)

            dsdados.Relations.Add(dr5)

            ' Only the master table is bound. The detail tables are reached through the dataset
            ' relations defined above.
            GridControl1.DataSource = dsdados.Tables(strmaster)

            ' Groups the main view first by "Código" and then by "Nome". The groups are expanded
            ' below, and a group footer is always shown.
            GridView2.Columns("Código").GroupIndex = 0
            GridView2.Columns("Nome").GroupIndex = 1

            'PARA ADICIONAR OS FILTROS NA COLUNA /GRID
            GridView2.Columns("Nome").OptionsFilter.FilterPopupMode =
                DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
            GridView2.Columns("Sobrenome").OptionsFilter.FilterPopupMode =
                DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
            GridView2.Columns("Perfil").OptionsFilter.FilterPopupMode =
                DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
            GridView2.Columns("Setor").OptionsFilter.FilterPopupMode =
                DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
            GridView2.Columns("Desabilitado").OptionsFilter.FilterPopupMode =
                DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            GridView2.OptionsView.ShowFooter = True
            GridView2.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

            GridView2.ExpandAllGroups()

            ' Tabs and views from a previous run are removed before the new ones are added.
            For Each oldNode As DevExpress.XtraGrid.GridLevelNode In GridControl1.LevelTree.Nodes
                GridControl1.ViewCollection.Remove(oldNode.LevelTemplate)
                oldNode.LevelTemplate.Dispose()
            Next
            GridControl1.LevelTree.Nodes.Clear()

            ' Each load creates five new views owned by GridControl1. They must be in
            ' ViewCollection and attached to a level whose name matches a relation name to be used
            ' as detail views.
            Dim gv1 As New DevExpress.XtraGrid.Views.Grid.GridView(GridControl1)
            Dim gv2 As New DevExpress.XtraGrid.Views.Grid.GridView(GridControl1)
            Dim gv3 As New DevExpress.XtraGrid.Views.Grid.GridView(GridControl1)
            Dim gv4 As New DevExpress.XtraGrid.Views.Grid.GridView(GridControl1)
            Dim gv5 As New DevExpress.XtraGrid.Views.Grid.GridView(GridControl1)

            ' Add the views to the grid.
            GridControl1.ViewCollection.Add(gv1)
            GridControl1.ViewCollection.Add(gv2)
            GridControl1.ViewCollection.Add(gv3)
            GridControl1.ViewCollection.Add(gv4)
            GridControl1.ViewCollection.Add(gv5)

            ' Add a tab for each level.
            Dim node1 As DevExpress.XtraGrid.GridLevelNode =
                GridControl1.LevelTree.Nodes.Add(strEndereco, gv1)
            Dim node2 As DevExpress.XtraGrid.GridLevelNode =
                GridControl1.LevelTree.Nodes.Add(strContato, gv2)
            Dim node3 As DevExpress.XtraGrid.GridLevelNode = GridControl1.LevelTree.Nodes.Add(strDocumentos, gv3)
            Dim node4 As DevExpress.XtraGrid.GridLevelNode = GridControl1.LevelTree.Nodes.Add(strFinanceiro, gv4)
            Dim node5 As DevExpress.XtraGrid.GridLevelNode = GridControl1.LevelTree.Nodes.Add(strDatas, gv5)

            ' Set properties for each view.
            With gv1
                ' Each view gets the columns of its own table. Column 0 is hidden because it
                ' repeats the master key. Editing and new rows are disabled, and the caption shows
                ' which detail level is open.
                .Name = "gv1"
                .PopulateColumns(dsdados.Tables(1))
                .Columns(0).Visible = False
                .Columns(1).Visible = True
                .OptionsBehavior.Editable = False
                .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                .OptionsDetail.AllowExpandEmptyDetails = True
                .OptionsDetail.AllowZoomDetail = True
                .OptionsDetail.ShowDetailTabs = True
                .OptionsView.ShowGroupPanel = False
                .OptionsView.ShowViewCaption = True
            End With

            With gv2
                .Name = "gv2"
                .PopulateColumns(dsdados.Tables(2))
                .Columns(0).Visible = False
                .Columns(1).Visible = True
                .OptionsBehavior.Editable = False
                .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                .OptionsDetail.AllowExpandEmptyDetails = True
                .OptionsDetail.AllowZoomDetail = True
                .OptionsDetail.ShowDetailTabs = True
                .OptionsView.ShowGroupPanel = False
                .OptionsView.ShowViewCaption = True
            End With

            With gv3
                .Name = "gv3"
                .PopulateColumns(dsdados.Tables(3))
                .Columns(0).Visible = False
                .Columns(1).Visible = True
                .OptionsBehavior.Editable = False
                .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                .OptionsDetail.AllowExpandEmptyDetails = True
                .OptionsDetail.AllowZoomDetail = True
                .OptionsDetail.ShowDetailTabs = True
                .OptionsView.ShowGroupPanel = False
                .OptionsView.ShowViewCaption = True
            End With

            With gv4
                .Name = "gv4"
                .PopulateColumns(dsdados.Tables(4))
                .Columns(0).Visible = False
                .Columns(1).Visible = True

                ' "c2" formats the salary as currency with two decimals, using the current
                ' culture's settings.
                .Columns("Salário/Prolabore").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                .Columns("Salário/Prolabore").DisplayFormat.FormatString = "c2"

                .OptionsBehavior.Editable = False
                .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                .OptionsDetail.AllowExpandEmptyDetails = True
                .OptionsDetail.AllowZoomDetail = True
                .OptionsDetail.ShowDetailTabs = True
                .OptionsView.ShowGroupPanel = False
                .OptionsView.ShowViewCaption = True
            End With

            With gv5
                .Name = "gv5"
                .PopulateColumns(dsdados.Tables(5))
                .Columns(0).Visible = False
                .Columns(1).Visible = True
                .OptionsBehavior.Editable = False
                .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                .OptionsDetail.AllowExpandEmptyDetails = True
                .OptionsDetail.AllowZoomDetail = True
                .OptionsDetail.ShowDetailTabs = True
                .OptionsView.ShowGroupPanel = False
                .OptionsView.ShowViewCaption = True
            End With


            ' Printing or exporting GridView2 then includes every detail level expanded, not only
            ' the master rows.
            GridView2.OptionsPrint.ExpandAllDetails = True

            ExpandAllRows(GridView2, False)

            ' Best-fits whichever view has focus after the rebuild. Every view created here is a
            ' GridView, so the cast holds for them.
            CType(GridControl1.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

            Me.Enabled = True
            prgbar.Links(0).Visible = False

        Catch ex As Exception
            ' Any failure re-enables the form, hides the progress bar and passes the message to
            ' GravaErroGeral. Nothing is rethrown, so the caller continues as if the load had
            ' returned normally.
            Me.Enabled = True
            prgbar.Links(0).Visible = False
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub


End Class
