' Builds the data for a stock position report from the stock history table. It first checks that
' at least one grid row is ticked, that the store code is numeric, that the date is valid and not
' in the future, and that a report was chosen. It then lists the distinct product and sector pairs
' in the ticked sectors up to that date. For each pair it fetches the newest history row and
' merges these rows into one table, updating the progress bar as it goes.
Imports System.Windows.Forms
Public Class cls_relatorio_posicao_estoque

    Private produto As New cls_produto_venda
    Private historico As New cls_historico_estoque
    Private fichaKardex As New cls_estoque_ficha_kardex

    ''' <summary>
    ''' The function reads the backing field _idLojaCadastro, so this must hold a numeric store code
    ''' before GeraRelatorio is called. It is concatenated directly into every query as idloja.
    ''' </summary>
    Public Property IdLojaCadastro As String

    ''' <summary>
    ''' Returns rows with the columns of gw_historico_estoque, one for each product and sector pair
    ''' whose latest entry on or before dataEstoque passes ComplementoKardex. dataEstoque is a date
    ''' string that is checked with IsDate and converted through FormataDataMysql.
    ''' </summary>
    Public Function GeraRelatorio(ByVal grdViewEstoque As DevExpress.XtraGrid.Views.Grid.GridView _
                                  , ByVal descricaoRelatorio As String _
                                  , ByVal dataEstoque As String _
                                  , ByVal utilitarios As cls_utilitarios) As DataTable


        ' Every failure inside this block, including database errors, surfaces as a new plain
        ' Exception that carries only the original message. The original exception type is not
        ' kept.
        Try
            '
            Dim temRegistro = False
            '
            For i As Integer = 0 To grdViewEstoque.RowCount - 1
                '
                If grdViewEstoque.GetRowCellValue(i, "Check").ToString = "1" Then
                    '
                    temRegistro = True
                    '
                    Exit For
                    '
                End If
                '
            Next
            '
            If Not (temRegistro) Then
                '
                Throw New Exception("Nenhum estoque foi selecionado,operação cancelada!")
                '
            End If
            '
            If Not (IsNumeric(_idLojaCadastro)) Then
                '
                Throw New Exception("Código da empresa não foi informado,operação cancelada!")
                '
            End If
            '
            If Not (IsDate(dataEstoque)) Then
                '
                Throw New Exception("Data inválida,operação cancelada!")
                '
            End If
            '
            If CDate(dataEstoque) > Date.Now.Date Then
                '
                Throw New Exception("Data informada superior a data atual,operação cancelada!")
                '
            End If
            '
            If descricaoRelatorio = "" Then
                '
                Throw New Exception("Necessário selecionar o relatório,operação cancelada!")
                '
            End If
            '
            Dim dtDadosProduto As New DataTable
            Dim dtTable As New DataTable
            Dim dtInventario As New DataTable
            Dim SqlFicha = "select * from gw_historico_estoque where "
            Dim Condicao As String = ""
            Dim ComplementoCondicao1 As String = ""
            Dim EstoqueMinAux As Double = 0
            Dim ValorUnitarioAux As Double = 0
            Dim EstoqueMinimoAux As Double = 0
            Dim fatorUnidade As Decimal = 0
            Dim valorTotalAux As Decimal = 0
            '
            Dim dtListagemEstoque As New DataTable
            Dim dtFichaKardex As New DataTable
            Dim dtHistorico As New DataTable
            Dim dtHistoricoGrid As New DataTable
            ' This extra SQL filter is appended in two places: to each ticked-sector group in the
            ' distinct query, and to the outer select around the newest row of each pair.
            Dim ComplementoKardex As String = ""
            '
            utilitarios.BarraProgressoEditaValor(1, 1, "Selecionando os produtos...")
            '
            Select Case descricaoRelatorio
                ' Both report names apply the same sale-unit columns. The filter is also checked
                ' against the newest entry per product, so a product is kept only when that
                ' entry meets it.
                Case "Listagem de Estoque Abaixo do Mínimo Unidade Venda", "Listagem de Estoque Abaixo do Mínimo Unidade Compra"
                    '
                    ComplementoKardex = " and estoque_minimo_venda>0 and estoque_diferenca_venda<=0"
                    '
                Case Else
                    ' Any other report name, including unrecognised ones, adds no filter. Every
                    ' product with history in the ticked sectors is then listed.
                    ComplementoKardex = ""
            End Select
            '
            SqlFicha = "select DISTINCT codigo_produto,setor_estoque from gw_historico_estoque where "
            ' Condicao starts empty so the loop can tell the first ticked row apart; that row gets
            ' no " or (" prefix. Because AND binds tighter than OR, the unbracketed first group
            ' still stays self-contained. For example, ticking two sectors gives "idloja=.. and
            ' setor_estoque='A' and data<=.. or ( idloja=.. and setor_estoque='B' and data<=..)".
            ComplementoCondicao1 = ""
            ' Sector and product values are escaped by doubling backslashes first and then single
            ' quotes. Doing the backslashes first keeps the added quotes from being altered by the
            ' later step.
            Condicao = ""
            '
            'Append Kardex
            '
            For i As Integer = 0 To grdViewEstoque.RowCount - 1
                '
                If grdViewEstoque.GetRowCellValue(i, "Check").ToString = "1" Then
                    '
                    If Condicao = "" Then
                        '
                        Condicao =
                             "idloja='" & _idLojaCadastro &
                             "' and setor_estoque='" & _
                              grdViewEstoque.GetRowCellValue(i, "Descrição").ToString.Replace("\", "\\").Replace("'", "''") &
                             "' and data<='" & FormataDataMysql(dataEstoque) & "'" & _
                             ComplementoKardex
                        '
                    Else
                        '
                        Condicao = Condicao & " or (" &
                             " idloja='" & _idLojaCadastro & _
                              "' and setor_estoque='" & _
                              grdViewEstoque.GetRowCellValue(i, "Descrição").ToString.Replace("\", "\\").Replace("'", "''") &
                             "' and data<='" & FormataDataMysql(dataEstoque) & "'" & _
                             ComplementoKardex & ")"
                        '
                    End If
                    '
                End If
                '
            Next
            '
            dtHistoricoGrid = RealizaConecaoMysqlDataTable(SqlFicha & Condicao & ComplementoCondicao1)
            '
            'append produtos no grid
            '
            For i As Integer = 0 To dtHistoricoGrid.Rows.Count - 1
                '
                utilitarios.BarraProgressoEditaValor(dtHistoricoGrid.Rows.Count, i + 1, "Selecionando os produtos...")
                '
                dtHistorico = RealizaConecaoMysqlDataTable("select * from (select * from gw_historico_estoque" &
                                                           " where " &
                                                           "idloja='" & _idLojaCadastro & _
                                                           "' and codigo_produto='" & dtHistoricoGrid.Rows(i)("codigo_produto").ToString.Replace("\", "\\").Replace("'", "''") & _
                                                           "' and data<='" & FormataDataMysql(dataEstoque) & _
                                                           "' and setor_estoque='" & dtHistoricoGrid.Rows(i)("setor_estoque").ToString.Replace("\", "\\").Replace("'", "''") & "'" & _
                                                            " order by data desc,id desc" &
                                                            " limit 0,1) as ultimo where 1=1" & ComplementoKardex)
                ' The inner select orders by data desc, id desc with limit 0,1, so it keeps the
                ' newest entry on or before the date; id breaks ties between entries on the same
                ' day. The outer "where 1=1" lets ComplementoKardex attach with a leading " and".
                ' dtDadosProduto starts with no columns and takes the schema of the first merged
                ' result. A pair whose newest row fails the filter returns an empty table and adds
                ' nothing.
                dtDadosProduto.Merge(dtHistorico)
                '
            Next
            '
            Return dtDadosProduto
            '
        Catch ex As Exception
            '
            Throw New Exception(ex.Message)
            '
        End Try
        '
    End Function

End Class
