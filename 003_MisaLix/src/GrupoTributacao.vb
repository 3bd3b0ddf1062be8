' Keeps one tax classification of a store and moves it to and from the gw_produto_imposto MySQL
' table. The record holds ICMS, PIS, COFINS and IPI groups and rates, the base flags, CFOPs and
' interstate values. CarregaDadosLista lists the live rows, CarregaRegistroSelecionado fills the
' fields from one row, ExcluirGrupoFiscal marks rows deleted, and SalvarNFCeSat finds or inserts a
' row and then updates it. Every query picks its NFCE or NFE variant from _modeloDocumento, and
' NFE queries also match _estadoOrigem and _estadoDestino, so set these before loading, deleting
' or saving.
Imports MySql.Data.MySqlClient

''' <summary>
''' One instance carries one record at a time. A load overwrites only the columns that the matched
''' ICMS group uses. Fields that the group does not touch keep values from an earlier load, or
''' whatever the caller set, until they are assigned again.
''' </summary>
Public Class GrupoTributacao
    ''' <summary>
    ''' Holds the full group display text, such as "00=Tributada integralmente", rather than a bare
    ''' code, because both the load switch and the save switch compare against that text.
    ''' </summary>
    Private _grupoIcms As String
    ''' <summary>
    ''' The ICMS, PIS and COFINS rates are kept as strings. SalvarNFCeSat replaces any value that
    ''' IsNumeric rejects with "0" before formatting it for the update.
    ''' </summary>
    Private _aliquotaIcms As String
    Private _grupoPis As String
    Private _aliquotaPis As String
    Private _grupoCofisn As String
    Private _aliquotaCofisn As String
    Private _tituloCategoria As String
    ''' <summary>
    ''' Store id used by ExcluirGrupoFiscal and SalvarNFCeSat. Listing and loading filter on
    ''' mdllicenca.Idloja instead, so the two must hold the same value for a saved record to be
    ''' found again.
    ''' </summary>
    Private _idlojaCadastro As String
    ''' <summary>
    ''' For NFE records the origin and destination states are part of the lookup key in load, delete
    ''' and save. NFCE lookups ignore them, although a newly inserted row still stores both.
    ''' </summary>
    Private _estadoOrigem As String
    Private _estadoDestino As String
    Private _grupoIPI As String
    Private _aliquotaIPI As Double
    Private _mensagemGrupoIcms As String
    ''' <summary>
    ''' Base reduction percentage. Depending on the group, it is loaded from icms20_pRedBC,
    ''' icms51_pRedBC, icms70_pRedBC or CSOSN201/202/203_pRedBCST. It is written back only for
    ''' groups 20, 51 and 70.
    ''' </summary>
    Private _aliquotaReducaoBC As Decimal
    ''' <summary>
    ''' Filled on load and written on save only for groups 20, 30 and 70, each to its own motDesICMS
    ''' column.
    ''' </summary>
    Private _motivoDesoneracao As String
    ''' <summary>
    ''' Deferral percentage, read from and written to icms51_pDif only when the group is 51.
    ''' </summary>
    Private _diferimento As Decimal
    ''' <summary>
    ''' Chooses the NFCE or NFE query variant in every method. A successful load replaces it with
    ''' the row's modelo column, and the save writes "NFCE" or "NFE" from it.
    ''' </summary>
    Private _modeloDocumento As NfeModeloDocumento
    ''' <summary>
    ''' Twelve flags, one per bc_&lt;tax&gt;_&lt;item&gt; column: icms, pis and cofins crossed with
    ''' ipi, frete, seguro and acrescimo. They are loaded and saved together for every record,
    ''' whatever the ICMS group.
    ''' </summary>
    Private _bcIcmsIpi As Boolean
    Private _bcIcmsFrete As Boolean
    Private _bcIcmsSeguro As Boolean
    Private _bcIcmsAcrescimo As Boolean
    Private _bcPisIpi As Boolean
    Private _bcPisFrete As Boolean
    Private _bcPisSeguro As Boolean
    Private _bcPisAcrescimo As Boolean
    Private _bcConfinsIpi As Boolean
    Private _bcCofinsFrete As Boolean
    Private _bcCofinsSeguro As Boolean
    Private _bcCofinsAcrescimo As Boolean
    Private _cfopDentro As String
    Private _cfopFora As String
    ''' <summary>
    ''' Stored as given on load. On save only the first 100 characters are kept, through
    ''' Mid(_naturezaOperacao, 1, 100).
    ''' </summary>
    Private _naturezaOperacao As String
    ''' <summary>
    ''' Despite the 00 in their names, these three fields carry the substitution values for groups
    ''' 10, 30, 70, 201, 202 and 203. Each of those groups loads its own pMVAST, pRedBCST and
    ''' pICMSST columns into them and writes them back to the same columns on save.
    ''' </summary>
    Private _icms00pRedBCST As Double
    Private _icms00pMVAST As Double
    Private _icms00pICMSST As Double
    Private _icms30pMVAST As Double
    Private _icms30pRedBCST As Double
    Private _icms30pICMSST As Double
    Private _icms30motDesICMS As String
    ''' <summary>
    ''' The interstate values are loaded and saved for every record, whatever the ICMS group. The
    ''' two Double rates pass through FormataMoedaMysql, and the two string fields are stored as
    ''' escaped text.
    ''' </summary>
    Private _interEstadual As Boolean
    Private _interEstadualFCP As Double
    Private _interEstadualAliquotaDestino As Double
    Private _interEstadualAliquotaEnvolvida As String
    Private _interEstadualAliquotaProvisoria As String

    Public Property InterEstadualAliquotaProvisoria() As String
        Get
            Return _interEstadualAliquotaProvisoria
        End Get
        Set(ByVal value As String)
            _interEstadualAliquotaProvisoria = value
        End Set
    End Property

    Public Property InterEstadualAliquotaEnvolvida() As String
        Get
            Return _interEstadualAliquotaEnvolvida
        End Get
        Set(ByVal value As String)
            _interEstadualAliquotaEnvolvida = value
        End Set
    End Property

    Public Property InterEstadualAliquotaDestino() As Double
        Get
            Return _interEstadualAliquotaDestino
        End Get
        Set(ByVal value As Double)
            _interEstadualAliquotaDestino = value
        End Set
    End Property

    Public Property InterEstadualFCP() As Double
        Get
            Return _interEstadualFCP
        End Get
        Set(ByVal value As Double)
            _interEstadualFCP = value
        End Set
    End Property

    Public Property InterEstadual() As Boolean
        Get
            Return _interEstadual
        End Get
        Set(ByVal value As Boolean)
            _interEstadual = value
        End Set
    End Property

    Public Property Icms30motDesICMS() As String
        Get
            Return _icms30motDesICMS
        End Get
        Set(ByVal value As String)
            _icms30motDesICMS = value
        End Set
    End Property

    Public Property Icms30pICMSST() As Double
        Get
            Return _icms30pICMSST
        End Get
        Set(ByVal value As Double)
            _icms30pICMSST = value
        End Set
    End Property

    Public Property Icms30pRedBCST() As Double
        Get
            Return _icms30pRedBCST
        End Get
        Set(ByVal value As Double)
            _icms30pRedBCST = value
        End Set
    End Property

    Public Property Icms30pMVAST() As Double
        Get
            Return _icms30pMVAST
        End Get
        Set(ByVal value As Double)
            _icms30pMVAST = value
        End Set
    End Property

    Public Property Icms00pICMSST() As Double
        Get
            Return _icms00pICMSST
        End Get
        Set(ByVal value As Double)
            _icms00pICMSST = value
        End Set
    End Property


    ''' <summary>
    ''' Callers editing group 10, 30, 70, 201, 202 or 203 set the substitution values through this
    ''' property, Icms00pRedBCST and Icms00pICMSST. No per-group property is involved.
    ''' </summary>
    Public Property Icms00pMVAST() As Double
        Get
            Return _icms00pMVAST
        End Get
        Set(value As Double)
            _icms00pMVAST = value
        End Set
    End Property

    Public Property Icms00pRedBCST() As Double
        Get
            Return _icms00pRedBCST
        End Get
        Set(value As Double)
            _icms00pRedBCST = value
        End Set
    End Property

    Public Property NaturezaOperacao() As String
        Get
            Return _naturezaOperacao
        End Get
        Set(value As String)
            _naturezaOperacao = value
        End Set
    End Property

    Public Property CfopFora() As String
        Get
            Return _cfopFora
        End Get
        Set(value As String)
            _cfopFora = value
        End Set
    End Property

    Public Property CfopDentro() As String
        Get
            Return _cfopDentro
        End Get
        Set(value As String)
            _cfopDentro = value
        End Set
    End Property

    Public Property BcCofinsAcrescimo() As Boolean
        Get
            Return _bcCofinsAcrescimo
        End Get
        Set(value As Boolean)
            _bcCofinsAcrescimo = value
        End Set
    End Property

    Public Property BcCofinsSeguro() As Boolean
        Get
            Return _bcCofinsSeguro
        End Get
        Set(value As Boolean)
            _bcCofinsSeguro = value
        End Set
    End Property

    Public Property BcCofinsFrete() As Boolean
        Get
            Return _bcCofinsFrete
        End Get
        Set(value As Boolean)
            _bcCofinsFrete = value
        End Set
    End Property

    Public Property BcConfinsIpi() As Boolean
        Get
            Return _bcConfinsIpi
        End Get
        Set(value As Boolean)
            _bcConfinsIpi = value
        End Set
    End Property

    Public Property BcPisAcrescimo() As Boolean
        Get
            Return _bcPisAcrescimo
        End Get
        Set(value As Boolean)
            _bcPisAcrescimo = value
        End Set
    End Property

    Public Property BcPisSeguro() As Boolean
        Get
            Return _bcPisSeguro
        End Get
        Set(value As Boolean)
            _bcPisSeguro = value
        End Set
    End Property


    Public Property BcPisFrete() As Boolean
        Get
            Return _bcPisFrete
        End Get
        Set(value As Boolean)
            _bcPisFrete = value
        End Set
    End Property

    Public Property BcPisIpi() As Boolean
        Get
            Return _bcPisIpi
        End Get
        Set(value As Boolean)
            _bcPisIpi = value
        End Set
    End Property

    Public Property BcIcmsAcrescimo() As Boolean
        Get
            Return _bcIcmsAcrescimo
        End Get
        Set(value As Boolean)
            _bcIcmsAcrescimo = value
        End Set
    End Property

    Public Property BcIcmsSeguro() As Boolean
        Get
            Return _bcIcmsSeguro
        End Get
        Set(value As Boolean)
            _bcIcmsSeguro = value
        End Set
    End Property

    Public Property BcIcmsFrete() As Boolean
        Get
            Return _bcIcmsFrete
        End Get
        Set(value As Boolean)
            _bcIcmsFrete = value
        End Set
    End Property

    Public Property BcIcmsIpi() As Boolean
        Get
            Return _bcIcmsIpi
        End Get
        Set(value As Boolean)
            _bcIcmsIpi = value
        End Set
    End Property

    ''' <summary>
    ''' Set this before calling any method, because it decides which query runs.
    ''' CarregaRegistroSelecionado may replace it with the model stored in the row it finds.
    ''' </summary>
    Public Property ModeloDocumento() As NfeModeloDocumento
        Get
            Return _modeloDocumento
        End Get
        Set(value As NfeModeloDocumento)
            _modeloDocumento = value
        End Set
    End Property

    Public Property Diferimento() As Decimal
        Get
            Return _diferimento
        End Get
        Set(value As Decimal)
            _diferimento = value
        End Set
    End Property

    Public Property MotivoDesoneracao() As String
        Get
            Return _motivoDesoneracao
        End Get
        Set(value As String)
            _motivoDesoneracao = value
        End Set
    End Property


    Public Property AliquotaReducaoBC() As Decimal
        Get
            Return _aliquotaReducaoBC
        End Get
        Set(value As Decimal)
            _aliquotaReducaoBC = value
        End Set
    End Property


    Public Property MensagemGrupoIcms() As String
        Get
            Return _mensagemGrupoIcms
        End Get
        Set(value As String)
            _mensagemGrupoIcms = value
        End Set
    End Property

    Public Property AliquotaIPI() As Double
        Get
            Return _aliquotaIPI
        End Get
        Set(value As Double)
            _aliquotaIPI = value
        End Set
    End Property

    Public Property GrupoIPI() As String
        Get
            Return _grupoIPI
        End Get
        Set(value As String)
            _grupoIPI = value
        End Set
    End Property

    ''' <summary>
    ''' Needed, together with EstadoOrigem, before loading, deleting or saving an NFE record, since
    ''' both are part of that record's key.
    ''' </summary>
    Public Property EstadoDestino() As String
        Get
            Return _estadoDestino
        End Get
        Set(value As String)
            _estadoDestino = value
        End Set
    End Property

    Public Property EstadoOrigem() As String
        Get
            Return _estadoOrigem
        End Get
        Set(value As String)
            _estadoOrigem = value
        End Set
    End Property


    Public Property IdLojaCadastro() As String
        Get
            Return _idlojaCadastro
        End Get
        Set(value As String)
            _idlojaCadastro = value
        End Set
    End Property


    Public Property TituloCategoria() As String
        Get
            Return _tituloCategoria
        End Get
        Set(value As String)
            _tituloCategoria = value
        End Set
    End Property

    ''' <summary>
    ''' Both switches compare this text with exact case labels. A difference in capitals, accents or
    ''' spacing therefore selects no case.
    ''' </summary>
    Public Property GrupoIcms() As String
        Get
            Return _grupoIcms
        End Get
        Set(value As String)
            _grupoIcms = value
        End Set
    End Property

    ''' <summary>
    ''' Besides a plain ICMS rate, this carries the CSOSN101_pCredSN value for groups 101 and 103,
    ''' the CSOSN201_pCredSN value for group 201, and the stored rate for group 51.
    ''' </summary>
    Public Property AliquotaIcms() As String
        Get
            Return _aliquotaIcms
        End Get
        Set(value As String)
            _aliquotaIcms = value
        End Set
    End Property


    Public Property GrupoPis() As String
        Get
            Return _grupoPis
        End Get
        Set(value As String)
            _grupoPis = value
        End Set
    End Property

    Public Property AliquotaPis() As String
        Get
            Return _aliquotaPis
        End Get
        Set(value As String)
            _aliquotaPis = value
        End Set
    End Property

    Public Property Grupocofins() As String
        Get
            Return _grupoCofisn
        End Get
        Set(value As String)
            _grupoCofisn = value
        End Set
    End Property

    Public Property AliquotaCofins() As String
        Get
            Return _aliquotaCofisn
        End Get
        Set(value As String)
            _aliquotaCofisn = value
        End Set
    End Property

    ''' <summary>
    ''' Returns "" for Nothing, so concatenation always yields a quoted literal such as ''.
    ''' Otherwise MySqlHelper.EscapeString escapes quotes and backslashes, so the value can sit
    ''' inside the single-quoted literals these queries build.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Copies the live rows of the current store into a fixed six-column table for display. agrupar
    ''' only matters for NFE lists, where it collapses the rows to one per category.
    ''' </summary>
    Public Function CarregaDadosLista(Optional ByVal agrupar As Boolean = False) As DataTable
        Try
            Dim listaPesquisa As New DataTable
            Dim tabela As New DataTable
            ' The returned table always has this shape. Id is typed Double and Data is typed
            ' String, so row values are converted to those types when added below.
            listaPesquisa.Columns.Add("Id", GetType(Double))
            listaPesquisa.Columns.Add("Categoria", GetType(String))
            listaPesquisa.Columns.Add("Origem", GetType(String))
            listaPesquisa.Columns.Add("Destino", GetType(String))
            listaPesquisa.Columns.Add("Operador", GetType(String))
            listaPesquisa.Columns.Add("Data", GetType(String))
            ' NFCE lists ignore agrupar and always return every live NFCE row of the store,
            ' ordered by id.
            If _modeloDocumento = NfeModeloDocumento.NFCE Then
                tabela = (MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id,categoria,uf_origem,uf_destino,nome_operador,data_atualizacao from gw_produto_imposto where excluido=0 and idloja='" & EscapaSql(mdllicenca.Idloja) & "' and modelo='" & "NFCE" & "' order by id asc"))
            Else
                If agrupar = True Then
                    ' The group by keeps one row per category. MySQL then takes id, states,
                    ' operator and date from one row of each group, which is not necessarily the
                    ' first, and orders the result by category.
                    tabela = (MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id,categoria,uf_origem,uf_destino,nome_operador,data_atualizacao from gw_produto_imposto where excluido=0 and idloja='" & EscapaSql(mdllicenca.Idloja) & "' and modelo='" & "NFE" & "' group by categoria order by categoria asc"))
                Else
                    tabela = (MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id,categoria,uf_origem,uf_destino,nome_operador,data_atualizacao from gw_produto_imposto where excluido=0 and idloja='" & EscapaSql(mdllicenca.Idloja) & "' and modelo='" & "NFE" & "' order by id asc"))
                End If
            End If
            ' When the query returns nothing, the empty six-column table is returned rather than
            ' Nothing.
            If tabela.Rows.Count > 0 Then
                For i = 0 To tabela.Rows.Count - 1
                    listaPesquisa.Rows.Add(tabela.Rows(i)("id"), tabela.Rows(i)("categoria"), tabela.Rows(i)("uf_origem"), tabela.Rows(i)("uf_destino"), tabela.Rows(i)("nome_operador"), tabela.Rows(i)("data_atualizacao"))
                Next
            End If
            Return listaPesquisa
        Catch ex As Exception
            ' After logging, execution leaves the Try block without a Return, so the caller
            ' receives Nothing in this case and must check for it.
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Function
#Region "Registro Selecionado"
    'Esta função retorna um boolean e carrega as propriedades quando o argumento é localizado 
    Public Function CarregaRegistroSelecionado(ByVal TituloCategoria As String) As Boolean
        ' Returns True only when a live row matches. Every field of the record is then refreshed
        ' from that row, except the ICMS fields of groups other than the matched one.
        Try
            ' An empty title returns False at once and leaves every field unchanged, unlike the
            ' not-found branch, which clears the group texts.
            If Not TituloCategoria = "" Then
                Dim objetoAux As New DataTable
                If _modeloDocumento = NfeModeloDocumento.NFCE Then
                    ' The NFCE key is store, category and model only. An NFCE category therefore
                    ' resolves to a single record whatever the states hold.
                    objetoAux = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_produto_imposto where excluido=0 and idloja='" & EscapaSql(mdllicenca.Idloja) & "' and categoria='" & EscapaSql(TituloCategoria) & "' and modelo='" & "NFCE" & "'")
                Else
                    ' The NFE key adds uf_origem and uf_destino from the fields, so the same
                    ' category can have one record per pair of states.
                    objetoAux = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_produto_imposto where excluido=0 and idloja='" & EscapaSql(mdllicenca.Idloja) & "' and categoria='" & EscapaSql(TituloCategoria) & "' and modelo='" & "NFE" & "' and uf_origem='" & EscapaSql(_estadoOrigem) & "' and uf_destino='" & EscapaSql(_estadoDestino) & "'")
                End If
                ' Only the first returned row is read. The query has no order by, so if several
                ' live rows share the key, which one is used is not fixed.
                If objetoAux.Rows.Count > 0 Then
                    ' CBool, CDbl and CStr throw on DBNull. A NULL in any column read here ends in
                    ' the Catch below, which returns False, and every field assigned before the
                    ' failing column stays changed.
                    _interEstadual = CBool(objetoAux.Rows(0)("interestadual"))
                    _interEstadualFCP = CDbl(objetoAux.Rows(0)("interestadual_fcp_aliquota"))
                    _interEstadualAliquotaDestino = CDbl(objetoAux.Rows(0)("interestadual_aliquota_destino"))
                    _interEstadualAliquotaEnvolvida = CStr(objetoAux.Rows(0)("interestadual_aliquota_envolvidas"))
                    _interEstadualAliquotaProvisoria = CStr(objetoAux.Rows(0)("interestadual_aliquota_provisoria"))
                    ' Assigned through the property before the Select Case, because the switch
                    ' reads GrupoIcms.
                    Me.GrupoIcms = CStr(objetoAux.Rows(0)("grupo_icms"))
                    _cfopDentro = CStr(objetoAux.Rows(0)("cfop_dentro"))
                    _cfopFora = CStr(objetoAux.Rows(0)("cfop_fora"))
                    _naturezaOperacao = CStr(objetoAux.Rows(0)("natureza_operacao"))
                    ' The cases match the full display text stored in grupo_icms, character for
                    ' character. Note that group 203 uses "203- " where the others use "=". Text
                    ' that matches no case changes none of the ICMS fields. Groups 30, 202 and 203
                    ' have no rate of their own and load AliquotaIcms as "0".
                    Select Case GrupoIcms

                        Case "00=Tributada integralmente"
                            Me.AliquotaIcms = CStr(objetoAux.Rows(0)("icms00_pICMS"))
                        ' Group 10 reads its rate and its three icms10 substitution columns into
                        ' the shared _icms00 fields. SalvarNFCeSat writes them back to the icms10
                        ' columns.
                        Case "10=Tributada e com cobrança do ICMS por substituição tributária"
                            Me.AliquotaIcms = CStr(objetoAux.Rows(0)("icms10_pICMS"))
                            _icms00pMVAST = CDbl(objetoAux.Rows(0)("icms10_pMVAST"))
                            _icms00pRedBCST = CDbl(objetoAux.Rows(0)("icms10_pRedBCST"))
                            _icms00pICMSST = CDbl(objetoAux.Rows(0)("icms10_pICMSST"))
                        ' Group 20 reads the rate, the base reduction into _aliquotaReducaoBC and
                        ' the reason into _motivoDesoneracao.
                        Case "20=Com redução de base de cálculo"
                            Me.AliquotaIcms = CStr(objetoAux.Rows(0)("icms20_pICMS"))
                            _aliquotaReducaoBC = CDec(objetoAux.Rows(0)("icms20_pRedBC"))
                            _motivoDesoneracao = CStr(objetoAux.Rows(0)("icms20_motDesICMS"))
                        ' Group 30 stores its icms30 substitution columns in the shared _icms00
                        ' fields, like the other substitution groups.
                        Case "30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária"
                            _icms00pMVAST = CDbl(objetoAux.Rows(0)("icms30_pMVAST"))
                            _icms00pRedBCST = CDbl(objetoAux.Rows(0)("icms30_pRedBCST"))
                            _icms00pICMSST = CDbl(objetoAux.Rows(0)("icms30_pICMSST"))
                            _motivoDesoneracao = CStr(objetoAux.Rows(0)("icms30_motDesICMS"))
                            Me.AliquotaIcms = "0"
                        Case "40=Isenta"
                            Me.AliquotaIcms = "0"
                        Case "41=Não tributada"
                            Me.AliquotaIcms = "0"
                        Case "50=Suspensão"
                            Me.AliquotaIcms = "0"
                        Case "51=Diferimento"
                            '//////
                            'Esta parte do procedimento foi remodelada, os valores anteriormente aramzenados no banco de dados que ficarão inutilizados já que houveram grandes mudanças na tributação de produtos:
                            'icms51_pICMS=valor passa afazer parte da equação da operação com valor diferido prevalecendo a aliquota do produto
                            'icms51_pDif, o diferimetno automático passa a ser 100%,no outro lado uo resto dos componetren da equação diminui sua margem em campo para digitação manual
                            'ou seja existem duas alternativas uma é ou o usuario preenche o campo com o resultado da equação ou deixa automático
                            'Processo automático: icms51_pDif=100
                            'icms51_pICMS=auto,prevalece a aliquota do produto
                            'icms51_pRedBC=1 - (pDif / pICMSDif)
                            'Processo manual
                            'icms51_pDif=auto
                            'icms51_pICMS=Aliquota Icms do Produto
                            'icms51_pRedBC digita manual
                            'Método de digitação Manual icms51_pRedBC=1-(ValorDiferido/Icms) de modo que deve existir uma margem de segurança de modo que isto funcione
                            'No caso desta implantação existe apenas o processo de digitação manual
                            '/////////
                            Me.AliquotaIcms = CStr(objetoAux.Rows(0)("icms51_pICMS"))
                            ' The stored rate, reduction and deferral are read back exactly as
                            ' entered. No formula from the note above is applied on load.
                            _aliquotaReducaoBC = CDec(objetoAux.Rows(0)("icms51_pRedBC"))
                            _diferimento = CDec(objetoAux.Rows(0)("icms51_pDif"))


                        Case "60=ICMS cobrado anteriormente por substituição tributária"
                            Me.AliquotaIcms = "0"


                        ' Group 70 combines group 20's reduction and reason with the three
                        ' substitution values, so it fills the most ICMS fields of any single
                        ' case.
                        Case "70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária"
                            _aliquotaReducaoBC = CDec(objetoAux.Rows(0)("icms70_pRedBC"))
                            Me.AliquotaIcms = CStr(objetoAux.Rows(0)("icms70_pICMS"))
                            _icms00pMVAST = CDbl(objetoAux.Rows(0)("icms70_pMVAST"))
                            _icms00pRedBCST = CDbl(objetoAux.Rows(0)("icms70_pRedBCST"))
                            _icms00pICMSST = CDbl(objetoAux.Rows(0)("icms70_pICMSST"))
                            _motivoDesoneracao = CStr(objetoAux.Rows(0)("icms70_motDesICMS"))
                        Case "90=Outros"

                            Me.AliquotaIcms = CStr(objetoAux.Rows(0)("icms90_pICMS"))
                        ' The two Partilha groups load only a rate, each from its own icmsPartilha
                        ' column.
                        Case "Partilha 10=Tributada e com cobrança do ICMS por substituição tributária"

                            Me.AliquotaIcms = CStr(objetoAux.Rows(0)("icmsPartilha10_pICMS"))

                        Case "Partilha 90=Outros"

                            Me.AliquotaIcms = CStr(objetoAux.Rows(0)("icmsPartilha90_pICMS"))
                        Case "Repasse 41=Não Tributado"
                            Me.AliquotaIcms = "0"
                        ' For group 101 the value placed in AliquotaIcms is CSOSN101_pCredSN, not
                        ' an ICMS rate column.
                        Case "101=Tributada pelo Simples Nacional com permissão de crédito"
                            Me.AliquotaIcms = CStr(objetoAux.Rows(0)("CSOSN101_pCredSN"))
                        Case "102=Tributada pelo Simples Nacional sem permissão de crédito"
                            Me.AliquotaIcms = "0"
                        Case "103=Isenção do ICMS no Simples Nacional para faixa de receita bruta"
                            Me.AliquotaIcms = "0"
                        ' CSOSN201_pRedBCST is copied into both _aliquotaReducaoBC and
                        ' _icms00pRedBCST. On save only _icms00pRedBCST is written back to that
                        ' column.
                        Case "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição"
                            _aliquotaReducaoBC = CDec(objetoAux.Rows(0)("CSOSN201_pRedBCST"))
                            Me.AliquotaIcms = CStr(objetoAux.Rows(0)("CSOSN201_pCredSN"))
                            _icms00pMVAST = CDbl(objetoAux.Rows(0)("CSOSN201_pMVAST"))
                            _icms00pRedBCST = CDbl(objetoAux.Rows(0)("CSOSN201_pRedBCST"))
                            _icms00pICMSST = CDbl(objetoAux.Rows(0)("CSOSN201_pICMSST"))

                        ' Groups 202 and 203 follow the 201 pattern for the substitution values
                        ' but have no credit column, so AliquotaIcms is set to "0".
                        Case "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária"
                            _aliquotaReducaoBC = CDec(objetoAux.Rows(0)("CSOSN202_pRedBCST"))
                            _icms00pMVAST = CDbl(objetoAux.Rows(0)("CSOSN202_pMVAST"))
                            _icms00pRedBCST = CDbl(objetoAux.Rows(0)("CSOSN202_pRedBCST"))
                            _icms00pICMSST = CDbl(objetoAux.Rows(0)("CSOSN202_pICMSST"))
                            Me.AliquotaIcms = "0"

                        Case ("203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária")
                            _aliquotaReducaoBC = CDec(objetoAux.Rows(0)("CSOSN203_pRedBCST"))
                            _icms00pMVAST = CDbl(objetoAux.Rows(0)("CSOSN203_pMVAST"))
                            _icms00pRedBCST = CDbl(objetoAux.Rows(0)("CSOSN203_pRedBCST"))
                            _icms00pICMSST = CDbl(objetoAux.Rows(0)("CSOSN203_pICMSST"))
                            Me.AliquotaIcms = "0"
                        Case "300=Imune"
                            Me.AliquotaIcms = "0"
                        Case "400=Não tributada pelo Simples Nacional"
                            Me.AliquotaIcms = "0"
                        Case "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação"
                            Me.AliquotaIcms = "0"
                        ' Load reads CSOSN900_pICMS and save writes CSOSN900_picms. MySQL column
                        ' names are case-insensitive, so both reach the same column, as with
                        ' icms00_pICMS and icms00_picms.
                        Case "900=Outros"

                            Me.AliquotaIcms = CStr(objetoAux.Rows(0)("CSOSN900_pICMS"))


                    End Select

                    ' PIS, COFINS and IPI groups and rates are read for every record, after the
                    ' ICMS switch and independently of it.
                    Me.GrupoPis = CStr(objetoAux.Rows(0)("grupo_pis"))
                    Me.AliquotaPis = CStr(objetoAux.Rows(0)("pis_pPIS"))
                    Me.Grupocofins = CStr(objetoAux.Rows(0)("grupo_cofins"))
                    Me.AliquotaCofins = CStr(objetoAux.Rows(0)("cofins_pCOFINS"))
                    _grupoIPI = CStr(objetoAux.Rows(0)("grupo_ipi"))
                    _aliquotaIPI = CDbl(objetoAux.Rows(0)("IPI00_pIPI"))
                    _mensagemGrupoIcms = CStr(objetoAux.Rows(0)("msg_grupo_icms"))
                    ' Each flag column is converted with CBool, so a numeric 0 or 1 becomes False
                    ' or True.
                    _bcIcmsIpi = CBool(objetoAux.Rows(0)("bc_icms_ipi"))
                    _bcIcmsFrete = CBool(objetoAux.Rows(0)("bc_icms_frete"))
                    _bcIcmsSeguro = CBool(objetoAux.Rows(0)("bc_icms_seguro"))
                    _bcIcmsAcrescimo = CBool(objetoAux.Rows(0)("bc_icms_acrescimo"))
                    _bcPisIpi = CBool(objetoAux.Rows(0)("bc_pis_ipi"))
                    _bcPisFrete = CBool(objetoAux.Rows(0)("bc_pis_frete"))
                    _bcPisSeguro = CBool(objetoAux.Rows(0)("bc_pis_seguro"))
                    _bcPisAcrescimo = CBool(objetoAux.Rows(0)("bc_pis_acrescimo"))
                    _bcConfinsIpi = CBool(objetoAux.Rows(0)("bc_cofins_ipi"))
                    _bcCofinsFrete = CBool(objetoAux.Rows(0)("bc_cofins_frete"))
                    _bcCofinsSeguro = CBool(objetoAux.Rows(0)("bc_cofins_seguro"))
                    _bcCofinsAcrescimo = CBool(objetoAux.Rows(0)("bc_cofins_acrescimo"))
                    ' The stored model replaces whatever _modeloDocumento held before. Any value
                    ' other than exactly "NFCE" is taken as NFE.
                    If objetoAux.Rows(0)("modelo") = "NFCE" Then
                        _modeloDocumento = NfeModeloDocumento.NFCE
                    Else
                        _modeloDocumento = NfeModeloDocumento.NFE
                    End If
                    Return True
                Else
                    ' When no row matches, only the group texts, the rates and the message are
                    ' cleared. Flags, CFOPs, interstate values and substitution fields keep their
                    ' previous values.
                    Me.GrupoIcms = ""
                    Me.AliquotaIcms = ""
                    Me.GrupoPis = ""
                    Me.AliquotaPis = ""
                    Me.Grupocofins = ""
                    Me.AliquotaCofins = ""
                    _mensagemGrupoIcms = ""
                    Return False
                End If

            Else
                Return False
            End If
        Catch ex As Exception
            ' Any conversion or query error is logged and reported as False instead of being
            ' thrown to the caller.
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
            Return False
        End Try

    End Function
#End Region
#Region "Exclusão"
    ''' <summary>
    ''' Soft-deletes the record by setting excluido to 1 and stamping the current operator and time.
    ''' The listing and load queries filter on excluido=0, so the rows disappear from them while
    ''' staying in the table.
    ''' </summary>
    Public Function ExcluirGrupoFiscal() As Boolean
        Try
            ' The key comes from the TituloCategoria and IdLojaCadastro properties. An empty title
            ' deletes nothing and returns False.
            If Not TituloCategoria = "" Then
                If _modeloDocumento = NfeModeloDocumento.NFCE Then
                    ' For NFCE every live row of that store, category and model is marked,
                    ' whatever its states.
                    MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set excluido=1,codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where excluido=0 and idloja='" & EscapaSql(IdLojaCadastro) & "' and categoria='" & EscapaSql(TituloCategoria) & "' and modelo='" & "NFCE" & "'")
                Else
                    ' For NFE only the rows with the current origin and destination states are
                    ' marked. The same category under other state pairs stays live.
                    MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set excluido=1,codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where excluido=0 and idloja='" & EscapaSql(IdLojaCadastro) & "' and categoria='" & EscapaSql(TituloCategoria) & "' and modelo='" & "NFE" & "' and uf_origem='" & EscapaSql(_estadoOrigem) & "' and uf_destino='" & EscapaSql(_estadoDestino) & "'")
                End If
                ' True means the update was issued without an exception, not that any row matched.
                ' The result of the query is not checked.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Errors are logged and reported as False, as in CarregaRegistroSelecionado, rather
            ' than rethrown.
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
            Return False
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Saves the record in two stages. It first finds the live row with the same key as
    ''' CarregaRegistroSelecionado, or inserts a bare row and fetches its id. It then issues
    ''' separate updates against that id: shared fields, the columns of the matched ICMS group, then
    ''' PIS, COFINS and IPI.
    ''' </summary>
    Public Function SalvarNFCeSat() As Boolean
        Try

            ' The normalised title is written back to the property, so the caller sees the stored
            ' key afterwards. The text is uppercased and stripped only of leading spaces, so
            ' trailing spaces remain part of the category.
            TituloCategoria = LTrim(UCase(MdlFuncoesGerais.RemoveAcentos(TituloCategoria)))
            ' Non-numeric rates, including "" and Nothing, become "0" before saving. For example,
            ' "abc" is stored as "0" and "12" stays "12". The normalised values also remain in the
            ' properties.
            If Not IsNumeric(Me.AliquotaIcms) Then
                Me.AliquotaIcms = "0"
            End If
            If Not IsNumeric(Me.AliquotaPis) Then
                Me.AliquotaPis = "0"
            End If
            If Not IsNumeric(Me.AliquotaCofins) Then
                Me.AliquotaCofins = "0"
            End If
            Dim objetoAux As New DataTable
            Dim idRef As String = ""
            ' Same key as CarregaRegistroSelecionado, so a record saved here is the one that a
            ' later load with the same model, title and, for NFE, states will find.
            If _modeloDocumento = NfeModeloDocumento.NFCE Then
                objetoAux = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_produto_imposto where excluido=0 and idloja='" & EscapaSql(IdLojaCadastro) & "' and categoria='" & EscapaSql(TituloCategoria) & "' and modelo='" & "NFCE" & "'")
            Else
                objetoAux = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_produto_imposto where excluido=0 and idloja='" & EscapaSql(IdLojaCadastro) & "' and categoria='" & EscapaSql(TituloCategoria) & "' and modelo='" & "NFE" & "' and uf_origem='" & EscapaSql(_estadoOrigem) & "' and uf_destino='" & EscapaSql(_estadoDestino) & "'")
            End If
            ' An existing live row is reused, so saving twice with the same key updates one row
            ' instead of creating two.
            If objetoAux.Rows.Count > 0 Then
                idRef = CStr(objetoAux.Rows(0)("id"))
            Else
                'APesar de ser uma tributação Interna é necessário guarda o Estado para que os produtos possam tb ser guardados por estado 
                'Isto pois na venda ao consumidor final podem haver no estoque produtos de outos estados com naturezas de ICMS diferentes
                'É melhor ter toda a tributação guardada definida para cada estado do que deixar os produtos sem tributação veja o problema em ´poder adquirir produtos de estados
                'Diferentes
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_produto_imposto (idloja,numero_caixa,uf_origem,uf_destino,codigo_operador,nome_operador,data_cadastro,data_atualizacao,categoria) values ('" & EscapaSql(IdLojaCadastro) & "','" & EscapaSql(mdllicenca.NumeroCaixa) & "','" & EscapaSql(EstadoOrigem) & "','" & EscapaSql(EstadoDestino) & "','" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "','" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "','" & MdlFuncoesGerais.ObterDataHoraPadraoMysql() & "','" & MdlFuncoesGerais.ObterDataHoraPadraoMysql() & "','" & EscapaSql(TituloCategoria) & "')")
                ' The new id is taken as the highest live id for this store, cash register and
                ' operator. This finds the row just inserted as long as no other insert with the
                ' same three values lands in between. The insert leaves modelo and every tax
                ' column to the updates below.
                objetoAux = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_produto_imposto where excluido=0 and idloja='" & EscapaSql(IdLojaCadastro) & "' and numero_caixa='" & EscapaSql(mdllicenca.NumeroCaixa) & "' and codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "' order by id desc limit 0,1")
                If objetoAux.Rows.Count > 0 Then
                    idRef = CStr(objetoAux.Rows(0)("id"))
                Else
                    ' Reached only if the fresh row cannot be read back. The Catch below rethrows
                    ' it to the caller.
                    Throw New System.Exception("Ocorreu um erro na obtenção dos dados,operação cancelada")


                End If
            End If
            ' idRef is numeric whenever a row was found or inserted. The first update writes the
            ' fields common to every group: message, the twelve flags, modelo, CFOPs, natureza and
            ' interstate values.
            If IsNumeric(idRef) Then
                ' caso altere aqui alterar na Função salvar(1)
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set msg_grupo_icms='" & EscapaSql(Me._mensagemGrupoIcms) & "',bc_icms_ipi=" & CStr(_bcIcmsIpi) & ",bc_icms_frete=" & CStr(_bcIcmsFrete) & ",bc_icms_seguro=" & CStr(_bcIcmsSeguro) & ",bc_icms_acrescimo=" & CStr(_bcIcmsAcrescimo) & ",bc_pis_ipi=" & CStr(_bcPisIpi) & ",bc_pis_frete=" & CStr(_bcPisFrete) & ",bc_pis_seguro=" & CStr(_bcPisSeguro) & ",bc_pis_acrescimo=" & CStr(_bcPisAcrescimo) & ",bc_cofins_ipi=" & CStr(_bcConfinsIpi) & ",bc_cofins_frete=" & CStr(_bcCofinsFrete) & ",bc_cofins_seguro=" & CStr(_bcCofinsSeguro) & ",bc_cofins_acrescimo=" & CStr(_bcCofinsAcrescimo) & ",modelo='" & IIf(_modeloDocumento = NfeModeloDocumento.NFCE, "NFCE", "NFE") & "',cfop_dentro='" & EscapaSql(_cfopDentro) & "',cfop_fora='" & EscapaSql(_cfopFora) & "',natureza_operacao='" & EscapaSql(Mid(_naturezaOperacao, 1, 100)) & "',interestadual=" & _interEstadual & ",interestadual_fcp_aliquota='" & MdlFuncoesGerais.FormataMoedaMysql(_interEstadualFCP) & "',interestadual_aliquota_destino='" & MdlFuncoesGerais.FormataMoedaMysql(_interEstadualAliquotaDestino) & "',interestadual_aliquota_envolvidas='" & EscapaSql(_interEstadualAliquotaEnvolvida) & "',interestadual_aliquota_provisoria='" & EscapaSql(_interEstadualAliquotaProvisoria) & "' where id='" & idRef & "'")
                ' Only the group whose text matches exactly gets its columns written. Any other
                ' text writes no ICMS column and leaves grupo_icms as it was.
                Select Case GrupoIcms
                    ' caso altere aqui alterar na Função salvar(2)
                    Case "00=Tributada integralmente"
                        ' Each ICMS case rewrites grupo_icms and the operator and date stamp
                        ' together with its own columns. Switching a record to another group
                        ' therefore leaves the old group's columns in the row untouched.
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',icms00_picms='" & MdlFuncoesGerais.FormataMoedaMysql(AliquotaIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where id='" & idRef & "'")
                    Case "10=Tributada e com cobrança do ICMS por substituição tributária"
                        ' Group 10 writes the shared _icms00 substitution fields into its icms10
                        ' columns, matching what the load reads back.
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',icms10_pICMS='" & MdlFuncoesGerais.FormataMoedaMysql(AliquotaIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',icms10_pMVAST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pMVAST) & "',icms10_pRedBCST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pRedBCST) & "',icms10_pICMSST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pICMSST) & "' where id='" & idRef & "'")

                    Case "20=Com redução de base de cálculo"
                        ' Group 20 writes the rate, the base reduction and the reason to the three
                        ' icms20 columns that the load reads.
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',icms20_picms='" & MdlFuncoesGerais.FormataMoedaMysql(AliquotaIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',icms20_pRedBC='" & MdlFuncoesGerais.FormataMoedaMysql(_aliquotaReducaoBC) & "',icms20_motDesICMS='" & EscapaSql(_motivoDesoneracao) & "' where id='" & idRef & "'")
                    Case "30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária"
                        ' Group 30 writes no rate, only the substitution values from the shared
                        ' _icms00 fields and the reason, into its icms30 columns.
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',icms30_pMVAST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pMVAST) & "',icms30_pRedBCST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pRedBCST) & "',icms30_pICMSST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pICMSST) & "',icms30_motDesICMS='" & EscapaSql(_motivoDesoneracao) & "' where id='" & idRef & "'")
                    Case "40=Isenta"
                        ' Groups 40, 41 and 50 store only the group text and the stamp, because
                        ' their load sets AliquotaIcms to "0" instead of reading a column.
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where id='" & idRef & "'")
                    Case "41=Não tributada"
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where id='" & idRef & "'")
                    Case "50=Suspensão"
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where id='" & idRef & "'")
                    ' The update below writes _aliquotaReducaoBC, the _aliquotaIcms field and
                    ' _diferimento to the three icms51 columns, so all three values the load reads
                    ' are kept as entered.
                    Case "51=Diferimento"
                        '//////
                        'Esta parte do procedimento foi remodelada, os valores anteriormente aramzenados no banco de dados que ficarão inutilizados já que houveram grandes mudanças na tributação de produtos:
                        'icms51_pICMS=valor passa afazer parte da equação da operação com valor diferido prevalecendo a aliquota do produto
                        'icms51_pDif, o diferimetno automático passa a ser 100%,no outro lado uo resto dos componetren da equação diminui sua margem em campo para digitação manual
                        'ou seja existem duas alternativas uma é ou o usuario preenche o campo com o resultado da equação ou deixa automático
                        'Processo automático: icms51_pDif=100
                        'icms51_pICMS=auto,prevalece a aliquota do produto
                        'icms51_pRedBC=1 - (pDif / pICMSDif)
                        'Processo manual
                        'icms51_pDif=auto
                        'icms51_pICMS=Aliquota Icms do Produto
                        'icms51_pRedBC digita manual
                        'Método de digitação Manual icms51_pRedBC=1-(ValorDiferido/Icms) de modo que deve existir uma margem de segurança de modo que isto funcione
                        'No caso desta implantação existe apenas o processo de digitação manual
                        '/////////
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',icms51_pRedBC='" & MdlFuncoesGerais.FormataMoedaMysql(_aliquotaReducaoBC) & "',icms51_pICMS='" & MdlFuncoesGerais.FormataMoedaMysql(_aliquotaIcms) & "',icms51_pDif='" & MdlFuncoesGerais.FormataMoedaMysql(_diferimento) & "' where id='" & idRef & "'")

                    Case "60=ICMS cobrado anteriormente por substituição tributária"
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where id='" & idRef & "'")

                    Case "70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária"
                        ' Group 70 writes every column that its load reads: reduction, rate, three
                        ' substitution values and reason.
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',icms70_pRedBC='" & MdlFuncoesGerais.FormataMoedaMysql(_aliquotaReducaoBC) & "',icms70_pICMS='" & MdlFuncoesGerais.FormataMoedaMysql(AliquotaIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',icms70_pMVAST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pMVAST) & "',icms70_pRedBCST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pRedBCST) & "',icms70_pICMSST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pICMSST) & "',icms70_motDesICMS='" & EscapaSql(_motivoDesoneracao) & "' where id='" & idRef & "'")

                    Case "90=Outros"
                        ' Group 90 keeps only its rate, in icms90_picms.
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',icms90_picms='" & MdlFuncoesGerais.FormataMoedaMysql(AliquotaIcms) & "' where id='" & idRef & "'")
                    Case "Partilha 10=Tributada e com cobrança do ICMS por substituição tributária"
                        ' The Partilha and Repasse cases call ConsultaMysqlParametros with @p
                        ' placeholders and pass the values as separate arguments instead of
                        ' concatenating them, so EscapaSql is not used here.
                        MdlFuncoesGerais.ConsultaMysqlParametros("update gw_produto_imposto set grupo_icms=@p0,codigo_operador=@p1,nome_operador=@p2,data_atualizacao=@p3,icmsPartilha10_pICMS=@p4 where id=@p5", GrupoIcms, MdlFuncoesGerais.CodigoUsuarioAbertura, MdlFuncoesGerais.NomeUsuarioAbertura, MdlFuncoesGerais.ObterDataHoraPadraoMysql, MdlFuncoesGerais.FormataMoedaMysql(AliquotaIcms), idRef)
                    Case "Partilha 90=Outros"
                        MdlFuncoesGerais.ConsultaMysqlParametros("update gw_produto_imposto set grupo_icms=@p0,codigo_operador=@p1,nome_operador=@p2,data_atualizacao=@p3,icmsPartilha90_pICMS=@p4 where id=@p5", GrupoIcms, MdlFuncoesGerais.CodigoUsuarioAbertura, MdlFuncoesGerais.NomeUsuarioAbertura, MdlFuncoesGerais.ObterDataHoraPadraoMysql, MdlFuncoesGerais.FormataMoedaMysql(AliquotaIcms), idRef)
                    Case "Repasse 41=Não Tributado"
                        MdlFuncoesGerais.ConsultaMysqlParametros("update gw_produto_imposto set grupo_icms=@p0,codigo_operador=@p1,nome_operador=@p2,data_atualizacao=@p3 where id=@p4", GrupoIcms, MdlFuncoesGerais.CodigoUsuarioAbertura, MdlFuncoesGerais.NomeUsuarioAbertura, MdlFuncoesGerais.ObterDataHoraPadraoMysql, idRef)

                    ' Groups 101 and 103 share this update, so saving a 103 record also writes
                    ' AliquotaIcms into CSOSN101_pCredSN. Loading a 103 record sets AliquotaIcms
                    ' to "0" without reading it.
                    Case "101=Tributada pelo Simples Nacional com permissão de crédito", "103=Isenção do ICMS no Simples Nacional para faixa de receita bruta"
                        'Foi alterada sua lógica original, o porcentual a ser cobrado na nota, não é o do produto e sim o do estado
                        'NO caso do property bag correspondente a tag Me.AliquotaIcms está sendo cobrado o motivo da desoneração ou da redução de aliquota
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',CSOSN101_pCredSN='" & MdlFuncoesGerais.FormataMoedaMysql(AliquotaIcms) & "' where id='" & idRef & "'")

                    Case "102=Tributada pelo Simples Nacional sem permissão de crédito"
                        ' Group 102 has no column of its own, so only the group text and the stamp
                        ' change.
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where id='" & idRef & "'")

                    Case "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição"
                        'Foi alterada sua lógica original, o porcentual a ser cobrado na nota, não é o do produto e sim o do estado
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',CSOSN201_pMVAST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pMVAST) & "',CSOSN201_pRedBCST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pRedBCST) & "',CSOSN201_pICMSST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pICMSST) & "',CSOSN201_pCredSN='" & MdlFuncoesGerais.FormataMoedaMysql(_aliquotaIcms) & "' where id='" & idRef & "'")
                    Case "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária"
                        ' Group 202 writes only its three substitution columns. Its load sets
                        ' AliquotaIcms to "0", so no rate column exists for it.
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',CSOSN202_pMVAST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pMVAST) & "',CSOSN202_pRedBCST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pRedBCST) & "',CSOSN202_pICMSST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pICMSST) & "' where id='" & idRef & "'")

                    Case ("203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária")
                        ' Group 203 mirrors 202 with the CSOSN203 columns. The case label is the
                        ' same odd text as in the load switch, so both must change together.
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',CSOSN203_pMVAST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pMVAST) & "',CSOSN203_pRedBCST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pRedBCST) & "',CSOSN203_pICMSST='" & MdlFuncoesGerais.FormataMoedaMysql(_icms00pICMSST) & "' where id='" & idRef & "'")
                    Case "300=Imune"
                        ' Groups 300, 400 and 500 store only the group text and the stamp,
                        ' matching loads that set AliquotaIcms to "0".
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where id='" & idRef & "'")
                    Case "400=Não tributada pelo Simples Nacional"
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where id='" & idRef & "'")
                    Case "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação"
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where id='" & idRef & "'")
                    Case "900=Outros"
                        ' Group 900 keeps its rate in CSOSN900_picms, which the load reads as
                        ' CSOSN900_pICMS.
                        MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_icms='" & EscapaSql(GrupoIcms) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',CSOSN900_picms='" & MdlFuncoesGerais.FormataMoedaMysql(AliquotaIcms) & "' where id='" & idRef & "'")


                End Select
                ' PIS, COFINS and IPI are written for every record, even when GrupoIcms matched no
                ' case. Each statement restamps the operator and the date.
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_pis='" & EscapaSql(GrupoPis) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',pis_pPIS='" & MdlFuncoesGerais.FormataMoedaMysql(AliquotaPis) & "' where id='" & idRef & "'")
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_cofins='" & EscapaSql(Grupocofins) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',cofins_pCOFINS='" & MdlFuncoesGerais.FormataMoedaMysql(AliquotaCofins) & "' where id='" & idRef & "'")
                ' _aliquotaIPI is a Double and is not checked with IsNumeric like the three string
                ' rates above.
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_produto_imposto set grupo_ipi='" & EscapaSql(GrupoIPI) & "',codigo_operador='" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',IPI00_pIPI='" & MdlFuncoesGerais.FormataMoedaMysql(_aliquotaIPI) & "' where id='" & idRef & "'")

                ' True is returned once every update has run without an exception. Row counts are
                ' not checked.
                Return True
            Else
                ' Reached only if the id read back is not numeric. The Catch below rethrows it
                ' with the same message.
                Throw New System.Exception("Ocorreu um erro na obtenção dos dados,operação cancelada!")
            End If

        Catch Excecao As Exception
            ' Unlike the other methods, this one does not log through GravaErroGeral and does not
            ' return False. It throws a new Exception that carries only the message, so the
            ' original exception type and stack trace do not reach the caller.
            Throw New System.Exception(Excecao.Message)

        End Try
    End Function


End Class
