Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

Imports System.Drawing.Imaging
Imports DevExpress.XtraReports.UI
Imports System.Text
Imports DevExpress.XtraPrinting
Imports System.Security.Cryptography
Imports System.Drawing.Text
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraCharts
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraSpellChecker.Parser
Imports System.Text.RegularExpressions

Partial Module MdlFuncoesGerais

    'OPERADOR ATIVOS NO SISTEMA
    Public MediaCompra As String

    ''' <summary>
    ''' Filled only while it is still empty, by the master branch or the first successful validation
    ''' in ValidaOperadorSistema, so it keeps the operator who opened the session. CodigoGerente and
    ''' NomeGerente are set on every successful validation and so hold the most recent authorizer.
    ''' </summary>
    Public CodigoUsuarioAbertura As String
    Public NomeUsuarioAbertura As String
    Public PerfildoOperadorLogado As String
    Public CodigoGerente As String
    Public NomeGerente As String
    Public EmailFuncionario As String

    Public ClassificacaoEmpresa As String

    Public ServidorBancoGw As String
    Public UsuarioBancoGw As String
    Public PortaBancoGw As String
    Public SenhaBancoGw As String
    Public PortaWamp As String

    Public PerfilOperadorSistema As String
    Public PerfilUsuarioSistema As String

    ''' <summary>
    ''' Shared query buffer: each query method here assigns it just before passing it to
    ''' RealizaConecaoMysql or RealizaConecaoMysql3, so its value reflects only the most recent
    ''' call.
    ''' </summary>
    Public Sql As String
    Public OperadorLogado As String
    Public UsuarioMasterLogado As String

    Public NomeVersaoGw As String

    Public FormChamadaPlanoConta As String
    Public FormSelecionaPlanoConta As String

    Public FormSelecionaBanco As String
    Public FormSetorEstoque As String

    Public FormSetorEstoqueLoja As Double
    Public FormConsultaPadrao As String

    Public FormConsultaPadraoLoja As String
    Public FormSelecaoEmpresa As String

    Public FormSelecionaCategoriaCliente As String
    Public FormSelecionaTabelaPreco As String

    Public FormFichaTecnica As String
    Public FormChamaEmail As String
    Public FormChamaEmailCotacaoCompra As Double
    Public FormChamaEmailIdLoja As String
    Public FormChamaEmpresa As String

    Public FormChamaMotivoExclusao As String
    Public MsgErroGeralSistema As String
    Public GravacaoOK As Boolean
    Public gFrmCotacaoCompraNumeroCotacao As Double

    Public FormZerarQtdFavoritos As Boolean
    Public FomrSomaQtd As Boolean

    Public FormCadastraEtiqueta As String
    Public NomeRelatorioImpr As String

    Public AlicotaEmpresa As String
    Public CodigoOperador As String
    Public FormConsultaCnpj As String = ""
    Public FormPadraoDocumentos As String = ""
    Public BilheteiroAltercaoModelo As String = "" 'LISTA OS PRODUTOS QUE SERÃO TROCADOS NA ALTERCAO 

    'DLLS GW
    Public utilDllGlobal As New GwUtilitarios.Funcoes
    Public cadastroDllGlobal As New GwCadastro.Operacoes
    Public financeiroDll As New GwFinanceiro.Financeiro
    Public gestorLicenca As New GwGestorDll.AppEvraFen.Funcoes
    Public licencaDll As New GwGestorDll.DadosLicenca
    Public caminhoImagemProvedor As String

    'MYSQL FUNÇÔES GERAIS
    Public myCON As MySqlConnection
    Public myCON2 As MySqlConnection

    Public myCMD As MySqlCommand
    Public myCON3 As MySqlConnection
    Public myCONnew As MySqlConnection
    Public myCMDnew As MySqlCommand

    'Variaveis de Envio de e-mail
    Public emailPorta As Integer
    Public emailSSl As Boolean
    Public emailHost As String

    'EXTRAS FUNÇÔES INICIAIS 
    Public myCMD2 As MySqlCommand
    ''' <summary>
    ''' RsTabela is read right after RealizaConecaoMysql runs the text in Sql, and RsTabela3 right
    ''' after RealizaConecaoMysql3, so each is shared by every method that queries through that
    ''' helper.
    ''' </summary>
    Public RsTabela As MySqlDataReader
    Public RsTabela2 As MySqlDataReader
    Public myCMD3 As MySqlCommand
    Public RsTabela3 As MySqlDataReader
    Public RsContador As New DataTable

    Private LarguraImagem As Integer
    Private AlturaImagem As Integer
    Private ModoPaisagemImpressao As Boolean
    Private GraficoRelatorio As String

    ''' <summary>
    ''' Each of these form fields holds a single instance created when the module is initialised,
    ''' and every caller uses that same instance.
    ''' </summary>
    Public form_principal_acesso As New frm_principal

    Public formEnvioEmailPadrao As Form = New frm_email_padrao
    Public formProcuraGeral As Form = New frm_procura_geral_novo
    'Loja acessadas
    Public LojasEmpresa As New DataTable
    Public LojasEmpresaDataSet As New DataSet

    Private ImgGrafico As New ImageBrick
    Private ps As New PrintingSystem
    ''' <summary>
    ''' The link is built over ps, so anything it produces goes through that printing system.
    ''' </summary>
    Private link As New PrintableComponentLink(ps)

    ''' <summary>
    ''' The only work is reading frm.IsHandleCreated inside a Try; an exception from that access,
    ''' such as with a null frm, goes to GravaErroGeral.
    ''' </summary>
    Public Function VerificarFormAberto(ByVal frm As Form) As Boolean

        Try
            If frm.IsHandleCreated Then
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Tries the master code and password pair first, then the gw_usuarios table of the current
    ''' store. A match fills the session identity globals and returns True; a non-match, a refused
    ''' master login or an error returns False.
    ''' </summary>
    Public Function ValidaOperadorSistema(ByVal CodigoInformado As String, ByVal SenhaInformada As String, ByVal ChecarSetor As String) As Boolean
        Dim Senha As String
        Try
            Senha = SenhaInformada
            If CodigoInformado = CodigoMasterSistema And SenhaInformada = SenhaMasterSistema Then
                ' With IntegracaoSistemaGw equal to "1" the master pair is refused; Exit Function
                ' leaves the Boolean result at its default False.
                If IntegracaoSistemaGw = "1" Then
                    MsgBox("Não é possível o uso da senha master,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Function
                Else
                    ' Master login sets the opener and the manager fields together and returns
                    ' without touching the database. It overwrites any opener already recorded,
                    ' unlike the table path below.
                    NomeUsuarioAbertura = "USUARIO MASTER"
                    CodigoUsuarioAbertura = CodigoInformado
                    EmailFuncionario = "suporte@empresa.example"
                    CodigoGerente = CodigoInformado
                    NomeGerente = "USUARIO MASTER"
                    UsuarioMasterLogado = "SIM"
                    Return True
                End If
            End If

            ' Code and password are escaped to sit inside single-quoted literals. Only rows that
            ' are not deleted, not disabled and belong to the current Idloja can match.
            Sql = "select nome,sobrenome,perfil,email from gw_usuarios where codigo='" & MySqlHelper.EscapeString(If(CodigoInformado, "")) & "' and senha='" & MySqlHelper.EscapeString(If(Senha, "")) & "' and excluido=0 and desabilitado=0 and idloja='" & Idloja & "'"
            RealizaConecaoMysql(Sql)

            If RsTabela.HasRows = True Then
                RsTabela.Read()
                ' The profile is replaced on every successful validation, so it always describes
                ' the last operator who authorised.
                PerfildoOperadorLogado = RsTabela("perfil")
                'GUARDA PARA DEPOIS SABER QUEM AUTORIZOU POR ULTIMO,POIS MANTEM ATÉ DESLOGAR DO SISTEMA OU FICAR DESLOGADO POR INATIVODADE
                If CodigoUsuarioAbertura = "" Then
                    NomeUsuarioAbertura = RsTabela("Nome") & " " & RsTabela("sobrenome")
                    CodigoUsuarioAbertura = CodigoInformado
                    EmailFuncionario = RsTabela("email")
                End If
                ' The manager fields record whoever authorised this call, even when the opener was
                ' kept from an earlier login.
                CodigoGerente = CodigoInformado
                NomeGerente = RsTabela("Nome") & " " & RsTabela("sobrenome")
                ' The shared reader is closed on both branches before returning, so the next query
                ' can reuse RsTabela.
                RsTabela.Close()

                Return True
            Else
                RsTabela.Close()
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Maps 1 to 12 to Portuguese month names, so 3 gives "Março". Any other value matches no Case,
    ''' and the untyped result is Nothing.
    ''' </summary>
    Public Function ObtemNomeMes(ByVal NumeroMes)
        Try
            Select Case NumeroMes

                Case 1
                    Return "Janeiro"

                Case 2
                    Return "Fevereiro"

                Case 3
                    Return "Março"
                Case 4
                    Return "Abril"

                Case 5
                    Return "Maio"

                Case 6
                    Return "Junho"

                Case 7
                    Return "Julho"

                Case 8
                    Return "Agosto"

                Case 9
                    Return "Setembro"

                Case 10
                    Return "Outubro"

                Case 11
                    Return "Novembro"

                Case 12
                    Return "Dezembro"

            End Select
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            Exit Function

        End Try

    End Function

    ''' <summary>
    ''' Sums the purchase-entry totals of one month for a store. It returns 0 when there are no rows
    ''' or the sum is NULL, and 0 after logging an error.
    ''' </summary>
    Public Function ObterComprasMes(ByVal MesVendas, ByVal AnoVendas, ByVal IdEmpresa)

        Dim DataInicial As Date
        Dim DataFinal As Date
        Dim dataIni As String, DataFin As String

        Try
            ' The string puts the day first, so it gives the first of the month only where the
            ' current culture reads dates day-first. Adding a month and subtracting a day then
            ' gives the last day, for example day 29 for month 2 of a leap year.
            DataInicial = CDate("01" & "/" & MesVendas & "/" & AnoVendas)
            DataFinal = DateAdd(DateInterval.Month, 1, DataInicial)
            DataFinal = DateAdd(DateInterval.Day, -1, DataFinal)

            dataIni = FormataDataMysql(DataInicial)
            DataFin = FormataDataMysql(DataFinal)

            ' Only finalised, non-bonified, non-deleted entries count, and data_base must fall
            ' between the first and last day inclusive.
            Sql = "select sum(total_nfe) as total from gw_compras_entrada where excluido=0 and bonificada=0 and finalizado=1 and idloja='" & TextoSql(IdEmpresa) & "' and data_base>='" & dataIni & "' and data_base<='" & DataFin & "'"
            RealizaConecaoMysql(Sql)

            If RsTabela.HasRows = True Then
                RsTabela.Read()

                ' A SUM over no matching rows still returns one row holding NULL, so an empty
                ' month usually lands here and yields 0.
                If IsDBNull(RsTabela("total")) = False Then
                    Return RsTabela("total")
                Else
                    Return 0
                End If

            Else
                Return 0
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Values the stock of a store as of a date by adding quantity times unit cost over the latest
    ''' history row of each product and sector. A value that is not a date exits at once, and any
    ''' runtime error jumps to erro.
    ''' </summary>
    Public Function ObterValorEstoqueEmpresa(ByVal DataEstoque As String, ByVal IdEstoque As String, ByVal SomenteProduto As Boolean)

        Dim data As Date
        Dim numeromes As Integer
        Dim dt30 As String

        Dim Custo_do_produto As Double
        Dim ValorTotal As Double = 0

        On Error GoTo erro

        If IsDate(DataEstoque) = False Then
            Exit Function
        End If

        data = CDate(DataEstoque)
        dt30 = data

        numeromes = data.Month
        data = CDate(DataEstoque)

        If data.Month <> numeromes Then
            Return 0
        End If

        dt30 = data

        Dim Sql332 As String = " idloja='" & TextoSql(IdEstoque) & "' and data<='" & FormataDataMysql(dt30) & "' and setor_estoque<>'" & "" & "'"
        Dim DtEstoque0 As New DataTable
        Dim DtDadosProduto As New DataTable

        Dim contador As Integer

        ' The inner query keeps the highest id per product and sector, on or before the date and
        ' with a non-empty sector. Joining on that id leaves one latest snapshot row per product
        ' and sector.
        DtEstoque0 = RealizaConecaoMysqlDataTable("select DISTINCT codigo_produto,max(id) as id,Descricao,grupo,subgrupo,setor_estoque,estoque_fator_compra_atual,estoque_fator_venda_atual, preco_compra,data, setor_estoque,(estoque_fator_compra_atual * preco_compra ) as total, Und_venda,Und_compra, fator_compra from gw_historico_estoque inner join (select max(id) as estoque from gw_historico_estoque where idloja='" & TextoSql(IdEstoque) & "' and data<='" & FormataDataMysql(dt30) & "' and setor_estoque<>'" & "" & "' group by codigo_produto,setor_estoque) maxt on (gw_historico_estoque.id=maxt.estoque)" &
                       " where idloja='" & TextoSql(IdEstoque) & "' and data<='" & FormataDataMysql(dt30) & "' and setor_estoque<>'" & "" & "' group by codigo_produto,setor_estoque")

        If DtEstoque0.Rows.Count > 0 Then

            For contador = 0 To DtEstoque0.Rows.Count - 1

                ' A history price of zero or less falls back to the product's purchase price
                ' divided by its conversion factor, with a factor of 0 treated as 1. For example,
                ' a price of 12 and a factor of 6 give 2 per unit, and a missing or non-positive
                ' product price gives 0.
                If DtEstoque0.Rows(contador)("preco_compra") <= 0 Then
                    DtDadosProduto = RealizaConecaoMysqlDataTable("select preco_compra,fator_conversao from gw_produto where excluido=0 and idloja='" & TextoSql(IdEstoque) & "' and codigo='" & TextoSql(DtEstoque0.Rows(contador)("codigo_produto")) & "'")

                    If DtDadosProduto.Rows.Count > 0 Then
                        If DtDadosProduto.Rows(0)("preco_compra") > 0 Then
                            Custo_do_produto = DtDadosProduto.Rows(0)("preco_compra") / IIf(DtDadosProduto.Rows(0)("fator_conversao") = 0, 1, DtDadosProduto.Rows(0)("fator_conversao"))
                        Else
                            Custo_do_produto = 0
                        End If
                    Else
                        Custo_do_produto = 0
                    End If
                Else
                    Custo_do_produto = DtEstoque0.Rows(contador)("preco_compra")
                End If

                ' The unit cost is multiplied by the quantity in purchase units: 2 times 10 adds
                ' 20. Rows from every sector of the store go into the same total.
                Custo_do_produto = Custo_do_produto * DtEstoque0.Rows(contador)("estoque_fator_compra_atual")
                ValorTotal = ValorTotal + Custo_do_produto
                Custo_do_produto = 0

            Next

        End If

        Return ValorTotal

