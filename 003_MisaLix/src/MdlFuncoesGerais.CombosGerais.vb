' Fills DevExpress ComboBoxEdit drop-downs with choices, some fixed in code and some read from
' database tables through RealizaConecaoMysqlDataTable, and builds one DataTable of saved favorite
' lists. Each routine works only on the control or table it is given and keeps no state between
' calls. The database-driven routines filter rows by the current Idloja value, and the favorites
' query also filters by CodigoUsuarioAbertura, so both must be set before they are called. Many
' fixed entries join a short code and a description with a tab, so the code can be read back as
' the text before the first tab. Every routine catches its own exceptions and passes Err.Number
' and Err.Description to GravaErroGeral instead of rethrowing, so a failure leaves the control
' partly filled with no error reaching the caller.
Imports System.Data.SqlClient
Imports MisaLix.MdErroGeral
Imports System.Data.OleDb
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports System.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports System.Math
Partial Module MdlFuncoesGerais


    'Sub para preecher Combo
    Public Sub CarregaInstituicaoCombo(ByVal Combo As ComboBoxEdit)
        ' Unlike most loaders in this module, this one never clears the list first, so every call
        ' appends the full set again after whatever the combo already holds.
        Try
            ' Each entry is the code, a tab and the description; for example "06" & Tab &
            ' "DEVOLVER  APÓS 10 DIAS..." splits on the tab into "06" and the text, so the chosen
            ' code is the first field of the selected item.
            Combo.Properties.Items.Add("02" & ControlChars.Tab & "DEVOLVER  APÓS 05 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("03" & ControlChars.Tab & "DEVOLVER  APÓS 30 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("05" & ControlChars.Tab & "RECEBER CONFORME INSTRUÇÕES NO PRÓPRIO TÍTULO")
            Combo.Properties.Items.Add("06" & ControlChars.Tab & "DEVOLVER  APÓS 10 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("07" & ControlChars.Tab & "DEVOLVER  APÓS 15 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("08" & ControlChars.Tab & "DEVOLVER  APÓS 20 DIAS DO VENCIMENTO")
            ' Entries are added by code rather than sorted by days, so "06" (10 days) comes after
            ' "05" and "11" (25 days) comes after "10"; the order in the list follows the codes.
            Combo.Properties.Items.Add("09" & ControlChars.Tab & "PROTESTAR  (emite aviso ao sacado após xx dias do vencimento, e envia ao cartório após 5 dias úteis)")
            Combo.Properties.Items.Add("10" & ControlChars.Tab & "NÃO PROTESTAR (inibe protesto, quando houver instrução permanente na conta corrente) ")
            Combo.Properties.Items.Add("11" & ControlChars.Tab & "DEVOLVER  APÓS 25 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("12" & ControlChars.Tab & "DEVOLVER  APÓS 35 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("13" & ControlChars.Tab & "DEVOLVER  APÓS 40 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("14" & ControlChars.Tab & "DEVOLVER  APÓS 45 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("15" & ControlChars.Tab & "DEVOLVER  APÓS 50 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("16" & ControlChars.Tab & "DEVOLVER  APÓS 55 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("17" & ControlChars.Tab & "DEVOLVER  APÓS 60 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("18" & ControlChars.Tab & "DEVOLVER  APÓS 90 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("19" & ControlChars.Tab & "NÃO RECEBER APÓS 05 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("20" & ControlChars.Tab & "NÃO RECEBER APÓS 10 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("21" & ControlChars.Tab & "NÃO RECEBER APÓS 15 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("22" & ControlChars.Tab & "NÃO RECEBER APÓS 20 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("23" & ControlChars.Tab & "NÃO RECEBER APÓS 25 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("24" & ControlChars.Tab & "NÃO RECEBER APÓS 30 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("25" & ControlChars.Tab & "NÃO RECEBER APÓS 35 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("26" & ControlChars.Tab & "NÃO RECEBER APÓS 40 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("27" & ControlChars.Tab & "NÃO RECEBER APÓS 45 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("28" & ControlChars.Tab & "NÃO RECEBER APÓS 50 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("29" & ControlChars.Tab & "NÃO RECEBER APÓS 55 DIAS DO VENCIMENTO")
            ' Code 30 is a discount entry placed between the "NÃO RECEBER" entries, again because
            ' the list follows code order.
            Combo.Properties.Items.Add("30" & ControlChars.Tab & "IMPORTÂNCIA DE DESCONTO POR DIA")
            Combo.Properties.Items.Add("31" & ControlChars.Tab & "NÃO RECEBER APÓS 60 DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("32" & ControlChars.Tab & "NÃO RECEBER APÓS 90 DIAS DO VENCIMENTO")
            ' The codes skip values (32 jumps to 37 here), so the position of an item in the list
            ' cannot be used to work out its code; read the text before the tab instead.
            Combo.Properties.Items.Add("37" & ControlChars.Tab & "RECEBER ATÉ O ÚLTIMO DIA DO MÊS DE VENCIMENTO")
            Combo.Properties.Items.Add("38" & ControlChars.Tab & "CONCEDER DESCONTO MESMO APÓS VENCIMENTO")
            Combo.Properties.Items.Add("39" & ControlChars.Tab & "NÃO RECEBER APÓS O VENCIMENTO")
            Combo.Properties.Items.Add("40" & ControlChars.Tab & "CONCEDER DESCONTO CONFORME NOTA DE CRÉDITO")
            Combo.Properties.Items.Add("43" & ControlChars.Tab & "SUJEITO A PROTESTO SE NÃO FOR PAGO NO VENCIMENTO")
            Combo.Properties.Items.Add("44" & ControlChars.Tab & "IMPORTÂNCIA POR DIA DE ATRASO A PARTIR DE DDMMAA")
            Combo.Properties.Items.Add("45" & ControlChars.Tab & "TEM DIA DA GRAÇA")
            Combo.Properties.Items.Add("47" & ControlChars.Tab & "DISPENSAR JUROS/COMISSÃO DE PERMANÊNCIA")
            Combo.Properties.Items.Add("51" & ControlChars.Tab & "RECEBER SOMENTE COM A PARCELA ANTERIOR QUITADA")
            Combo.Properties.Items.Add("52" & ControlChars.Tab & "FAVOR EFETUAR PGTO  SOMENTE ATRAVÉS DESTA COBRANÇA BANCÁRIA")
            Combo.Properties.Items.Add("54" & ControlChars.Tab & "APÓS VENCIMENTO PAGÁVEL SOMENTE NA EMPRESA")
            Combo.Properties.Items.Add("57" & ControlChars.Tab & "SOMAR VALOR DO TÍTULO AO VALOR DO CAMPO MORA/MULTA CASO EXISTA")
            Combo.Properties.Items.Add("58" & ControlChars.Tab & "DEVOLVER APÓS 365 DIAS DE VENCIDO")
            Combo.Properties.Items.Add("59" & ControlChars.Tab & "COBRANÇA NEGOCIADA. PAGÁVEL SOMENTE POR ESTE BLOQUETO NA REDE BANCÁRIA")
            Combo.Properties.Items.Add("61" & ControlChars.Tab & "TÍTULO ENTREGUE EM PENHOR EM FAVOR DO CEDENTE ACIMA")
            Combo.Properties.Items.Add("78" & ControlChars.Tab & "VALOR DA IDA ENGLOBA MULTA DE 10% PRO RATA")
            Combo.Properties.Items.Add("79" & ControlChars.Tab & "COBRAR JUROS APÓS 15 DIAS DA EMISSÃO (para títulos com vencimento à vista)")
            Combo.Properties.Items.Add("80" & ControlChars.Tab & "PAGAMENTO EM CHEQUE: SOMENTE RECEBER COM CHEQUE DE EMISSÃO DO SACADO")
            Combo.Properties.Items.Add("81" & ControlChars.Tab & "PROTESTAR APÓS XX DIAS CORRIDOS DO VENCIMENTO ")
            Combo.Properties.Items.Add("82" & ControlChars.Tab & "PROTESTAR APÓS XX DIAS ÚTEIS DO VENCIMENTO")
            Combo.Properties.Items.Add("83" & ControlChars.Tab & "OPERAÇÃO REF A VENDOR")
            Combo.Properties.Items.Add("84" & ControlChars.Tab & "APÓS VENCIMENTO CONSULTAR A AGÊNCIA CEDENTE")
            Combo.Properties.Items.Add("86" & ControlChars.Tab & "ANTES DO VENCIMENTO OU APÓS 15 DIAS, PAGÁVEL SOMENTE EM NOSSA SEDE")
            Combo.Properties.Items.Add("88" & ControlChars.Tab & "NÃO RECEBER ANTES DO VENCIMENTO")
            Combo.Properties.Items.Add("90" & ControlChars.Tab & "NO VENCIMENTO PAGÁVEL EM QUALQUER AGÊNCIA BANCÁRIA")
            Combo.Properties.Items.Add("91" & ControlChars.Tab & "NÃO RECEBER APÓS XX DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("92" & ControlChars.Tab & "DEVOLVER APÓS XX DIAS DO VENCIMENTO")
            Combo.Properties.Items.Add("93" & ControlChars.Tab & "MENSAGENS NOS BLOQUETOS COM 30 POSIÇÕES")
            Combo.Properties.Items.Add("94" & ControlChars.Tab & "MENSAGENS NOS BLOQUETOS COM 40 POSIÇÕES")
            Combo.Properties.Items.Add("98" & ControlChars.Tab & "DUPLICATA / FATURA Nº")

        Catch ex As Exception
            ' Reports through the legacy Err object instead of ex; whatever items were added
            ' before the failure stay in the combo.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    'Sub para preecher Combo
    Public Sub CarregaAceitoCombo(ByVal Combo As ComboBoxEdit)
        Try
            ' The list is cleared first, so repeated calls always leave exactly the two entries
            ' "A" and "N".
            Combo.Properties.Items.Clear()

            Combo.Properties.Items.Add("A")
            Combo.Properties.Items.Add("N")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    'Sub para preecher Combo
    Public Sub CarregaEspDocCombo(ByVal Combo As ComboBoxEdit)
        ' As with the instruction list, entries are appended without clearing, and each has the
        ' form code, tab, description, for example "01" & Tab & "DUPLICATA MERCANTIL".
        Try
            Combo.Properties.Items.Add("01" & ControlChars.Tab & "DUPLICATA MERCANTIL")
            Combo.Properties.Items.Add("02" & ControlChars.Tab & "NOTA PROMISSÓRIA")
            Combo.Properties.Items.Add("04" & ControlChars.Tab & "MENSALIDADE ESCOLAR")
            Combo.Properties.Items.Add("05" & ControlChars.Tab & "RECIBO")
            Combo.Properties.Items.Add("06" & ControlChars.Tab & "CONTRATO")
            Combo.Properties.Items.Add("07" & ControlChars.Tab & "COSSEGUROS")
            Combo.Properties.Items.Add("08" & ControlChars.Tab & "DUPLICATA DE SERVIÇO")
            Combo.Properties.Items.Add("09" & ControlChars.Tab & "LETRA DE CÂMBIO")
            Combo.Properties.Items.Add("13" & ControlChars.Tab & "NOTA DE DÉBITOS")
            Combo.Properties.Items.Add("15" & ControlChars.Tab & "DOCUMENTO DE DÍVIDA")
            ' Code 99 is the catch-all and is added last, after the numbered kinds.
            Combo.Properties.Items.Add("99" & ControlChars.Tab & "DIVERSOS")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    'Sub para preecher Combo
    Public Sub CarregaTipoRecebimentoPegamentoCombo(ByVal Combo As ComboBoxEdit)
        Try
            ' Here the first field before the tab is a word such as "ESPECIE" or "CHEQUE" rather
            ' than a number, so splitting on the tab yields that word.
            Combo.Properties.Items.Clear()

            Combo.Properties.Items.Add("ESPECIE" & ControlChars.Tab & "RECEBIMENTO À VISTA")
            Combo.Properties.Items.Add("CHEQUE" & ControlChars.Tab & "RECEBIMENTO À VISTA OU A PRAZO")
            Combo.Properties.Items.Add("CREDITO" & ControlChars.Tab & "RECEBIMENTO A PRAZO MÉDIA 30 DIAS")
            Combo.Properties.Items.Add("DEBITO" & ControlChars.Tab & "RECEBIMENTO A PRAZO MÉDIA 2 DIAS")
            Combo.Properties.Items.Add("TICKET" & ControlChars.Tab & "RECEBIMENTO A PRAZO MÉDIA 30 DIAS")
            ' The description holds a literal backslash between "VISTA" and "PRAZO"; it is plain
            ' text and not an escape sequence, since VB string literals have none.
            Combo.Properties.Items.Add("BOLETO" & ControlChars.Tab & "RECEBIMENTO À VISTA\PRAZO")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    'Sub para preecher Combo
    Public Sub CarregaImagemFormaPagamentoCombo(ByVal Combo As ComboBoxEdit)
        Try
            ' Only the bare names are added, with no code or tab, so the selected text is the
            ' whole item, for example "Visa".
            Combo.Properties.Items.Clear()

            Combo.Properties.Items.Add("Dinheiro")
            Combo.Properties.Items.Add("Cheque")
            Combo.Properties.Items.Add("MasterCard")
            Combo.Properties.Items.Add("Visa")
            Combo.Properties.Items.Add("RedeShop")
            Combo.Properties.Items.Add("Smart")
            Combo.Properties.Items.Add("Ticket")
            Combo.Properties.Items.Add("VisaVale")
            Combo.Properties.Items.Add("Aura")
            ' The last four names are lower case, unlike the rest; any code that compares the
            ' selected text without ignoring case has to match that spelling exactly.
            Combo.Properties.Items.Add("diners")
            Combo.Properties.Items.Add("discover")
            Combo.Properties.Items.Add("elo")
            Combo.Properties.Items.Add("jcb")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    'Sub para preecher dados do cadastro
    Public Sub CarregaCadastroCarteiraCombo(ByVal Combo As ComboBoxEdit)
        Try
            ' The new DataTable created here is replaced by the query result on the next
            ' assignment, so only the returned table is read.
            Dim TabelaCarteira As New DataTable
            Combo.Properties.Items.Clear()

            ' The store value is put between single quotes in the SQL text, so the filter compares
            ' idloja as a string; only rows whose excluido is 0 are listed.
            TabelaCarteira = RealizaConecaoMysqlDataTable("select descricao_carteira from gw_banco_carteira where excluido = 0 and idloja = " & "'" & Idloja & "'")

            ' An empty result skips the loop, leaving the combo empty after the Clear above.
            If TabelaCarteira.Rows.Count > 0 Then

                For f As Integer = 0 To TabelaCarteira.Rows.Count - 1
                    ' Adds the raw column value, so a database null would be added as a DBNull
                    ' item rather than as text.
                    Combo.Properties.Items.Add(TabelaCarteira.Rows(f).Item("descricao_carteira"))
                Next

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    'Sub para preecher dados do cadastro
    Public Sub CarregaModeloEtiquetaCombo(ByVal Combo As ComboBoxEdit)
        Try
            Dim TabelaCarteira As New DataTable
            Combo.Properties.Items.Clear()

            ' Same pattern as the wallet loader, reading the titulo column of gw_etiqueta_modelo
            ' for the current store, with no ORDER BY, so the items appear in whatever order the
            ' query returns.
            TabelaCarteira = RealizaConecaoMysqlDataTable("select titulo from gw_etiqueta_modelo where excluido = 0 and idloja = " & "'" & Idloja & "'")

            If TabelaCarteira.Rows.Count > 0 Then

                For f As Integer = 0 To TabelaCarteira.Rows.Count - 1
                    Combo.Properties.Items.Add(TabelaCarteira.Rows(f).Item("titulo"))
                Next

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    'Sub para preecher Combo
    Public Sub CarregaCodigoBarraCombo(ByVal Combo As ComboBoxEdit)
        Try
            ' Fixed list of four barcode kinds; the selected text is the whole label, so "EAN 13"
            ' and "EAN 8" differ only by the number after the space.
            Combo.Properties.Items.Clear()

            Combo.Properties.Items.Add("QR Code")
            Combo.Properties.Items.Add("EAN 13")
            Combo.Properties.Items.Add("EAN 8")
            Combo.Properties.Items.Add("INTERCALADO 2X5")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    'Sub para preecher Combo
    Public Sub CarregaOpcoesProcuraCombo(ByVal Combo As ComboBoxEdit)
        Try
            ' Clears first, so the combo always ends with exactly these three search choices.
            Combo.Properties.Items.Clear()

            Combo.Properties.Items.Add("DESCRIÇÃO")
            Combo.Properties.Items.Add("GRUPO")
            Combo.Properties.Items.Add("SUBGRUPO")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    'Sub para preecher dados do cadastro
    Public Function CarregaDadosListaFavoritosProdutoCodigoBarras() As DataTable
        ' Builds a new three-column table instead of filling a control, so the caller can bind it
        ' to a grid or list.
        Try
            Dim TabelaGrupoSubGrupo As DataTable
            Dim tblreseult As New DataTable
            Dim lista As New ArrayList

            ' Id and Excluir both receive the row id below, so a button or link column named
            ' Excluir can carry the id of the row it acts on.
            tblreseult.Columns.Add("Id", GetType(Integer))
            tblreseult.Columns.Add("Titulo", GetType(String))
            tblreseult.Columns.Add("Excluir", GetType(String))

            ' Filters by store and by the operator code, so each operator sees only their own
            ' favorites; grouping by nome_favorito returns one row per distinct name.
            TabelaGrupoSubGrupo = RealizaConecaoMysqlDataTable("select id, nome_favorito from gw_produto_favorito where excluido = 0 and idloja = " & "'" & Idloja & "' and codigo_operador = '" & CodigoUsuarioAbertura & "' group by nome_favorito asc")

            ' When no rows match, the table is still returned, with its three columns and no rows.
            If TabelaGrupoSubGrupo.Rows.Count > 0 Then

                For f As Integer = 0 To TabelaGrupoSubGrupo.Rows.Count - 1
                    ' The values are passed in column order: id, nome_favorito, then id again for
                    ' Excluir.
                    tblreseult.Rows.Add(TabelaGrupoSubGrupo.Rows(f).Item("id"),
                                        TabelaGrupoSubGrupo.Rows(f).Item("nome_favorito"),
                                        TabelaGrupoSubGrupo.Rows(f).Item("id"))
                Next

            End If
            ' Clears the local reference to the query result before returning the built table.
            TabelaGrupoSubGrupo = Nothing
            Return tblreseult

        Catch ex As Exception
            ' After an exception the function reaches End Function without a Return, so it yields
            ' Nothing and callers must check for it before using the table.
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Function

    'Sub para preecher Combo
    Public Sub CarregaTipoFiscal(ByVal Combo As ComboBoxEdit)

        Try
            ' The two person types are added with no default selection, so the combo text stays
            ' whatever it was before the call.
            Combo.Properties.Items.Clear()

            Combo.Properties.Items.Add("JURIDICA")
            Combo.Properties.Items.Add("FISICA")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    'Sub para preecher Combo
    Public Sub CarregaIndicadorIE(ByVal Combo As ComboBoxEdit)
        Try
            Combo.Properties.Items.Clear()

            ' Entries are code, tab, text; the codes are 1, 2 and 9 with no 3 to 8, so the code
            ' must be read from the text before the tab rather than from the item position.
            Combo.Properties.Items.Add("1" & ControlChars.Tab & "Contribuinte ICMS")
            Combo.Properties.Items.Add("2" & ControlChars.Tab & "Contribuinte isento de Inscrição no cadastro de Contribuintes do ICMS")
            Combo.Properties.Items.Add("9" & ControlChars.Tab & "Não Contribuinte, que pode ou não possuir Inscrição Estadual no Cadastro de Contribuintes do ICMS")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)


        End Try
    End Sub
    'Sub para carregar ramo de atividades
    Public Sub CarregaRamo(ByVal Combo As ComboBoxEdit)

        ' Unlike the other query loaders, this one does not filter by store, so every non-deleted
        ' activity branch is listed for all stores.
        Try
            Dim TabelaRamoAtividade As New DataTable
            Dim Tabela As New DataTable
            Combo.Properties.Items.Clear()
            ' A blank first item lets the user leave the branch empty; it is added before the
            ' query so it stays at the top even when the query returns no rows.
            Combo.Properties.Items.Add("")

            ' GROUP BY ramo removes duplicate names and ORDER BY sorts them alphabetically.
            TabelaRamoAtividade = RealizaConecaoMysqlDataTable("select ramo from gw_ramo_atividade where excluido=0 group by ramo order by ramo asc")

            If TabelaRamoAtividade.Rows.Count > 0 Then

                For f As Integer = 0 To TabelaRamoAtividade.Rows.Count - 1
                    Combo.Properties.Items.Add(TabelaRamoAtividade.Rows(f).Item("ramo"))
                Next

            End If

            ' Clears the local reference once the items are copied into the combo.
            TabelaRamoAtividade = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    'Sub para carregar setores
    Public Sub CarregaSetorCombo(ByVal Combo As ComboBoxEdit)

        Try
            Dim TabelaRamoAtividade As New DataTable
            Dim Tabela As New DataTable
            Combo.Properties.Items.Clear()

            ' Filters by store, removes duplicate sector names with GROUP BY and sorts them, so
            ' each sector appears once in alphabetical order.
            TabelaRamoAtividade = RealizaConecaoMysqlDataTable("select setor_empresa from gw_contatos_setores where excluido = 0 and idloja = '" & Idloja & "' group by setor_empresa order by setor_empresa asc")

            If TabelaRamoAtividade.Rows.Count > 0 Then

                For f As Integer = 0 To TabelaRamoAtividade.Rows.Count - 1
                    Combo.Properties.Items.Add(TabelaRamoAtividade.Rows(f).Item("setor_empresa"))
                Next

            End If

            TabelaRamoAtividade = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    'Sub para preecher Combo
    Public Sub CarregaCategoriaCombo(ByVal Combo As ComboBoxEdit)
        Try
            Dim TabelaCategoria As New DataTable
            Combo.Properties.Items.Clear()
            ' Reads Idloja through mdllicenca, while the other loaders here use the bare Idloja
            ' name; id is selected but only categoria is added to the combo.
            TabelaCategoria = RealizaConecaoMysqlDataTable("SELECT id, categoria FROM gw_clientes_categoria WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "'")
            ' With no matching rows the combo is left empty after the Clear.
            If TabelaCategoria.Rows.Count > 0 Then
                For f As Integer = 0 To TabelaCategoria.Rows.Count - 1
                    Combo.Properties.Items.Add(TabelaCategoria.Rows(f).Item("categoria"))
                Next
            End If
            TabelaCategoria = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Sub

    'Sub para preecher Combo
    Public Sub CarregaRegiaoCombo(ByVal Combo As ComboBoxEdit)

        Try

            ' Clears first, then adds the regions in a fixed order ending with the catch-all
            ' "OUTRAS".
            Combo.Properties.Items.Clear()

            Combo.Properties.Items.Add("ZONA SUL")
            Combo.Properties.Items.Add("ZONA LESTE")
            Combo.Properties.Items.Add("ZONA OESTE")
            Combo.Properties.Items.Add("ZONA NORTE")
            Combo.Properties.Items.Add("CENTRO")
            Combo.Properties.Items.Add("OSASCO E REGIAO")
            Combo.Properties.Items.Add("GUARULHOS E REGIAO")
            Combo.Properties.Items.Add("MOGI DAS CRUZES E REGIAO")
            Combo.Properties.Items.Add("SANTO ANDRE E REGIAO")
            Combo.Properties.Items.Add("OUTRAS")
            ' A single-space item is added and then chosen below, so the combo starts on an entry
            ' that exists in the list and shows as blank.
            Combo.Properties.Items.Add(" ")
            ' Setting Text to " " matches the item added above; a different value here would
            ' display text not found among the items.
            Combo.Text = " "

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    'Sub para preecher Combo
    Public Sub CarregaTitulosCombo(ByVal Combo As ComboBoxEdit)
        Try
            Combo.Properties.Items.Clear()

            ' Both items end with a comma, which becomes part of the selected text.
            Combo.Properties.Items.Add("Sr(o),")
            Combo.Properties.Items.Add("Sr(a),")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)


        End Try
    End Sub
    'Sub para preecher Combo
    Public Sub CarregaConexaoContatoCombo(ByVal Combo As ComboBoxEdit)
        Try
            Combo.Properties.Items.Clear()

            Combo.Properties.Items.Add("FIXO")
            Combo.Properties.Items.Add("CELULAR")
            Combo.Properties.Items.Add("RÁDIO")
            ' Sets "FIXO" as the starting choice right after the list is filled, so the combo
            ' never starts empty.
            Combo.Text = "FIXO"

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try


    End Sub
    'Sub para preecher Combo
    Public Sub CarregaOpcoesProcuraCadastroCombo(ByVal Combo As ComboBoxEdit)
        ' Appends without clearing, so calling it on a combo that already holds these options adds
        ' a second copy of each.
        Try

            Combo.Properties.Items.Add("FANTASIA")
            Combo.Properties.Items.Add("RAZÃO SOCIAL")
            Combo.Properties.Items.Add("CONTATO")
            Combo.Properties.Items.Add("CNPJ")
            Combo.Properties.Items.Add("IM")
            Combo.Properties.Items.Add("IE")
            Combo.Properties.Items.Add("EMAIL")
            Combo.Properties.Items.Add("ENDEREÇO")
            Combo.Properties.Items.Add("CIDADE")
            Combo.Properties.Items.Add("ESTADO")
            Combo.Properties.Items.Add("BAIRRO")
            Combo.Properties.Items.Add("TELEFONE")
            Combo.Properties.Items.Add("RAMO ATIVIDADE")
            ' Makes "FANTASIA" the starting search field after the options are added.
            Combo.Text = "FANTASIA"

        Catch ex As Exception
            ' On failure the combo may hold only part of the options and the default text may not
            ' have been set.
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Sub

End Module
