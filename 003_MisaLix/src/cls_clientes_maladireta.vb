Imports GwUtilitarios
Imports GwOffice.Models
Imports System.IO
Imports GwEnum
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraReports.UI
Imports DevExpress.Office.Services
Imports DevExpress.Office.Utils
Imports DevExpress.XtraRichEdit.Export
Imports System.Net.Mail
Imports System.Threading

''' <summary>
''' Keeps the filters, image library, e-mail templates, SMTP settings and sent campaigns of a client
''' mailing tool in MySQL tables, and prints address labels from a client grid. The screen fills the
''' properties, then calls a method that reads the matching fields. The Grava* methods find or
''' create a row by its key, then update it. The Exclui* methods only set excluido=1, and every
''' query filters on excluido=0. Every method rethrows failures as a plain Exception that carries
''' only the original message.
''' </summary>
Public Class cls_clientes_maladireta

    ''' <summary>
    ''' The filter fields from _cep to _mes plus the three Boolean flags are saved and loaded by
    ''' GravaGrupoMalaDireta and CarregaVariaveisGrupo. RealizaFiltroMalaDireta overwrites these
    ''' string fields with SQL fragments, so reload them before filtering again.
    ''' </summary>
    Private _cep As String
    Private _endereco As String
    Private _bairro As String
    Private _cidade As String
    Private _uf As String
    ''' <summary>
    ''' When concatenated into SQL this Boolean becomes the text True or False, which MySQL reads as
    ''' 1 or 0.
    ''' </summary>
    Private _somenteEmail As Boolean
    Private _sexo As String
    Private _semPedir As String
    ''' <summary>
    ''' Holds a count of days as text. The filter uses it only when IsNumeric accepts it.
    ''' </summary>
    Private _observacao As String
    ''' <summary>
    ''' Day and month of birth as text. Each one filters only when it is numeric, so they can be
    ''' used on their own or together.
    ''' </summary>
    Private _dia As String
    Private _mes As String
    Private _nomeGrupo As String
    ''' <summary>
    ''' Identifies the store for the config, image, template and campaign rows. GeraNumeroImagem
    ''' also uses its digits as the leading part of every generated number.
    ''' </summary>
    Private _idLojaCadastro As Double
    ''' <summary>
    ''' One number serves as the image key in the library, the base of the template file name
    ''' (number.html) and the campaign number written for each message sent.
    ''' </summary>
    Private _numeroImagem As Double
    Private _nomeImagem As String
    Private _caminhoProvedor As String
    Private _nomeFisico As String
    Private _nomeModeloEmail As String
    Private _emailRemetente As String
    Private _smtp As String
    ''' <summary>
    ''' Kept as text. EnvioEmailObj converts it implicitly to the integer SmtpClient.Port, so a
    ''' non-numeric value fails when a message is sent.
    ''' </summary>
    Private _portaSmtp As String
    Private _senhaEmail As String
    ''' <summary>
    ''' Despite its name, this flag is what EnvioEmailObj copies into SmtpClient.EnableSsl.
    ''' Credentials are set on every send whatever its value.
    ''' </summary>
    Private _requerAutenticacao As Boolean
    Private _assuntoEmail As String
    ''' <summary>
    ''' Only CarregaListagemCampanha reads this. It should hold a value taken from the
    ''' numero_companha column.
    ''' </summary>
    Private _numeroCampanha As Double
    ''' <summary>
    ''' Both flags are only persisted with a group and reloaded from it.
    ''' </summary>
    Private _somenteGw As Boolean
    Private _semClienteRevenda As Boolean


    Public Property SemClienteRevenda() As Boolean
        Get
            Return _semClienteRevenda
        End Get
        Set(ByVal value As Boolean)
            _semClienteRevenda = value
        End Set
    End Property

    Public Property SomenteGw() As Boolean
        Get
            Return _somenteGw
        End Get
        Set(ByVal value As Boolean)
            _somenteGw = value
        End Set
    End Property

    Public Property NumeroCampanha() As Double
        Get
            Return _numeroCampanha
        End Get
        Set(ByVal value As Double)
            _numeroCampanha = value
        End Set
    End Property

    Public Property AssuntoEmail() As String
        Get
            Return _assuntoEmail
        End Get
        Set(ByVal value As String)
            _assuntoEmail = value
        End Set
    End Property

    Public Property RequerAutenticacao() As Boolean
        Get
            Return _requerAutenticacao
        End Get
        Set(ByVal value As Boolean)
            _requerAutenticacao = value
        End Set
    End Property

    Public Property SenhaEmail() As String
        Get
            Return _senhaEmail
        End Get
        Set(ByVal value As String)
            _senhaEmail = value
        End Set
    End Property

    Public Property PortaSmtp() As String
        Get
            Return _portaSmtp
        End Get
        Set(ByVal value As String)
            _portaSmtp = value
        End Set
    End Property

    Public Property Smtp() As String
        Get
            Return _smtp
        End Get
        Set(ByVal value As String)
            _smtp = value
        End Set
    End Property

    Public Property EmailRemetente() As String
        Get
            Return _emailRemetente
        End Get
        Set(ByVal value As String)
            _emailRemetente = value
        End Set
    End Property

    Public Property NomeModeloEmail() As String
        Get
            Return _nomeModeloEmail
        End Get
        Set(ByVal value As String)
            _nomeModeloEmail = value
        End Set
    End Property

    Public Property NomeFisico() As String
        Get
            Return _nomeFisico
        End Get
        Set(ByVal value As String)
            _nomeFisico = value
        End Set
    End Property

    Public Property CaminhoProvedor() As String
        Get
            Return _caminhoProvedor
        End Get
        Set(ByVal value As String)
            _caminhoProvedor = value
        End Set
    End Property

    Public Property NomeImagem() As String
        Get
            Return _nomeImagem
        End Get
        Set(ByVal value As String)
            _nomeImagem = value
        End Set
    End Property

    Public Property NumeroImagem() As Double
        Get
            Return _numeroImagem
        End Get
        Set(ByVal value As Double)
            _numeroImagem = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Double)
            _idLojaCadastro = value
        End Set
    End Property

    Public Property NomeGrupo() As String
        Get
            Return _nomeGrupo
        End Get
        Set(ByVal value As String)
            _nomeGrupo = value
        End Set
    End Property

    Public Property Mes() As String
        Get
            Return _mes
        End Get
        Set(ByVal value As String)
            _mes = value
        End Set
    End Property

    ''' <summary>
    ''' RealizaFiltroMalaDireta compares it with day(data_aniversario), so values 1 to 31 give a
    ''' match.
    ''' </summary>
    Public Property Dia() As String
        Get
            Return _dia
        End Get
        Set(ByVal value As String)
            _dia = value
        End Set
    End Property

    Public Property Observacao() As String
        Get
            Return _observacao
        End Get
        Set(ByVal value As String)
            _observacao = value
        End Set
    End Property

    ''' <summary>
    ''' Any numeric text works, for example "30" keeps clients whose last order is at least 30 days
    ''' old.
    ''' </summary>
    Public Property SemPedir() As String
        Get
            Return _semPedir
        End Get
        Set(ByVal value As String)
            _semPedir = value
        End Set
    End Property

    ''' <summary>
    ''' Expected values are "Ambos", "Homem" or anything else, which RealizaFiltroMalaDireta treats
    ''' as the female title.
    ''' </summary>
    Public Property Sexo() As String
        Get
            Return _sexo
        End Get
        Set(ByVal value As String)
            _sexo = value
        End Set
    End Property

    Public Property SomenteEmail() As Boolean
        Get
            Return _somenteEmail
        End Get
        Set(ByVal value As Boolean)
            _somenteEmail = value
        End Set
    End Property

    Public Property Uf() As String
        Get
            Return _uf
        End Get
        Set(ByVal value As String)
            _uf = value
        End Set
    End Property

    Public Property Cidade() As String
        Get
            Return _cidade
        End Get
        Set(ByVal value As String)
            _cidade = value
        End Set
    End Property

    Public Property Bairro() As String
        Get
            Return _bairro
        End Get
        Set(ByVal value As String)
            _bairro = value
        End Set
    End Property

    Public Property Endereco() As String
        Get
            Return _endereco
        End Get
        Set(ByVal value As String)
            _endereco = value
        End Set
    End Property

    Public Property Cep() As String
        Get
            Return _cep
        End Get
        Set(ByVal value As String)
            _cep = value
        End Set
    End Property

    ''' <summary>
    ''' Soft-deletes every live row carrying the group name and stamps the operator and time. An
    ''' unknown name updates nothing and raises no error.
    ''' </summary>
    Public Sub ExcluiGrupo()
        Try
            Call RealizaConecaoMysqlDataTable("update gw_clientes_maladireta_filtro set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(NomeUsuarioAbertura) & "' where excluido=0 and nome_grupo='" & EscapaTextoSql(_nomeGrupo) & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Find-or-create on the group name, then one update writes every filter field. Because the
    ''' update matches on name and not on the id found, all live rows with that name receive the
    ''' same values.
    ''' </summary>
    Public Sub GravaGrupoMalaDireta()
        Try
            Dim row As DataRow
            Dim tblGeral As New DataTable
            Dim _idMalaDireta As Double
            ' Strips apostrophes, trims and upper-cases the name, and writes the result back to
            ' the property. For example "  vip 'sp' " becomes "VIP SP", so names that differ only
            ' in case or quotes map to the same group.
            NomeGrupo = UCase(Trim(Replace(NomeGrupo, "'", "")))
            tblGeral = RealizaConecaoMysqlDataTable("select id from gw_clientes_maladireta_filtro where excluido=0 and nome_grupo='" & EscapaTextoSql(_nomeGrupo) & "'")
            If tblGeral.Rows.Count > 0 Then
                _idMalaDireta = tblGeral.Rows(0).Item("id")
            Else
                ' The insert returns no id, so the row is looked up again by name to get it. That
                ' lookup relies on excluido defaulting to 0 in the table.
                Call RealizaConecaoMysqlDataTable("insert into gw_clientes_maladireta_filtro (nome_grupo) values ('" & EscapaTextoSql(_nomeGrupo) & "')")
                tblGeral = RealizaConecaoMysqlDataTable("select id from gw_clientes_maladireta_filtro where excluido=0 and nome_grupo='" & EscapaTextoSql(_nomeGrupo) & "'")
                If tblGeral.Rows.Count > 0 Then
                    _idMalaDireta = tblGeral.Rows(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar os dados do registro!")
                End If
            End If
            ' The Booleans go in unquoted as True or False. Text values pass through
            ' EscapaTextoSql, and a Nothing value is stored as an empty string.
            Call RealizaConecaoMysqlDataTable("update gw_clientes_maladireta_filtro set idloja='" & _idLojaCadastro & "',fantasia_empresa='" & EscapaTextoSql(NomeFantasia) & "',razao_empresa='" & EscapaTextoSql(RazaoSocial) & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(NomeUsuarioAbertura) & "',cep='" & EscapaTextoSql(_cep) & "',endereco='" & EscapaTextoSql(_endereco) & "',bairro='" & EscapaTextoSql(_bairro) & "',cidade='" & EscapaTextoSql(_cidade) & "',uf='" & EscapaTextoSql(_uf) & "',somento_email=" & _somenteEmail & ",sexo='" & EscapaTextoSql(_sexo) & "',sem_pedidos='" & EscapaTextoSql(_semPedir) & "',observacao='" & EscapaTextoSql(_observacao) & "',dia='" & EscapaTextoSql(_dia) & "',mes='" & EscapaTextoSql(_mes) & "',somente_gw=" & _somenteGw & ",sem_cliente_revenda=" & _semClienteRevenda & " where nome_grupo='" & EscapaTextoSql(_nomeGrupo) & "' and excluido=0")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a string table of label rows: blank padding rows first, then either one label per
    ''' grid row or qtdRemetente copies of the company address. It sizes a report from the named
    ''' gw_etiqueta_modelo row and opens a preview. texto_invertido = 1 selects the vertical report,
    ''' and any other value selects the normal one with alignment and hidden lines applied.
    ''' </summary>
    Public Sub ImprimeEtiqueta(ByVal modeloEtiqueta As String, ByVal emitirRemetente As Boolean, ByVal inicioPosicaoEtiqueta As Double, ByVal grdviewClientes As GridView, ByVal utilitariosBarra As cls_utilitarios, ByVal qtdRemetente As Double, ByVal exibirNome As Boolean, ByVal exibirEndereco As Boolean, ByVal exibirComplemento As Boolean, ByVal exibirBairro As Boolean, ByVal exibirCidade As Boolean, ByVal alinhamento As String, ByVal exibirNumeroEndereco As Boolean)
        Try
            Dim oRelEtiqueta As New relatorio_etiqueta_mala_direta_vertical
            Dim oRelEtiquetaNormal As New relatorio_etiqueta_mala_direta
            Dim vArray As New DataTable
            Dim conversaoAltura As Double
            ' Every stored label or page measurement is multiplied by this factor before it is
            ' given to the report, except Detail.HeightF, which takes etiqueta_altura as stored.
            Dim subConversaoAltura As Double = 3.936026936026936
            Dim espacoVertical As Double = 0
            Dim tblConfigEtiqueta As New DataTable
            Dim idCliente As Double
            Dim nomeCliente As String
            Dim enderecoEntrega As String
            Dim cepEntrega As String
            Dim numeroEntrega As String
            Dim complementoEntrega As String
            Dim bairroEntrega As String
            Dim cidadeEntrega As String
            Dim estadoEntrega As String
            Dim enderecoFormat As String
            Dim vNumeroEndereco As String
            ' The column names are the field names the two report layouts bind to, so renaming one
            ' here breaks the binding.
            vArray.Columns.Add("id", GetType(String))
            vArray.Columns.Add("nome", GetType(String))
            vArray.Columns.Add("cepentrega", GetType(String))
            vArray.Columns.Add("enderecoentrega", GetType(String))
            vArray.Columns.Add("numeroentrega", GetType(String))
            vArray.Columns.Add("complementoentrega", GetType(String))
            vArray.Columns.Add("bairroentrega", GetType(String))
            vArray.Columns.Add("cidadeentrega", GetType(String))
            vArray.Columns.Add("estadoentrega", GetType(String))
            ' The Double is rounded when it becomes an Integer. A start position of 3 adds three
            ' empty rows, so the first real label prints in the fourth slot of the sheet. A value
            ' of 0 or less adds none.
            Dim xV As Integer = inicioPosicaoEtiqueta
            For u As Integer = 1 To xV
                vArray.Rows.Add("", "", "", "", "", "", "", "", "")
            Next
            ' The two branches are exclusive: a run prints either client labels or sender labels,
            ' never both.
            If emitirRemetente = False Then
                For u As Integer = 0 To grdviewClientes.RowCount - 1
                    utilitariosBarra.BarraProgressoEditaValor(grdviewClientes.RowCount, u, "Obtendo dados do cliente...")
                    idCliente = idCliente + 1
                    ' Only FISICA clients get nome plus sobrenome. Every other type prints
                    ' sobrenome alone.
                    If grdviewClientes.GetRowCellValue(u, "tipo_cliente").ToString() = "FISICA" Then
                        nomeCliente = grdviewClientes.GetRowCellValue(u, "nome").ToString & " " & grdviewClientes.GetRowCellValue(u, "sobrenome").ToString
                    Else
                        nomeCliente = grdviewClientes.GetRowCellValue(u, "sobrenome").ToString
                    End If
                    cepEntrega = grdviewClientes.GetRowCellValue(u, "cep").ToString
                    numeroEntrega = grdviewClientes.GetRowCellValue(u, "numero").ToString
                    complementoEntrega = grdviewClientes.GetRowCellValue(u, "complemento").ToString
                    enderecoEntrega = grdviewClientes.GetRowCellValue(u, "endereco").ToString
                    ' The number is joined to the street line only when requested, yet the
                    ' numeroentrega column always gets "N° " plus the number.
                    If exibirNumeroEndereco Then
                        vNumeroEndereco = " N° " & numeroEntrega
                    Else
                        vNumeroEndereco = ""
                    End If
                    ' The cidadeentrega column holds a composed line. For example cep 01001000,
                    ' city SAO PAULO and UF SP give "01001000 -  SAO PAULO - SP", with two spaces
                    ' after the first dash here and one in the sender rows.
                    vArray.Rows.Add(
                       grdviewClientes.GetRowCellValue(u, "id").ToString() _
                       , nomeCliente _
                       , cepEntrega _
                       , enderecoEntrega & vNumeroEndereco _
                       , "N° " & numeroEntrega _
                       , complementoEntrega _
                       , grdviewClientes.GetRowCellValue(u, "bairro").ToString() _
                       , cepEntrega & " -  " & grdviewClientes.GetRowCellValue(u, "cidade").ToString() & " - " & grdviewClientes.GetRowCellValue(u, "uf").ToString _
                       , grdviewClientes.GetRowCellValue(u, "uf").ToString())
                Next
            End If
            If emitirRemetente Then
                ' The company fields (RazaoSocial, CepEmpresa and the rest) are read as they
                ' stand. Each copy is identical, so the count only decides how many labels are
                ' printed.
                For u As Integer = 1 To qtdRemetente
                    utilitariosBarra.BarraProgressoEditaValor(qtdRemetente, u, "Inserindo remetente...")
                    vArray.Rows.Add(
                    idCliente _
                    , RazaoSocial _
                    , CepEmpresa _
                    , EnderecoEmpresa & " N° " & NumeroEmpresa _
                    , NumeroEmpresa _
                    , ComplementoEmpresa _
                    , BairroEmpresa _
                    , CepEmpresa & " - " & CidadeEmpresa & " - " & EstadoEmpresa _
                    , EstadoEmpresa)
                Next
            End If
            utilitariosBarra.BarraProgressoEditaValor(1, 1, "Abrindo etiquetas...")
            ' Uses the session's Idloja, whereas CarregaModelosEtiquetas lists titles for
            ' _idLojaCadastro. Both must refer to the same store for a listed title to be found
            ' here.
            tblConfigEtiqueta = RealizaConecaoMysqlDataTable("SELECT * FROM gw_etiqueta_modelo WHERE excluido = 0 AND idloja = '" & Idloja & "' AND titulo = '" & EscapaTextoSql(modeloEtiqueta) & "'")
            If tblConfigEtiqueta.Rows.Count > 0 Then
                ' Only the first matching model row is used. The vertical layout places its
                ' content table from the conteudo_* columns, while the normal one derives the
                ' table from the label size.
                If tblConfigEtiqueta.Rows(0).Item("texto_invertido") = 1 Then
                    oRelEtiqueta.DataSource = vArray
                    conversaoAltura = tblConfigEtiqueta.Rows(0).Item("etiqueta_altura") / 2
                    If conversaoAltura > 0 Then
                        conversaoAltura = conversaoAltura / 2
                    End If
                    ' A Custom paper kind is required for PageHeight and PageWidth to take effect
                    ' instead of a standard sheet size.
                    oRelEtiqueta.PaperKind = Drawing.Printing.PaperKind.Custom
                    oRelEtiqueta.PageHeight = (tblConfigEtiqueta.Rows(0).Item("pagina_altura") * subConversaoAltura)
                    oRelEtiqueta.PageWidth = (tblConfigEtiqueta.Rows(0).Item("pagina_largura") * subConversaoAltura)
                    oRelEtiqueta.XrPanel1.LocationF = New Drawing.Point((tblConfigEtiqueta.Rows(0).Item("etiqueta_esquerda") * subConversaoAltura), (tblConfigEtiqueta.Rows(0).Item("etiqueta_top") * subConversaoAltura))
                    oRelEtiqueta.XrPanel1.SizeF = New Size((tblConfigEtiqueta.Rows(0).Item("etiqueta_largura") * subConversaoAltura), (tblConfigEtiqueta.Rows(0).Item("etiqueta_altura") * subConversaoAltura))
                    ' Labels flow across total_colunas columns before moving down, with
                    ' etiqueta_espaco scaled as the gap between columns.
                    oRelEtiqueta.Detail.MultiColumn.ColumnCount = tblConfigEtiqueta.Rows(0).Item("total_colunas")
                    oRelEtiqueta.Detail.MultiColumn.ColumnSpacing = (tblConfigEtiqueta.Rows(0).Item("etiqueta_espaco") * subConversaoAltura)
                    oRelEtiqueta.Detail.HeightF = tblConfigEtiqueta.Rows(0).Item("etiqueta_altura")
                    oRelEtiqueta.TopMarginBand1.HeightF = (tblConfigEtiqueta.Rows(0).Item("pagina_top") * subConversaoAltura)
                    oRelEtiqueta.BottomMarginBand1.HeightF = (tblConfigEtiqueta.Rows(0).Item("pagina_rodape") * subConversaoAltura)
                    oRelEtiqueta.Margins.Left = (tblConfigEtiqueta.Rows(0).Item("pagina_esquerda") * subConversaoAltura)
                    oRelEtiqueta.Margins.Right = (tblConfigEtiqueta.Rows(0).Item("pagina_direita") * subConversaoAltura)
                    oRelEtiqueta.XrTable1.SizeF = New Size((tblConfigEtiqueta.Rows(0).Item("conteudo_largura") * subConversaoAltura), (tblConfigEtiqueta.Rows(0).Item("conteudo_altura") * subConversaoAltura))
                    oRelEtiqueta.XrTable1.LocationF = New Drawing.Point((tblConfigEtiqueta.Rows(0).Item("conteudo_margem_esquerda") * subConversaoAltura), (tblConfigEtiqueta.Rows(0).Item("conteudo_margem_topo") * subConversaoAltura))
                    oRelEtiqueta.ShowRibbonPreviewDialog()
                Else
                    oRelEtiquetaNormal.DataSource = vArray
                    ' An alignment text other than the three listed leaves the designer's
                    ' alignment unchanged. CENTRO puts the address and complement lines at the top
                    ' of their cells, not in the middle.
                    Select Case alinhamento
                        Case "ESQUERDA"
                            oRelEtiquetaNormal.lblNomeCliente.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
                            oRelEtiquetaNormal.lblEnderecoEntrega.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
                            oRelEtiquetaNormal.lblComplemento.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
                            oRelEtiquetaNormal.lblBairro.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
                            oRelEtiquetaNormal.lblCidade.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
                        Case "CENTRO"
                            oRelEtiquetaNormal.lblNomeCliente.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
                            oRelEtiquetaNormal.lblEnderecoEntrega.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
                            oRelEtiquetaNormal.lblComplemento.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
                            oRelEtiquetaNormal.lblBairro.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
                            oRelEtiquetaNormal.lblCidade.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
                        Case "DIREITA"
                            oRelEtiquetaNormal.lblNomeCliente.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
                            oRelEtiquetaNormal.lblEnderecoEntrega.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
                            oRelEtiquetaNormal.lblComplemento.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
                            oRelEtiquetaNormal.lblBairro.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
                            oRelEtiquetaNormal.lblCidade.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
                    End Select
                    ' Deleting a table row hides that line on every label. The remaining rows
                    ' share the table height set later on.
                    If exibirNome = False Then
                        oRelEtiquetaNormal.XrTable1.DeleteRow(oRelEtiquetaNormal.XrTableRow1)
                    End If
                    If exibirEndereco = False Then
                        oRelEtiquetaNormal.XrTable1.DeleteRow(oRelEtiquetaNormal.XrTableRow5)
                    End If
                    If exibirComplemento = False Then
                        oRelEtiquetaNormal.XrTable1.DeleteRow(oRelEtiquetaNormal.XrTableRow6)
                    End If
                    If exibirBairro = False Then
                        oRelEtiquetaNormal.XrTable1.DeleteRow(oRelEtiquetaNormal.XrTableRow3)
                    End If
                    If exibirCidade = False Then
                        oRelEtiquetaNormal.XrTable1.DeleteRow(oRelEtiquetaNormal.XrTableRow2)
                    End If
                    ' Gives a quarter of the label height when positive. For example
                    ' etiqueta_altura 40 becomes 20, then 10. The table below is half the label
                    ' high and starts this far down, which centres it vertically. A height of 0 or
                    ' less stays at half its value.
                    conversaoAltura = tblConfigEtiqueta.Rows(0).Item("etiqueta_altura") / 2
                    If conversaoAltura > 0 Then
                        conversaoAltura = conversaoAltura / 2
                    End If
                    oRelEtiquetaNormal.PaperKind = Drawing.Printing.PaperKind.Custom

                    oRelEtiquetaNormal.PageHeight = (tblConfigEtiqueta.Rows(0).Item("pagina_altura") * subConversaoAltura)
                    oRelEtiquetaNormal.PageWidth = (tblConfigEtiqueta.Rows(0).Item("pagina_largura") * subConversaoAltura)
                    oRelEtiquetaNormal.XrPanel1.LocationF = New Drawing.Point((tblConfigEtiqueta.Rows(0).Item("etiqueta_esquerda") * subConversaoAltura), (tblConfigEtiqueta.Rows(0).Item("etiqueta_top") * subConversaoAltura))
                    oRelEtiquetaNormal.XrPanel1.SizeF = New Size((tblConfigEtiqueta.Rows(0).Item("etiqueta_largura") * subConversaoAltura), (tblConfigEtiqueta.Rows(0).Item("etiqueta_altura") * subConversaoAltura))
                    oRelEtiquetaNormal.Detail.MultiColumn.ColumnCount = tblConfigEtiqueta.Rows(0).Item("total_colunas")
                    oRelEtiquetaNormal.Detail.MultiColumn.ColumnSpacing = (tblConfigEtiqueta.Rows(0).Item("etiqueta_espaco") * subConversaoAltura)
                    oRelEtiquetaNormal.Detail.HeightF = tblConfigEtiqueta.Rows(0).Item("etiqueta_altura")
                    oRelEtiquetaNormal.TopMarginBand1.HeightF = (tblConfigEtiqueta.Rows(0).Item("pagina_top") * subConversaoAltura)
                    oRelEtiquetaNormal.BottomMarginBand1.HeightF = (tblConfigEtiqueta.Rows(0).Item("pagina_rodape") * subConversaoAltura)
                    oRelEtiquetaNormal.Margins.Left = (tblConfigEtiqueta.Rows(0).Item("pagina_esquerda") * subConversaoAltura)
                    oRelEtiquetaNormal.Margins.Right = (tblConfigEtiqueta.Rows(0).Item("pagina_direita") * subConversaoAltura)
                    ' The table takes the full label width at half the label height, both scaled
                    ' by the factor.
                    oRelEtiquetaNormal.XrTable1.SizeF = New Size((tblConfigEtiqueta.Rows(0).Item("etiqueta_largura") * subConversaoAltura), ((tblConfigEtiqueta.Rows(0).Item("etiqueta_altura") / 2) * subConversaoAltura))
                    oRelEtiquetaNormal.XrTable1.LocationF = New Drawing.Point((tblConfigEtiqueta.Rows(0).Item("etiqueta_esquerda") * subConversaoAltura), (conversaoAltura * subConversaoAltura))
                    oRelEtiquetaNormal.ShowRibbonPreviewDialog()
                End If
            Else
                Throw New Exception("Não foi possível selecionar os dados da etiqueta,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Needs NumeroImagem set beforehand, normally by GeraNumeroImagem. It inserts a row for that
    ''' number, looks it up again and fills it in. If several rows share the number, the first one
    ''' returned is updated.
    ''' </summary>
    Public Sub GravaImagem()
        Try
            Dim row2 As DataRow
            Dim tblGeral As New DataTable
            Call RealizaConecaoMysqlDataTable("insert into gw_clientes_maladireta_biblioteca (numero_imagem) values ('" & _numeroImagem & "')")
            tblGeral = RealizaConecaoMysqlDataTable("select id from gw_clientes_maladireta_biblioteca where numero_imagem='" & _numeroImagem & "'")
            If tblGeral.Rows.Count > 0 Then
                ' The image name is stored upper-cased. caminho_imagem takes the value of
                ' CaminhoProvedor.
                Call RealizaConecaoMysqlDataTable("update gw_clientes_maladireta_biblioteca set idloja='" & _idLojaCadastro & "',fantasia_empresa='" & EscapaTextoSql(NomeFantasia) & "',razao_empresa='" & EscapaTextoSql(RazaoSocial) & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(NomeUsuarioAbertura) & "',nome_imagem='" & EscapaTextoSql(UCase(_nomeImagem)) & "',caminho_imagem='" & EscapaTextoSql(_caminhoProvedor) & "',nome_fisico='" & EscapaTextoSql(_nomeFisico) & "' where id='" & tblGeral.Rows(0).Item("id") & "'")
            Else
                Throw New Exception("Erro ao gravar os dados da imagem,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the library row for NumeroImagem. It then passes CriaPastaProvedorLocal the
    ''' relative path EmailMarketing/&lt;store&gt;/&lt;physical name&gt; together with a remote
    ''' endpoint address, so NomeFisico and IdLojaCadastro must be set as well.
    ''' </summary>
    Public Sub ExcluiImagemBiblioteca()
        Try
            Call RealizaConecaoMysqlDataTable("update gw_clientes_maladireta_biblioteca set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(NomeUsuarioAbertura) & "' where excluido=0 and numero_imagem='" & _numeroImagem & "'")
            ConfiguracaoSistema.Utilitarios.Web.CriaPastaProvedorLocal("EmailMarketing/" & _idLojaCadastro & "/" & _nomeFisico, "http://www.provedor.example/GwFuncoes/excluirarquivo.php?caminho=")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. A number must exist before the editor is exported, because the HTML file
    ''' is named after it. The file must be written before it is copied and uploaded. Only then is
    ''' the template row found or created and pointed at number.html.
    ''' </summary>
    Public Sub GravaModeloEmail(txtEmailBase As RichEditControl)
        Try
            Dim row As DataRow
            Dim tblGeral As New DataTable
            Dim _idModeloEmail As Double
            Dim listaPastaModeloEmail As New List(Of String)
            ' utilDllGlobal is shared program-wide state, created here on first use.
            If IsNothing(utilDllGlobal) Then
                utilDllGlobal = New Funcoes
            End If
            ' A template that already holds a number keeps it, so saving it again overwrites the
            ' same number.html locally and on the server instead of creating a new file.
            If _numeroImagem <= 0 Then
                GeraNumeroImagem()
            End If
            GeraArquivoDocumentoHtml(txtEmailBase)
            listaPastaModeloEmail.Add("EmailMarketing")
            utilDllGlobal.CriaPastaProvedorIIS(listaPastaModeloEmail)
            utilDllGlobal.SalvaArquivoParaServidor("EmailMarketing\", Application.StartupPath & "\TempImg\" & _numeroImagem & ".html")
            utilDllGlobal.UpLoadArquivo(Urls.UrlProvedorBase & "/api/util/UploadFile/diretorio=" & _numeroImagem & ".html", Application.StartupPath & "\TempImg\" & _numeroImagem & ".html")
            ' Same normalisation as group names: apostrophes removed, trimmed and upper-cased, so
            ' lookups by name are case-blind.
            _nomeModeloEmail = Trim(UCase(Replace(_nomeModeloEmail, "'", "")))
            tblGeral = RealizaConecaoMysqlDataTable("select id from gw_clientes_maladireta_modelos where excluido=0 and nome_modelo='" & EscapaTextoSql(_nomeModeloEmail) & "'")
            If tblGeral.Rows.Count > 0 Then
                _idModeloEmail = tblGeral.Rows(0).Item("id")
            Else
                Call RealizaConecaoMysqlDataTable("insert into gw_clientes_maladireta_modelos (nome_modelo) values ('" & EscapaTextoSql(_nomeModeloEmail) & "')")
                tblGeral = RealizaConecaoMysqlDataTable("select id from gw_clientes_maladireta_modelos where excluido=0 and nome_modelo='" & EscapaTextoSql(_nomeModeloEmail) & "'")
                If tblGeral.Rows.Count > 0 Then
                    _idModeloEmail = tblGeral.Rows(0).Item("id")
                Else
                    Throw New Exception("Não foi possível obter o id do modelo,operação cancelada!")
                End If
            End If
            ' numero_modelo, caminho_modelo and nome_fisico are all derived from the number.
            ' CarregaModeloSelecionado later downloads by nome_fisico.
            Call RealizaConecaoMysqlDataTable("update gw_clientes_maladireta_modelos set idloja='" & _idLojaCadastro & "',fantasia_empresa='" & EscapaTextoSql(NomeFantasia) & "',razao_empresa='" & EscapaTextoSql(RazaoSocial) & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(NomeUsuarioAbertura) & "',numero_modelo='" & _numeroImagem & "',caminho_modelo='" & _numeroImagem & ".html" & "',nome_fisico='" & _numeroImagem & ".html" & "' where id='" & _idModeloEmail & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes by NomeModeloEmail as currently set. It is not normalised here, so pass the
    ''' stored upper-case name.
    ''' </summary>
    Public Sub ExcluiModeloEmail()
        Try
            Call RealizaConecaoMysqlDataTable("update gw_clientes_maladireta_modelos set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(NomeUsuarioAbertura) & "' where excluido=0 and nome_modelo='" & EscapaTextoSql(_nomeModeloEmail) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps one settings row per store, found or created by idloja, and overwrites the sender,
    ''' password, host, port and SSL flag on that row.
    ''' </summary>
    Public Sub GravaConfigEmail()
        Try
            Dim row As DataRow
            Dim tblGeral As New DataTable
            Dim _idConfigEmail As Double
            tblGeral = RealizaConecaoMysqlDataTable("select id from gw_clientes_maladireta_config where idloja='" & _idLojaCadastro & "'")
            If tblGeral.Rows.Count > 0 Then
                _idConfigEmail = tblGeral.Rows(0).Item("id")
            Else
                Call RealizaConecaoMysqlDataTable("insert into gw_clientes_maladireta_config (idloja) values ('" & _idLojaCadastro & "')")
                tblGeral = RealizaConecaoMysqlDataTable("select id from gw_clientes_maladireta_config where idloja='" & _idLojaCadastro & "'")
                If tblGeral.Rows.Count > 0 Then
                    _idConfigEmail = tblGeral.Rows(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar os dados do email!")
                End If
            End If
            Call RealizaConecaoMysqlDataTable("update gw_clientes_maladireta_config set fantasia_empresa='" & EscapaTextoSql(NomeFantasia) & "',razao_empresa='" & EscapaTextoSql(RazaoSocial) & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(NomeUsuarioAbertura) & "',email='" & EscapaTextoSql(_emailRemetente) & "',senha='" & EscapaTextoSql(_senhaEmail) & "',smtp='" & EscapaTextoSql(_smtp) & "',porta='" & EscapaTextoSql(_portaSmtp) & "',requer_autenticacao=" & _requerAutenticacao & " where id='" & _idConfigEmail & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the selected template and reads it as the HTML body. In test mode it sends one
    ''' message to the sender's own address and logs nothing. Otherwise it starts a new campaign
    ''' number, gathers valid, distinct addresses from the grid and sends to each one. Every
    ''' attempt, successful or not, gets its own campaign row.
    ''' </summary>
    Public Sub EnviarEmailMalaDireta(ByVal emailTeste As Boolean, grdClientes As GridView, utilitariosBarras As cls_utilitarios)
        Try
            Dim tblGeral As New DataTable
            Dim tblCampanha As New DataTable
            Dim corpoEmail As String = ""
            Dim corpoEmailAtual As String
            Dim nomeCliente As String = ""
            Dim existeEmailCliente As Boolean = False
            Dim retorno As String = ""
            Dim totalEmails As Integer = 0

            ' Requires NomeModeloEmail. It raises an error when no live template has that name,
            ' and the existence check below covers a download that left no file.
            Dim caminhoLocalHtml As String = CarregaModeloSelecionado()
            If Not File.Exists(caminhoLocalHtml) Then
                Throw New Exception("Não foi possível selecionar o arquivo do modelo!")
            End If
            ' Apostrophes are removed from the subject, which is the text both the messages and
            ' the campaign rows use.
            _assuntoEmail = Trim(Replace(_assuntoEmail, "'", ""))
            ' corpoEmail starts empty, so the body is exactly the file content. The Using block
            ' closes the file even if the read fails.
            Using streamReader As New StreamReader(caminhoLocalHtml)
                corpoEmailAtual = streamReader.ReadToEnd()
                If corpoEmail = "" Then
                    corpoEmail = corpoEmailAtual
                Else
                    corpoEmail = corpoEmail + corpoEmailAtual
                End If
            End Using

            ' The test path needs stored settings too, since CarregaConfigEmail overwrites the
            ' sender and SMTP fields from the database before sending.
            If emailTeste Then
                If CarregaConfigEmail() = False Then
                    Throw New Exception("Não foi possível selecionar os dados do email!")
                End If
                Try
                    EnvioEmailObj(_emailRemetente, corpoEmail)
                Catch ex As Exception
                    Throw New Exception(ex.Message)
                End Try
            Else
                ' Every real send gets a fresh number, which replaces NumeroImagem on this
                ' instance and is used as numero_companha for all rows of the run.
                GeraNumeroImagem()

                tblGeral.Columns.Add("id", GetType(Double))
                tblGeral.Columns.Add("nome_completo", GetType(String))
                tblGeral.Columns.Add("email", GetType(String))
                ' The grid belongs to the screen, which goes on running while this thread sends, so its rows are read on the screen's thread.
                grdClientes.GridControl.Invoke(New Action(Sub()
                    ' Builds the recipient table. The id, name and address of the first grid row
                    ' holding a given address are kept.
                    For u As Integer = 0 To grdClientes.RowCount - 1
                        If ValidaEmail(grdClientes.GetRowCellValue(u, "email").ToString) Then
                            existeEmailCliente = False
                            If tblGeral.Select("email='" & grdClientes.GetRowCellValue(u, "email").ToString.Replace("'", "''") & "'").Length > 0 Then
                                existeEmailCliente = True
                            End If
                            If existeEmailCliente = False Then
                                If grdClientes.GetRowCellValue(u, "tipo_cliente").ToString() = "FISICA" Then
                                    nomeCliente = grdClientes.GetRowCellValue(u, "nome").ToString & " " & grdClientes.GetRowCellValue(u, "sobrenome").ToString
                                Else
                                    nomeCliente = grdClientes.GetRowCellValue(u, "sobrenome").ToString
                                End If
                                tblGeral.Rows.Add(
                                   grdClientes.GetRowCellValue(u, "id").ToString() _
                                   , nomeCliente _
                                   , grdClientes.GetRowCellValue(u, "email").ToString())
                            End If
                        End If
                    Next
                                                          End Sub))

                ' Raises an error when no grid row had a valid address, before any settings are
                ' read or any row is written.
                If tblGeral.Rows.Count <= 0 Then
                    Throw New Exception("Nenhum email válido,operação cancelada!")
                Else
                    If CarregaConfigEmail() = False Then
                        Throw New Exception("Não foi possível selecionar os dados do email!")
                    End If
                    ' A failed send is caught per recipient. Its error text becomes the logged
                    ' result and the loop moves on to the next address.
                    For u As Integer = 0 To tblGeral.Rows.Count - 1
                        Try
                            EnvioEmailObj(tblGeral.Rows(u).Item("email"), corpoEmail)
                            retorno = "OK"
                            ' The five-second pause follows only a successful send. A failure goes
                            ' straight to logging.
                            Thread.Sleep(5000)
                        Catch ex As Exception
                            retorno = ex.Message
                        End Try
                        ' The insert returns no id, so the newest row for this number and store is
                        ' read back and then filled in. The address, name, result, template name
                        ' and subject are written in a single update.
                        Call RealizaConecaoMysqlDataTable("insert into gw_clientes_maladireta_campanha (numero_companha,idloja) values ('" & _numeroImagem & "','" & _idLojaCadastro & "')")
                        tblCampanha = RealizaConecaoMysqlDataTable("select id from gw_clientes_maladireta_campanha  where numero_companha='" & _numeroImagem & "' and idloja='" & _idLojaCadastro & "' order by id desc limit 0,1")
                        If tblCampanha.Rows.Count > 0 Then
                            ' Mid keeps at most the first 299 characters of the provider's reply
                            ' or error text.
                            Call RealizaConecaoMysqlDataTable("update gw_clientes_maladireta_campanha set fantasia_empresa='" & EscapaTextoSql(NomeFantasia) & "',razao_empresa='" & EscapaTextoSql(RazaoSocial) & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(NomeUsuarioAbertura) & "',codigo_cliente='" & tblGeral.Rows(u).Item("id") & "',nome_completo='" & EscapaTextoSql(tblGeral.Rows(u).Item("nome_completo").ToString()) & "',email='" & EscapaTextoSql(tblGeral.Rows(u).Item("email").ToString()) & "',data_base='" & ObterDataAtualPadraoMysql() & "',datahora='" & ObterDataHoraPadraoMysql() & "',retorno_provedor='" & EscapaTextoSql(Mid(retorno, 1, 299)) & "',modelo_email='" & EscapaTextoSql(_nomeModeloEmail) & "',assunto='" & EscapaTextoSql(_assuntoEmail) & "' where id='" & tblCampanha.Rows(0).Item("id") & "'")
                        End If
                        ' Failed attempts count as well. With 200 recipients the thread blocks for
                        ' an hour after the 90th and after the 180th attempt.
                        totalEmails = totalEmails + 1
                        If totalEmails >= 90 Then
                            totalEmails = 0
                            Thread.Sleep(3600000)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends one HTML message through the configured host and port. The sender address doubles as
    ''' the login user. Both the message and the client are disposed by their Using blocks even when
    ''' Send throws.
    ''' </summary>
    Private Sub EnvioEmailObj(ByVal _emailDestinatario As String, ByVal _corpoEmailSimples As String)
        Try
            Using objMessage As New MailMessage(_emailRemetente, _emailDestinatario)
                objMessage.Subject = _assuntoEmail
                objMessage.IsBodyHtml = True
                objMessage.Body = _corpoEmailSimples
                Using smtp As New SmtpClient(_smtp)
                    smtp.Port = _portaSmtp
                    smtp.EnableSsl = _requerAutenticacao
                    smtp.Credentials = New Net.NetworkCredential(_emailRemetente, _senhaEmail)
                    smtp.Send(objMessage)
                End Using
            End Using
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string. Backslashes are doubled for MySQL and apostrophes are
    ''' doubled, so O'Brien\ turns into O''Brien\\ inside the quoted literal.
    ''' </summary>
    Private Shared Function EscapaTextoSql(ByVal valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function


    ''' <summary>
    ''' Returns every sent-message row of the campaign in NumeroCampanha, newest first.
    ''' </summary>
    Public Function CarregaListagemCampanha() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_clientes_maladireta_campanha where numero_companha='" & _numeroCampanha & "' order by datahora desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds one WHERE clause from the chosen option and groups by campaign number, so the result
    ''' shows one row per campaign. The option text must match one of the Case labels exactly,
    ''' accents included.
    ''' </summary>
    Public Function ConsultaCampanha(ByVal opcaoProcura As String, ByVal dataInicial As Date, ByVal dataFinal As Date, ByVal criterioProcura As String) As DataTable
        Try
            Dim tblGeral As New DataTable
            Dim comandoSQL As String = "select * from gw_clientes_maladireta_campanha where "
            Dim comandoSQLFiltro As String = ""
            Dim comandoSQLOrdenar As String = " group by numero_companha order by numero_companha desc"
            Select Case opcaoProcura
                Case "Período"
                    ' Both dates are inclusive and compared with data_base, the send date written
                    ' for each message.
                    comandoSQLFiltro = "data_base>='" & FormataDataMysql(dataInicial) & "' and data_base<='" & FormataDataMysql(dataFinal) & "'"
                Case "Nome"
                    comandoSQLFiltro = "nome_completo like '%" & EscapaTextoSql(criterioProcura) & "%'"
                Case "Email"
                    comandoSQLFiltro = "email like '%" & EscapaTextoSql(criterioProcura) & "%'"
                Case "Modelo"
                    comandoSQLFiltro = "modelo_email like '%" & EscapaTextoSql(criterioProcura) & "%'"
                Case "Assunto"
                    comandoSQLFiltro = "assunto like '%" & EscapaTextoSql(criterioProcura) & "%'"
                Case "Nº Campanha"
                    ' Campaign number is matched exactly. Every other text option uses a contains
                    ' match.
                    comandoSQLFiltro = "numero_companha='" & EscapaTextoSql(criterioProcura) & "'"
                Case "Nome Operador"
                    comandoSQLFiltro = "nome_operador like '%" & EscapaTextoSql(criterioProcura) & "%'"
            End Select
            tblGeral = RealizaConecaoMysqlDataTable(comandoSQL & comandoSQLFiltro & comandoSQLOrdenar)
            Return tblGeral
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies the store's first settings row into the sender, SMTP and SSL fields and returns True.
    ''' It returns False when the store has no row. Each column must be non-null, or the assignment
    ''' throws.
    ''' </summary>
    Public Function CarregaConfigEmail() As Boolean
        Try
            Dim tblGeral As New DataTable
            tblGeral = RealizaConecaoMysqlDataTable("select * from gw_clientes_maladireta_config where idloja='" & _idLojaCadastro & "'")
            If tblGeral.Rows.Count > 0 Then
                _emailRemetente = tblGeral.Rows(0).Item("email")
                _smtp = tblGeral.Rows(0).Item("smtp")
                _portaSmtp = tblGeral.Rows(0).Item("porta")
                _senhaEmail = tblGeral.Rows(0).Item("senha")
                _requerAutenticacao = tblGeral.Rows(0).Item("requer_autenticacao")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Exports the whole editor document as HTML into TempImg\&lt;NumeroImagem&gt;.html under the
    ''' application folder and returns that path. The TempImg folder has to exist already.
    ''' </summary>
    Public Function GeraArquivoDocumentoHtml(txtEmailBase As RichEditControl) As String
        Dim corpoEmail As String = ""
        Dim nomeArquivo As String = Application.StartupPath & "\TempImg\" & _numeroImagem & ".html"

        Try
            Dim htmlOptions As New HtmlDocumentExporterOptions()
            htmlOptions.Encoding = System.Text.Encoding.Unicode

            ' Begin and End are paired in Finally, so the document is released even if the HTML
            ' export throws.
            Dim documentoSelecao As DevExpress.XtraRichEdit.API.Native.SubDocument = txtEmailBase.Document.Selection.BeginUpdateDocument()
            Try
                ' CustomUriProvider tells the export where each image and stylesheet points, so
                ' the HTML links images by their own URI instead of writing image files.
                corpoEmail = txtEmailBase.Document.GetHtmlText(txtEmailBase.Document.Range, New CustomUriProvider)
            Finally
                txtEmailBase.Document.Selection.EndUpdateDocument(documentoSelecao)
            End Try

            Dim arquivo As IO.StreamWriter
            ' An existing file is deleted first because the writer opens in append mode. The file
            ' then holds only this export, followed by one line break.
            If Not File.Exists(nomeArquivo) Then
                arquivo = My.Computer.FileSystem.OpenTextFileWriter(nomeArquivo, True)
            Else
                File.Delete(nomeArquivo)
                arquivo = My.Computer.FileSystem.OpenTextFileWriter(nomeArquivo, True)
            End If
            arquivo.WriteLine(corpoEmail)
            arquivo.Close()

            Return nomeArquivo

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#Region "Classe Local"
    ''' <summary>
    ''' Used only by GeraArquivoDocumentoHtml. Stylesheets get an empty URI, and each image is
    ''' referenced by the Uri it already carries.
    ''' </summary>
    Private Class CustomUriProvider
        Implements IUriProvider

        Public Function CreateCssUri(rootUri As String, styleText As String, relativeUri As String) As String Implements IUriProvider.CreateCssUri
            Return String.Empty
        End Function

        Public Function CreateImageUri(rootUri As String, image As OfficeImage, relativeUri As String) As String Implements IUriProvider.CreateImageUri
            Return image.Uri
        End Function
    End Class
#End Region

    ''' <summary>
    ''' Looks up the live template by NomeModeloEmail, downloads its nome_fisico from the server's
    ''' EmailMarketing folder into TempImg, and returns the local path. The caller checks that the
    ''' file really exists.
    ''' </summary>
    Public Function CarregaModeloSelecionado() As String
        Try
            Dim tblGeral As New DataTable
            If IsNothing(utilDllGlobal) Then
                utilDllGlobal = New Funcoes
            End If
            tblGeral = RealizaConecaoMysqlDataTable("select * from gw_clientes_maladireta_modelos where excluido=0 and nome_modelo='" & EscapaTextoSql(_nomeModeloEmail) & "'")
            If tblGeral.Rows.Count > 0 Then
                utilDllGlobal.DownLoadArquivo(utilDllGlobal.CaminhoCompletoServidorWamp & "/GwApiPdv/api/util/download/?arquivo=EmailMarketing/" & tblGeral.Rows(0).Item("nome_fisico"), Application.StartupPath & "\TempImg\" & tblGeral.Rows(0).Item("nome_fisico"))
                Return Application.StartupPath & "\TempImg\" & tblGeral.Rows(0).Item("nome_fisico")
            Else
                Throw New Exception("Não foi possível selecionar este modelo de email,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists every live template, newest first, with no store filter.
    ''' </summary>
    Public Function CarregaListagemModelos() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_clientes_maladireta_modelos where excluido=0 order by id desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists every live library image, newest first, with no store filter.
    ''' </summary>
    Public Function CarregaListagemImagens() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_clientes_maladireta_biblioteca where excluido=0 order by id desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a row tagged with this cash register number, takes the newest id for that register
    ''' and deletes that register's older rows, so the table keeps one row per register. The result
    ''' joins the store digits and the id as text. For example store 3 and id 125 give "3125",
    ''' stored as 3125.
    ''' </summary>
    Public Function GeraNumeroImagem() As Integer
        Try
            Dim tblGeral As New DataTable
            Call RealizaConecaoMysqlDataTable("insert into gw_clientes_maladireta_numero (numero_caixa) values ('" & NumeroCaixa & "')")
            tblGeral = RealizaConecaoMysqlDataTable("select id from gw_clientes_maladireta_numero where numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1")
            If tblGeral.Rows.Count > 0 Then
                Call RealizaConecaoMysqlDataTable("delete from gw_clientes_maladireta_numero where id<'" & tblGeral.Rows(0).Item("id") & "' and numero_caixa='" & NumeroCaixa & "'")
                _numeroImagem = _idLojaCadastro & tblGeral.Rows(0).Item("id")
                Return _idLojaCadastro & tblGeral.Rows(0).Item("id")
            Else
                Throw New Exception("Erro ao obter o id da imagem!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gives the label model titles offered for the store in IdLojaCadastro, sorted by title.
    ''' ImprimeEtiqueta looks titles up by the session's Idloja.
    ''' </summary>
    Public Function CarregaModelosEtiquetas() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select titulo from gw_etiqueta_modelo where excluido = 0 and idloja = '" & _idLojaCadastro & "' order by titulo asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the first live row of NomeGrupo into every filter field and returns True, or returns
    ''' False when there is none. Every column must be non-null, or the conversion throws. Call it
    ''' before each RealizaFiltroMalaDireta, since that method rewrites the fields.
    ''' </summary>
    Public Function CarregaVariaveisGrupo() As Boolean
        Try
            Dim tblGeral As New DataTable
            tblGeral = RealizaConecaoMysqlDataTable("select * from gw_clientes_maladireta_filtro where excluido=0 and nome_grupo='" & EscapaTextoSql(_nomeGrupo) & "'")
            If tblGeral.Rows.Count > 0 Then
                _cep = tblGeral.Rows(0).Item("cep")
                _endereco = tblGeral.Rows(0).Item("endereco")
                _bairro = tblGeral.Rows(0).Item("bairro")
                _cidade = tblGeral.Rows(0).Item("cidade")
                _uf = tblGeral.Rows(0).Item("uf")
                _somenteEmail = tblGeral.Rows(0).Item("somento_email")
                _sexo = tblGeral.Rows(0).Item("sexo")
                _semPedir = tblGeral.Rows(0).Item("sem_pedidos")
                _observacao = tblGeral.Rows(0).Item("observacao")
                _dia = tblGeral.Rows(0).Item("dia")
                _mes = tblGeral.Rows(0).Item("mes")
                _nomeGrupo = tblGeral.Rows(0).Item("nome_grupo")
                _somenteGw = tblGeral.Rows(0).Item("somente_gw")
                _semClienteRevenda = tblGeral.Rows(0).Item("sem_cliente_revenda")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Turns each filter field into an " and ..." fragment, stored back in the same field, and
    ''' appends them to a client query sorted by order count. An empty or Nothing field adds
    ''' nothing, because VB treats Nothing as equal to "". For RevendaMaster licences a fixed query
    ''' replaces the filtered one.
    ''' </summary>
    Public Function RealizaFiltroMalaDireta() As DataTable
        Try
            Dim tblGeral As New DataTable
            Dim tblGeralSemRevenda As New DataTable
            Dim myFiltro As String = ""
            Dim myFiltroFinal As String = ""
            Dim myOrdenar As String = " order by qtd_pedidos desc"
            Dim myGroup As String = ""
            Dim myFiltroEmailNome As String = ""
            Dim myFiltroTodosCadastro As String = ""
            ' The dash is dropped before checking. "01001-000" becomes " and cep='01001000'",
            ' while a CEP with letters or left blank removes the CEP filter.
            If IsNumeric(Replace(_cep, "-", "")) Then
                _cep = " and cep='" & EscapaTextoSql(Replace(_cep, "-", "")) & "'"
            Else
                _cep = ""
            End If
            If _endereco <> "" Then
                _endereco = " and endereco like '%" & EscapaTextoSql(_endereco) & "%'"
            End If
            If _bairro <> "" Then
                _bairro = " and bairro like '%" & EscapaTextoSql(_bairro) & "%'"
            End If
            If _cidade <> "" Then
                _cidade = " and cidade like '%" & EscapaTextoSql(_cidade) & "%'"
            End If
            If _uf <> "" Then
                _uf = " and uf='" & EscapaTextoSql(_uf) & "'"
            End If
            ' Keeps only clients whose e-mail is not empty. Whether the address is valid is
            ' checked later, at send time.
            If _somenteEmail Then
                myFiltroEmailNome = " and email<>''"
            End If
            ' "Ambos" applies no filter. "Homem" matches the title Sr(o), and any other value
            ' matches Sr(a).
            If _sexo <> "Ambos" Then
                If _sexo = "Homem" Then
                    _sexo = " and titulo='Sr(o),'"
                Else
                    _sexo = " and titulo='Sr(a),'"
                End If
            Else
                _sexo = ""
            End If
            ' Unary minus converts the numeric text to a number. "30" gives data_ultimo_pedido on
            ' or before today minus 30 days.
            If IsNumeric(_semPedir) Then
                _semPedir = " and data_ultimo_pedido<='" & FormataDataMysql(Date.Now.Date.AddDays(-_semPedir)) & "'"
            Else
                _semPedir = ""
            End If
            If _observacao <> "" Then
                _observacao = " and observacao like '%" & EscapaTextoSql(_observacao) & "%'"
            End If
            ' Day and month filter independently. Only month "5" matches every birthday in May,
            ' whatever the day.
            If IsNumeric(_dia) Then
                _dia = " and day(data_aniversario)='" & EscapaTextoSql(_dia) & "'"
            Else
                _dia = ""
            End If
            If IsNumeric(_mes) Then
                _mes = " and month(data_aniversario)='" & EscapaTextoSql(_mes) & "'"
            Else
                _mes = ""
            End If
            Dim myconsulta As String
            ' Output columns shown in the grid. Titles become Homem or Mulher, dates are formatted
            ' as dd/mm/yyyy, cliente_gw becomes SIM or NÃO, and tipo_cliente, nome and sobrenome
            ' feed the name logic used for labels and e-mail.
            Dim myCampos As String = " id,if(titulo='Sr(a),','Mulher','Homem') as titulo,nome,sobrenome,cep,endereco,numero,complemento,bairro,cidade,uf,dddfixo,telefone,email,observacao,DATE_FORMAT(CONVERT(if(data_aniversario<>'',data_aniversario,''),char(50)),'%d/%m/%Y') as data_aniversario,cpf,qtd_pedidos,numero_pedido,DATE_FORMAT(CONVERT(if(numero_pedido>0,datahora_ultimo_pedido,''),char(50)),'%d/%m/%Y %H:%i') as datahora_ultimo_pedido,data_ultimo_pedido,tipo_cliente,if(cliente_gw=1,'SIM','NÃO') as cliente_gw,codigo_cliente"
            ' This query selects all columns of the join and uses none of the filter fragments
            ' built above.
            If licencaDll.Cliente(0).DadosFiscais.RevendaMaster Then
                myFiltroFinal = "select * from gw_clientes,gw_sistema_manutencao where gw_clientes.excluido=0 And gw_clientes.desativado=0 and gw_clientes.id=gw_sistema_manutencao.codigo_cliente and gw_sistema_manutencao.id_revenda='1674'"
            Else
                myconsulta = "select " & myCampos & " from gw_clientes where excluido=0 And desativado=0 " & _cep & _endereco & _bairro & _cidade & _uf & myFiltroEmailNome & _sexo & _semPedir & _observacao & _dia & _mes & myFiltroTodosCadastro & myOrdenar
                myFiltroFinal = myconsulta
            End If
            tblGeral = RealizaConecaoMysqlDataTable(myFiltroFinal)
            If tblGeral.Rows.Count > 0 Then
                ' For each row with codigo_cliente above 0, the e-mail is replaced by the first
                ' maintenance contact's address. An error on one row is swallowed, so the other
                ' rows keep being processed.
                If licencaDll.Cliente(0).DadosFiscais.RevendaAtiva Then
                    For u As Integer = 0 To tblGeral.Rows.Count - 1
                        Try
                            If tblGeral.Rows(u).Item("codigo_cliente") > 0 Then
                                Dim tblContatoEmail As List(Of gw_contatos_gerais)
                                tblContatoEmail = cadastroDllGlobal.Cliente.CarregaContatoManutencao(tblGeral.Rows(u).Item("codigo_cliente"))
                                If IsNothing(tblContatoEmail) = False AndAlso tblContatoEmail.Count > 0 Then
                                    tblGeral.Rows(u).Item("email") = tblContatoEmail.Item(0).email
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If
            End If
            Return tblGeral
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns each live group name once, in alphabetical order.
    ''' </summary>
    Public Function CarregaGruposMalaDireta() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select nome_grupo from gw_clientes_maladireta_filtro where excluido=0 group by nome_grupo order by nome_grupo asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
