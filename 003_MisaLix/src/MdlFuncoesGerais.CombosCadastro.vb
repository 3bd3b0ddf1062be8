' Fills DevExpress combo boxes from MySQL lookup tables, and runs a few single-row updates and one
' stock-date check. Each query goes through RealizaConecaoMysqlDataTable. All queries except the
' stock-date check are limited to the module-level Idloja and to rows with excluido = 0. The
' updates also stamp the row with the current operator, cashier number and timestamp taken from
' module state. Every routine catches its own exceptions and passes them to GravaErroGeral instead
' of rethrowing, so a caller gets no signal that a load or update failed.
Imports NReco.PdfGenerator
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports Newtonsoft.Json
Imports System.Text.RegularExpressions
Imports DevExpress.XtraScheduler
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Module MdlFuncoesGerais

#Region "ALTERA QTD COMPRA PRODUTO"

    ''' <summary>
    ''' Sets the purchase-quotation quantity of one row and restamps who changed it. The value goes
    ''' through FormataMoedaMysql before being quoted. The WHERE clause also requires the current
    ''' store and excluido = 0, so an id that is deleted or belongs to another store updates
    ''' nothing, with no error raised.
    ''' </summary>
    Public Sub AlteraQtdCompraProduto(vId As Double, vValorQtdCompra As Double)

        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao " &
                                         "SET qtd = '" & FormataMoedaMysql(vValorQtdCompra) & "', " &
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                         "codigo_operador = '" & TextoSql(CodigoUsuarioAbertura) & "', " &
                                         "nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', " &
                                         "numero_caixa = '" & NumeroCaixa & "', " &
                                         "idloja = '" & Idloja & "' " &
                                         "WHERE excluido = 0 AND idloja = '" & Idloja & "' AND id = '" & vId & "'")
        Catch ex As Exception
            ' The Catch fills the legacy Err object from the caught exception, so the number and
            ' description logged here are those of ex.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "ALTERA EMAIL FORNECEDOR"

    ''' <summary>
    ''' Replaces the e-mail of a quotation supplier row and stamps the same audit columns as the
    ''' quantity update.
    ''' </summary>
    Public Sub AlteraEmailFornecedor(vCodigoFornecedor As String, vEmail As String)

        Try
            ' The supplier code parameter is matched against the id column. A Nothing code becomes
            ' an empty string before escaping.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores " &
                                         "SET email = '" & TextoSql(vEmail) & "', " &
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                         "codigo_operador = '" & TextoSql(CodigoUsuarioAbertura) & "', " &
                                         "nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', " &
                                         "numero_caixa = '" & NumeroCaixa & "', " &
                                         "idloja = '" & Idloja & "' " &
                                         "WHERE excluido = 0 AND idloja = '" & Idloja & "' AND id = '" & MySqlHelper.EscapeString(If(vCodigoFornecedor, "")) & "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "CARREGA PERFIS NO COMBO"

    ''' <summary>
    ''' Shows the profiles the logged operator may assign: every profile for a master profile, and
    ''' only non-master profiles otherwise.
    ''' </summary>
    Public Sub CarregaPerfisCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit)

        Try
            Dim dt As New DataTable
            Dim Perfil As String
            Combo.Properties.Items.Clear()
            ' With no logged profile the filter stays empty, so the first query returns every
            ' profile of the store, and the master flag of whichever row comes first decides the
            ' list.
            If IsNothing(PerfildoOperadorLogado) = True Then
                Perfil = ""
            End If
            If IsNothing(PerfildoOperadorLogado) = False Then
                Perfil = " and perfil='" + MySqlHelper.EscapeString(PerfildoOperadorLogado) + "'"
            End If
            dt = RealizaConecaoMysqlDataTable("select perfil,perfil_master from gw_perfil where excluido = 0 and idloja ='" & Idloja & "'" & Perfil & "")
            If dt.Rows.Count > 0 Then
                ' For example, an operator whose profile row has perfil_master = 1 sees a blank
                ' entry plus each distinct profile. With 0, the master profiles are left out.
                If dt.Rows(0).Item("perfil_master") = 1 Then
                    dt = Nothing
                    dt = RealizaConecaoMysqlDataTable("select perfil from gw_perfil where excluido=0 and idloja='" & Idloja & "' group by perfil order by perfil asc")
                Else
                    dt = Nothing
                    dt = RealizaConecaoMysqlDataTable("select perfil from gw_perfil where excluido=0 and idloja='" & Idloja & "' and perfil_master = 0 group by perfil order by perfil asc")
                End If
                ' The leading blank entry lets the user leave the profile unselected.
                Combo.Properties.Items.Add("")
                If dt.Rows.Count > 0 Then
                    For i = 0 To dt.Rows.Count - 1
                        Combo.Properties.Items.Add(dt.Rows(i).Item("perfil"))
                    Next
                End If
                dt = Nothing
            Else
                ' If the profile lookup returns no rows, the combo stays empty. The warning
                ' appears only when a profile name was set, because a missing profile then means
                ' it no longer exists for this store.
                If IsNothing(PerfildoOperadorLogado) = False Then
                    MsgBox("O perfil do usuário não foi encontrado!" & vbNewLine & "Perfil: " & PerfildoOperadorLogado, vbCritical, "Gw")
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "CARREGA SETOR NO COMBO"

    ''' <summary>
    ''' Lists each distinct work sector already used by the store's users, sorted alphabetically,
    ''' with no blank entry.
    ''' </summary>
    Public Function CarregaSertorCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit) As DevExpress.XtraEditors.ComboBoxEdit

        Try
            Dim dt As New DataTable
            Combo.Properties.Items.Clear()
            dt = RealizaConecaoMysqlDataTable("select setor_trabalho from gw_usuarios where excluido=0 and idloja='" & Idloja & "' group by setor_trabalho order by setor_trabalho asc")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    Combo.Properties.Items.Add(dt.Rows(i).Item("setor_trabalho"))
                Next
            End If
            dt = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Function

