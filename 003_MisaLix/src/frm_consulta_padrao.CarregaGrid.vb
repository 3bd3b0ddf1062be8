' Fills the standard lookup form's grid with rows chosen by the mode in
' MdlFuncoesGerais.FormConsultaPadrao, the field picked in cboOpcaoPesquisa and the text typed in
' txtCriterioPesquisa. Each mode adds its own display columns to the DataTable dtv, runs its
' search either through a business object (fornecedor, Clientes, Operadores, recebimento) or
' through MdlFuncoesGerais.RealizaConecaoMysqlDataTable, and copies the result rows into dtv,
' sometimes after extra per-row queries that decide whether a row is kept. After the mode switch,
' dtv becomes the grid's DataSource and the view is resized and focused. Every SQL text built here
' restricts rows to excluido=0. Exceptions outside the transfer branch's own handler are recorded
' through MdErroGeral.GravaErroGeral rather than shown to the user.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports MySql.Data.MySqlClient
Partial Public Class frm_consulta_padrao
    Inherits XtraForm

    'A responsabilidade desse trecho de codigo é carregar o grid de acordo com os paremetros fornecidos
    Private Sub CarregarGridConsultaPadrao()

        ' The whole load runs inside one handler, so a failure in any query or row copy stops the
        ' load before dtv is bound to the grid, and the error is only logged.
        Try

            ' Holds the main search result. It starts as an empty table, so when cboOpcaoPesquisa
            ' holds a text that no inner Select Case matches, Rows.Count is 0 and the copy loops
            ' add nothing.
            Dim dtb As New DataTable
            ' Reused for the per-row lookups (user profile, technical sheet rows). Each lookup
            ' reassigns it, so only the current row's result is ever read.
            Dim dtbitens As New DataTable
            ' The table actually shown in the grid. Its column names are the grid headers, and
            ' "Código" is typed Double so that codes sort numerically, for example 9 before 10.
            Dim dtv As New DataTable
            Dim dtb_controle As New DataTable

            ' Uppercases, strips accents and trims the criterion and writes it back to the text
            ' box, so the user sees exactly what is searched. For example " ação " becomes "ACAO"
            ' when RemoveAcentos maps the accented letters.
            txtCriterioPesquisa.Text = Trim(RemoveAcentos(UCase(txtCriterioPesquisa.Text)))

            ' Each mode sets up the grid for one calling screen. A mode not listed here adds no
            ' columns, so an empty dtv is bound to the grid.
            Select Case MdlFuncoesGerais.FormConsultaPadrao
                '12/05/2016 - Alterado para reutilizar o form de concilição caixa também
                '22/08/2016 - Inserido condição para utilizar o mesmo campo em orçamento
                Case "FINANCEIRO LANCAMENTO DE CONTAS", "FINANCEIRO CONCILIACAO CAIXA", "ORCAMENTO LANCAMENTO DE CONTAS"

                    ' The financial and budget screens share one column layout per sector. For an
                    ' unlisted sector, dtv stays without columns.
                    Select Case cboSetorPesquisa.Text

                        Case "FORNECEDORES"

                            dtv.Columns.Add("Código", GetType(System.Double))
                            dtv.Columns.Add("Nome/Fantasia", GetType(System.String))
                            dtv.Columns.Add("SobreNome/Razão", GetType(System.String))
                            dtv.Columns.Add("Cnpj", GetType(System.String))

                            fornecedor.IdLojaCadastro = mdllicenca.Idloja
                            ' Passes the combo text as the field to search and the criterion again
                            ' through RemoveAcentos. The returned table must have the columns
                            ' codigo, fantasia, razao and cnpj, because the loop below reads them
                            ' by name.
                            dtb = fornecedor.ConsultaFornecedorCampoTabelaEspecifica(cboOpcaoPesquisa.Text, RemoveAcentos(Me.txtCriterioPesquisa.Text))

                            If (dtb.Rows.Count > 0) Then
                                Dim i As Integer
                                For i = 0 To dtb.Rows.Count - 1 Step 1
                                    dtv.Rows.Add(dtb.Rows(i)("codigo") _
                                    , dtb.Rows(i)("fantasia") _
                                    , dtb.Rows(i)("razao") _
                                    , dtb.Rows(i)("cnpj"))

                                Next
                            End If

                        Case "CLIENTES"
                            dtv.Columns.Add("Código", GetType(System.Double))
                            dtv.Columns.Add("Nome/Fantasia", GetType(System.String))
                            dtv.Columns.Add("SobreNome/Razão", GetType(System.String))
                            dtv.Columns.Add("Cnpj", GetType(System.String))


                            ' Maps the combo's display text to the option name the Clientes object
                            ' uses. If the combo text matches none of the three cases,
                            ' OpcaoPessquisa keeps whatever value it had from an earlier search.
                            Select Case cboOpcaoPesquisa.Text
                                Case "Nome/Fantasia"
                                    Clientes.OpcaoPessquisa = "FANTASIA"
                                Case "SobreNome/Razão"
                                    Clientes.OpcaoPessquisa = "RAZÃO SOCIAL"
                                Case "Cnpj/Cpf"
                                    Clientes.OpcaoPessquisa = "CNPJ"
                            End Select

                            Clientes.PalavraPesquisa = RemoveAcentos(Me.txtCriterioPesquisa.Text)
                            Clientes.idLojaCadastro = mdllicenca.Idloja


                            ' Takes no arguments and works from the properties set just above, so
                            ' the option, the search word and the store id must all be assigned
                            ' before this call.
                            dtb = Clientes.CarregaListaClientes

                            If (dtb.Rows.Count > 0) Then
                                Dim i As Integer
                                For i = 0 To dtb.Rows.Count - 1 Step 1
                                    ' This result already uses display names ("Código",
                                    ' "Nome/Fantasia", "Sobrenome/Razão") rather than field names.
                                    ' The Cnpj cell is filled with an empty string, so client rows
                                    ' always show a blank Cnpj.
                                    dtv.Rows.Add(dtb.Rows(i)("Código") _
                                    , dtb.Rows(i)("Nome/Fantasia") _
                                    , dtb.Rows(i)("Sobrenome/Razão") _
                                    , "")
                                Next
                            End If
                        Case "FUNCIONARIOS"

                            dtv.Columns.Add("Código", GetType(System.Double))
                            dtv.Columns.Add("Nome", GetType(System.String))
                            dtv.Columns.Add("SobreNome", GetType(System.String))
                            dtv.Columns.Add("Cpf", GetType(System.String))

                            Operadores.IdLojaCadastro = mdllicenca.Idloja
                            ' Same pattern as suppliers: the combo text is used as the field name,
                            ' and the rows must expose codigo, nome, sobrenome and cpf.
                            dtb = Operadores.ConsultaOperadorCampoEspecifico(cboOpcaoPesquisa.Text, RemoveAcentos(Me.txtCriterioPesquisa.Text))
                            If (dtb.Rows.Count > 0) Then
                                Dim i As Integer
                                For i = 0 To dtb.Rows.Count - 1 Step 1
                                    dtv.Rows.Add(dtb.Rows(i)("codigo") _
                                    , dtb.Rows(i)("nome") _
                                    , dtb.Rows(i)("sobrenome") _
                                    , dtb.Rows(i)("cpf"))
                                Next
                            End If

                        Case "RECEBIMENTOS"
                            recebimento.IdLojaCadastro = mdllicenca.Idloja
                            dtv.Columns.Add("Código", GetType(System.Double))
                            dtv.Columns.Add("Espécie", GetType(System.String))
                            dtv.Columns.Add("Tipo", GetType(System.String))
                            dtv.Columns.Add("Dias", GetType(Double))
                            dtv.Columns.Add("Taxa %", GetType(System.Double))

                            Operadores.IdLojaCadastro = mdllicenca.Idloja
                            ' Receipt types are listed without using the criterion or the search
                            ' option. The loop maps id, Descrição, Tipo, Dias and Desconto% onto
                            ' the five display columns.
                            dtb = recebimento.CarregaInformacaoGrid

                            If (dtb.Rows.Count > 0) Then
                                For i = 0 To dtb.Rows.Count - 1 Step 1
                                    dtv.Rows.Add(dtb.Rows(i)("id") _
                                    , dtb.Rows(i)("Descrição") _
                                    , dtb.Rows(i)("Tipo") _
                                    , dtb.Rows(i)("Dias") _
                                    , dtb.Rows(i)("Desconto%"))
                                Next
                            End If
                            ' Binds the grid straight to a new result of CarregaInformacaoGrid.
                            ' The common binding after the outer Select Case then replaces it with
                            ' dtv, which has the columns built above.
                            Me.grdControlConsultaPadrao.DataSource = recebimento.CarregaInformacaoGrid
                            Me.grdViewConsultaPadrao.BestFitColumns()
                    End Select

                    'UTILIZADO PARA FAZER O INVENTARIO
                    '09/05/2016 - Alteração para utilizar o mesmo form para requisição removendo o inventario
                Case "OPERADOR INVENTARIO", "OPERADOR REQUISICAO"

                    ' Clears the binding before the new search, so the grid is empty if the search
                    ' fails before dtv is bound.
                    Me.grdControlConsultaPadrao.DataSource = Nothing

                    dtv.Columns.Add("Código", GetType(System.Double))
                    dtv.Columns.Add("Nome", GetType(System.String))
                    dtv.Columns.Add("Sobrenome", GetType(System.String))
                    dtv.Columns.Add("Telefone", GetType(System.String))
                    dtv.Columns.Add("Celular", GetType(System.String))
                    dtv.Columns.Add("Email", GetType(System.String))
                    dtv.Columns.Add("Endereço", GetType(System.String))
                    dtv.Columns.Add("N°", GetType(System.String))
                    dtv.Columns.Add("Bairro", GetType(System.String))
                    dtv.Columns.Add("Cidade", GetType(System.String))
                    dtv.Columns.Add("Status", GetType(System.String))


                    Me.txtCriterioPesquisa.Text = Trim(RemoveAcentos(UCase(Me.txtCriterioPesquisa.Text)))
                    ' Each option searches one column of gw_usuarios with LIKE '%text%' on the
                    ' escaped criterion, within the current store, always ordered by nome. An
                    ' empty criterion gives LIKE '%%', which matches every non-null value in that
                    ' column.
                    Select Case Me.cboOpcaoPesquisa.Text
                        Case "Nome"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo,nome,sobrenome,telfixo,celular,email,endereco,numero,bairro,cidade,desabilitado from gw_usuarios where excluido=0 and nome like '%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' and idloja='" & mdllicenca.Idloja & "' order by nome asc")
                        Case "SobreNome"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo,nome,sobrenome,telfixo,celular,email,endereco,numero,bairro,cidade,desabilitado from gw_usuarios where excluido=0 and sobrenome like '%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' and idloja='" & mdllicenca.Idloja & "' order by nome asc")
                        Case "Telefone"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo,nome,sobrenome,telfixo,celular,email,endereco,numero,bairro,cidade,desabilitado from gw_usuarios where excluido=0 and telfixo like '%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' and idloja='" & mdllicenca.Idloja & "' order by nome asc")
                        Case "Email"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo,nome,sobrenome,telfixo,celular,email,endereco,numero,bairro,cidade,desabilitado from gw_usuarios where excluido=0 and email like '%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' and idloja='" & mdllicenca.Idloja & "' order by nome asc")
                    End Select
                    If dtb.Rows.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To dtb.Rows.Count - 1 Step 1
                            dtbitens = New DataTable
                            ' Fetches the full user record again by codigo to read its perfil
                            ' column, which the first query does not select.
                            dtbitens = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT * FROM gw_usuarios WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "' AND codigo = '" & dtb.Rows(i)("codigo") & "'")
                            If dtbitens.Rows.Count > 0 Then
                                ' Only users whose profile passes VerificaPermissaoUsuario for
                                ' "estoque_iventario" are listed. Both the inventory and the
                                ' requisition mode use this same permission key.
                                If VerificaPermissaoUsuario(dtbitens.Rows(0)("perfil"), "estoque_iventario") Then
                                    dtv.Rows.Add(dtb.Rows(i)("codigo") _
                                        , dtb.Rows(i)("nome") _
                                        , dtb.Rows(i)("sobrenome") _
                                        , dtb.Rows(i)("telfixo") _
                                        , dtb.Rows(i)("celular") _
                                        , dtb.Rows(i)("email") _
                                        , dtb.Rows(i)("endereco") _
                                        , dtb.Rows(i)("numero") _
                                        , dtb.Rows(i)("bairro") _
                                        , dtb.Rows(i)("cidade") _
                                        , dtb.Rows(i)("desabilitado"))
                                End If
                            End If

                        Next
                    End If

                ' Price-table search. Besides the usual store and excluido filters, products with
                ' nao_visualizar set are left out, and the sale price is shown as a Double column.
                Case "PROCURA DE PRODUTOS TABELA DE PREÇO"

                    Me.grdControlConsultaPadrao.DataSource = Nothing

                    dtv.Columns.Add("Código", GetType(System.Double))
                    dtv.Columns.Add("Descrição", GetType(System.String))
                    dtv.Columns.Add("Grupo", GetType(System.String))
                    dtv.Columns.Add("SubGrupo", GetType(System.String))
                    dtv.Columns.Add("Preço Venda", GetType(System.Double))
                    Select Case Me.cboOpcaoPesquisa.Text
                        Case "Descrição"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo,valor_venda from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and nao_visualizar=0 and descricao like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by descricao  asc")
                        Case "Grupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo,valor_venda from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and nao_visualizar=0 and grupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by descricao  asc")
                        Case "Subgrupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo,valor_venda from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and nao_visualizar=0 and subgrupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by descricao  asc")
                    End Select

                    If dtb.Rows.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To dtb.Rows.Count - 1 Step 1
                            dtv.Rows.Add(dtb.Rows(i)("codigo") _
                                , dtb.Rows(i)("descricao") _
                                , dtb.Rows(i)("grupo") _
                                , dtb.Rows(i)("subgrupo") _
                                , dtb.Rows(i)("valor_venda"))
                        Next
                    End If

                    'UTILIZADO PARA CONTAGEM E PRODUÇÃO NO ESTOQUE
                    '23/05/2016 - Alterado para não trazer produtos de fichastecnicas quando é inventario
                Case "PRODUTO INVENTARIO", "COMPRAS ENTRADA NOTA PRODUTO"

                    ' Product search for inventory counts and purchase-note entry. The queries
                    ' also select producao so that the technical-sheet rule below can read it.
                    Me.grdControlConsultaPadrao.DataSource = Nothing

                    '26-05-2017 - Alterado para pegar produto master quando é ficha tecnica - ID-629

                    dtv.Columns.Add("Código", GetType(System.Double))
                    dtv.Columns.Add("Descrição", GetType(System.String))
                    dtv.Columns.Add("Grupo", GetType(System.String))
                    dtv.Columns.Add("SubGrupo", GetType(System.String))

                    Select Case Me.cboOpcaoPesquisa.Text
                        Case "Descrição"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and descricao like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by descricao  asc")
                        Case "Grupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and grupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by descricao  asc")
                        Case "Subgrupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and subgrupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by descricao  asc")
                    End Select

                    If dtb.Rows.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To dtb.Rows.Count - 1 Step 1
                            ' Counts live technical-sheet rows where this product is the master.
                            ' VB And binds tighter than Or, so the test below reads (sheets > 0
                            ' And producao = 1) Or sheets = 0. Example: a product with sheet rows
                            ' and producao 0 is left out; with producao 1 it is listed; a product
                            ' with no sheet rows is always listed.
                            dtbitens = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo_produtomaster FROM gw_estoque_fichatecnica WHERE codigo_produtomaster = '" & dtb.Rows(i)("codigo") & "' AND excluido=0 AND idloja='" & mdllicenca.Idloja & "'")

                            'Verifica se o produto é produigivel, caso positivo ele trará apenas as fichas tecnicas
                            'se é distribuição ele trará apenas os produtos master
                            If dtbitens.Rows.Count > 0 And dtb.Rows(i)("producao") = 1 _
                                Or dtbitens.Rows.Count = 0 Then

                                dtv.Rows.Add(dtb.Rows(i)("codigo") _
                                , dtb.Rows(i)("descricao") _
                                , dtb.Rows(i)("grupo") _
                                , dtb.Rows(i)("subgrupo"))

                            End If

                        Next
                    End If
                    'UTILIZADO PARA ZERAR ESTOQUE DE ITENS
                Case "PRODUTO ESTOQUE",
                "PRODUTO ESTOQUE INSUMO",
                "PRODUTO FICHA KARDEX",
                "BILHETERIA COBRANCA"

                    ' Only the ticketing mode limits the search to products with servico=1. For
                    ' the other three modes this stays an empty string, so the concatenated query
                    ' gains no extra condition.
                    Dim filtroServico As String = ""
                    If FormConsultaPadrao = "BILHETERIA COBRANCA" Then
                        filtroServico = " and servico=1 "
                    End If
                    Me.grdControlConsultaPadrao.DataSource = Nothing


                    dtv.Columns.Add("Código", GetType(System.Double))
                    dtv.Columns.Add("Descrição", GetType(System.String))
                    dtv.Columns.Add("Grupo", GetType(System.String))
                    dtv.Columns.Add("SubGrupo", GetType(System.String))

                    Select Case Me.cboOpcaoPesquisa.Text
                        Case "Descrição"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and descricao like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' " & filtroServico & " order by descricao  asc")
                        Case "Grupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and grupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' " & filtroServico & " order by descricao  asc")
                        Case "Subgrupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and subgrupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' " & filtroServico & " order by descricao  asc")
                    End Select

                    If dtb.Rows.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To dtb.Rows.Count - 1 Step 1
                            dtv.Rows.Add(dtb.Rows(i)("codigo") _
                                , dtb.Rows(i)("descricao") _
                                , dtb.Rows(i)("grupo") _
                                , dtb.Rows(i)("subgrupo"))
                        Next
                    End If


                Case "PRODUTO REQUISICAO", "PRODUTO SOLICITACAO COMPRAS"
                    ' Stays an empty string in this branch, so its concatenation leaves the query
                    ' text unchanged.
                    Dim filtroMinimo As String = ""

                    Me.grdControlConsultaPadrao.DataSource = Nothing
                    '26-05-2017 - Alterado para pegar produto master quando é ficha tecnica - ID-629

                    dtv.Columns.Add("Código", GetType(System.Double))
                    dtv.Columns.Add("Descrição", GetType(System.String))
                    dtv.Columns.Add("Grupo", GetType(System.String))
                    dtv.Columns.Add("SubGrupo", GetType(System.String))

                    Select Case Me.cboOpcaoPesquisa.Text
                        Case "Descrição"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and descricao like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' " & filtroMinimo & " order by descricao  asc")
                        Case "Grupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and grupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' " & filtroMinimo & " order by descricao  asc")
                        Case "Subgrupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and subgrupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' " & filtroMinimo & " order by descricao  asc")
                    End Select

                    If dtb.Rows.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To dtb.Rows.Count - 1 Step 1

                            dtbitens = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo_produtomaster FROM gw_estoque_fichatecnica WHERE codigo_produtomaster = '" & dtb.Rows(i)("codigo") & "' AND excluido=0 AND idloja='" & mdllicenca.Idloja & "'")

                            ' Same keep rule as the inventory branch: products that are masters of
                            ' live technical sheets are listed only when producao is 1.
                            If dtbitens.Rows.Count > 0 And dtb.Rows(i)("producao") = 1 _
                                Or dtbitens.Rows.Count = 0 Then
                                dtv.Rows.Add(dtb.Rows(i)("codigo") _
                            , dtb.Rows(i)("descricao") _
                            , dtb.Rows(i)("grupo") _
                            , dtb.Rows(i)("subgrupo"))
                            End If
                        Next
                    End If


                Case "PRODUTO SOLICITACAO"
                    Dim filtroMinimo As String = ""

                    Me.grdControlConsultaPadrao.DataSource = Nothing
                    '26-05-2017 - Alterado para pegar produto master quando é ficha tecnica - ID-629

                    dtv.Columns.Add("Código", GetType(System.Double))
                    dtv.Columns.Add("Descrição", GetType(System.String))
                    dtv.Columns.Add("Grupo", GetType(System.String))
                    dtv.Columns.Add("SubGrupo", GetType(System.String))

                    Select Case Me.cboOpcaoPesquisa.Text
                        Case "Descrição"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and descricao like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' " & filtroMinimo & " order by descricao  asc")
                        Case "Grupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and grupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' " & filtroMinimo & " order by descricao  asc")
                        Case "Subgrupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and subgrupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' " & filtroMinimo & " order by descricao  asc")
                    End Select

                    If dtb.Rows.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To dtb.Rows.Count - 1 Step 1

                            dtbitens = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo_produtomaster FROM gw_estoque_fichatecnica WHERE codigo_produtomaster = '" & dtb.Rows(i)("codigo") & "' AND excluido=0 AND idloja='" & mdllicenca.Idloja & "'")

                            ' Written as sheets = 0 Or producao = 1, which keeps exactly the same
                            ' products as the inventory rule, since a product with sheet rows
                            ' passes only through producao = 1.
                            If dtbitens.Rows.Count = 0 _
                                Or dtb.Rows(i)("producao") = 1 Then
                                dtv.Rows.Add(dtb.Rows(i)("codigo") _
                            , dtb.Rows(i)("descricao") _
                            , dtb.Rows(i)("grupo") _
                            , dtb.Rows(i)("subgrupo"))
                            End If
                        Next
                    End If

                    'INVENTARIO, NÃO ESPERA POR INFORMAÇÃO APENAS MONTA LISTAGEM E FAZ LANÇAMENTO MANUAL
                Case "INVENTARIO MONTA LISTA", "PRODUTO COTACAO COMPRAS"

                    ' Added without a type, so DataTable makes it a String column. New rows
                    ' receive "0" there, and copied rows keep whatever the grid held.
                    dtv.Columns.Add("Check")
                    dtv.Columns.Add("Código", GetType(System.Double))
                    dtv.Columns.Add("Descrição", GetType(System.String))
                    dtv.Columns.Add("Grupo", GetType(System.String))
                    dtv.Columns.Add("SubGrupo", GetType(System.String))

                    Dim n As Integer
                    'Alimentando grid com os produtos para Baixra em estoque

                    If Me.grdViewConsultaPadrao.RowCount > 0 Then
                        ' Copies the rows already in the grid into the new dtv before the search,
                        ' so repeated searches add to the list instead of replacing it. This
                        ' branch never sets DataSource to Nothing, because the current rows must
                        ' still be readable here.
                        For n = 0 To Me.grdViewConsultaPadrao.RowCount - 1 Step 1
                            dtv.Rows.Add(Me.grdViewConsultaPadrao.GetRowCellValue(n, "Check") _
                                            , Me.grdViewConsultaPadrao.GetRowCellValue(n, "Código") _
                                            , Me.grdViewConsultaPadrao.GetRowCellValue(n, "Descrição") _
                                            , Me.grdViewConsultaPadrao.GetRowCellValue(n, "Grupo") _
                                            , Me.grdViewConsultaPadrao.GetRowCellValue(n, "SubGrupo"))
                        Next
                    End If

                    Select Case Me.cboOpcaoPesquisa.Text
                        Case "Descrição"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and descricao like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by descricao  asc")
                        Case "Grupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and grupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by grupo  asc")
                        Case "Subgrupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and subgrupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by subgrupo  asc")
                        Case "Todos"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' order by descricao asc")
                    End Select

                    ' Set when the product is already in the grid. It is reset at the end of every
                    ' outer iteration, so one match does not carry over to the next product.
                    Dim jaimportado As Boolean = False
                    If dtb.Rows.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To dtb.Rows.Count - 1 Step 1

                            For j = 0 To Me.grdViewConsultaPadrao.RowCount - 1 Step 1
                                ' Compares each grid row's Código with the result's codigo.
                                ' Example: the grid holds 10 and 20 and the search returns 20 and
                                ' 30. Product 20 is skipped, 30 is added with Check "0", and the
                                ' bound list becomes 10, 20, 30.
                                If Me.grdViewConsultaPadrao.GetRowCellValue(j, "Código") = dtb.Rows(i)("codigo") Then
                                    jaimportado = True
                                End If
                            Next

                            If Not jaimportado Then
                                '26-05-2017 - Alterado para pegar produto master quando é ficha tecnica - ID-629
                                dtbitens = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo_produtomaster FROM gw_estoque_fichatecnica WHERE codigo_produtomaster = '" & dtb.Rows(i)("codigo") & "' AND excluido=0 AND idloja='" & mdllicenca.Idloja & "'")

                                If dtbitens.Rows.Count > 0 And dtb.Rows(i)("producao") = 1 _
                                    Or dtbitens.Rows.Count = 0 Then

                                    ' The leading "0" fills the Check column for newly added
                                    ' products.
                                    dtv.Rows.Add("0", dtb.Rows(i)("codigo") _
                                    , dtb.Rows(i)("descricao") _
                                    , dtb.Rows(i)("grupo") _
                                    , dtb.Rows(i)("subgrupo"))
                                End If
                            End If

                            ' Resets the flag here rather than before the inner loop, which has
                            ' the same effect because this runs at the end of every product.
                            jaimportado = False

                        Next
                    End If


                Case "PRODUTO PRODUCAO"

                    ' Production search. Each query below adds producao = 1, so only products
                    ' marked for production are offered.
                    Me.grdControlConsultaPadrao.DataSource = Nothing
                    dtv.Columns.Add("Código", GetType(System.Double))
                    dtv.Columns.Add("Descrição", GetType(System.String))
                    dtv.Columns.Add("Grupo", GetType(System.String))
                    dtv.Columns.Add("SubGrupo", GetType(System.String))

                    Select Case Me.cboOpcaoPesquisa.Text
                        Case "Descrição"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and descricao like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' and producao = 1 order by descricao  asc")
                        Case "Grupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and grupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' and producao = 1 order by descricao  asc")
                        Case "Subgrupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and subgrupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' and producao = 1 order by descricao  asc")
                    End Select

                    If dtb.Rows.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To dtb.Rows.Count - 1 Step 1

                            dtv.Rows.Add(dtb.Rows(i)("codigo") _
                                , dtb.Rows(i)("descricao") _
                                , dtb.Rows(i)("grupo") _
                                , dtb.Rows(i)("subgrupo"))

                        Next
                    End If
                Case "PRODUTO TRANSFERENCIA", "PRODUTO SOLICITACAO TRANSFERENCIA"
                    'UTILIZADO PARA FAZER TRANSFERÊNCIA ENTRE ESTOQUE

                    Me.grdControlConsultaPadrao.DataSource = Nothing
                    Dim dtbcontrole As New DataTable
                    '26-05-2017 - Alterado para pegar produto master quando é ficha tecnica - ID-629

                    dtv.Columns.Add("Código", GetType(System.Double))
                    dtv.Columns.Add("Descrição", GetType(System.String))
                    dtv.Columns.Add("Grupo", GetType(System.String))
                    dtv.Columns.Add("SubGrupo", GetType(System.String))
                    Select Case Me.cboOpcaoPesquisa.Text
                        Case "Descrição"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and descricao like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by descricao  asc")
                        Case "Grupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and grupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by descricao  asc")
                        Case "Subgrupo"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo, descricao, grupo, subgrupo, producao from gw_produto where excluido=0 and idloja='" & mdllicenca.Idloja & "' and subgrupo like'%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by descricao  asc")
                    End Select

                    If dtb.Rows.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To dtb.Rows.Count - 1 Step 1
                            ' Loads the product code, store and stock date into historicoEstoque
                            ' for each result row before that row's lookups run.
                            historicoEstoque.Produto.IdLojaCadastro = mdllicenca.Idloja
                            historicoEstoque.Produto.CodigoProduto = dtb.Rows(i)("codigo")
                            If Not FormConsultaPadrao = "PRODUTO SOLICITACAO TRANSFERENCIA" Then
                                ' The stock date comes from the transfer form's date picker, or
                                ' from the solicitation form's date picker in the solicitation
                                ' mode, so the matching form must already be open with its date
                                ' set.
                                historicoEstoque.Data.DataEstoque = frm_transferencia_estoque.dtpDataTranferencia.EditValue
                            Else
                                historicoEstoque.Data.DataEstoque = frm_solicitacao_transferencia_estoque.dtpDataSolicitacao.EditValue
                            End If
                            Try
                                ' The lookups run inside their own handler. A failure shows a
                                ' message box and leaves the method at once, skipping the final
                                ' binding, so the grid stays cleared.
                                dtbitens = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo_produtomaster FROM gw_estoque_fichatecnica WHERE codigo_produtomaster = '" & dtb.Rows(i)("codigo") & "' AND excluido=0 AND idloja='" & mdllicenca.Idloja & "'")

                                ' Reads the product's producao flag. Both outcomes of the count
                                ' check add the same row, so every product returned by the search
                                ' is listed.
                                dtbcontrole = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT producao FROM gw_produto WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "' AND codigo = '" & dtb.Rows(i)("codigo") & "'")

                                If dtbcontrole.Rows.Count > 0 Then
                                    dtv.Rows.Add(dtb.Rows(i)("codigo") _
                                        , dtb.Rows(i)("descricao") _
                                        , dtb.Rows(i)("grupo") _
                                        , dtb.Rows(i)("subgrupo"))

                                Else
                                    dtv.Rows.Add(dtb.Rows(i)("codigo") _
                                        , dtb.Rows(i)("descricao") _
                                        , dtb.Rows(i)("grupo") _
                                        , dtb.Rows(i)("subgrupo"))
                                End If
                            Catch ex As Exception
                                ' Shows the error with a critical icon and the "Gw" title. Exit
                                ' Sub skips the final binding and resizing below.
                                MsgBox(ex.Message(), MsgBoxStyle.Critical, "Gw")
                                Exit Sub
                            End Try

                        Next
                    End If
                ' Supplier search for quotation, supplier-product registration and purchase-note
                ' entry. These queries filter on excluido only, not on idloja, so suppliers of
                ' every store are listed.
                Case "FORNECEDOR COTACAO COMPRAS", "CADASTRO DE PRODUTO FORNECEDOR", "COMPRAS ENTRADA NOTA FORNECEDOR"
                    Me.grdControlConsultaPadrao.DataSource = Nothing
                    dtv.Columns.Add("Código", GetType(System.Double))
                    dtv.Columns.Add("Nome/Fantasia", GetType(System.String))
                    dtv.Columns.Add("Sobrenome/Razão", GetType(System.String))
                    dtv.Columns.Add("Ramo Atividade", GetType(System.String))
                    dtv.Columns.Add("Tel. Empresa", GetType(System.String))
                    dtv.Columns.Add("Email Empresa", GetType(System.String))
                    dtv.Columns.Add("Pessoa", GetType(System.String))
                    dtv.Columns.Add("Status", GetType(System.String))
                    dtv.Columns.Add("Cnpj", GetType(System.String))
                    Me.txtCriterioPesquisa.Text = Trim(RemoveAcentos(UCase(Me.txtCriterioPesquisa.Text)))

                    ' Shared column list. Its order matches the nine display columns, although the
                    ' row copy below reads each field by name.
                    Dim campos As String = "codigo, fantasia, razao, ramo, telefone_empresa, email_empresa, tipo_fornecedor, desativado, cnpj"

                    Select Case Me.cboOpcaoPesquisa.Text
                        Case "Nome/Fantasia"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select " & campos & " from gw_fornecedores where excluido=0 and fantasia like '%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by fantasia asc")
                        Case "SobreNome/Razão"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select " & campos & " from gw_fornecedores where excluido=0 and razao like '%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by razao asc")
                        Case "Ramo Atividade"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select " & campos & " from gw_fornecedores where excluido=0 and ramo like '%" & MySqlHelper.EscapeString(txtCriterioPesquisa.Text) & "%' order by ramo asc")
                        Case "Todos"
                            dtb = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select " & campos & " from gw_fornecedores where excluido=0 order by fantasia asc")
                    End Select

                    If dtb.Rows.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To dtb.Rows.Count - 1 Step 1
                            ' Shows desativado as text: 1 becomes "DESATIVADO" and any other value
                            ' "ATIVO". The raw tipo_fornecedor value goes straight into the
                            ' "Pessoa" column.
                            dtv.Rows.Add(dtb.Rows(i)("codigo") _
                                                 , dtb.Rows(i)("fantasia") _
                                                 , dtb.Rows(i)("razao") _
                                                 , dtb.Rows(i)("ramo") _
                                                 , dtb.Rows(i)("telefone_empresa") _
                                                 , dtb.Rows(i)("email_empresa") _
                                                 , dtb.Rows(i)("tipo_fornecedor") _
                                                 , IIf(dtb.Rows(i)("desativado") = 1, "DESATIVADO", "ATIVO") _
                                                 , dtb.Rows(i)("cnpj"))
                        Next
                    End If

            End Select

            'Alimentando o grid do formulário de consulta padrão com os dados conforme montagem das colunas e selects
            Me.grdControlConsultaPadrao.DataSource = dtv

            ' Only the reference to the main result is dropped; the grid keeps using dtv.
            dtb = Nothing

            ' Sizes the columns to their content, then turns on wrapped row heights and automatic
            ' column width for the view, and finally moves focus to the grid so the user can pick
            ' a row with the keyboard.
            Me.grdViewConsultaPadrao.BestFitColumns()
            Me.grdViewConsultaPadrao.OptionsView.RowAutoHeight = True
            Me.grdViewConsultaPadrao.OptionsView.ColumnAutoWidth = True
            Me.grdControlConsultaPadrao.Select()

        Catch ex As Exception
            ' Logs the error number and description through the shared error routine. The user
            ' sees no message, and the grid keeps whatever state it had when the error occurred.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
End Class