' Reached only through On Error, because the normal path returns first. It logs Err.Number and
' Err.Description and leaves the untyped result as Nothing.
erro:

        GravaErroGeral(Err.Number, Err.Description, Nothing)
        Exit Function

    End Function

    ''' <summary>
    ''' Reads the quantity from the newest ESTOQUE CENTRAL history row of one product in one store.
    ''' It goes through RealizaConecaoMysql3 and RsTabela3, so the shared RsTabela is left alone.
    ''' </summary>
    Public Function ObtemQtdEstoqueProduto(ByVal CodigoProduto As String, ByVal IdLojaEstoque As String)

        Dim QtdEstoqueProd As String

        Try
            Sql = "select id, codigo_produto,Descricao,grupo,subgrupo,setor_estoque,estoque_fator_compra_atual,estoque_fator_venda_atual, preco_compra,data, setor_estoque, codigo_produto,(estoque_fator_compra_atual * preco_compra ) as total, Und_venda,Und_compra, fator_compra from gw_historico_estoque " &
        "inner join (select max(id) as estoque from gw_historico_estoque where codigo_produto = '" & TextoSql(CodigoProduto) & "' and setor_estoque='ESTOQUE CENTRAL' and idloja='" & TextoSql(IdLojaEstoque) & "' group by codigo_produto,setor_estoque) maxt on (gw_historico_estoque.id=maxt.estoque)" &
        "where codigo_produto = '" & TextoSql(CodigoProduto) & "' and setor_estoque='ESTOQUE CENTRAL' and idloja='" & TextoSql(IdLojaEstoque) & "' group by codigo_produto,setor_estoque"
            RealizaConecaoMysql3(Sql)
            If RsTabela3.HasRows Then
                RsTabela3.Read()
                ' The quantity is held as a String, so callers get text when a row exists and 0
                ' when none does. After a logged exception the result is Nothing.
                QtdEstoqueProd = RsTabela3("estoque_fator_compra_atual")
                RsTabela3.Close()
            Else
                RsTabela3.Close()
                QtdEstoqueProd = 0
            End If
            Return QtdEstoqueProd
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Convert.ToString turns Nothing or DBNull into an empty string. EscapeString then escapes
    ''' quotes and backslashes, so the value can be placed between single quotes in the SQL text.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    ''' <summary>
    ''' Returns what percentage ValorBase is of ValorPrincipal: 25 of 200 gives 12.5. Dividing
    ''' Doubles by zero yields Infinity or NaN rather than an error, so only a failed conversion of
    ''' the inputs reaches erro, which returns Nothing.
    ''' </summary>
    Public Function ObterPorcentagemValor(ByVal ValorBase, ByVal ValorPrincipal)

        Dim Resultado As Double
        Dim Val1, Val2 As Double

        On Error GoTo erro

        Val1 = ValorBase
        Val2 = ValorPrincipal

        Resultado = (Val1 / Val2) * 100

        Return Resultado

