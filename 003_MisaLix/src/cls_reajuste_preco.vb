''' <summary>
''' Adjusts product sale prices in MySQL and keeps a log of each change, grouped under a batch
''' number. Callers first set the public properties (store, option, informed value, group, subgroup,
''' batch number). A method then reads the gw_produto rows it needs, writes each new price, and logs
''' old and new price as a finalized gw_produto_reajuste row. Batch numbers come from
''' GeraNumeroReajute, which ReajustePrecoMarkup and DesfazerRajuste call themselves. Pending group
''' entries (finalizado=0) are kept by LancaSubGrupo and its delete methods, and the Carrega methods
''' build grid tables from the log.
''' </summary>
Public Class cls_reajuste_preco
    Private _idLojaCadastro As String
    Private _opcaoReajuste As String
    Private _valorInformado As String
    Private _grupo As String
    Private _subgrupo As String
    Private _numeroReajuste As String
    ''' <summary>
    ''' Grid whose rows drive ReajustePrecoMarkup. Its columns are read by caption text, so renaming
    ''' "Código", "Código Empresa", "Diferença" or "Valor Sugestão" breaks the lookups.
    ''' </summary>
    Private _grdMarkup As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' When True, ReajustePrecoMarkup only changes rows whose "Diferença" column is negative.
    ''' </summary>
    Private _somenteAbaixo As Boolean
    ''' <summary>
    ''' Optional progress reporter. It may stay Nothing, and every use is guarded.
    ''' </summary>
    Private _utilitarioBarra As cls_utilitarios
    Public Property UtilitarioBarra() As cls_utilitarios
        Get
            Return _utilitarioBarra
        End Get
        Set(ByVal value As cls_utilitarios)
            _utilitarioBarra = value
        End Set
    End Property
    Public Property SomenteAbaixo() As Boolean
        Get
            Return _somenteAbaixo
        End Get
        Set(ByVal value As Boolean)
            _somenteAbaixo = value
        End Set
    End Property
    Public Property GrdMarkup() As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return _grdMarkup
        End Get
        Set(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
            _grdMarkup = value
        End Set
    End Property
    Public Property NumeroReajuste() As String
        Get
            Return _numeroReajuste
        End Get
        Set(ByVal value As String)
            _numeroReajuste = value
        End Set
    End Property
    Public Property SubGrupo() As String
        Get
            Return _subgrupo
        End Get
        Set(ByVal value As String)
            _subgrupo = value
        End Set
    End Property
    Public Property Grupo() As String
        Get
            Return _grupo
        End Get
        Set(ByVal value As String)
            _grupo = value
        End Set
    End Property
    Public Property ValorInformado() As String
        Get
            Return _valorInformado
        End Get
        Set(ByVal value As String)
            _valorInformado = value
        End Set
    End Property
    Public Property OpcaoReajuste() As String
        Get
            Return _opcaoReajuste
        End Get
        Set(ByVal value As String)
            _opcaoReajuste = value
        End Set
    End Property
    Public Property IdLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property
    ''' <summary>
    ''' Converts any value, including DataRow fields, to text and escapes it with the MySQL
    ''' connector helper. Every string value placed between quotes in this class passes through
    ''' here.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function
    ''' <summary>
    ''' Applies one adjustment to every matching priced product of _idLojaCadastro. With option "%"
    ''' the amount returned by CalculaPorcentagemValorReal is added to the current price. With any
    ''' other option, _valorInformado is added as an absolute amount. For example, option "R$" with
    ''' informed "2" takes a 10.00 price to 12.00, and a negative value lowers it. Returns True, or
    ''' throws with "Erro na gravação" wrapping the cause.
    ''' </summary>
    Function ReajustePreco() As Boolean
        Try
            Dim sSql As String
            Dim tblProduto As New DataTable

            ' Both filters apply only when both fields are filled. If either one is empty, every
            ' non-deleted product of the store with a price above zero is selected.
            If _grupo <> "" And _subgrupo <> "" Then
                tblProduto = RealizaConecaoMysqlDataTable("select id,valor_venda,codigo,grupo,subgrupo,descricao from gw_produto where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and valor_venda>0 and grupo='" & EscapaSql(_grupo) & "' and subgrupo='" & EscapaSql(_subgrupo) & "'")
            Else
                tblProduto = RealizaConecaoMysqlDataTable("select id,valor_venda,codigo,grupo,subgrupo,descricao from gw_produto where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and valor_venda>0")
            End If


            If tblProduto.Rows.Count > 0 Then
                ' Holds the price before the update, so the log row can record it as
                ' valor_anterior.
                Dim dValorAtual As String
                For x = 0 To tblProduto.Rows.Count - 1
                    dValorAtual = tblProduto.Rows(x)("valor_venda")
                    If _opcaoReajuste = "%" Then
                        ' Despite its name, sSql holds the new price here, not a statement. It is
                        ' formatted by FormataMoedaMysql in both the update and the log insert.
                        sSql = CDbl(tblProduto.Rows(x)("valor_venda")) + Convert.ToDouble(CalculaPorcentagemValorReal(tblProduto.Rows(x)("valor_venda"), _valorInformado))
                    Else
                        sSql = CDbl(tblProduto.Rows(x)("valor_venda")) + (CDbl(_valorInformado))
                    End If
                    ' The price update and the log insert are separate statements with no shared
                    ' transaction. An exception between them leaves a changed price without its
                    ' log row.
                    RealizaConecaoMysqlDataTable("update gw_produto set valor_venda='" & FormataMoedaMysql(sSql) & "',codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & EscapaSql(tblProduto.Rows(x)("id")) & "'")

                    ' Logged with finalizado=1 under _numeroReajuste, which the caller must have
                    ' set. This is what lets DesfazerRajuste and CarregaProdutosHistorico find the
                    ' row later.
                    RealizaConecaoMysqlDataTable("insert into gw_produto_reajuste (idloja,numero_reajuste,codigo_operador,nome_operador,datahora,codigo_produto,descricao,grupo,subgrupo,valor_anterior,valor_alterado,opcao_selecao,valor_informado,finalizado) values ('" & EscapaSql(_idLojaCadastro) & "','" & EscapaSql(_numeroReajuste) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaSql(tblProduto.Rows(x)("codigo")) & "','" & EscapaSql(tblProduto.Rows(x)("descricao")) & "','" & EscapaSql(tblProduto.Rows(x)("grupo")) & "','" & EscapaSql(tblProduto.Rows(x)("subgrupo")) & "','" & FormataMoedaMysql(dValorAtual) & "','" & FormataMoedaMysql(sSql) & "','" & EscapaSql(_opcaoReajuste) & "','" & FormataMoedaMysql(_valorInformado) & "','" & "1" & "')")
                Next
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function
    ''' <summary>
    ''' Sets each grid product's price to its "Valor Sugestão" under a freshly generated batch
    ''' number. The grid's "Código Empresa" column selects the store per row, so one batch can span
    ''' several stores. Rows whose product is not found are skipped.
    ''' </summary>
    Sub ReajustePrecoMarkup()
        Try
            ' An empty grid is rejected before a batch number is generated, so no number is
            ' consumed.
            If _grdMarkup.RowCount <= 0 Then Throw New Exception("Necessário informar os produtos,operação cancelada!")
            Dim tblProduto As New DataTable
            Dim dValorVenda As Double
            Dim nNumeroReajuste As Double
            dValorVenda = 0
            ' Overwrites the object's option state, and _valorInformado is overwritten per row
            ' below. Both values remain changed after this call returns.
            _opcaoReajuste = "R$"
            ' GeraNumeroReajute returns text, which is converted implicitly to Double here. It
            ' also needs _idLojaCadastro set for the numbering row.
            nNumeroReajuste = GeraNumeroReajute()
            For i = 0 To _grdMarkup.RowCount - 1
                If Not IsNothing(_utilitarioBarra) Then
                    _utilitarioBarra.BarraProgressoEditaValor(_grdMarkup.RowCount, i + 1, "Reajustando produto aguarde...")
                End If

                tblProduto = RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and idloja='" & EscapaSql(_grdMarkup.GetRowCellValue(i, "Código Empresa").ToString) & "' and codigo='" & EscapaSql(_grdMarkup.GetRowCellValue(i, "Código").ToString) & "'")
                If tblProduto.Rows.Count > 0 Then

                    If _somenteAbaixo Then
                        Dim nDiferenca As Double

                        ' Parsed with the Brazilian currency formatter, since the grid shows the
                        ' value formatted for display.
                        nDiferenca = FormataMoedaBrasil2CasasDecimais(_grdMarkup.GetRowCellValue(i, "Diferença").ToString)

                        ' Zero or positive differences are skipped, so only products whose
                        ' difference is negative get repriced.
                        If nDiferenca >= 0 Then
                            Continue For
                        End If
                    End If

                    ' Stored as the signed difference between the suggested and current price. For
                    ' example, a suggestion of 15.00 against a current 12.50 logs 2.5 as the
                    ' informed value.
                    _valorInformado = (CDbl(_grdMarkup.GetRowCellValue(i, "Valor Sugestão").ToString) - CDbl(tblProduto.Rows(0)("valor_venda")))
                    ' Here the log is written before the update. valor_anterior comes from the row
                    ' read before the change, so the order does not alter what is logged.
                    RealizaConecaoMysqlDataTable("insert into gw_produto_reajuste (idloja,numero_reajuste,codigo_operador,nome_operador,datahora,codigo_produto,descricao,grupo,subgrupo,valor_anterior,valor_alterado,opcao_selecao,valor_informado,finalizado) values ('" & EscapaSql(_grdMarkup.GetRowCellValue(i, "Código Empresa").ToString) & "','" & nNumeroReajuste & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaSql(_grdMarkup.GetRowCellValue(i, "Código").ToString) & "','" & EscapaSql(tblProduto.Rows(0)("descricao")) & "','" & EscapaSql(tblProduto.Rows(0)("grupo")) & "','" & EscapaSql(tblProduto.Rows(0)("subgrupo")) & "','" & FormataMoedaMysql(tblProduto.Rows(0)("valor_venda")) & "','" & FormataMoedaMysql(_grdMarkup.GetRowCellValue(i, "Valor Sugestão").ToString) & "','" & EscapaSql(_opcaoReajuste) & "','" & FormataMoedaMysql(_valorInformado) & "','" & "1" & "')")

                    RealizaConecaoMysqlDataTable("update gw_produto set valor_venda='" & FormataMoedaMysql(_grdMarkup.GetRowCellValue(i, "Valor Sugestão").ToString) & "',codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & EscapaSql(tblProduto.Rows(0)("id")) & "'")
                End If

            Next
        Catch ex As Exception
            ' Only the message is rethrown, so the original exception type and stack are not kept
            ' as an inner exception.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Allocates a batch number by inserting into gw_produto_reajuste_numero for this cash register
    ''' and store. It then reads back the highest id for that pair and deletes the older rows of the
    ''' same pair, so the table keeps one row per pair. For example, with ids 7 and 9 present and 12
    ''' just inserted, it returns 12 and removes 7 and 9. The id is returned as the number.
    ''' </summary>
    Function GeraNumeroReajute() As String
        Try
            RealizaConecaoMysqlDataTable("insert into gw_produto_reajuste_numero (numero_caixa,idloja) values ('" & EscapaSql(mdllicenca.NumeroCaixa) & "','" & EscapaSql(_idLojaCadastro) & "')")
            Dim tblNumero As New DataTable
            tblNumero = RealizaConecaoMysqlDataTable("select id from gw_produto_reajuste_numero where numero_caixa='" & EscapaSql(mdllicenca.NumeroCaixa) & "' and idloja='" & EscapaSql(_idLojaCadastro) & "' order by id desc limit 0,1")
            If tblNumero.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("delete from gw_produto_reajuste_numero where id<'" & EscapaSql(tblNumero.Rows(0)("id")) & "' and numero_caixa='" & EscapaSql(mdllicenca.NumeroCaixa) & "' and idloja='" & EscapaSql(_idLojaCadastro) & "'")
                Return tblNumero.Rows(0)("id")
            Else
                ' Reached only when the read-back finds no row for the pair just inserted. The
                ' outer catch then wraps this exception again.
                Throw New Exception("Erro na gravação do numero do resjuste")
            End If
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function
    ''' <summary>
    ''' Upserts the pending entry for the current store, batch, group and subgroup. When a pending
    ''' row exists, the first one gets the new value and option. Otherwise a row is inserted without
    ''' product or price columns, and without finalizado, so their column defaults apply.
    ''' </summary>
    Function LancaSubGrupo() As Boolean
        Try
            Dim tblLista As New DataTable
            tblLista = RealizaConecaoMysqlDataTable("select id from gw_produto_reajuste where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_reajuste='" & EscapaSql(_numeroReajuste) & "' and grupo='" & EscapaSql(_grupo) & "' and subgrupo='" & EscapaSql(_subgrupo) & "' and finalizado=0")

            If tblLista.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("update gw_produto_reajuste set valor_informado='" & FormataMoedaMysql(_valorInformado) & "',opcao_selecao='" & EscapaSql(_opcaoReajuste) & "' where id='" & EscapaSql(tblLista.Rows(0)("id")) & "'")
            Else
                RealizaConecaoMysqlDataTable("insert into gw_produto_reajuste (idloja,numero_reajuste,codigo_operador,nome_operador,datahora,grupo,subgrupo,opcao_selecao,valor_informado) values ('" & EscapaSql(_idLojaCadastro) & "','" & EscapaSql(_numeroReajuste) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaSql(_grupo) & "','" & EscapaSql(_subgrupo) & "','" & EscapaSql(_opcaoReajuste) & "','" & FormataMoedaMysql(_valorInformado) & "')")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function
    ''' <summary>
    ''' Removes every pending row of the store, whatever its batch number. Finalized log rows are
    ''' untouched.
    ''' </summary>
    Function ExcluirReajustePendente() As Boolean
        Try
            RealizaConecaoMysqlDataTable("delete from gw_produto_reajuste where finalizado=0 and idloja='" & EscapaSql(_idLojaCadastro) & "'")
            Return True
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function
    ''' <summary>
    ''' Physically deletes the rows of this store, batch, group and subgroup, whatever their
    ''' finalizado value. It does not mark them as excluded.
    ''' </summary>
    Function ExcluirGrupoSubGrupoLancado() As Boolean
        Try
            RealizaConecaoMysqlDataTable("delete from gw_produto_reajuste where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_reajuste='" & EscapaSql(_numeroReajuste) & "' and grupo='" & EscapaSql(_grupo) & "' and subgrupo='" & EscapaSql(_subgrupo) & "'")
            Return True
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function
    ''' <summary>
    ''' Reverts every non-excluded row of batch _numeroReajuste, in any store. Each product's price
    ''' goes back to valor_anterior, matched by store and product code. Each reversal is logged
    ''' under a new batch with old and new prices swapped. For example, a 10.00→12.00 entry sets the
    ''' price to 10.00 and logs 12.00→10.00, so the undo can itself be undone.
    ''' </summary>
    Function DesfazerRajuste() As Boolean
        Try
            Dim cNovoReajuste As String
            ' The number is generated before reading, and is tied to _idLojaCadastro, not to the
            ' stores of the reverted rows.
            cNovoReajuste = GeraNumeroReajute()
            Dim tblDesfaz As New DataTable
            tblDesfaz = RealizaConecaoMysqlDataTable("select * from gw_produto_reajuste where excluido=0 and numero_reajuste='" & EscapaSql(_numeroReajuste) & "'")
            If tblDesfaz.Rows.Count > 0 Then
                For x = 0 To tblDesfaz.Rows.Count - 1

                    RealizaConecaoMysqlDataTable("update gw_produto set valor_venda='" & FormataMoedaMysql(tblDesfaz.Rows(x)("valor_anterior")) & "',codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & EscapaSql(tblDesfaz.Rows(x)("idloja")) & "' and codigo='" & EscapaSql(tblDesfaz.Rows(x)("codigo_produto")) & "'")

                    RealizaConecaoMysqlDataTable("insert into gw_produto_reajuste (idloja,numero_reajuste,codigo_operador,nome_operador,datahora,codigo_produto,descricao,grupo,subgrupo,valor_anterior,valor_alterado,opcao_selecao,valor_informado,finalizado) values ('" & EscapaSql(tblDesfaz.Rows(x)("idloja")) & "','" & EscapaSql(cNovoReajuste) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaSql(tblDesfaz.Rows(x)("codigo_produto")) & "','" & EscapaSql(tblDesfaz.Rows(x)("descricao")) & "','" & EscapaSql(tblDesfaz.Rows(x)("grupo")) & "','" & EscapaSql(tblDesfaz.Rows(x)("subgrupo")) & "','" & FormataMoedaMysql(tblDesfaz.Rows(x)("valor_alterado")) & "','" & FormataMoedaMysql(tblDesfaz.Rows(x)("valor_anterior")) & "','" & EscapaSql(tblDesfaz.Rows(x)("opcao_selecao")) & "','" & FormataMoedaMysql(tblDesfaz.Rows(x)("valor_informado")) & "','" & "1" & "')")
                Next
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function
    ''' <summary>
    ''' Builds the detail grid for one finalized batch, in any store. Rows.Add takes values
    ''' positionally, so each column's place in Columns.Add must match its argument order below.
    ''' </summary>
    Function CarregaProdutosHistorico() As DataTable
        Try
            Dim tblRetorno As New DataTable
            Dim tblProduto As New DataTable
            ' Typed as Double, so each product code is converted to a number when the row is
            ' added.
            tblRetorno.Columns.Add("Código", GetType(Double))
            tblRetorno.Columns.Add("Descrição", GetType(String))
            tblRetorno.Columns.Add("Grupo", GetType(String))
            tblRetorno.Columns.Add("SubGrupo", GetType(String))
            tblRetorno.Columns.Add("V.Anterior", GetType(Double))
            tblRetorno.Columns.Add("V.Alterado", GetType(Double))
            tblRetorno.Columns.Add("V.Informado", GetType(Double))
            tblRetorno.Columns.Add("Opção", GetType(String))
            tblProduto = RealizaConecaoMysqlDataTable("select codigo_produto,descricao,grupo,subgrupo,valor_anterior,valor_alterado,valor_informado,opcao_selecao from gw_produto_reajuste where finalizado=1 and excluido=0 and numero_reajuste='" & EscapaSql(_numeroReajuste) & "'")

            If tblProduto.Rows.Count > 0 Then
                For x = 0 To tblProduto.Rows.Count - 1
                    tblRetorno.Rows.Add(tblProduto.Rows(x)("codigo_produto"), tblProduto.Rows(x)("descricao"), tblProduto.Rows(x)("grupo"), tblProduto.Rows(x)("subgrupo"), tblProduto.Rows(x)("valor_anterior"), tblProduto.Rows(x)("valor_alterado"), tblProduto.Rows(x)("valor_informado"), tblProduto.Rows(x)("opcao_selecao"))
                Next
            End If

            Return tblRetorno
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function

    ''' <summary>
    ''' Lists the pending group and subgroup entries of the current batch and store, showing
    ''' valor_informado as "Valor". The id column lets callers tell entries apart.
    ''' </summary>
    Function CarregaListaReajuste() As DataTable
        Try
            Dim tblLista As New DataTable
            Dim tblRetorno As New DataTable
            tblRetorno.Columns.Add("id", GetType(Double))
            tblRetorno.Columns.Add("Nº Reajuste", GetType(Double))
            tblRetorno.Columns.Add("Grupo", GetType(String))
            tblRetorno.Columns.Add("SubGrupo", GetType(String))
            tblRetorno.Columns.Add("Valor", GetType(Double))
            tblRetorno.Columns.Add("Opção", GetType(String))
            tblRetorno.Columns.Add("Operador", GetType(String))
            tblRetorno.Columns.Add("Data", GetType(String))

            tblLista = RealizaConecaoMysqlDataTable("select id,numero_reajuste,grupo,subgrupo,nome_operador,datahora,opcao_selecao,valor_informado from gw_produto_reajuste where finalizado=0 and excluido=0 and numero_reajuste='" & EscapaSql(_numeroReajuste) & "' and idloja='" & EscapaSql(_idLojaCadastro) & "'")

            If tblLista.Rows.Count > 0 Then
                For x = 0 To tblLista.Rows.Count - 1
                    tblRetorno.Rows.Add(tblLista.Rows(x)("id"), tblLista.Rows(x)("numero_reajuste"), tblLista.Rows(x)("grupo"), tblLista.Rows(x)("subgrupo"), tblLista.Rows(x)("valor_informado"), tblLista.Rows(x)("opcao_selecao"), tblLista.Rows(x)("nome_operador"), tblLista.Rows(x)("datahora"))
                Next
            End If

            Return tblRetorno
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function
    ''' <summary>
    ''' Lists each finalized batch once, newest number first, across all stores. Operator and date
    ''' are not aggregated in the grouped query, so each comes from one of the batch's rows.
    ''' </summary>
    Function CarregaListaHistorico() As DataTable
        Try
            Dim tblLista As New DataTable
            Dim tblRetorno As New DataTable
            tblRetorno.Columns.Add("Nº Reajuste", GetType(Double))
            tblRetorno.Columns.Add("Operador", GetType(String))
            tblRetorno.Columns.Add("Data", GetType(String))


            tblLista = RealizaConecaoMysqlDataTable("select numero_reajuste,nome_operador,datahora from gw_produto_reajuste where finalizado=1 group by numero_reajuste order by numero_reajuste desc")

            If tblLista.Rows.Count > 0 Then
                For x = 0 To tblLista.Rows.Count - 1
                    tblRetorno.Rows.Add(tblLista.Rows(x)("numero_reajuste"), tblLista.Rows(x)("nome_operador"), tblLista.Rows(x)("datahora"))
                Next
            End If

            Return tblRetorno
        Catch ex As Exception
            ' Read errors here are wrapped with the same "Erro na gravação" message used by the
            ' writing methods.
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function

End Class
