' Keeps the tax-rate rows of the gw_ncm_ibpt table, one active row per NCM code, and works out the
' tax amounts for a product price from them. ConsultaNcm loads a row into the private fields.
' GravarNcm inserts or updates that row and ExcluirNcm soft-deletes it, both by the code held in
' _ncm, so that field must be set before either is called. CalculaImposto also needs
' _idLojaCadastro, _codigoProduto and _valorProduto. It reads the row again, asks the shared
' produto object for the product's origin, and stores the three tax parts and their total in the
' Decimal fields.
Imports MySql.Data.MySqlClient

''' <summary>
'''  Classe para realizar o controle da Ncm
''' </summary>
Public Class cls_Ncm

    ''' <summary>
    ''' Used only by CalculaImposto to load the product and read its origin; the instance is reused
    ''' across calls.
    ''' </summary>
    Private produto As New cls_produto_venda

    ''' <summary>
    ''' Rates and text as read from the database; the rate fields hold text and are formatted again
    ''' before being written back.
    ''' </summary>
    Private _ncm, _federalNacional, _federalImportado As String
    Private _estadual, _municipal, _descricao, _idLojaCadastro As String
    Private _extipi, _versao, _chave As String
    ''' <summary>
    ''' Inputs to CalculaImposto; the code is turned into text with CStr before it is passed to the
    ''' product lookup.
    ''' </summary>
    Private _valorProduto, _codigoProduto As Double
    ''' <summary>
    ''' Results of the last CalculaImposto run; they keep their old values when that method returns
    ''' 0 early.
    ''' </summary>
    Private _impostoFederal, _impostoEstadual, _impostoMunicipal, _impostoTotal As Decimal

    Public Property ImpostoTotal() As Decimal
        Get
            Return _impostoTotal
        End Get
        Set(ByVal value As Decimal)
            _impostoTotal = value
        End Set
    End Property
    Public Property ImpostoMunicipal() As Decimal
        Get
            Return _impostoMunicipal
        End Get
        Set(ByVal value As Decimal)
            _impostoMunicipal = value
        End Set
    End Property
    Public Property ImpostoEstadual() As Decimal
        Get
            Return _impostoEstadual
        End Get
        Set(ByVal value As Decimal)
            _impostoEstadual = value
        End Set
    End Property
    Public Property ImpostoFederal() As Decimal
        Get
            Return _impostoFederal
        End Get
        Set(ByVal value As Decimal)
            _impostoFederal = value
        End Set
    End Property
    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As Double)
            _codigoProduto = value
        End Set
    End Property
    Public Property ValorProduto() As Double
        Get
            Return _valorProduto
        End Get
        Set(ByVal value As Double)
            _valorProduto = value
        End Set
    End Property
    Public Property chave() As String
        Get
            Return _chave
        End Get
        Set(ByVal value As String)
            _chave = value
        End Set
    End Property
    Public Property versao() As String
        Get
            Return _versao
        End Get
        Set(ByVal value As String)
            _versao = value
        End Set
    End Property
    Public Property Extipi() As String
        Get
            Return _extipi
        End Get
        Set(ByVal value As String)
            _extipi = value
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
    Public Property Descricao() As String
        Get
            Return _descricao
        End Get
        Set(ByVal value As String)
            _descricao = value
        End Set
    End Property
    Public Property Municipal() As String
        Get
            Return _municipal
        End Get
        Set(ByVal value As String)
            _municipal = value
        End Set
    End Property
    Public Property Estadual() As String
        Get
            Return _estadual
        End Get
        Set(ByVal value As String)
            _estadual = value
        End Set
    End Property
    Public Property FederalImportado() As String
        Get
            Return _federalImportado
        End Get
        Set(ByVal value As String)
            _federalImportado = value
        End Set
    End Property
    Public Property FederalNacional() As String
        Get
            Return _federalNacional
        End Get
        Set(ByVal value As String)
            _federalNacional = value
        End Set
    End Property
    Public Property Ncm() As String
        Get
            Return _ncm
        End Get
        Set(ByVal value As String)
            _ncm = value
        End Set
    End Property
    ''' <summary>
    ''' Makes a value safe to place inside a single-quoted SQL literal. Nothing becomes an empty
    ''' string, so the built statements never hold the word Nothing. Other text goes through
    ''' MySqlHelper.EscapeString, which escapes quotes and backslashes.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function
    ''' <summary>
    ''' Soft delete: sets excluido=1 on every active row with this code and stamps the operator and
    ''' the time. It returns True whenever the statement runs, even if no row matched. A failure is
    ''' rethrown with the original exception kept as inner.
    ''' </summary>
    Public Function ExcluirNcm() As Boolean
        Try
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_ncm_ibpt set excluido=1,codigo_operador='" & MdlFuncoesGerais.CodigoUsuarioAbertura & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',datahora='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where excluido=0 and ncm='" & EscapaSql(_ncm) & "'")
            Return True
        Catch ex As Exception
            Throw New Exception("Grava Ncm", ex)
        End Try
    End Function
    ''' <summary>
    ''' Upsert by _ncm. If an active row exists, that row is updated; otherwise a new one is
    ''' inserted. Both paths set manual to 1 and record the company state, the operator and the
    ''' time. Rates go through FormataMoedaMysql and text goes through EscapaSql.
    ''' </summary>
    Public Function GravarNcm() As Boolean
        Try
            Dim sql As String = ""
            ' ConsultaNcm both tests whether the row exists and, when it does, loads that row into
            ' the fields before the statement is built.
            If ConsultaNcm(_ncm) Then
                sql = "update gw_ncm_ibpt set federal_nacional='" & MdlFuncoesGerais.FormataMoedaMysql(_federalNacional) & "',federal_importado='" & MdlFuncoesGerais.FormataMoedaMysql(_federalImportado) & "',estadual='" & MdlFuncoesGerais.FormataMoedaMysql(_estadual) & "',municipal='" & MdlFuncoesGerais.FormataMoedaMysql(_municipal) & "',descricao='" & EscapaSql(_descricao) & "',estado='" & mdllicenca.EstadoEmpresa & "',codigo_operador='" & MdlFuncoesGerais.CodigoUsuarioAbertura & "',nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "',datahora='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql() & "',manual='" & "1" & "' where excluido=0 and ncm='" & EscapaSql(_ncm) & "'"
            Else
                sql = "insert into gw_ncm_ibpt (ncm,federal_nacional,federal_importado,estadual,municipal,descricao,estado,codigo_operador,nome_operador,datahora,manual) values ('" & EscapaSql(_ncm) & "','" & MdlFuncoesGerais.FormataMoedaMysql(_federalNacional) & "','" & MdlFuncoesGerais.FormataMoedaMysql(_federalImportado) & "','" & MdlFuncoesGerais.FormataMoedaMysql(_estadual) & "','" & MdlFuncoesGerais.FormataMoedaMysql(_municipal) & "','" & EscapaSql(_descricao) & "','" & mdllicenca.EstadoEmpresa & "','" & MdlFuncoesGerais.CodigoUsuarioAbertura & "','" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "','" & MdlFuncoesGerais.ObterDataHoraPadraoMysql() & "','" & "1" & "')"
            End If
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable(sql)
            Return True
        Catch ex As Exception
            Throw New Exception("Grava Ncm", ex)
        End Try
    End Function
    ''' <summary>
    ''' Tells whether any active product of store _idLojaCadastro uses this code. Because only
    ''' existence matters, the query stops after the first id (limit 0,1).
    ''' </summary>
    Public Function VerificaUsoNcm() As Boolean
        Try
            Dim dt As New DataTable
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_produto where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and codigo_ncm='" & EscapaSql(_ncm) & "' limit 0,1")
            If dt.Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception("Consulta Cfop", ex)
        End Try
    End Function
    ''' <summary>
    ''' A code that IsNumeric rejects, such as an empty or alphabetic one, returns False with no
    ''' query made. When an active row is found, every rate, text, ex, versao and chave field is
    ''' overwritten from its first row. When no row is found, the fields stay as they were.
    ''' </summary>
    Public Function ConsultaNcm(CodigoNcmConsulta As String) As Boolean
        Try
            If IsNumeric(CodigoNcmConsulta) Then
                Dim dt As New DataTable
                dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_ncm_ibpt where ncm='" & EscapaSql(CodigoNcmConsulta) & "' and excluido=0")
                If dt.Rows.Count > 0 Then
                    ' _ncm takes the searched code, so the methods that follow act on the loaded
                    ' row.
                    _ncm = CodigoNcmConsulta
                    _federalNacional = dt.Rows(0)("federal_nacional")
                    _federalImportado = dt.Rows(0)("federal_importado")
                    _estadual = dt.Rows(0)("estadual")
                    _municipal = dt.Rows(0)("municipal")
                    _descricao = dt.Rows(0)("descricao")
                    _extipi = dt.Rows(0)("ex")
                    _versao = dt.Rows(0)("versao")
                    _chave = dt.Rows(0)("chave")
                    Return True
                End If
                Return False
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Consulta Cfop", ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns the active rows, one per code after group by ncm, sorted by code, with the columns
    ''' the grid shows. The optional utility object, when given, only gets a progress message before
    ''' the query.
    ''' </summary>
    Public Function CarregaListaGrid(Optional Utilitarioa As cls_utilitarios = Nothing) As DataTable
        Try
            Dim dt As New DataTable
            Dim dtRetorno As New DataTable
            dtRetorno.Columns.Add("Ncm", GetType(Double))
            dtRetorno.Columns.Add("Inserção", GetType(String))
            dtRetorno.Columns.Add("Federal Nacional", GetType(Double))
            dtRetorno.Columns.Add("Federal Importado", GetType(Double))
            dtRetorno.Columns.Add("Estadual", GetType(Double))
            dtRetorno.Columns.Add("Municipal", GetType(Double))
            dtRetorno.Columns.Add("Descrição", GetType(String))
            dtRetorno.Columns.Add("Operador", GetType(String))
            dtRetorno.Columns.Add("Data", GetType(String))
            If Not IsNothing(Utilitarioa) Then
                Utilitarioa.BarraProgressoEditaValor(2, 1, "Conectando no servidor aguarde")
            End If
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select ncm,manual,federal_nacional,federal_importado,estadual,municipal,descricao,nome_operador,datahora from gw_ncm_ibpt where excluido=0 group by ncm order by ncm asc")
            Return dt
        Catch ex As Exception
            Throw New Exception("Consulta Cfop", ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns the total tax for _valorProduto, or 0 when the code has no active row or the product
    ''' cannot be loaded.
    ''' </summary>
    Public Function CalculaImposto() As Decimal
        Try
            Dim dt As New DataTable
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_ncm_ibpt where excluido=0 and ncm='" & EscapaSql(_ncm) & "'")
            If dt.Rows.Count > 0 Then
                produto.IdLojaCadastro = _idLojaCadastro
                produto.CodigoProduto = CStr(_codigoProduto)
                ' Loading the product fills OrigemMercadoria, which picks the federal rate below.
                ' A failed load ends the calculation with 0.
                If produto.CarregaVariaveisProdutoSelecionado(CStr(_codigoProduto), "") = False Then
                    Return 0
                End If
                ' Only the first character of the origin is checked. Origin "8" uses the
                ' federal_importado rate; any other value, including an empty one, uses
                ' federal_nacional. The state and municipal rates are the same in both branches.
                If Mid(produto.OrigemMercadoria, 1, 1) = "8" Then
                    _impostoFederal = MdlFuncoesGerais.CalculaPorcentagemValorReal(_valorProduto, dt.Rows(0)("federal_importado"))
                    _impostoEstadual = MdlFuncoesGerais.CalculaPorcentagemValorReal(_valorProduto, dt.Rows(0)("estadual"))
                    _impostoMunicipal = MdlFuncoesGerais.CalculaPorcentagemValorReal(_valorProduto, dt.Rows(0)("municipal"))
                    ' The total is the plain sum of the three parts. For example, federal 20.00,
                    ' state 10.00 and municipal 4.00 give 34.00.
                    _impostoTotal = _impostoFederal + _impostoEstadual + _impostoMunicipal
                Else
                    _impostoFederal = MdlFuncoesGerais.CalculaPorcentagemValorReal(_valorProduto, dt.Rows(0)("federal_nacional"))
                    _impostoEstadual = MdlFuncoesGerais.CalculaPorcentagemValorReal(_valorProduto, dt.Rows(0)("estadual"))
                    _impostoMunicipal = MdlFuncoesGerais.CalculaPorcentagemValorReal(_valorProduto, dt.Rows(0)("municipal"))
                    _impostoTotal = _impostoFederal + _impostoEstadual + _impostoMunicipal
                End If
                Return _impostoTotal
            Else
                Return 0
            End If
        Catch ex As Exception
            ' Only the message is kept here; the inner exception is dropped, unlike the other
            ' methods.
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
