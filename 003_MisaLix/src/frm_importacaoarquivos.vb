' Imports a supplier's filled-in quote spreadsheet (.xls or .xlsx) into an existing purchase
' quote. Opening a file (F2 or the open button) triggers the load step. It converts an .xls into a
' temporary .xlsx, checks the header row, and compares each data row with the products of the
' quote whose number sits in cell A2. It then fills two grids: the parsed rows and an error log.
' The import step (F5 or the import button) sends each row of the first grid through the shared
' cotacaoCompra object. The grids are the only hand-off between the steps, so importing needs a
' prior load, and LimpaTela resets both.
Imports System.Data.OleDb
Imports System.Text
Imports OfficeOpenXml
Imports System.IO
Imports System.Security
Imports DevExpress.XtraEditors
Public Class frm_importacaoarquivos

    ''' <summary>
    ''' Shared by the load and import steps. The load sets the store, quote number and deleted flag
    ''' to fetch the quote's products. The import reuses the same object, overwriting the quote
    ''' number and supplier fields for each row before calling AlteraValorImportacaoArquivo.
    ''' </summary>
    Dim cotacaoCompra As New cls_compras_pedido
    Dim cotacaoCompraFornecedor As New cls_compras_cotacao_fornecedores

    Private Sub AbrirArquivo()
        Try
            ' Cleared first so the box holds only the newly chosen path; a cancelled dialog leaves
            ' it empty, and the load below is skipped.
            txtArquivos.Text = ""

            ' With multiselect off, FileNames holds a single path, so the loop below appends
            ' exactly one path to the empty text box.
            ofDialogAbrirArquivo.Multiselect = False
            ofDialogAbrirArquivo.Title = "Selecionar Arquivo"
            ofDialogAbrirArquivo.InitialDirectory = "C:\"
            ofDialogAbrirArquivo.Filter = "Excel (*.xls;*.xlsx)|*.XLS;*.XLSX"
            ' Only existing files can be picked, and the filter pattern offers both the old and
            ' the new workbook extensions.
            ofDialogAbrirArquivo.CheckFileExists = True

            Dim arquivosSelecionados As DialogResult = ofDialogAbrirArquivo.ShowDialog()

            If arquivosSelecionados = Windows.Forms.DialogResult.OK Then
                For Each Arquivo As String In ofDialogAbrirArquivo.FileNames
                    txtArquivos.Text &= Arquivo
                    Try
                    Catch ex As SecurityException
                        MessageBox.Show("Erro de segurança " & _
                            "Contate o administrador de segurança da rede." & vbLf & vbLf & _
                            "Mensagem : " & ex.Message & vbLf & vbLf & _
                            "Detalhes (enviar ao suporte):" & vbLf & vbLf & ex.StackTrace)
                    Catch ex As Exception
                        MessageBox.Show("Não é possível exibir a imagem : " & _
                            Arquivo.Substring(Arquivo.LastIndexOf("\"c)))
                    End Try
                Next Arquivo
            End If

            ' A cancelled dialog leaves the text empty, so the grids keep whatever the previous
            ' load bound to them.
            If txtArquivos.Text <> "" Then
                CarregaGridInformacoesCotacaoImportacao()
            End If
        Catch ex As Exception
            ' Inside a Catch block VB sets Err from the caught exception, so Err.Description here
            ' is that exception's message.
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & "O processo de importação de informações arquivo será interrompido.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Reads the chosen workbook in two passes and fills two tables: dtInformacoesParaGrid with one
    ''' row per usable sheet row, and dtInformacoesLogErro with each header or value mismatch. It
    ''' then binds both tables to the grids. An exit before the clearing step leaves the grids as
    ''' they were; an exit after it leaves them empty. ImportarArquivo works only from what ends up
    ''' bound here.
    ''' </summary>
    Private Sub CarregaGridInformacoesCotacaoImportacao()
        Try
            Dim dtInformacoesCotacao As New DataTable
            Dim dtInformacoesParaGrid As New DataTable
            Dim dtInformacoesLogErro As New DataTable

            ' Per-row buffers for the second pass. They are reset after every sheet row so a blank
            ' cell never inherits the previous row's value.
            Dim idCotacao As Double
            Dim codigoProdutoFornecedor As Double
            Dim codigoDoProdutoGuardiao As Double
            Dim Descricao As String
            Dim QtdCompra As Double
            Dim Und As String
            Dim valorUnitario As Double
            Dim Observacao As String


            ' Colunas Informações do cotacao.
            dtInformacoesParaGrid.Columns.Add("Nº da Cotação", GetType(Double))
            ' These column names are also the field names ImportarArquivo reads with
            ' GetRowCellValue, and the same strings are passed to CriaColunaGridGeral on form
            ' load, so a rename must be made in all those places.
            dtInformacoesParaGrid.Columns.Add("Código do Fornecedor", GetType(Double))
            dtInformacoesParaGrid.Columns.Add("Código", GetType(Double))
            dtInformacoesParaGrid.Columns.Add("Descrição", GetType(String))
            dtInformacoesParaGrid.Columns.Add("Qtd. Compra", GetType(Double))
            dtInformacoesParaGrid.Columns.Add("Und.", GetType(String))
            dtInformacoesParaGrid.Columns.Add("Valor Unitário", GetType(Double))
            dtInformacoesParaGrid.Columns.Add("Observação", GetType(String))

            ' Colunas para Log de Erro.
            dtInformacoesLogErro.Columns.Add("Descrição do Erro", GetType(String))
            dtInformacoesLogErro.Columns.Add("Coluna de Exemplo", GetType(String))
            dtInformacoesLogErro.Columns.Add("Coluna no Arquivo", GetType(String))
            ' Holds the 1-based sheet row of the problem; header problems are logged with row 1.
            dtInformacoesLogErro.Columns.Add("Linha Arquivo", GetType(Double))


            ' FileInUse tries an exclusive read-write open, so a workbook still open in another
            ' program stops the load here, before any grid is touched.
            Dim arquivoEmUso As Boolean = FileInUse("" & txtArquivos.Text & "")
            If arquivoEmUso = True Then
                MsgBox("O arquivo que esta tentado abrir esta em uso. Favor fechar o arquivo para poder abrilo.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If

            ' LCase makes the extension checks below case-insensitive, so a path ending in ".XLSX"
            ' is treated as ".xlsx".
            Dim arquivo As New FileInfo("" & txtArquivos.EditValue & "")
            ' Verifica se o arquivo informado tem a extensão correta.
            If LCase(arquivo.Extension) <> ".xls" And LCase(arquivo.Extension) <> ".xlsx" Then
                MsgBox("A extensão do arquivo deve ser "".xls"" ou "".xlsx"". Operação cancelada.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If
            ' Converte o arquivo caso seja um formato ".xls" para ".xlsx"
            If LCase(arquivo.Extension) = ".xls" Then
                ' An .xls file is read through OLE DB by ConverterXLS and rewritten as .xlsx,
                ' because the ExcelPackage reader used below opens only the newer format.
                Using pck = New ExcelPackage()
                    Dim ws = pck.Workbook.Worksheets.Add("ExcelTabName")
                    ' LOAD A DATA TABLE FROM OLEDB CONNECTION
                    Dim ds = ConverterXLS()
                    Dim dtImportacaoXLSToXLSX = ds.Tables(0)
                    ' True writes the DataTable column names as row 1, so the headers OLE DB read
                    ' become the header row validated below. OLE DB replaces a "." in a header
                    ' name with "#", which is why the checks below also accept "Qtd# Compra" and
                    ' "Und#".
                    ws.Cells("A1").LoadFromDataTable(dtImportacaoXLSToXLSX, True)
                    ' COLLECT THE NEW FILEINFO FROM THE CREATED XLSX
                    Dim caminhoArquivo As String = txtArquivos.Text
                    Dim informacoesArquivoArray As String() = caminhoArquivo.Split("\"c)
                    ' Worked example: a chosen path C:\Cotacoes\forn.xls is split on "\" into its
                    ' last part, forn.xls, and an "x" is appended, giving <startup
                    ' folder>\Temp\forn.xlsx.
                    Dim newFi = New FileInfo(Application.StartupPath & "\Temp\" & informacoesArquivoArray(informacoesArquivoArray.Length - 1) & "x")
                    pck.SaveAs(newFi)
                    ' From here on arquivo points at the converted copy, so the reading code below
                    ' handles both formats the same way.
                    arquivo = newFi
                End Using
            End If

            ' Leitura do arquivo do Fornecedor.
            Using pck = New ExcelPackage(arquivo)
                ' Verifica qual é a WorkSheet que iremos trabalhar.
                Dim worksheetFornecedor = pck.Workbook.Worksheets(1)
                Dim worksheetFornecedorRowCount As Integer
                Dim worksheetFornecedorColumnCount As Integer

                Dim informacoesBuscar As New StringBuilder
                ' Dimension is the sheet's used range, and its end row and column bound both
                ' passes below. An empty sheet has no Dimension, and the resulting error goes to
                ' the outer Catch.
                worksheetFornecedorRowCount = worksheetFornecedor.Dimension.End.Row
                worksheetFornecedorColumnCount = worksheetFornecedor.Dimension.End.Column

                ' numeroLinha runs alongside the loop variable as the sheet row number. It is also
                ' turned into a 0-based index into the quote's product table, so sheet row 2 maps
                ' to product 0.
                Dim numeroLinha As Integer = 2
                Dim numeroDaColuna As Integer = 1

                ' Ends up holding only the last header column that failed, because each check
                ' below overwrites it. Example: if headers 2 and 8 are both wrong, only column 8
                ' is logged.
                Dim salvaNumeroDaColunaComErro As Integer

                ' Valida se o layout do arquivo a ser importado esta correto conforme layout.
                Try
                    cotacaoCompra.IdLojaCadastro = Idloja
                    ' The quote number is read from cell A2, the first data row. An empty or
                    ' non-numeric cell throws here, and the load stops with that message.
                    cotacaoCompra.numero_cotacao = CDbl(worksheetFornecedor.Cells(numeroLinha, numeroDaColuna).Value.ToString)
                    cotacaoCompra.excluido = 0
                    ' The products of the quote, in the order the sheet rows must follow: the
                    ' first pass matches sheet row N with product row N-2.
                    dtInformacoesCotacao = cotacaoCompra.CarregaListaProdutosCotacao
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                    Exit Sub
                End Try

                ' Both grids are cleared here, so a quote with no products, or a sheet with too
                ' few columns, ends the load with empty grids.
                grdControlInformacoesArquivo.DataSource = Nothing
                grdControlLogErro.DataSource = Nothing
                If dtInformacoesCotacao.Rows.Count <= 0 Then
                    Exit Sub
                End If

                ' Caps the rows read at one header row plus one row per product. Example: with 5
                ' products and a used range ending at row 12, rows 2 to 6 are read; a shorter
                ' sheet keeps its own end row.
                If worksheetFornecedorRowCount > dtInformacoesCotacao.Rows.Count Then
                    worksheetFornecedorRowCount = dtInformacoesCotacao.Rows.Count + 1
                End If
                salvaNumeroDaColunaComErro = 0
                ' At least eight columns are needed to reach Valor Unitário. Column 7's header is
                ' never checked and its cells are never read.
                If worksheetFornecedorColumnCount < 8 Then
                    MsgBox("O número de colunas esta incorreto", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                    Exit Sub
                End If
                ' Header checks run left to right over columns 1 to 6, 8 and 9, and an empty
                ' header cell counts as wrong. Column 9 is checked although only eight columns are
                ' required, so a sheet whose used range stops at column 8 always logs column 9.
                If Not IsNothing(worksheetFornecedor.Cells(1, 1).Value) Then
                    If worksheetFornecedor.Cells(1, 1).Value.ToString <> "Nº da Cotação" Then
                        salvaNumeroDaColunaComErro = 1
                    End If
                Else
                    salvaNumeroDaColunaComErro = 1
                End If
                ' Either spelling of the supplier-code header is accepted.
                If Not IsNothing(worksheetFornecedor.Cells(1, 2).Value) Then
                    If worksheetFornecedor.Cells(1, 2).Value.ToString <> "Código Fornecedor" Then
                        If worksheetFornecedor.Cells(1, 2).Value.ToString <> "Código do Fornecedor" Then
                            salvaNumeroDaColunaComErro = 2
                        End If
                    End If
                Else
                    salvaNumeroDaColunaComErro = 2
                End If
                If Not IsNothing(worksheetFornecedor.Cells(1, 3).Value) Then
                    If worksheetFornecedor.Cells(1, 3).Value.ToString <> "Código" Then
                        salvaNumeroDaColunaComErro = 3
                    End If
                Else
                    salvaNumeroDaColunaComErro = 3
                End If
                If Not IsNothing(worksheetFornecedor.Cells(1, 4).Value) Then
                    If worksheetFornecedor.Cells(1, 4).Value.ToString <> "Descrição" Then
                        salvaNumeroDaColunaComErro = 4
                    End If
                Else
                    salvaNumeroDaColunaComErro = 4
                End If
                If Not IsNothing(worksheetFornecedor.Cells(1, 5).Value) Then
                    If worksheetFornecedor.Cells(1, 5).Value.ToString <> "Qtd. Compra" Then
                        ' Aceita também o cabeçalho gravado com "#" no lugar do ponto.
                        If worksheetFornecedor.Cells(1, 5).Value.ToString <> "Qtd# Compra" Then
                            salvaNumeroDaColunaComErro = 5
                        End If
                    End If
                Else
                    salvaNumeroDaColunaComErro = 5
                End If
                If Not IsNothing(worksheetFornecedor.Cells(1, 6).Value) Then
                    If worksheetFornecedor.Cells(1, 6).Value.ToString <> "Und." Then
                        ' Aceita também o cabeçalho gravado com "#" no lugar do ponto.
                        If worksheetFornecedor.Cells(1, 6).Value.ToString <> "Und#" Then
                            salvaNumeroDaColunaComErro = 6
                        End If
                    End If
                Else
                    salvaNumeroDaColunaComErro = 6
                End If
                If Not IsNothing(worksheetFornecedor.Cells(1, 8).Value) Then
                    If worksheetFornecedor.Cells(1, 8).Value.ToString <> "Valor Unitário" Then
                        salvaNumeroDaColunaComErro = 8
                    End If
                Else
                    salvaNumeroDaColunaComErro = 8
                End If
                If Not IsNothing(worksheetFornecedor.Cells(1, 9).Value) Then
                    If worksheetFornecedor.Cells(1, 9).Value.ToString <> "Observação" Then
                        salvaNumeroDaColunaComErro = 9
                    End If
                Else
                    salvaNumeroDaColunaComErro = 9
                End If
                ' Writes one log row for the failing header, giving the expected text and what the
                ' file has, with 1 as the sheet row.
                If salvaNumeroDaColunaComErro <> 0 Then
                    Dim descricaoDoErro As String = "A " & salvaNumeroDaColunaComErro & "º coluna do Arquivo esta incorreta ou fora do padrão de leitura. Por favor rever o arquivo."
                    Dim colunaNoArquivo As String
                    Dim colunaExemplo As String
                    ' When the header cell is empty, colunaExemplo is never assigned, so the log
                    ' row has no expected value.
                    If Not IsNothing(worksheetFornecedor.Cells(1, salvaNumeroDaColunaComErro).Value) Then
                        colunaNoArquivo = worksheetFornecedor.Cells(1, salvaNumeroDaColunaComErro).Value.ToString
                        Select Case salvaNumeroDaColunaComErro
                            Case 1
                                colunaExemplo = "Valor esperado: ""Nº da Cotação"""
                            Case 2
                                colunaExemplo = "Valor esperado: ""Código do Fornecedor"""
                            Case 3
                                colunaExemplo = "Valor esperado: ""Código"""
                            Case 4
                                colunaExemplo = "Valor esperado: ""Descrição"""
                            Case 5
                                colunaExemplo = "Valor esperado: ""Qtd. Compra"""
                            Case 6
                                colunaExemplo = "Valor esperado: ""Und."""
                            Case 8
                                colunaExemplo = "Valor esperado: ""Valor Unitário"""
                            Case 9
                                colunaExemplo = "Valor esperado: ""Observação"""
                        End Select
                    Else
                        colunaNoArquivo = "Não existem valores no coluna."
                    End If
                    dtInformacoesLogErro.Rows.Add(descricaoDoErro, colunaExemplo, colunaNoArquivo, 1)
                End If

                ' First pass: compares columns 3 to 6 of each sheet row with the matching quote
                ' product and logs at most one row per mismatching cell. Column 7 is looped over
                ' but has no check.
                For row As Integer = 2 To worksheetFornecedorRowCount
                    For col As Integer = 3 To 7
                        Dim descricaoDoErro As String = ""
                        Dim colunaNoArquivo As String
                        Dim colunaExemplo As String
                        ' Example: on sheet row 4, dtPosicao is 2, which is the third product of
                        ' the quote.
                        Dim dtPosicao As Integer = numeroLinha - 2

                        If col = 3 Then
                            ' An empty cell in columns 3 to 6 is read as an empty text, so it is
                            ' logged as an error for that row. The second loop below skips empty
                            ' cells.
                            If IsNumeric(Convert.ToString(worksheetFornecedor.Cells(row, col).Value)) Then
                                ' Compares the quote's product code with the cell. A sheet whose
                                ' rows are not in the quote's product order logs a mismatch here
                                ' on each row out of step.
                                If dtInformacoesCotacao.Rows(dtPosicao).Item("codigo_produto") <> worksheetFornecedor.Cells(row, col).Value.ToString Then
                                    descricaoDoErro = "Coluna não tem valor numérico"
                                    colunaExemplo = "Código do produto e esperado."
                                    colunaNoArquivo = worksheetFornecedor.Cells(1, col).Value.ToString
                                End If
                            Else
                                descricaoDoErro = "Coluna não tem valor numérico"
                                colunaExemplo = "Código do produto e esperado."
                                colunaNoArquivo = worksheetFornecedor.Cells(1, col).Value.ToString
                            End If

                        End If

                        If col = 4 Then
                            ' Descriptions are compared in upper case, so "Arroz" matches "ARROZ",
                            ' but any other difference, including extra spaces, is logged with the
                            ' quote's description as the expected value.
                            If UCase(dtInformacoesCotacao.Rows(dtPosicao).Item("descricao_produto")) <> UCase(Convert.ToString(worksheetFornecedor.Cells(row, col).Value)) Then
                                descricaoDoErro = "Descrição do produto não esta correta"
                                colunaExemplo = "Dado esperado """ & dtInformacoesCotacao.Rows(dtPosicao).Item("descricao_produto") & """."
                                colunaNoArquivo = worksheetFornecedor.Cells(1, col).Value.ToString
                            End If
                        End If

                        If col = 5 Then
                            If IsNumeric(Convert.ToString(worksheetFornecedor.Cells(row, col).Value)) Then
                                ' A quantity that differs from the one in the quote is logged,
                                ' with the quote's quantity shown as the expected value.
                                If dtInformacoesCotacao.Rows(dtPosicao).Item("qtd") <> worksheetFornecedor.Cells(row, col).Value.ToString Then
                                    descricaoDoErro = "Qtd. de compra não esta correta"
                                    colunaExemplo = "Dado esperado """ & dtInformacoesCotacao.Rows(dtPosicao).Item("qtd") & """."
                                    colunaNoArquivo = worksheetFornecedor.Cells(1, col).Value.ToString
                                End If
                            Else
                                descricaoDoErro = "Coluna não tem valor numérico"
                                colunaExemplo = "Qtd. pedida na cotação e esperada aqui Ex. '2,30'"
                                colunaNoArquivo = worksheetFornecedor.Cells(1, col).Value.ToString
                            End If
                        End If

                        If col = 6 Then
                            ' Units are compared in upper case, so "kg" matches "KG".
                            If UCase(dtInformacoesCotacao.Rows(dtPosicao).Item("und_compra")) <> UCase(Convert.ToString(worksheetFornecedor.Cells(row, col).Value)) Then
                                descricaoDoErro = "Unidade do produto esta incorreto."
                                colunaExemplo = "Dado esperado """ & dtInformacoesCotacao.Rows(dtPosicao).Item("und_compra") & """."
                                colunaNoArquivo = worksheetFornecedor.Cells(1, col).Value.ToString
                            End If
                        End If

                        ' Valida se log de erro deve ser executado
                        If descricaoDoErro <> "" Then
                            ' numeroLinha is the sheet row shown to the user in the log.
                            dtInformacoesLogErro.Rows.Add(descricaoDoErro, colunaExemplo, colunaNoArquivo, numeroLinha)
                        End If
                    Next
                    ' Advanced once per sheet row so dtPosicao stays in step with row.
                    numeroLinha += 1
                Next

                ' Inclui as informacoes o planilha modelo no data teble.
                ' Ignora o cabeçalho do arquivo e começa na linha 2 do arquivo.
                numeroLinha = 2
                ' Second pass: builds the grid rows from the non-empty cells of each sheet row and
                ' logs numeric columns whose cell is not a number. Empty cells are neither parsed
                ' nor logged, so their buffer keeps its reset value.
                For row As Integer = 2 To worksheetFornecedorRowCount
                    ' Coloca as informações do fornecedor
                    For col As Integer = 1 To worksheetFornecedorColumnCount
                        If Not IsNothing(worksheetFornecedor.Cells(row, col).Value) Then
                            Dim descricaoDoErro As String = ""
                            Dim colunaNoArquivo As String
                            Dim colunaExemplo As String

                            If col = 1 Then
                                If IsNumeric(worksheetFornecedor.Cells(row, col).Value.ToString) Then
                                    ' A failed check leaves idCotacao at 0, which keeps the row
                                    ' out of the grid further down.
                                    idCotacao = CDbl(worksheetFornecedor.Cells(row, col).Value.ToString)
                                Else
                                    descricaoDoErro = "Coluna não tem valor numérico"
                                    colunaExemplo = "O numero da Cotação e esperado nessa Coluna."
                                    colunaNoArquivo = worksheetFornecedor.Cells(1, col).Value.ToString
                                End If
                            End If
                            If col = 2 Then
                                If IsNumeric(worksheetFornecedor.Cells(row, col).Value.ToString) Then
                                    codigoProdutoFornecedor = CDbl(worksheetFornecedor.Cells(row, col).Value.ToString)
                                Else
                                    descricaoDoErro = "Coluna não tem valor numérico"
                                    colunaExemplo = "Código número do Fornecedor e esperado."
                                    colunaNoArquivo = worksheetFornecedor.Cells(1, col).Value.ToString
                                End If
                            End If

                            If col = 3 Then
                                If IsNumeric(worksheetFornecedor.Cells(row, col).Value.ToString) Then
                                    codigoDoProdutoGuardiao = CDbl(worksheetFornecedor.Cells(row, col).Value.ToString)
                                Else
                                    descricaoDoErro = "Coluna não tem valor numérico"
                                    colunaExemplo = "Código do produto e esperado."
                                    colunaNoArquivo = worksheetFornecedor.Cells(1, col).Value.ToString
                                End If
                            End If
                            If col = 4 Then
                                Descricao = worksheetFornecedor.Cells(row, col).Value.ToString
                            End If
                            If col = 5 Then
                                If IsNumeric(worksheetFornecedor.Cells(row, col).Value.ToString) Then
                                    ' The cell text is converted to Double on assignment;
                                    ' IsNumeric has already confirmed that it parses.
                                    QtdCompra = worksheetFornecedor.Cells(row, col).Value.ToString
                                Else
                                    descricaoDoErro = "Coluna não tem valor numérico"
                                    colunaExemplo = "Qtd. pedida na cotação e esperada aqui Ex. '2,30'"
                                    colunaNoArquivo = worksheetFornecedor.Cells(1, col).Value.ToString
                                End If
                            End If

                            If col = 6 Then
                                Und = worksheetFornecedor.Cells(row, col).Value.ToString
                            End If
                            ' Column 8 holds the unit price. A non-numeric price is logged and
                            ' leaves valorUnitario at 0, which alone does not keep the row out of
                            ' the grid.
                            If col = 8 Then
                                If IsNumeric(worksheetFornecedor.Cells(row, col).Value.ToString) Then
                                    valorUnitario = worksheetFornecedor.Cells(row, col).Value.ToString
                                Else
                                    descricaoDoErro = "Coluna não tem valor numérico"
                                    colunaExemplo = "Qtd. pedida na cotação e esperada aqui Ex. '3,62'"
                                    colunaNoArquivo = worksheetFornecedor.Cells(1, col).Value.ToString
                                End If
                            End If

                            If col = 9 Then
                                Observacao = worksheetFornecedor.Cells(row, col).Value.ToString
                            End If

                            ' Valida se log de erros deve ser executado
                            If descricaoDoErro <> "" Then
                                dtInformacoesLogErro.Rows.Add(descricaoDoErro, colunaExemplo, colunaNoArquivo, numeroLinha)
                            End If
                        End If
                    Next

                    ' Evita adicionar linhas vazias na Grid.
                    If idCotacao <> Nothing And codigoProdutoFornecedor <> Nothing And codigoDoProdutoGuardiao <> Nothing And QtdCompra <> Nothing Then
                        ' Nothing compared with a Double is 0. A row is added only when the quote
                        ' number, supplier code, product code and quantity are all non-zero; a
                        ' missing price, description, unit or note still yields a row with 0 or
                        ' empty text.
                        dtInformacoesParaGrid.Rows.Add(idCotacao, codigoProdutoFornecedor, codigoDoProdutoGuardiao, Descricao, QtdCompra, Und, valorUnitario, Observacao)
                    End If

                    numeroLinha += 1
                    ' Limpa as variaveis para novo carregamento.
                    idCotacao = Nothing
                    codigoProdutoFornecedor = Nothing
                    codigoDoProdutoGuardiao = Nothing
                    Descricao = ""
                    valorUnitario = Nothing
                    Observacao = ""
                    QtdCompra = Nothing
                    Und = ""
                Next

                ' The grids are bound only after both passes finish, so an exception midway leaves
                ' them empty from the earlier clearing.
                grdControlInformacoesArquivo.DataSource = Nothing
                grdControlLogErro.DataSource = Nothing
                grdControlInformacoesArquivo.DataSource = dtInformacoesParaGrid
                grdControlLogErro.DataSource = dtInformacoesLogErro
                grdViewInformacoesArquivo.BestFitColumns()
                ' Widths come from BestFitColumns, and auto width is switched off so those widths
                ' are kept and the grid scrolls sideways instead of squeezing the columns.
                grdViewInformacoesArquivo.OptionsView.ColumnAutoWidth = False
                grdViewInformacoesArquivo.OptionsView.RowAutoHeight = True
                grdViewLogErro.BestFitColumns()
                grdViewLogErro.OptionsView.ColumnAutoWidth = False
                grdViewLogErro.OptionsView.RowAutoHeight = True
            End Using

        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & "O processo de importação de informações arquivo será interrompido.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Sends each row shown in the file grid to the quote after a confirmation. The values come
    ''' from the grid, not from the sheet, so what the load accepted is what gets saved.
    ''' </summary>
    Private Sub ImportarArquivo()
        Try
            If grdViewInformacoesArquivo.RowCount <= 0 Then
                Exit Sub
            End If
            Dim avisoDiferencaArquivos As Boolean = False
            ' With log rows present, one question covers both the differences and the
            ' confirmation; otherwise a plain confirmation is asked. Both questions default to No.
            If grdViewLogErro.RowCount > 0 Then
                If MsgBox("Existem diferenças os produtos da cotação com os produtos do arquivos. Deseja continuar a importação ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    avisoDiferencaArquivos = True
                End If
            End If

            If avisoDiferencaArquivos = False Then
                If MsgBox("Deseja realmente importar essas informações ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            Dim totalValorFornecedor As Double = 0
            For linha As Integer = 0 To grdViewInformacoesArquivo.RowCount - 1
                ' The total is recomputed for each row, not summed across rows: 2.5 units at 4.00
                ' pass 10.00 for that row alone.
                totalValorFornecedor = CDbl(grdViewInformacoesArquivo.GetRowCellValue(linha, "Qtd. Compra")) * CDbl(grdViewInformacoesArquivo.GetRowCellValue(linha, "Valor Unitário"))
                Try
                    cotacaoCompra.IdLojaCadastro = Idloja
                    ' The same cotacaoCompra object carries each row's store, cash register, quote
                    ' number, product, supplier code, unit price and note to
                    ' AlteraValorImportacaoArquivo, so each field must be set before that call.
                    cotacaoCompra.numero_caixa = CDbl(NumeroCaixa)
                    cotacaoCompra.fornecedores.codigo_produto = grdViewInformacoesArquivo.GetRowCellValue(linha, "Código")
                    cotacaoCompra.fornecedores.codigo_fornecedor = grdViewInformacoesArquivo.GetRowCellValue(linha, "Código do Fornecedor")
                    cotacaoCompra.numero_cotacao = grdViewInformacoesArquivo.GetRowCellValue(linha, "Nº da Cotação")
                    cotacaoCompra.fornecedores.unitario = grdViewInformacoesArquivo.GetRowCellValue(linha, "Valor Unitário")
                    cotacaoCompra.fornecedores.observacao_fornecedor = grdViewInformacoesArquivo.GetRowCellValue(linha, "Observação").ToString
                    cotacaoCompra.fornecedores.codigo_produto = grdViewInformacoesArquivo.GetRowCellValue(linha, "Código")
                    cotacaoCompra.AlteraValorImportacaoArquivo(totalValorFornecedor)
                Catch ex As Exception
                    ' A failing row stops the loop. Rows before it were already passed to
                    ' AlteraValorImportacaoArquivo and are not undone here.
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                    Exit Sub
                End Try
            Next
            ' Yes clears the screen for another file; No closes the form.
            If MsgBox("Importação das Informações feita. Deseja importar outros arquivos ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                LimpaTela()
            Else
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & "O processo de importação de informações arquivo será interrompido.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the path and unbinds both grids, so ImportarArquivo then exits at once until a file
    ''' is loaded again.
    ''' </summary>
    Private Sub LimpaTela()
        Try
            txtArquivos.Text = ""
            grdControlInformacoesArquivo.DataSource = Nothing
            grdControlLogErro.DataSource = Nothing
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub Voltar()
        Try
            ' Closing needs a Yes, and the default button is No, so pressing Enter keeps the form
            ' open.
            If MsgBox("Deseja realmente fechar esse formulario ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ' É retornado como true para caso o arquivo esteja aberto ou travado.
    Private Function FileInUse(ByVal sFile As String) As Boolean
        ' A file that opens and closes, or a path that does not exist, falls through to the end,
        ' where the function returns False, the Boolean default.
        If (IO.File.Exists(sFile)) Then
            Try
                ' FreeFile gives an unused file number for the VB file functions, and closing at
                ' once releases the lock that was just taken.
                Dim f As Short = FreeFile()
                FileOpen(f, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(f)
            Catch
                Return True
            End Try
        End If
    End Function

    ''' <summary>
    ''' Builds the OLE DB connection string for ConverterXLS from the path in txtArquivos, appending
    ''' each key, "=" and value, followed by a semicolon.
    ''' </summary>
    Private Function GetConnectionString() As String
        ' We use a dictionary to build the connection string
        Dim props As New Dictionary(Of String, String)

        ' What kind of file are we opening?
        props("Provider") = "Microsoft.ACE.OLEDB.12.0;"

        ' We use the older binary Excel format (.xls)
        props("Extended Properties") = "Excel 8.0"

        ' Tell it where to find the spreadsheet

        props("Data Source") = txtArquivos.Text

        ' Combine each element of the dictionary to one long string
        Dim sb As New StringBuilder()
        For Each prop As KeyValuePair(Of String, String) In props
            sb.Append(prop.Key)
            sb.Append("="c)
            sb.Append(prop.Value)
            sb.Append(";"c)
        Next

        Return sb.ToString()

    End Function
    ''' <summary>
    ''' Returns one DataTable per worksheet of the file named in txtArquivos. Any failure is
    ''' passed on to the caller.
    ''' </summary>
    Private Function ConverterXLS() As DataSet
        Try
            Dim Resultado As New DataSet

            Dim con As String = GetConnectionString()

            ' Dados da conexão
            Using cn As New OleDbConnection(con)
                cn.Open()

                ' Objecto command
                Dim Comando As New OleDbCommand()
                Comando.Connection = cn

                ' Nome das tabelas da fonte de dados
                Dim Tabelas As DataTable = cn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)

                ' Extração de dados para o DataSet
                For Each Linha As DataRow In Tabelas.Rows
                    ' Only schema entries whose name ends in "$" are read; all others are skipped.
                    Dim Nome = Linha("TABLE_NAME").ToString()

                    If Not Nome.EndsWith("$") Then
                        Continue For
                    End If

                    ' The name is bracketed so it can be used as the table in the query.
                    Comando.CommandText = Convert.ToString("SELECT * FROM [") & Nome & "]"

                    Dim Tabela As New DataTable()
                    Tabela.TableName = Nome

                    Dim Adaptador As New OleDbDataAdapter(Comando)
                    ' Fill uses the already open connection, and each qualifying entry becomes one
                    ' DataTable named after it, added in schema order.
                    Adaptador.Fill(Tabela)

                    Resultado.Tables.Add(Tabela)
                Next

                Comando = Nothing

                cn.Close()
            End Using

            Return Resultado
        Catch ex As Exception
            Throw
        End Try
    End Function

#Region "Botões do Formulário"

    ''' <summary>
    ''' Keyboard shortcuts: Esc asks whether to close, F2 opens a file and loads it, and F5 imports
    ''' the loaded rows.
    ''' </summary>
    Private Sub frm_importacaoarquivos_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                Voltar()
            End If
            'Abre Arquivo
            If e.KeyCode = Keys.F2 Then
                AbrirArquivo()
            End If
            ' Importar informações do arquivos
            If e.KeyCode = Keys.F5 Then
                ImportarArquivo()
            End If


        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' The grid columns are recreated each time the form loads, with these captions and formats:
    ''' four decimals for the quantity and currency for the unit price.
    ''' </summary>
    Private Sub frm_importacaoarquivos_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            Me.grdViewInformacoesArquivo.Columns.Clear()
            Me.grdViewLogErro.Columns.Clear()

            CriaColunaGridGeral(grdViewInformacoesArquivo, grdControlInformacoesArquivo, False, "Nº da Cotação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewInformacoesArquivo, grdControlInformacoesArquivo, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewInformacoesArquivo, grdControlInformacoesArquivo, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewInformacoesArquivo, grdControlInformacoesArquivo, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "{0:N4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewInformacoesArquivo, grdControlInformacoesArquivo, False, "Und.", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewInformacoesArquivo, grdControlInformacoesArquivo, False, "Código do Fornecedor", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewInformacoesArquivo, grdControlInformacoesArquivo, False, "Valor Unitário", DevExpress.Utils.FormatType.Numeric, False, False, "{0:C2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewInformacoesArquivo, grdControlInformacoesArquivo, False, "Observação", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewLogErro, grdControlLogErro, False, "Descrição do Erro", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLogErro, grdControlLogErro, False, "Coluna de Exemplo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLogErro, grdControlLogErro, False, "Coluna no Arquivo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLogErro, grdControlLogErro, False, "Linha Arquivo", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Starts with an empty path and no grid data, so F5 does nothing until a file is
            ' loaded.
            LimpaTela()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Try
            Voltar()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub btnImportarArquivo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportarArquivo.ItemClick
        ' ImportarArquivo catches its own errors, so this handler needs no Try of its own.
        ImportarArquivo()
    End Sub
    Private Sub btnAbrirArquivo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAbrirArquivo.ItemClick
        ' AbrirArquivo catches its own errors, including those of the load it triggers.
        AbrirArquivo()
    End Sub
End Class
