' Validation and lookup helpers for the shared general-functions module. They check Brazilian
' document numbers (an 8-digit CGF and a 14-digit CNPJ), CPF check digits, state registration and
' e-mail format. Other helpers read store data from MySQL: whether a unit is fractional, a
' product's latest finalized supplier and its latest stock figure. Each query is scoped to the
' module-level Idloja, and most failures are logged through GravaErroGeral instead of being
' raised. CriaColunaGridGeral builds DevExpress grid columns one call at a time; view-wide options
' are applied only on a call that passes LimparColuna.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Printing
Imports GwDllEstoque
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.Charts.Printing
Imports System.Drawing.Drawing2D
Imports DevExpress.Charts.Native
Imports System.Reflection
Imports Newtonsoft
Imports Newtonsoft.Json
Imports ACBrNet
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Banded
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports TwainLib
Imports DevExpress.XtraRichEdit
Imports DevExpress.SpellChecker
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraBars.Ribbon
Imports System.Net.Mail
Imports DevExpress.Skins
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraScheduler
Imports ACBrFramework.Sped
Imports ACBrFramework
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraReports.UI
Imports DevExpress.Export
Imports DevExpress.Export.Xl
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.Utils

Partial Module MdlFuncoesGerais

    ''' <summary>
    ''' Strips dots, dashes and slashes, then picks the check by the remaining length: 8 digits for
    ''' the CGF rule and 14 for the CNPJ rule. Any other length returns False. Val(CGC) &gt; 0
    ''' rejects strings of all zeros or strings that start with a non-digit.
    ''' </summary>
    Function ValidaCNPJ(ByVal CGC As String) As Boolean
        Dim Pos As Object
        Dim SomaPar As Object
        Dim Soma As Object
        Dim i As Object
        Dim Digito As Object
        Dim ValorItem As Object

        'remove caracteres especiais do CNPJ
        CGC = Replace(CGC, ".", "")
        ' These removals run in sequence, so "12.345.678/0001-95" reaches the length test as a
        ' plain 14-character string.
        CGC = Replace(CGC, "-", "")
        CGC = Replace(CGC, "/", "")

        '--------------------------------------------------------
        'Validação  de CGF
        '--------------------------------------------------------
        If Len(CGC) = 8 And Val(CGC) > 0 Then
            ' In the CGF rule, positions 1 to 7 feed a Luhn-style sum. The 8th digit must equal 10
            ' minus the sum mod 10, or 0 when the sum is already a multiple of 10.
            SomaPar = 0
            Soma = 0
            Digito = 0

            ' For example, with "1234567", positions 1, 3, 5 and 7 double to 2, 6, 10 and 14,
            ' which fold to 2, 6, 1 and 5. Adding 2, 4 and 6 gives 26, so the expected 8th digit
            ' is 4 and "12345674" passes.
            For i = 1 To 7
                SomaPar = Val(Mid(CGC, i, 1))

                ' Doubling depends on the digit's position being odd, not on its value. A doubled
                ' 7 gives 14, which adds 1 + 4 = 5 below.
                If i Mod 2 <> 0 Then : SomaPar = SomaPar * 2
                End If

                ' Folding a doubled value into its two digits keeps each term between 0 and 9. A
                ' doubled digit is at most 18, so two digits are enough.
                If SomaPar > 9 Then
                    Soma = Soma + Int(SomaPar / 10) + SomaPar Mod 10
                Else
                    Soma = Soma + SomaPar
                End If
            Next i
            ' The IIf keeps the result a single digit: a sum ending in 0 expects 0 instead of 10.
            Digito = IIf(Soma Mod 10 <> 0, 10 - (Soma Mod 10), 0)

            'testa CGF
            If Digito = Val(Mid(CGC, 8, 1)) Then
                Return True
            Else
                Return False
            End If

        ElseIf Len(CGC) = 14 And Val(CGC) > 0 Then
            '--------------------------------------------------------
            'Validação  de CNPJ 
            '--------------------------------------------------------
            Digito = 0
            i = 0
            SomaPar = 0
            Pos = 0

            ' For the first CNPJ check digit, the weights run 5,4,3,2 and then wrap to 9 down to 2
            ' across the 12 base digits.
            ValorItem = 5
            For i = 1 To 12
                Digito = Digito + (Val(Mid(CGC, i, 1)) * ValorItem)
                ' The weight steps down by one and wraps from 2 back to 9. The same step serves
                ' both passes.
                ValorItem = IIf(ValorItem > 2, ValorItem - 1, 9)
            Next i
            Digito = Digito Mod 11
            ' A remainder of 0 or 1 gives check digit 0; otherwise the digit is 11 minus the
            ' remainder. For "000000000001", the sum is 1×2 = 2, so the first check digit is 9.
            SomaPar = IIf(Digito > 1, 11 - Digito, 0)

            Digito = 0
            i = 0
            ' The second pass starts at weight 6 and covers 13 digits, including the first check
            ' digit just computed. For "0000000000019", the sum is 1×3 + 9×2 = 21, and 21 mod 11 =
            ' 10 gives 1, so "00000000000191" passes.
            ValorItem = 6
            For i = 1 To 13
                Digito = Digito + (Val(Mid(CGC, i, 1)) * ValorItem)
                ValorItem = IIf(ValorItem > 2, ValorItem - 1, 9)
            Next

            Digito = Digito Mod 11
            Pos = IIf(Digito > 1, 11 - Digito, 0)

            'testa Próximos 2 Digitos
            If SomaPar = Val(Mid(CGC, 13, 1)) And Pos = Val(Mid(CGC, 14, 1)) Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Expects 11 bare digits. Unlike ValidaCNPJ, it does not strip punctuation.
    ''' </summary>
    Function calculacpf(ByVal CPF As String) As Boolean
        Dim resultado As Double
        Dim soma As Long
        Dim numero1 As Integer
        Dim numero2 As Integer
        Dim Res1 As Long
        Dim dig1 As Integer
        Dim Dig2 As Integer
        Dim dados As String
        Dim numero As String
        Dim digitos As String

        Try
            'Pega a parte do CPF que deve ser calculada
            soma = 0
            numero1 = 0
            numero2 = 0

            ' A formatted value such as "123.456.789-09" puts a dot into the digit loop. The
            ' conversion to Integer then throws, and the Catch returns False.
            dados = Microsoft.VisualBasic.Left(CPF, 9)
            'Calcula os 9 primeiros dígitos
            For i As Integer = 2 To 10
                ' Right(dados, i - 1) followed by Left(..., 1) walks the 9 digits from the
                ' rightmost one. The rightmost digit gets weight 2 and the leftmost gets weight
                ' 10.
                numero = Microsoft.VisualBasic.Right(dados, i - 1)
                numero1 = Microsoft.VisualBasic.Left(numero, 1)
                numero2 = numero1 * i
                soma = soma + numero2
            Next
            ' Calcula qual é o primeiro dígito do CPF
            resultado = soma / 11
            ' Subtracting Int(soma / 11) * 11 from soma leaves soma mod 11. A remainder of 0 or 1
            ' yields 0; otherwise the digit is 11 minus the remainder, so it is always one digit.
            Res1 = Microsoft.VisualBasic.Int(resultado) * 11
            dig1 = soma - Res1
            If dig1 = 0 Or dig1 = 1 Then
                dig1 = 0
            Else
                dig1 = 11 - dig1
            End If

            ' The first check digit is appended so that the second pass weighs 10 digits, with
            ' weights 2 to 11.
            dados = dados & dig1

            'Calcula o segundo dígito do CPF
            soma = 0
            numero1 = 0
            numero2 = 0

            ' Worked example: for base "000000001", the first pass gives 1×2 = 2, so dig1 = 9. The
            ' second pass over "0000000019" gives 9×2 + 1×3 = 21, and 21 mod 11 = 10, so Dig2 = 1.
            ' "00000000191" is therefore accepted.
            For i As Integer = 2 To 11
                numero = Microsoft.VisualBasic.Right(dados, i - 1)
                numero1 = Microsoft.VisualBasic.Left(numero, 1)
                numero2 = numero1 * i
                soma = soma + numero2
            Next

            'Calcula qual é o segundo dígito do CPF
            resultado = soma / 11
            Res1 = Microsoft.VisualBasic.Int(resultado) * 11
            Dig2 = soma - Res1
            If Dig2 = 0 Or Dig2 = 1 Then
                Dig2 = 0
            Else
                Dig2 = 11 - Dig2
            End If

            'Concatena os 2 dígitos encontrados
            digitos = dig1 & Dig2

            'Compara os dígitos encontrados com os dígitos que estão no CPF
            If digitos <> Microsoft.VisualBasic.Right(CPF, 2) Then
                ' The two computed digits are compared as text with the last two characters of the
                ' input.
                Return False
            Else
                Return True
            End If
        Catch EX As Exception
            GravaErroGeral(Err().Number, Err().Description, Nothing)
            Return False
        End Try

    End Function


    Function ValidaConexaoNet(ByVal IpEntrada As String)
    End Function


    ''' <summary>
    ''' Delegates the check to ConsisteInscricaoEstadual and treats a return of 0 as valid. Any
    ''' other code, or an exception, gives False.
    ''' </summary>
    Public Function ValidaInscricaoEstadual(ByVal InscricaoEstadual As String, ByVal EstadoInscricao As String) As Boolean
        Try
            Dim result As Integer
            result = ConsisteInscricaoEstadual(InscricaoEstadual, EstadoInscricao)

            If result = 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Applies structural and character rules in order and returns False at the first rule that
    ''' fails. If an exception occurs, it is logged and the function ends without a Return, so it
    ''' yields the default False.
    ''' </summary>
    Public Function ValidaEmail(ByVal sEMail As String) As Boolean
        Dim i As Integer
        Dim iQtArr As Integer
        Dim iNumero As Integer
        Dim sItens As String

        Try

            If Len(sEMail) < 5 Then
                Return False
            End If

            For i = 1 To Len(sEMail)
                If Mid(sEMail, i, 1) = "@" Then
                    iQtArr = iQtArr + 1
                End If
            Next

            ' Exactly one "@" is required, and the next two checks keep it from being the first or
            ' last character.
            If iQtArr <> 1 Then
                Return False
            End If

            If InStr(sEMail, "@") = 1 Then
                Return False
            End If

            If InStr(sEMail, "@") = Len(sEMail) Then
                Return False
            End If

            i = 0
            iQtArr = 0

            ' The counter is reused to count dots, and at least one is required. The next two
            ' checks look only at the position of the first dot.
            For i = 1 To Len(sEMail)
                If Mid(sEMail, i, 1) = "." Then
                    iQtArr = iQtArr + 1
                End If
            Next

            If iQtArr < 1 Then
                Return False
            End If

            If InStr(sEMail, ".") = 1 Then
                Return False
            End If

            If InStr(sEMail, ".") = Len(sEMail) Then
                Return False
            End If

            ' Starting the search at the "@" position requires a dot somewhere in the domain part.
            If InStr(InStr(sEMail, "@"), sEMail, ".") = 0 Then
                Return False
            End If

            i = 0
            iQtArr = 0

            ' This compares the first ".." with the "@" position. It rejects the string only when
            ' that first ".." comes after the "@"; with no "..", InStr returns 0 and the test does
            ' not trigger.
            If InStr(sEMail, "..") > InStr(sEMail, "@") Then
                Return False
            End If

            ' Only ASCII letters (case-insensitive via LCase), digits, "@", ".", "-" and "_" are
            ' allowed. Any other character, including a space or an accented letter, rejects the
            ' address.
            For i = 1 To Len(sEMail)
                sItens = Mid(sEMail, i, 1)
                If Not LCase(sItens) Like "[a-z]" And sItens <> "@" And sItens <> "." And sItens <> "-" And sItens <> "_" And Not IsNumeric(sItens) Then
                    Return False
                End If
            Next

            i = 0

            Return True

        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Looks up the unit by its description for the current store and reads tipo_qtd. A value of 0
    ''' means the unit is not fractional; any other value means it is.
    ''' </summary>
    Function ProdutoEFracionado(ByVal vDescricaoUnidade As String) As Boolean
        Try
            Dim Dt As New DataTable
            Dt = RealizaConecaoMysqlDataTable("SELECT id ,unidade ,tipo_qtd " &
                                              "FROM gw_estoque_unidade " &
                                              "WHERE excluido = 0 " &
                                              "AND idloja = '" & Idloja & "' " &
                                              "AND unidade = '" & MySqlHelper.EscapeString(If(vDescricaoUnidade, "")) & "'")

            ' If several non-deleted rows share the same unit text, only the first row returned is
            ' consulted.
            If Dt.Rows.Count > 0 Then
                If Dt.Rows(0)("tipo_qtd") = 0 Then
                    Return False
                Else
                    Return True
                End If
            Else
                Dt = Nothing
                ' An unknown unit is treated as fractional.
                Return True
            End If

        Catch EX As Exception
            GravaErroGeral(Err().Number, Err().Description, Nothing)
            ' When the query or conversion fails, the error is logged and the unit is reported as
            ' not fractional.
            ProdutoEFracionado = False
        End Try
    End Function

    ''' <summary>
    ''' Adds one column per call to the grid's MainView. Call it first with LimparColuna = True:
    ''' that call detaches the data source, clears existing columns and applies the view-wide
    ''' display, menu, filter and print options. Later calls only append columns and set per-column
    ''' options.
    ''' </summary>
    Sub CriaColunaGridGeral(ByVal GridViewEntrada As GridView, ByVal GridControlEntrada As GridControl, Optional ByVal LimparColuna As Boolean = False, Optional ByVal NomeColuna As String = "",
                            Optional ByVal TipoColuna As FormatType = FormatType.None, Optional ByVal HabilitarEdiacao As Boolean = False, Optional ByVal HabilitarProcura As Boolean = True, Optional ByVal StrFormatacao As String = "",
                            Optional ByVal HabilitarCampoSoma As Boolean = False, Optional ByVal ColunaVisivel As Boolean = True, Optional ByVal OrdernarColuna As Boolean = True,
                            Optional ByVal CriaCampoMemo As Boolean = False, Optional ByVal TamanhoCampo As String = "", Optional ByVal PermitirRemoverColuna As Boolean = True,
                            Optional ByVal HabilitaTag As Double = 0, Optional ByVal ExibirGroupPainel As Boolean = True, Optional ByVal ExibirFootPanel As Boolean = False,
                            Optional ByVal HabiliaSomaCustomizada As Boolean = False, Optional ByVal HabilitarFiltroNaGrid As Boolean = False, Optional ByVal LarguraFixa As Boolean = True,
                            Optional ByVal FiltroColunaCheck As Boolean = True, Optional ByVal PermitirMenuColuna As Boolean = False, Optional ByVal PermitirMenuFooter As Boolean = False,
                            Optional ByVal PermitirMenuGrupo As Boolean = False, Optional ByVal DestacarLinha As Boolean = False, Optional ByVal ShowDetailButtons As Boolean = True,
                            Optional ByVal OptionsDetail As Boolean = True, Optional ByVal OptionsView As Boolean = True, Optional ByVal ShowColumnHeaders As Boolean = True,
                            Optional ByVal GroupFooterShowMode As DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                            Optional ByVal textoVisualizacao As String = "", Optional ByVal tipoCalculo As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.Sum,
                            Optional ByVal AlterarFonteGridImpressao As Boolean = False, Optional ByVal PermitirAgrupar As Boolean = True, Optional ByVal LarguraColuna As Integer = 0)

        Try
            Dim campo As DevExpress.XtraGrid.Columns.GridColumn
            Dim View As DevExpress.XtraGrid.Views.Base.ColumnView = GridControlEntrada.MainView

            ' The data source is detached before the columns are cleared, so the grid can be
            ' rebound after its columns are rebuilt.
            If LimparColuna Then
                If Information.IsNothing(GridControlEntrada.DataSource) = False Then
                    GridControlEntrada.DataSource = Nothing
                End If

                Try
                    View.Columns.Clear()
                Catch ex As Exception

                End Try

            End If
            ' The column is added through GridControlEntrada.MainView, while view-level options
            ' are applied to GridViewEntrada. Both arguments should therefore refer to the same
            ' grid.
            campo = View.Columns.AddField(NomeColuna)

            ' Setting VisibleIndex to the current column count places each new column after the
            ' ones already visible.
            campo.VisibleIndex = GridViewEntrada.Columns.Count

            If TipoColuna = FormatType.None Then
                campo.DisplayFormat.FormatType.ToString()
            Else
                campo.DisplayFormat.FormatType = TipoColuna
            End If

            campo.Visible = ColunaVisivel

            If OrdernarColuna Then
                campo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            Else
                campo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            End If

            campo.OptionsColumn.AllowMove = PermitirRemoverColuna
            ' IIf returns Object here, and the assignment converts it back to DefaultBoolean.
            campo.OptionsColumn.AllowGroup = IIf(PermitirAgrupar, DevExpress.Utils.DefaultBoolean.True, DevExpress.Utils.DefaultBoolean.False)

            campo.OptionsColumn.AllowEdit = HabilitarEdiacao
            campo.OptionsFilter.AllowFilter = HabilitarProcura
            campo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains

            If textoVisualizacao <> "" Then
                campo.Caption = textoVisualizacao
            End If

            If StrFormatacao <> "" Then
                campo.DisplayFormat.FormatString = StrFormatacao
            End If

            If CriaCampoMemo Then
                Dim mmo As New RepositoryItemMemoEdit
                campo.ColumnEdit = mmo
                GridViewEntrada.OptionsView.RowAutoHeight = True
            End If

            ' The standard summary adds a footer total with tipoCalculo, plus a matching group
            ' summary shown under this column in each group footer. StrFormatacao serves as both
            ' the display format and the summary format string.
            If HabilitarCampoSoma And (HabiliaSomaCustomizada = False) Then
                campo.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
                campo.SummaryItem.SetSummary(tipoCalculo, StrFormatacao)
                Dim GridGroupSummaryItem1 As New DevExpress.XtraGrid.GridGroupSummaryItem()
                GridGroupSummaryItem1.FieldName = NomeColuna
                GridGroupSummaryItem1.SummaryType = tipoCalculo
                GridGroupSummaryItem1.DisplayFormat = StrFormatacao
                GridGroupSummaryItem1.ShowInGroupColumnFooter = campo
                GridViewEntrada.GroupSummary.Add(GridGroupSummaryItem1)
            End If

            'soma personalizada
            If HabiliaSomaCustomizada Then
                ' With SummaryType.Custom, DevExpress shows whatever the view's
                ' CustomSummaryCalculate handler supplies. Without a handler, the footer and group
                ' summaries stay empty.
                campo.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
                campo.SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Custom, StrFormatacao)
                Dim GridGroupSummaryItem1 As New DevExpress.XtraGrid.GridGroupSummaryItem()
                Dim soma As Double = CType(campo.SummaryItem, DevExpress.XtraGrid.GridColumnSummaryItem).SummaryValue
                GridGroupSummaryItem1.FieldName = NomeColuna
                GridGroupSummaryItem1.SummaryType = DevExpress.Data.SummaryItemType.Custom
                GridGroupSummaryItem1.DisplayFormat = StrFormatacao
                GridGroupSummaryItem1.ShowInGroupColumnFooter = campo
                GridViewEntrada.GroupSummary.Add(GridGroupSummaryItem1)
            End If

            ' TamanhoCampo sets the width only when it parses as a number. A positive
            ' LarguraColuna then overrides it.
            If IsNumeric(TamanhoCampo) Then
                campo.Width = CInt(TamanhoCampo)
            End If
            If LarguraColuna > 0 Then campo.Width = LarguraColuna

            ' The Tag is set only for positive values, so a column created with 0 keeps its
            ' default Tag.
            If HabilitaTag > 0 Then
                campo.Tag = HabilitaTag
            End If

            If FiltroColunaCheck = True Then
                campo.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
            End If

            ' These view-wide settings run only on the clearing call, so later calls for the same
            ' grid cannot change them.
            If LimparColuna Then
                GridViewEntrada.OptionsView.EnableAppearanceEvenRow = DestacarLinha
                GridViewEntrada.OptionsView.ShowGroupPanel = ExibirGroupPainel
                GridViewEntrada.OptionsView.ShowFooter = ExibirFootPanel
                GridViewEntrada.OptionsView.ShowAutoFilterRow = HabilitarFiltroNaGrid
                GridViewEntrada.OptionsView.ColumnAutoWidth = LarguraFixa
                GridViewEntrada.OptionsFilter.AllowMultiSelectInCheckedFilterPopup = FiltroColunaCheck
                GridViewEntrada.OptionsMenu.EnableColumnMenu = PermitirMenuColuna
                GridViewEntrada.OptionsMenu.EnableFooterMenu = PermitirMenuFooter
                GridViewEntrada.OptionsMenu.EnableGroupPanelMenu = PermitirMenuGrupo
                GridViewEntrada.OptionsView.ShowDetailButtons = ShowDetailButtons
                GridViewEntrada.OptionsDetail.ShowDetailTabs = OptionsDetail
                GridViewEntrada.OptionsView.ShowIndicator = OptionsView
                GridViewEntrada.OptionsView.ShowColumnHeaders = ShowColumnHeaders
                GridViewEntrada.OptionsView.GroupFooterShowMode = GroupFooterShowMode

            End If

            ' Print styling applies only together with LimparColuna. It uses 7-point regular and
            ' bold versions of the current row font, with white header, footer and group-footer
            ' backgrounds.
            If LimparColuna And AlterarFonteGridImpressao Then

                Dim Font As New Font(GridViewEntrada.Appearance.Row.Font.Name, 7, System.Drawing.FontStyle.Regular)
                Dim Font2 As New Font(GridViewEntrada.Appearance.Row.Font.Name, 7, System.Drawing.FontStyle.Bold)
                GridViewEntrada.OptionsPrint.ExpandAllGroups = False
                GridViewEntrada.OptionsPrint.PrintDetails = True
                GridViewEntrada.OptionsPrint.UsePrintStyles = True
                GridViewEntrada.AppearancePrint.GroupFooter.BackColor = Color.White
                GridViewEntrada.AppearancePrint.Row.Font = Font
                GridViewEntrada.AppearancePrint.HeaderPanel.Font = Font2
                GridViewEntrada.AppearancePrint.HeaderPanel.BackColor = Color.White
                GridViewEntrada.AppearancePrint.FooterPanel.BackColor = Color.White

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the newest (highest id) finalized, non-deleted purchase line for the product in the
    ''' current store. It returns the trade name or, when vEnviaCodigoFornecedor is True, the
    ''' supplier code.
    ''' </summary>
    Function ObterUltimoFornecedorCompra(ByVal vCodigoProduto As Double, ByVal vEnviaCodigoFornecedor As Boolean) As String
        Try
            Dim Dt As New DataTable
            Dt = RealizaConecaoMysqlDataTable("SELECT fantasia,codigo_fornecedor FROM gw_compras_produto" &
                                          " WHERE codigo_produto='" & vCodigoProduto & "'" &
                                          " AND idloja='" & Idloja & "'" &
                                          " AND excluido=0" &
                                          " AND finalizado=1" &
                                          " ORDER BY id DESC LIMIT 0,1")

            ' With no matching purchase, the result is an empty string.
            If Dt.Rows.Count > 0 Then
                If vEnviaCodigoFornecedor = False Then
                    Return Dt.Rows(0)("Fantasia")
                Else
                    Return Dt.Rows(0)("codigo_fornecedor")
                End If

            Else
                Return ""
            End If

        Catch EX As Exception
            ' After a logged error the function ends without a Return, so callers get Nothing
            ' instead of "".
            GravaErroGeral(Err().Number, Err().Description, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Returns the estoque_fator_compra_atual value from the latest stock-history row (highest id)
    ''' for the product and sector in the current store.
    ''' </summary>
    Function ObterEstoqueAtual(ByVal vCodigoProduto As String, ByVal vSetorEstoque As String) As Double
        Try
            Dim Dt As New DataTable
            Dt = RealizaConecaoMysqlDataTable("SELECT estoque_fator_compra_atual FROM gw_historico_estoque" &
                                          " WHERE codigo_produto='" & MySqlHelper.EscapeString(If(vCodigoProduto, "")) & "'" &
                                          " AND idloja='" & Idloja & "'" &
                                          " AND setor_estoque='" & MySqlHelper.EscapeString(If(vSetorEstoque, "")) & "'" &
                                          " ORDER BY id DESC LIMIT 0,1")

            ' The row count is used as a condition: any non-zero count counts as True.
            If Dt.Rows.Count Then
                Return Dt.Rows(0)("estoque_fator_compra_atual")

            Else
                ' The string "0" converts to the Double return value 0, the same result as a
                ' product with no history.
                Return "0"
            End If

        Catch EX As Exception
            ' After a logged error the function also returns 0, so an error cannot be told apart
            ' from empty stock.
            GravaErroGeral(Err().Number, Err().Description, Nothing)
        End Try

    End Function

End Module
