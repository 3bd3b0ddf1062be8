' Colours unfinished sale rows and builds the category list shown as a grid of coloured buttons.
' The list comes from two MySQL queries: first the subgroups with a positive ordering, sorted by
' that order, then those with order zero, sorted by id. Each subgroup is paired with a colour name
' that changes every five entries. One counter runs across both queries, so the colour cycle
' carries on from the first list into the second. Errors in the style handler are swallowed, while
' those in the loader are logged.
Imports System.ComponentModel
Imports System.Threading
Imports DevExpress.XtraGrid.Views.Grid
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports MeltaNo.DXSample
Imports System.Printing.PrintQueue
Imports System.Printing
Imports Microsoft.Win32
Imports DevExpress.XtraBars

Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs for every cell and checks the row's "Finalizado" value. A value CDbl cannot convert
    ''' throws, the empty Catch ignores it, and the cell keeps its default look.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Dim cellValue As Object = GridView1.GetRowCellValue(e.RowHandle, e.Column)

        Try

            If CDbl(GridView1.GetRowCellValue(e.RowHandle, "Finalizado")) <= 0 Then
                ' Only in the CARTAO or MESA modes are rows with a "Finalizado" of zero or less
                ' painted white on red.
                If ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Then

                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                    ' Bold is added as a style, keeping the font's family and size.
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                End If

            End If


        Catch ex As Exception

        End Try

    End Sub
    Private Sub CarregaCategorias()
        Try

            Dim lista As String = ""
            ' These shared values are reset on every load, so ValorBarraCategorias always ends
            ' this block at 260.
            ContadorGeralCategoria = 1
            ValorBarraCategorias = 0
            Dim LimpaBarra As Long = 0
            Dim barperc2 As Double = 1
            Dim l As Integer = 0
            Dim m As Integer = 0
            Dim ContLimpeza As Long = 0
            ValorBarraCategorias = ValorBarraCategorias + 260

            Dim semente1 As Integer

            Dim tabela As DataTable
            Dim tabela2 As DataTable
            Dim tabelaModelo As DataTable

            semente1 = (1000)
            semente1 = semente1 / 60 - 1
            Dim Max As Integer = 100
            Dim incremento As Double
            incremento = Max / 108

            Dim fSplit() As String
            fSplit = Split(CStr(incremento), ",")
            Dim msg As Integer
            msg = CInt(fSplit(0))

            Dim i As Integer
            Dim a As Integer
            Dim b As Integer

            Dim num As Integer

            a = GeraNumeroRandow()

            b = GeraNumeroRandow()

            tabela = New DataTable()
            tabela2 = New DataTable()
            tabelaModelo = New DataTable

            tabelaModelo.Columns.Add("SubGrupo", GetType(String))
            tabelaModelo.Columns.Add("cor", GetType(String))

            ' The grid is unbound before querying. If a query fails, it stays empty rather than
            ' showing the old list.
            grdControlCategoria.DataSource = Nothing

            num = 1

            ' GROUP BY gives one row per subgroup that has at least one visible, non-deleted
            ' product in this store. A Nothing Idloja is sent as an empty string, and the value is
            ' escaped before it goes into the SQL.
            tabela = RealizaConecaoMysqlDinamicaDataTable("SELECT gw_grupo_ordenacao.ordem,gw_grupo_ordenacao.subgrupo FROM gw_produto, gw_grupo_ordenacao WHERE gw_produto.excluido = 0 AND gw_grupo_ordenacao.excluido = 0  AND gw_produto.subgrupo = gw_grupo_ordenacao.subgrupo AND gw_produto.idloja = gw_grupo_ordenacao.idloja AND gw_produto.idloja ='" & MySqlHelper.EscapeString(If(Idloja, "")) & "' AND gw_grupo_ordenacao.idloja ='" & MySqlHelper.EscapeString(If(Idloja, "")) & "' AND gw_produto.nao_visualizar = 0 and gw_grupo_ordenacao.ordem > 0 GROUP BY gw_grupo_ordenacao.subgrupo ORDER BY gw_grupo_ordenacao.ordem asc", 1, 30, True)
            If tabela.Rows.Count > 0 Then

                For i = 0 To tabela.Rows.Count - 1
                    ' num cycles from 1 to 20, and each block of five maps to one colour. The 7th
                    ' subgroup (num 7) gets "marron", and the 21st wraps back to num 1 and gets
                    ' "laranja".
                    If num >= 21 Then
                        num = 1
                    End If
                    If num >= 1 And num <= 5 Then
                        tabelaModelo.Rows.Add(tabela.Rows(i).Item("subgrupo"), "laranja")
                    ElseIf num >= 6 And num <= 10 Then
                        tabelaModelo.Rows.Add(tabela.Rows(i).Item("subgrupo"), "marron")
                    ElseIf num >= 11 And num <= 15 Then
                        tabelaModelo.Rows.Add(tabela.Rows(i).Item("subgrupo"), "azul")
                    ElseIf num >= 16 And num <= 20 Then
                        tabelaModelo.Rows.Add(tabela.Rows(i).Item("subgrupo"), "laranjaescuro")
                    End If
                    num = num + 1
                    ' Only the first subgroup of the ordered list becomes the initial category,
                    ' and only while none is set. An existing value survives reloads.
                    If StrCategoriaInicial = "" Then
                        StrCategoriaInicial = tabela.Rows(i).Item("subgrupo")
                    End If

                Next

            End If
            tabela2 = Nothing
            tabela = Nothing
            ' Subgroups with order zero are appended after the ordered ones. num is not reset, so
            ' if the first query returned 7 rows, this list starts at num 8 ("marron").
            tabela = RealizaConecaoMysqlDinamicaDataTable("SELECT gw_grupo_ordenacao.id,gw_grupo_ordenacao.ordem,gw_grupo_ordenacao.subgrupo FROM gw_produto, gw_grupo_ordenacao WHERE gw_produto.excluido = 0 AND gw_grupo_ordenacao.excluido = 0  AND gw_produto.subgrupo = gw_grupo_ordenacao.subgrupo AND gw_produto.idloja = gw_grupo_ordenacao.idloja AND gw_produto.idloja ='" & MySqlHelper.EscapeString(If(Idloja, "")) & "' AND gw_grupo_ordenacao.idloja ='" & MySqlHelper.EscapeString(If(Idloja, "")) & "' AND gw_produto.nao_visualizar = 0 and gw_grupo_ordenacao.ordem = 0 GROUP BY gw_grupo_ordenacao.subgrupo ORDER BY gw_grupo_ordenacao.id asc", 1, 30, True)
            If tabela.Rows.Count > 0 Then

                For i = 0 To tabela.Rows.Count - 1
                    If num >= 21 Then
                        num = 1
                    End If
                    If num >= 1 And num <= 5 Then
                        tabelaModelo.Rows.Add(tabela.Rows(i).Item("subgrupo"), "laranja")
                    ElseIf num >= 6 And num <= 10 Then
                        tabelaModelo.Rows.Add(tabela.Rows(i).Item("subgrupo"), "marron")
                    ElseIf num >= 11 And num <= 15 Then
                        tabelaModelo.Rows.Add(tabela.Rows(i).Item("subgrupo"), "azul")
                    ElseIf num >= 16 And num <= 20 Then
                        tabelaModelo.Rows.Add(tabela.Rows(i).Item("subgrupo"), "laranjaescuro")
                    End If
                    num = num + 1

                Next

            End If

            ' The grid is bound only once both lists are in tabelaModelo.
            grdControlCategoria.DataSource = tabelaModelo

            layViewProdutos.HideCustomizationForm()


        Catch ex As Exception
            ' A failure anywhere above is logged here. If it happens after the unbinding, the
            ' category grid is left without data.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


End Class