erro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)
        Exit Function

    End Function

    ''' <summary>
    ''' Uses the same day-first month window as ObterComprasMes to sum non-deleted commissions.
    ''' After a logged exception it returns Nothing, not 0.
    ''' </summary>
    Public Function ObterComissaoPeriodo(ByVal MesVendas, ByVal AnoVendas, ByVal IdEmpresa)

        Dim DataInicial As Date
        Dim DataFinal As Date
        Dim dataIni As String, DataFin As String

        Try
            DataInicial = CDate("01" & "/" & MesVendas & "/" & AnoVendas)
            DataFinal = DateAdd(DateInterval.Month, 1, DataInicial)
            DataFinal = DateAdd(DateInterval.Day, -1, DataFinal)

            dataIni = FormataDataMysql(DataInicial)
            DataFin = FormataDataMysql(DataFinal)

            Sql = "select sum(valor_comissao) as total from gw_financeiro_comissao where excluido=0 and idloja='" & TextoSql(IdEmpresa) & "' and data_base>='" & dataIni & "' and data_base<='" & DataFin & "'"
            RealizaConecaoMysql(Sql)

            If RsTabela.HasRows = True Then
                RsTabela.Read()

                If IsDBNull(RsTabela("total")) = False Then
                    Return RsTabela("total")
                Else
                    Return 0
                End If

            Else
                Return 0
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same month window to sum total_produto of non-deleted product movements of the
    ''' store.
    ''' </summary>
    Public Function ObterVendasMes(ByVal MesVendas, ByVal AnoVendas, ByVal IdEmpresa)

        Dim DataInicial As Date
        Dim DataFinal As Date
        Dim dataIni As String, DataFin As String

        Try
            DataInicial = CDate("01" & "/" & MesVendas & "/" & AnoVendas)
            DataFinal = DateAdd(DateInterval.Month, 1, DataInicial)
            DataFinal = DateAdd(DateInterval.Day, -1, DataFinal)

            dataIni = FormataDataMysql(DataInicial)
            DataFin = FormataDataMysql(DataFinal)

            Sql = "select sum(total_produto) as total from gw_produto_mov where excluido=0 and idloja='" & TextoSql(IdEmpresa) & "' and data_base>='" & dataIni & "' and data_base<='" & DataFin & "'"
            RealizaConecaoMysql(Sql)

            If RsTabela.HasRows = True Then
                RsTabela.Read()

                If IsDBNull(RsTabela("total")) = False Then
                    Return RsTabela("total")
                Else
                    Return 0
                End If

            Else
                Return 0
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            Return 0
        End Try
    End Function

