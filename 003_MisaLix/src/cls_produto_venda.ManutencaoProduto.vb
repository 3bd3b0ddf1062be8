Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class cls_produto_venda

#Region "Variáveis, Lista e Propriedades"



#Region "Metodos Get e Set"

#End Region

#End Region

#Region "Metodos"

    Public Function PesquisaProduto(vCodigoProduto As Double, Optional carregarTodosCampos As Boolean = False) As DataTable


        Try
            Dim dtConsulta As DataTable = New DataTable
            Dim dtLista As DataTable = New DataTable

            If carregarTodosCampos = True Then

                dtConsulta = RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND codigo = '" & vCodigoProduto & "'")

                Return dtConsulta

            Else
                dtLista.Columns.Add("Descricao")
                dtLista.Columns.Add("Grupo")
                dtLista.Columns.Add("SubGrupo")
                dtLista.Columns.Add("Und_compra")
                dtLista.Columns.Add("Preco_compra")
                dtLista.Columns.Add("fator_conversao")
                dtLista.Columns.Add("Und_Venda")

                dtConsulta = RealizaConecaoMysqlDataTable("SELECT descricao, grupo, subgrupo, und_compra, Preco_compra, Und_Venda, fator_conversao  FROM gw_produto WHERE excluido = 0 AND idloja = '" & Idloja & "' AND codigo = '" & vCodigoProduto & "'")

                If dtConsulta.Rows.Count > 0 Then

                    For vP = 0 To dtConsulta.Rows.Count - 1

                        dtLista.Rows.Add(dtConsulta.Rows(vP)("descricao"), dtConsulta.Rows(vP)("grupo"), dtConsulta.Rows(vP)("subgrupo"), dtConsulta.Rows(vP)("und_compra"), FormataMoedaBrasil2CasasDecimais(dtConsulta.Rows(vP)("Preco_compra")), IIf(dtConsulta.Rows(vP)("fator_conversao") <= 0, 1, dtConsulta.Rows(vP)("fator_conversao")), dtConsulta.Rows(vP)("Und_Venda"))

                    Next
                Else

                End If

                dtConsulta = Nothing
                Return dtLista

            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message, "Pesquisa do Produto", ex)

        End Try

    End Function
    Public Function ObterCodigoGerado() As String

        Try
            Dim Op As New DataTable
            Op = RealizaConecaoMysqlDataTable("select codigo from gw_produto where excluido=0 and idloja='" & IdLojaCadastro & "' and numero_caixa='" & NumeroCaixa & "' and codigo_operador='" & CodigoUsuarioAbertura & "' order by id desc limit 0,1")

            If Op.Rows.Count > 0 Then
                Return Op.Rows(0)("codigo")
            Else
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try


    End Function

    Public Function ExcluirImagemProduto(CodigoProdutoSelecionado As String) As Boolean
        Try
            If IsNumeric(CodigoProdutoSelecionado) Then
                RealizaConecaoMysqlDataTable("update gw_produto set caminho_img='' where excluido=0 and idloja='" & IdLojaCadastro & "' and codigo='" & CodigoProdutoSelecionado & "'")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Erro na exclusão da imagem", ex)
        End Try
    End Function

    Public Function ComboVerificaSubGrupoCadastrado(SubGrupoMaster As Boolean) As Boolean
        Try
            Dim dtConsulta As New DataTable
            If SubGrupoMaster Then
                dtConsulta = RealizaConecaoMysqlDataTable("select id from gw_combo where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_master='" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "' and subgrupo='" & MySqlHelper.EscapeString(If(_comboSubGrupoPrincipal, "")) & "'")
            Else
                dtConsulta = RealizaConecaoMysqlDataTable("select id from gw_combo_opcional where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo='" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "' and sub_master='" & MySqlHelper.EscapeString(If(_comboSubGrupoPrincipalCampoTexto, "")) & "' and sub_opcional='" & MySqlHelper.EscapeString(If(_comboSubGrupoOpcional, "")) & "'")
            End If

            If dtConsulta.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try

    End Function

    Public Function ComboCarregaListaCombo(SubgrupoPrincipal As Boolean) As DataTable
        Try
            Dim dtConsulta As New DataTable
            Dim dtLista As New DataTable


            If SubgrupoPrincipal Then


                dtLista.Columns.Add("SubGrupo", GetType(String))
                dtLista.Columns.Add("Qtd", GetType(Double))
                dtLista.Columns.Add("Operador", GetType(String))
                dtLista.Columns.Add("Data", GetType(String))

                dtConsulta = RealizaConecaoMysqlDataTable("select * from gw_combo where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_master='" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "'")

                If dtConsulta.Rows.Count > 0 Then
                    For Vp = 0 To dtConsulta.Rows.Count - 1
                        dtLista.Rows.Add(dtConsulta.Rows(Vp)("subgrupo"), dtConsulta.Rows(Vp)("qtd"), dtConsulta.Rows(Vp)("nome_operador"), dtConsulta.Rows(Vp)("datahora"))
                    Next
                End If

            Else

                dtLista.Columns.Add("SubGrupo", GetType(String))
                dtLista.Columns.Add("Operador", GetType(String))
                dtLista.Columns.Add("Data", GetType(String))

                dtConsulta = RealizaConecaoMysqlDataTable("select * from gw_combo_opcional where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo='" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "' and sub_master='" & MySqlHelper.EscapeString(If(_comboSubGrupoPrincipalCampoTexto, "")) & "'")

                If dtConsulta.Rows.Count > 0 Then
                    For Vp = 0 To dtConsulta.Rows.Count - 1
                        dtLista.Rows.Add(dtConsulta.Rows(Vp)("sub_opcional"), dtConsulta.Rows(Vp)("nome_operador"), dtConsulta.Rows(Vp)("datahora"))
                    Next

                End If


            End If

            Return dtLista
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try


    End Function

    Public Function ExportarDadosBalanca() As Boolean

        Try
            Dim dtExportaTXT As New FolderBrowserDialog
            Dim caminho As String = ""
            Dim arquivo As String = ""
            Dim separadorDivGruposItens As String = "01"
            Dim separadorDivItensReceita As String = "02"

            dtExportaTXT.ShowNewFolderButton = True


            If dtExportaTXT.ShowDialog = DialogResult.OK Then

                caminho = dtExportaTXT.SelectedPath

                Dim dtproduto As New DataTable
                dtproduto = RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and servico=0 and valor_venda>0 and codigo<=999999 and produto_balanca=1")

                If dtproduto.Rows.Count > 0 Then

                    For vP = 0 To dtproduto.Rows.Count - 1

                        If dtproduto.Rows(vP)("nao_visualizar") = "1" Then
                            If dtproduto.Rows(vP)("producao") = "0" Then Continue For
                        End If

                        arquivo = arquivo & PreecheCampos(IIf(IsNumeric(dtproduto.Rows(vP)("codigo_departamento")), dtproduto.Rows(vP)("codigo_departamento"), "01"), 2, "0", False) & PreecheCampos(IIf(IsNumeric(dtproduto.Rows(vP)("codigo_etiqueta")), dtproduto.Rows(vP)("codigo_etiqueta"), "01"), 2, "0", False) & IIf(ProdutoEFracionado(dtproduto.Rows(vP)("und_venda")), "0", "1") & PreecheCampos(Mid(dtproduto.Rows(vP)("codigo"), 1, 6), 6, "0", False) & PreecheCampos(Replace(Replace(FormataMoedaBrasil2CasasDecimais(dtproduto.Rows(vP)("valor_venda")), ".", ""), ",", ""), 6, "0", False) & PreecheCampos(Mid(dtproduto.Rows(vP)("dias_vencimento"), 1, 3), 3, "0", False) & PreecheCampos(Mid(dtproduto.Rows(vP)("descricao"), 1, 25), 25, " ", True) & PreecheCampos(Mid(dtproduto.Rows(vP)("descricao"), 26, 25), 25, " ", True) & PreecheCampos(Mid(Replace(dtproduto.Rows(vP)("receita_produto"), vbCrLf, ""), 1, 50), 50, " ", True) & PreecheCampos(Mid(Replace(dtproduto.Rows(vP)("receita_produto"), vbCrLf, ""), 51, 50), 50, " ", True) & PreecheCampos(Mid(Replace(dtproduto.Rows(vP)("receita_produto"), vbCrLf, ""), 101, 50), 50, " ", True) & PreecheCampos(Mid(Replace(dtproduto.Rows(vP)("receita_produto"), vbCrLf, ""), 151, 50), 50, " ", True) & PreecheCampos(Mid(Replace(dtproduto.Rows(vP)("receita_produto"), vbCrLf, ""), 201, 50), 50, " ", True) & vbCrLf

                    Next

                    If System.IO.File.Exists(caminho & "\TXITENS.txt") = True Then
                        System.IO.File.Delete(caminho & "\TXITENS.txt")
                    End If

                    Using arquivoTxt As New System.IO.StreamWriter(caminho & "\TXITENS.txt")

                        arquivoTxt.Write(arquivo)

                    End Using

                    Return True

                Else
                    Return False
                End If

            Else
                Return False
            End If


        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try


    End Function

    Public Function ExisteProduto() As Boolean

        Try
            Dim dtExiste As New DataTable
            dtExiste = RealizaConecaoMysqlDataTable("select id from gw_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo='" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "'")
            If dtExiste.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try

    End Function

    Public Function ExcluiProduto() As Boolean
        Try

            'Verifica se o produto não está sendo usado no pdv
            vendas.IdLojaCadastro = _idLojaCadastro
            vendas.CodigoProduto = CDbl(_codigoProduto)
            If vendas.VerificaProdutoEmVenda Then
                Throw New Exception("Este produto esta em uso no setor pdv, não é permitido sua exclusão neste momento,operação cancelada!")
            End If

            'Excluindo
            RealizaConecaoMysqlDataTable("update gw_produto set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo='" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "'")

            'Excluindo a ficha técnica do produto
            RealizaConecaoMysqlDataTable("update gw_estoque_fichatecnica set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where idloja='" & _idLojaCadastro & "' and excluido=0 and codigo_produtomaster='" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "'")

            'Excluindo o produto das fichas técnicas em que participa como insumo
            RealizaConecaoMysqlDataTable("update gw_estoque_fichatecnica set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where idloja='" & _idLojaCadastro & "' and excluido=0 and codigo_insumo='" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "'")


            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    Public Function UltimoOperador() As String

        Try

            Dim Op As New DataTable

            Op = RealizaConecaoMysqlDataTable("select nome_operador,descricao,datahora from gw_produto where idloja='" & _idLojaCadastro & "' order by datahora desc limit 0,1")

            If Op.Rows.Count > 0 Then
                Return "Ult.Op: " & Op.Rows(0)("nome_operador") & " Data: " & Op.Rows(0)("datahora") & " Prod: " & Op.Rows(0)("descricao")
            Else
                Return "Ult.Op:"
            End If

        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try

    End Function

    Public Function AlteraFatorProduto() As Boolean

        Try
            RealizaConecaoMysqlDataTable("update gw_produto set fator_conversao='" & FormataMoedaMysql4CasasDecimais(_fatorProduto) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo='" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    Public Function AlteraCodigoReferenciaFornecedor() As Boolean

        Try
            If IsNumeric(_cnpjFornecedorReferencia) And _razaoSocialFornecedor <> "" And _codigoReferenciaFornecedor <> "" And _fatorReferenciaFornecedor <> "" Then
                Dim dtVerifica As New DataTable

                dtVerifica = RealizaConecaoMysqlDataTable("select id from gw_produto_referencia where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo='" & MySqlHelper.EscapeString(If(_codigoReferenciaFornecedor, "")) & "' and cnpj='" & MySqlHelper.EscapeString(If(_cnpjFornecedorReferencia, "")) & "' and codigo_produto='" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "'")

                Dim sqlAcao As String = ""
                If dtVerifica.Rows.Count > 0 Then
                    RealizaConecaoMysqlDataTable("update gw_produto_referencia set fator='" & FormataMoedaMysql3CasasDecimais(_fatorReferenciaFornecedor) & "',und_compra='" & MySqlHelper.EscapeString(If(_fornecedorUndCompra, "")) & "',und_venda='" & MySqlHelper.EscapeString(If(_fornecedorUndVenda, "")) & "' where id='" & dtVerifica.Rows(0)("id") & "'")

                Else
                    RealizaConecaoMysqlDataTable("insert into gw_produto_referencia (idloja,cnpj,codigo,codigo_produto,codigo_operador,nome_operador,datahora,razao_social,fator,und_compra,und_venda) " &
                                              "values ('" & _idLojaCadastro & "','" & MySqlHelper.EscapeString(If(_cnpjFornecedorReferencia, "")) & "','" & MySqlHelper.EscapeString(If(_codigoReferenciaFornecedor, "")) & "','" & MySqlHelper.EscapeString(If(_codigoProduto, "")) & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & ObterDataHoraPadraoMysql() & "','" & MySqlHelper.EscapeString(If(_razaoSocialFornecedor, "")) & "','" & FormataMoedaMysql3CasasDecimais(_fatorReferenciaFornecedor) & "','" & MySqlHelper.EscapeString(If(_fornecedorUndCompra, "")) & "','" & MySqlHelper.EscapeString(If(FornecedorUndVenda, "")) & "')")

                End If

                Return True
            Else
                'não há registro para atualizar, retornaremos verdadeiro
                Return True
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function


#End Region

End Class