#End Region

#Region "CARREGA COMISSÃO ORÇAMENTO NO COMBO"

    Public Function CarregaComissaoOrcamentoCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit) As DevExpress.XtraEditors.ComboBoxEdit

        Try
            Dim dt As New DataTable
            Combo.Properties.Items.Clear()
            ' The table is qualified with the evrafen schema, so it is read from that database
            ' whatever the connection's default schema is. Only the descricao column is shown,
            ' after a leading blank entry.
            dt = RealizaConecaoMysqlDataTable("select * from evrafen.gw_orcamento_cadcomissao where excluido = 0 and idloja = '" & Idloja & "'")
            Combo.Properties.Items.Add("")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    Combo.Properties.Items.Add(dt.Rows(i).Item("descricao"))
                Next
            End If
            dt = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Function

#End Region

#Region "CARREGA TIPOS DE CONTATO NO COMBO"

    Public Function CarregaTipoContatoCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit) As DevExpress.XtraEditors.ComboBoxEdit

        Try
            Dim dt As New DataTable
            Combo.Properties.Items.Clear()
            ' Items keep the order the server returns, since the query has no ORDER BY.
            dt = RealizaConecaoMysqlDataTable("select * from gw_tipo_telefone where excluido = 0 and idloja = '" & Idloja & "'")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    Combo.Properties.Items.Add(dt.Rows(i).Item("tipo_contato"))
                Next
            End If
            dt = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Function

#End Region

#Region "CARREGA CARGO NO COMBO"

    Public Function CarregaCargoCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit) As DevExpress.XtraEditors.ComboBoxEdit

        Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Function

#End Region

