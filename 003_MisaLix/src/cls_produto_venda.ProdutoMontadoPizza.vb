' Stores and reads a store's product setup in MySQL: e-commerce add-on links between a master
' product and add-on products, components of assembled products, and the pizza dough, crust,
' add-on and assembly subgroups tied to a product. Each method builds one or more SQL statements
' from the instance's fields (store id, product code, subgroup, module, operator, Montado) and
' passes them to MdlFuncoesGerais.RealizaConecaoMysqlDataTable, which is used both for queries and
' for commands. Deletion is soft: rows get excluido=1 with operator and timestamp, and every read
' and duplicate check filters on excluido=0. Callers must fill the relevant fields before calling,
' and failures surface as a new Exception carrying only the original message.
Imports MySql.Data.MySqlClient

Partial Public Class cls_produto_venda

    ''' <summary>
    ''' Turns any value into text and escapes it with the MySQL connector helper so it can sit
    ''' inside the single-quoted literals of the concatenated SQL; Convert.ToString maps Nothing to
    ''' an empty string, so an unset field becomes '' in the query.
    ''' </summary>
    Private Shared Function ValorSql(ByVal valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    ''' <summary>
    ''' Soft-deletes the link between the master in _codigoProdutoMasterAdicional and the add-on
    ''' _codigoProduto for the current module, stamping operator and time; it returns True whenever
    ''' no exception occurs, even if no row matched.
    ''' </summary>
    Public Function ExcluiItemAdicionalEcommerce() As Boolean
        Try
            Call MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_adicionais_ecommerce set excluido=1,codigo_operador='" & ValorSql(CodigoUsuarioAbertura) & "',nome_operador='" & ValorSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto_master='" & _codigoProdutoMasterAdicional & "' and codigo_produto_adicional='" & ValorSql(_codigoProduto) & "' and modulo='" & ValorSql(_moduloAdicionalEcommerce) & "'")
            Return True
        Catch ex As Exception
            ' Wrapping in a new Exception keeps only the message text, so callers see neither the
            ' original exception type nor its stack trace; every method here follows the same
            ' pattern.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Inserts the add-on link only when no active row exists for the same store, master, add-on
    ''' and module, so repeated calls don't create duplicates; the trade and legal names come from
    ''' mdllicenca.
    ''' </summary>
    Public Function GravaProdutoAdicionalEcommerce() As Boolean
        Try
            Dim dt As New DataTable
            dt = (MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_produto_adicionais_ecommerce where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto_master='" & _codigoProdutoMasterAdicional & "' and codigo_produto_adicional='" & ValorSql(_codigoProduto) & "' and modulo='" & ValorSql(_moduloAdicionalEcommerce) & "'"))
            If dt.Rows.Count <= 0 Then
                Call MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_produto_adicionais_ecommerce (idloja,fantasia,razao,codigo_operador,nome_operador,datahora,codigo_produto_master,codigo_produto_adicional,modulo,descricao_produto) values ('" & ValorSql(_idLojaCadastro) & "','" & ValorSql(mdllicenca.NomeFantasia) & "','" & ValorSql(mdllicenca.RazaoSocial) & "','" & ValorSql(CodigoUsuarioAbertura) & "','" & ValorSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & _codigoProdutoMasterAdicional & "','" & ValorSql(_codigoProduto) & "','" & ValorSql(_moduloAdicionalEcommerce) & "','" & ValorSql(_descricaoProduto) & "')")
            End If
            ' True is returned both when a row was inserted and when the link already existed.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists active add-on links whose master is the current product; here _codigoProduto fills
    ''' codigo_produto_master, whereas the write methods take the master from
    ''' _codigoProdutoMasterAdicional and use _codigoProduto as the add-on.
    ''' </summary>
    Public Function CarregaInformacoesAdicionaisVinculados() As DataTable
        Try
            Return MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_produto_adicionais_ecommerce where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto_master='" & ValorSql(_codigoProduto) & "' and modulo='" & ValorSql(_moduloAdicionalEcommerce) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns code and description of active online-store products in the current group and
    ''' subgroup; excluido is aliased as selecao, and because the filter is excluido=0 every row
    ''' starts with selecao equal to 0.
    ''' </summary>
    Public Function CarregaInformacoesProdutoCompletoGrupoSubGrupoEcommerce() As DataTable
        Try
            Return MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select codigo,descricao,excluido as selecao from gw_produto where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and grupo='" & ValorSql(_grupo) & "' and subgrupo='" & ValorSql(_subgrupo) & "' and loja_virtual=1")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns every column of all active products for the store, with no group or online-store
    ''' filter.
    ''' </summary>
    Public Function CarregaInformacoesProdutoCompleto() As DataTable
        Try
            Return MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Works as an upsert on gw_produto_montado keyed by store, main product and
    ''' Montado.CodigoProduto: an existing active row is reused, otherwise a bare row is inserted
    ''' and read back; either way the final update writes operator, descriptions, quantity and
    ''' timestamp onto that row's id.
    ''' </summary>
    Public Sub GravaProdutoMontado()
        Try
            Dim dt As New DataTable
            Dim cod As Integer = 0
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_produto_montado where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto_principal='" & ValorSql(_codigoProduto) & "' and codigo_montado='" & ValorSql(Montado.CodigoProduto) & "'")
            If dt.Rows.Count > 0 Then
                ' If several active rows match, only the first one's id is used, so only that row
                ' is updated.
                cod = dt.Rows(0).Item("id")
            Else
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_produto_montado (numero_caixa,idloja,codigo_produto_principal,codigo_montado) values ('" & ValorSql(mdllicenca.NumeroCaixa) & "','" & ValorSql(_idLojaCadastro) & "','" & ValorSql(_codigoProduto) & "','" & ValorSql(Montado.CodigoProduto) & "')")
                ' The insert's result is not used, so the new row's id is obtained by repeating
                ' the same lookup.
                dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_produto_montado where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto_principal='" & ValorSql(_codigoProduto) & "' and codigo_montado='" & ValorSql(Montado.CodigoProduto) & "'")
                If dt.Rows.Count > 0 Then
                    cod = dt.Rows(0).Item("id")
                Else
                    ' Stops before the update when the inserted row cannot be found, since cod
                    ' would still be 0 and the update would target id 0.
                    Throw New Exception("Não foi possível selecionar o produto montado,operação cancelada!")
                End If
            End If

            ' Qtd goes through FormataMoedaMysql4CasasDecimais so it is written with four decimal
            ' places in the quoted literal.
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_montado set codigo_operador='" & ValorSql(CodigoUsuarioAbertura) & "',nome_operador='" & ValorSql(NomeUsuarioAbertura) & "',descricao_produto_principal='" & ValorSql(_descricaoProduto) & "',descricao_montado='" & ValorSql(Montado.DescricaoProduto) & "',qtd='" & FormataMoedaMysql4CasasDecimais(Montado.Qtd) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & cod & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes the active component link of Montado.CodigoProduto under _codigoProduto; the
    ''' excluido=0 condition leaves the audit stamps of already deleted rows untouched.
    ''' </summary>
    Public Sub ExcluiProdutoMontado()
        Try
            Call MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_montado set excluido=1,codigo_operador='" & ValorSql(CodigoUsuarioAbertura) & "',nome_operador='" & ValorSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto_principal='" & ValorSql(_codigoProduto) & "' and codigo_montado='" & ValorSql(Montado.CodigoProduto) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Downloads the image of every active product that has caminho_img set into the TempImg folder
    ''' under the startup path, over http from ServidorBancoGw on PortaWamp; this query has no
    ''' idloja filter, so it covers all stores.
    ''' </summary>
    Public Sub CarregaImagensDiretorioTemporario()
        Dim dt As New DataTable
        Dim i As Integer
        Try
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select caminho_img from gw_produto where excluido=0 and caminho_img<>''")
            For i = 0 To dt.Rows.Count - 1
                ' caminho_img serves both as the URL suffix and, prefixed with a backslash, as the
                ' local file name; if BaixaArquivoWeb throws, the catch ends the loop and the
                ' remaining images are skipped.
                MdlFuncoesGerais.BaixaArquivoWeb("http://" & MdlFuncoesGerais.ServidorBancoGw & ":" & MdlFuncoesGerais.PortaWamp & "/gwfuncoes/imagens/produtos/" & dt.Rows(i).Item("caminho_img"), "\" & dt.Rows(i).Item("caminho_img"), Application.StartupPath + "\TempImg")
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Registers the subgroup as a dough option for the product; unlike
    ''' GravaProdutoAdicionalEcommerce, an existing active row is an error ("Subgrupo já
    ''' cadastrado!") rather than a silent no-op, and that message reaches the caller through the
    ''' catch.
    ''' </summary>
    Public Sub GravaPizzaMassa()
        Dim dt As New DataTable
        Try
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_produto_pizza_massa where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto='" & ValorSql(_codigoProduto) & "' and subgrupo='" & ValorSql(_subgrupo) & "'")
            If dt.Rows.Count > 0 Then
                Throw New Exception("Subgrupo já cadastrado!")
            Else
                Call MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_produto_pizza_massa (idloja,fantasia,razao,codigo_operador,nome_operador,datahora,subgrupo,codigo_produto,descricao_produto) values ('" & ValorSql(_idLojaCadastro) & "','" & ValorSql(mdllicenca.NomeFantasia) & "','" & ValorSql(mdllicenca.RazaoSocial) & "','" & ValorSql(CodigoUsuarioAbertura) & "','" & ValorSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & ValorSql(_subgrupo) & "','" & ValorSql(_codigoProduto) & "','" & ValorSql(_descricaoProduto) & "')")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same check-then-insert as GravaPizzaMassa, applied to the crust table
    ''' gw_produto_pizza_borda.
    ''' </summary>
    Public Sub GravaPizzaBorda()
        Dim dt As New DataTable
        Try
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_produto_pizza_borda where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto='" & ValorSql(_codigoProduto) & "' and subgrupo='" & ValorSql(_subgrupo) & "'")
            If dt.Rows.Count > 0 Then
                Throw New Exception("Subgrupo já cadastrado!")
            Else
                Call MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_produto_pizza_borda (idloja,fantasia,razao,codigo_operador,nome_operador,datahora,subgrupo,codigo_produto,descricao_produto) values ('" & ValorSql(_idLojaCadastro) & "','" & ValorSql(mdllicenca.NomeFantasia) & "','" & ValorSql(mdllicenca.RazaoSocial) & "','" & ValorSql(CodigoUsuarioAbertura) & "','" & ValorSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & ValorSql(_subgrupo) & "','" & ValorSql(_codigoProduto) & "','" & ValorSql(_descricaoProduto) & "')")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same check-then-insert as GravaPizzaMassa, applied to gw_produto_pizza_adicionais.
    ''' </summary>
    Public Sub GravaPizzaAdicionais()
        Dim dt As New DataTable
        Try
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_produto_pizza_adicionais where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto='" & ValorSql(_codigoProduto) & "' and subgrupo='" & ValorSql(_subgrupo) & "'")
            If dt.Rows.Count > 0 Then
                Throw New Exception("Subgrupo já cadastrado!")
            Else
                Call MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_produto_pizza_adicionais (idloja,fantasia,razao,codigo_operador,nome_operador,datahora,subgrupo,codigo_produto,descricao_produto) values ('" & ValorSql(_idLojaCadastro) & "','" & ValorSql(mdllicenca.NomeFantasia) & "','" & ValorSql(mdllicenca.RazaoSocial) & "','" & ValorSql(CodigoUsuarioAbertura) & "','" & ValorSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & ValorSql(_subgrupo) & "','" & ValorSql(_codigoProduto) & "','" & ValorSql(_descricaoProduto) & "')")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same check-then-insert as GravaPizzaMassa, applied to gw_produto_pizza_subgrupo.
    ''' </summary>
    Public Sub GravaPizzaMontagem()
        Dim dt As New DataTable
        Try
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_produto_pizza_subgrupo where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto='" & ValorSql(_codigoProduto) & "' and subgrupo='" & ValorSql(_subgrupo) & "'")
            If dt.Rows.Count > 0 Then
                Throw New Exception("Subgrupo já cadastrado!")
            Else
                Call MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_produto_pizza_subgrupo (idloja,fantasia,razao,codigo_operador,nome_operador,datahora,subgrupo,codigo_produto,descricao_produto) values ('" & ValorSql(_idLojaCadastro) & "','" & ValorSql(mdllicenca.NomeFantasia) & "','" & ValorSql(mdllicenca.RazaoSocial) & "','" & ValorSql(CodigoUsuarioAbertura) & "','" & ValorSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & ValorSql(_subgrupo) & "','" & ValorSql(_codigoProduto) & "','" & ValorSql(_descricaoProduto) & "')")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes the active dough entry matching store, product and subgroup; the match uses the
    ''' same keys as the duplicate check in GravaPizzaMassa, so after this call the subgroup can be
    ''' registered again.
    ''' </summary>
    Public Sub ExcluiPizzaMassa()
        Try
            Call MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_pizza_massa set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & ValorSql(CodigoUsuarioAbertura) & "',nome_operador='" & ValorSql(NomeUsuarioAbertura) & "' where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto='" & ValorSql(_codigoProduto) & "' and subgrupo='" & ValorSql(_subgrupo) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-delete counterpart of GravaPizzaAdicionais, matching store, product and subgroup on
    ''' active rows.
    ''' </summary>
    Public Sub ExcluiPizzaAdicional()
        Try
            Call MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_pizza_adicionais set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & ValorSql(CodigoUsuarioAbertura) & "',nome_operador='" & ValorSql(NomeUsuarioAbertura) & "' where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto='" & ValorSql(_codigoProduto) & "' and subgrupo='" & ValorSql(_subgrupo) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-delete counterpart of GravaPizzaBorda, matching store, product and subgroup on active
    ''' rows.
    ''' </summary>
    Public Sub ExcluiPizzaBorda()
        Try
            Call MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_pizza_borda set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & ValorSql(CodigoUsuarioAbertura) & "',nome_operador='" & ValorSql(NomeUsuarioAbertura) & "' where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto='" & ValorSql(_codigoProduto) & "' and subgrupo='" & ValorSql(_subgrupo) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-delete counterpart of GravaPizzaMontagem on gw_produto_pizza_subgrupo, matching store,
    ''' product and subgroup on active rows.
    ''' </summary>
    Public Sub ExcluiPizzaMontagem()
        Try
            Call MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_pizza_subgrupo set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & ValorSql(CodigoUsuarioAbertura) & "',nome_operador='" & ValorSql(NomeUsuarioAbertura) & "' where excluido=0 and idloja='" & ValorSql(_idLojaCadastro) & "' and codigo_produto='" & ValorSql(_codigoProduto) & "' and subgrupo='" & ValorSql(_subgrupo) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
