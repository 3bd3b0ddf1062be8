Imports MySql.Data.MySqlClient
Public Class cls_cadastro_plano_conta
    ''' <summary>
    ''' Copied into the Check column of every row that CarregaPlanoContaComCheck builds, so all rows
    ''' start with the same mark.
    ''' </summary>
    Private _valorCheck As String
    ''' <summary>
    ''' Store id used to filter every query on the idloja column.
    ''' </summary>
    Private _idLojaCadastro As String
    ''' <summary>
    ''' Chooses which level CarregaPlanoContaComCheck lists; Plano1 to Plano3 act as parent filters
    ''' for the deeper levels.
    ''' </summary>
    Private _planoContaSelecao As PlanoContaSelecao
    Private _plano1, _plano2, _plano3, _plano4 As String

    ''' <summary>
    ''' CREDITO makes queries read gw_planoreceita; any other value reads gw_planodespesa.
    ''' </summary>
    Private _setorFinanceiro As SetorFinanceiro

    Property ValorCheck As String
        Get
            Return _valorCheck
        End Get
        Set(ByVal value As String)
            _valorCheck = value
        End Set
    End Property

    Public Property SetorFinanceiro As SetorFinanceiro
        Get
            Return _setorFinanceiro
        End Get
        Set(ByVal value As SetorFinanceiro)
            _setorFinanceiro = value
        End Set
    End Property
    Public Property Plano4 As String
        Get
            Return _plano4
        End Get
        Set(ByVal value As String)
            _plano4 = value
        End Set
    End Property

    Public Property Plano3 As String
        Get
            Return _plano3
        End Get
        Set(ByVal value As String)
            _plano3 = value
        End Set
    End Property

    Public Property Plano2 As String
        Get
            Return _plano2
        End Get
        Set(ByVal value As String)
            _plano2 = value
        End Set
    End Property

    Public Property Plano1 As String
        Get
            Return _plano1
        End Get
        Set(ByVal value As String)
            _plano1 = value
        End Set
    End Property

    Public Property PlanoContaSelecao As PlanoContaSelecao
        Get
            Return _planoContaSelecao
        End Get
        Set(ByVal value As PlanoContaSelecao)
            _planoContaSelecao = value
        End Set
    End Property

    Public Property IdLojaCadastro As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Turns Nothing into an empty string so the concatenated filter still forms a valid literal,
    ''' then escapes the value with MySqlHelper.EscapeString so it can sit inside single quotes.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Returns a two-column table: Check, then a column named after the chosen level holding that
    ''' level's distinct non-deleted values for the store, sorted ascending. Set SetorFinanceiro,
    ''' IdLojaCadastro, PlanoContaSelecao, ValorCheck and the needed parent levels before calling.
    ''' </summary>
    Public Function CarregaPlanoContaComCheck() As DataTable
        Try
            Dim tableEstoque As DataTable
            Dim tableSelecao As DataTable
            Dim tablePlano As String = ""

            If _setorFinanceiro = MisaLix.SetorFinanceiro.CREDITO Then
                tablePlano = "gw_planoreceita"
            Else
                tablePlano = "gw_planodespesa"
            End If

            tableEstoque = New DataTable
            tableSelecao = New DataTable

            ' Check is added before the level column, so every Rows.Add below passes the check
            ' value first.
            tableSelecao.Columns.Add("Check", GetType(String))

            ' If the selection matches no case, the table keeps only the Check column and has no
            ' rows.
            Select Case _planoContaSelecao
                Case PlanoContaSelecao.Todos
                    tableSelecao.Columns.Add("Plano1", GetType(String))
                    ' The group by acts as a distinct, so two accounts sharing plano1 "X" give a
                    ' single "X" row.
                    tableEstoque = RealizaConecaoMysqlDataTable("select plano1 from " & tablePlano & " where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' group by plano1 order by plano1 asc")
                    For i As Integer = 0 To tableEstoque.Rows.Count - 1
                        tableSelecao.Rows.Add(_valorCheck, tableEstoque.Rows(i).Item("plano1"))
                    Next
                Case PlanoContaSelecao.Plano1
                    tableSelecao.Columns.Add("Plano1", GetType(String))
                    tableEstoque = RealizaConecaoMysqlDataTable("select plano1 from " & tablePlano & " where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' group by plano1 order by plano1 asc")
                    For i As Integer = 0 To tableEstoque.Rows.Count - 1
                        tableSelecao.Rows.Add(_valorCheck, tableEstoque.Rows(i).Item("plano1"))
                    Next
                Case PlanoContaSelecao.Plano2
                    tableSelecao.Columns.Add("Plano2", GetType(String))
                    ' Level 2 is filtered by Plano1; for example, Plano1 "A" lists only plano2
                    ' values found under "A". A parent left unset is escaped to an empty string
                    ' and then matches only rows whose plano1 is empty.
                    tableEstoque = RealizaConecaoMysqlDataTable("select plano2 from " & tablePlano & " where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and plano1='" & EscapaSql(_plano1) & "' group by plano2 order by plano2 asc")
                    For i As Integer = 0 To tableEstoque.Rows.Count - 1
                        tableSelecao.Rows.Add(_valorCheck, tableEstoque.Rows(i).Item("plano2"))
                    Next
                Case PlanoContaSelecao.Plano3
                    tableSelecao.Columns.Add("Plano3", GetType(String))
                    ' Level 3 needs both Plano1 and Plano2 to narrow the list to one branch of the
                    ' hierarchy.
                    tableEstoque = RealizaConecaoMysqlDataTable("select plano3 from " & tablePlano & " where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and plano1='" & EscapaSql(_plano1) & "' and plano2='" & EscapaSql(_plano2) & "' group by plano3 order by plano3 asc")
                    For i As Integer = 0 To tableEstoque.Rows.Count - 1
                        tableSelecao.Rows.Add(_valorCheck, tableEstoque.Rows(i).Item("plano3"))
                    Next
                Case PlanoContaSelecao.Plano4
                    tableSelecao.Columns.Add("Plano4", GetType(String))
                    ' Level 4 filters on all three parent levels; each of them must match exactly
                    ' for a value to appear.
                    tableEstoque = RealizaConecaoMysqlDataTable("select plano4 from " & tablePlano & " where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and plano1='" & EscapaSql(_plano1) & "' and plano2='" & EscapaSql(_plano2) & "' and plano3='" & EscapaSql(_plano3) & "' group by plano4 order by plano4 asc")
                    For i As Integer = 0 To tableEstoque.Rows.Count - 1
                        tableSelecao.Rows.Add(_valorCheck, tableEstoque.Rows(i).Item("plano4"))
                    Next
            End Select

            ' The table built here is separate from the query result, which is only read row by
            ' row.
            Return tableSelecao
        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the message; the original exception
            ' type and stack trace are not passed on.
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