#Region "CARREGA GRUPO NO COMBO"

    Public Sub CarregaGrupoCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit)

        Try
            Dim dt As New DataTable
            Combo.Properties.Items.Clear()
            ' GROUP BY makes each group name appear once. There is no ORDER BY, so display order
            ' is whatever the server returns.
            dt = RealizaConecaoMysqlDataTable("SELECT grupo FROM gw_grupo WHERE excluido = 0 AND idloja = '" & Idloja & "' GROUP BY grupo")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    Combo.Properties.Items.Add(dt.Rows(i).Item("grupo"))
                Next
            End If
            dt = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "CARREGA SUBGRUPO NO COMBO"

    ''' <summary>
    ''' Loads only the subgroups that belong to the given group. Callers typically reload it
    ''' whenever the group selection changes.
    ''' </summary>
    Public Sub CarregaSubGrupoCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit, grupo As String)

        Try
            Dim dt As New DataTable
            Combo.Properties.Items.Clear()
            ' The group name goes through RemoveAcentos before it is compared, so it must match
            ' the stored text after that conversion. A Nothing result becomes an empty string,
            ' which is then escaped.
            dt = RealizaConecaoMysqlDataTable("SELECT subgrupo FROM gw_grupo WHERE excluido = 0 AND idloja = '" & Idloja & "' AND grupo = '" & MySqlHelper.EscapeString(If(RemoveAcentos(grupo), "")) & "' GROUP BY subgrupo")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    Combo.Properties.Items.Add(dt.Rows(i).Item("subgrupo"))
                Next
            End If
            dt = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "CARREGA TODOS OS SUBGRUPO NO COMBO"

    Public Sub CarregaTodosSubGrupoCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit)

        Try
            Dim dt As New DataTable
            Combo.Properties.Items.Clear()
            ' Without the group filter, a subgroup name used under several groups is shown once
            ' because of the GROUP BY.
            dt = RealizaConecaoMysqlDataTable("SELECT subgrupo FROM gw_grupo WHERE excluido = 0 AND idloja = '" & Idloja & "' GROUP BY subgrupo")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    Combo.Properties.Items.Add(dt.Rows(i).Item("subgrupo"))
                Next
            End If
            dt = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "CARREGA INSTITUIÇÕES HOMOLOGADAS NO COMBO"

    Public Sub CarregaInstituicoesHomologadasCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit)

        Try
            Dim dt As New DataTable
            Combo.Properties.Items.Clear()
            ' There is no GROUP BY here, so two bank rows with the same institution name produce
            ' two identical items.
            dt = RealizaConecaoMysqlDataTable("SELECT nome_instituicao FROM gw_banco WHERE excluido = 0 AND idloja = '" & Idloja & "'")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    Combo.Properties.Items.Add(dt.Rows(i).Item("nome_instituicao"))
                Next
            End If
            dt = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "CARREGA CARTEIRAS NO COMBO"

    ''' <summary>
    ''' Each item is a code, a tab, then a description, so a caller can split the selected text on
    ''' vbTab to recover the code. Unlike the other loaders this one does not clear the list, so
    ''' each call appends the full set again.
    ''' </summary>
    Public Sub CarregaCarteiraCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            Combo.Properties.Items.Add("102" & vbTab & "SEM REGISTRO COM EMISSÃO INTEGRAL - CARNÊ")
            Combo.Properties.Items.Add("103" & vbTab & "SEM REGISTRO COM EMISSÃO E ENTREGA - CARNÊ")
            Combo.Properties.Items.Add("104" & vbTab & "ESCRITURAL ELETRÔNICA - CARNÊ")
            Combo.Properties.Items.Add("105" & vbTab & "ESCRITURAL ELETRÔNICA - DÓLAR - CARNÊ")
            Combo.Properties.Items.Add("106" & vbTab & "SEM REGISTRO COM EMISSÃO E ENTREGA - 15 DÍGITOS - CARNÊ")
            Combo.Properties.Items.Add("107" & vbTab & "SEM REGISTRO  COM EMISSÃO INTEGRAL - 15 POSIÇÕES - CARNÊ")
            Combo.Properties.Items.Add("108" & vbTab & "DIRETA ELETRÔNICA EMISSÃO INTEGRAL - CARNÊ")
            Combo.Properties.Items.Add("109" & vbTab & "DIRETA ELETRÔNICA SEM EMISSÃO - SIMPLES")
            Combo.Properties.Items.Add("110" & vbTab & "DIRETA ELETRÔNICA SEM EMISSÃO - SIMPLES")
            Combo.Properties.Items.Add("111" & vbTab & "DIRETA ELETRÔNICA SEM EMISSÃO - SIMPLES")
            Combo.Properties.Items.Add("112" & vbTab & "ESCRITURAL ELETRÔNICA - SIMPLES")
            Combo.Properties.Items.Add("113" & vbTab & "ESCRITURAL ELETRÔNICA - TR - CARNÊ")
            Combo.Properties.Items.Add("114" & vbTab & "ESCRITURAL ELETRÔNICA - SEGUROS")
            Combo.Properties.Items.Add("120" & vbTab & "SEM REGISTRO EMISSÃO INTEGRAL COM IOF 2% - CARNÊ")
            Combo.Properties.Items.Add("121" & vbTab & "DIRETA ELETRÔNICA EMISSÃO PARCIAL - SIMPLES")
            Combo.Properties.Items.Add("129" & vbTab & "SEM REGISTRO EMISSÃO PARCIAL SEGUROS COM IOF 2%")
            Combo.Properties.Items.Add("139" & vbTab & "SEM REGISTRO EMISSÃO PARCIAL SEGUROS COM IOF 4%")
            Combo.Properties.Items.Add("143" & vbTab & "SEM REGISTRO SEM EMISSÃO 15 DÍGITOS COM IOF 7%")
            Combo.Properties.Items.Add("147" & vbTab & "ESCRITURAL ELETRÔNICA - DÓLAR")
            Combo.Properties.Items.Add("150" & vbTab & "DIRETA ELETRÔNICA SEM EMISSÃO - DÓLAR")
            Combo.Properties.Items.Add("166" & vbTab & " ESCRITURAL ELETRÔNICA - TR")
            Combo.Properties.Items.Add("169" & vbTab & "SEM REGISTRO EMISSÃO PARCIAL SEGUROS COM IOF 7%")
            Combo.Properties.Items.Add("172" & vbTab & "SEM REGISTRO  COM EMISSÃO INTEGRAL")
            Combo.Properties.Items.Add("173" & vbTab & "SEM REGISTRO COM EMISSÃO E ENTREGA")
            Combo.Properties.Items.Add("174" & vbTab & "SEM REGISTRO EMISSÃO PARCIAL COM PROTESTO BORDERÔ")
            Combo.Properties.Items.Add("175" & vbTab & "SEM REGISTRO SEM EMISSÃO")
            Combo.Properties.Items.Add("177" & vbTab & "SEM  REGISTRO EMISSÃO PARCIAL COM PROTESTO ELETRÔNICO")
            Combo.Properties.Items.Add("180" & vbTab & "DIRETA ELETRÔNICA EMISSÃO INTEGRAL SIMPLES")
            Combo.Properties.Items.Add("195" & vbTab & "SEM REGISTRO  COM EMISSÃO INTEGRAL - 15 POSIÇÕES")
            Combo.Properties.Items.Add("196" & vbTab & "SEM REGISTRO COM EMISSÃO E ENTREGA - 15 POSIÇÕES")
            Combo.Properties.Items.Add("198" & vbTab & "SEM REGISTRO SEM EMISSÃO 15 DÍGITOS")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "VERIFICA DATA ESTOQUE"

    ''' <summary>
    ''' Returns True when the product has no stock-history entry dated after the given date, meaning
    ''' a movement on that date would not come before any recorded one.
    ''' </summary>
    Public Function VerificaDataEstoque(data As String, cod_prod_data As String) As Boolean
        Dim ds As New DataTable
        Try
            ' The incoming date is rewritten by FormataDataMysql before it is quoted into the
            ' comparison.
            data = FormataDataMysql(data)
            ' This query filters only on product and date, not on idloja or excluido. LIMIT 1 is
            ' enough because only the existence of a later row matters.
            ds = RealizaConecaoMysqlDataTable("select data from gw_historico_estoque where codigo_produto='" & MySqlHelper.EscapeString(If(cod_prod_data, "")) & "' and data > '" & TextoSql(data) & "' ORDER BY id DESC limit 1")
            ' For example, if the product has a movement on a day after the given one, one row
            ' returns and the result is False. If every movement is on or before it, the result is
            ' True.
            If ds.Rows.Count > 0 Then
                VerificaDataEstoque = False
            Else
                VerificaDataEstoque = True
            End If
        Catch ex As Exception
            ' The return value is never assigned on this path, so any failure makes the function
            ' return False.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

#End Region


End Module