#Region "FUNCOES DO ARQUIVO INI"
    ''' <summary>
    ''' An empty file name means Gwconfig.ini in the startup folder; any other name is joined to
    ''' that folder. Returns the stored value or default_value, and "Error" only when an exception
    ''' occurs.
    ''' </summary>
    Public Function LeArquivoINI(ByVal file_name As String, ByVal section_name As String, ByVal key_name As String, ByVal default_value As String) As String
        Dim temp As New System.Text.StringBuilder(500)
        Dim i As Integer

        Try
            If file_name = "" Then
                file_name = Application.StartupPath + "\Gwconfig.ini"
            Else
                file_name = Application.StartupPath + "\" & file_name
            End If
            ' The Win32 call copies the value into the 500-character buffer, so at most 499
            ' characters come back; longer values are cut.
            i = GetPrivateProfileString(section_name, key_name, default_value, temp, 500, file_name)
            Return temp.ToString
        Catch ex As Exception
            Return "Error"
        End Try

    End Function
#End Region

#Region "BARRA DE PROGRESSO"
    ' The progress bar of the screens that call it without a cls_utilitarios of their own.
    Public Function BarraProgressoInicializa(ByVal formChamada As Form) As Boolean
        Return ConfiguracaoSistema.Utilitarios.BarraProgressoInicializa(formChamada)
    End Function

    Public Function BarraProgressoEditaValor(ByVal ValorMaximoBarra As Integer, ByVal ValorAtual As Integer, ByVal TextoBarra As String) As Boolean
        Return ConfiguracaoSistema.Utilitarios.BarraProgressoEditaValor(ValorMaximoBarra, ValorAtual, TextoBarra)
    End Function

    Public Function BarraProgressoFecha() As Boolean
        Return ConfiguracaoSistema.Utilitarios.BarraProgressoFecha()
    End Function
#End Region

#Region "FUNCOES GRID"
    ''' <summary>
    ''' Makes every column's filter popup a checked list. A grid with no columns is skipped by the
    ''' guard, and an exception such as a null grid is logged.
    ''' </summary>
    Public Sub PadraoFiltro(ByVal GridBase As GridView)
        Dim contador As Integer
        Try
            contador = 0
            If GridBase.Columns.Count > 0 Then
                For contador = 0 To GridBase.Columns.Count - 1
                    GridBase.Columns(contador).OptionsFilter.FilterPopupMode = FilterPopupMode.CheckedList
                Next
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub


#End Region


End Module
