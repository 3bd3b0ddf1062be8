' Keeps one holiday record (store, day, month, description) and reads and writes it in the
' gw_feriados table, where the month is stored as its number and a deleted row is hidden by
' setting excluido to 1 rather than removed. In the UI the month is a Portuguese name:
' CarregaCombos fills a combo with the twelve names, and MesNumerico turns the name in _mes into
' 1–12 before Gravar or VerificaExisteFeriado build their SQL. CarregaListaFeriados goes the other
' way, setting _mes to each stored number and calling MesExtenso to get the name back. Every
' method rethrows a failure as an ArgumentException that keeps only the message.
Imports MySql.Data.MySqlClient
Public Class cls_feriados

    ''' <summary>
    ''' Store id, written to Idloja on save and used in Gravar to find a freshly inserted row.
    ''' </summary>
    Private _lojaCadastro As Double

    Public Property lojaCadastro As Double
        Get
            Return _lojaCadastro
        End Get
        Set(value As Double)
            _lojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Row id held as text; Gravar treats any value that IsNumeric rejects, including Nothing or an
    ''' empty string, as a new holiday and inserts it.
    ''' </summary>
    Private _id As String

    Public Property id As String
        Get
            Return _id
        End Get
        Set(value As String)
            _id = value
        End Set
    End Property

    Private _nome_operador As String

    Public Property nome_operador As String
        Get
            Return _nome_operador
        End Get
        Set(value As String)
            _nome_operador = value
        End Set
    End Property

    Private _datahora As String

    Public Property datahora As String
        Get
            Return _datahora
        End Get
        Set(value As String)
            _datahora = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as Double behind a String property, so the setter converts its input: "07" becomes 7,
    ''' and text that is not a number throws on assignment.
    ''' </summary>
    Private _dia As Double

    Public Property dia As String
        Get
            Return _dia
        End Get
        Set(value As String)
            _dia = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the month either as a name such as "Março" (from the combo) or as number text such as
    ''' "3" (set by CarregaListaFeriados); MesNumerico accepts only the first form and MesExtenso
    ''' only the second.
    ''' </summary>
    Private _mes As String

    Public Property mes As String
        Get
            Return _mes
        End Get
        Set(value As String)
            _mes = value
        End Set
    End Property

    Private _descricao As String

    Public Property descricao As String
        Get
            Return _descricao
        End Get
        Set(value As String)
            _descricao = value
        End Set
    End Property

    ''' <summary>
    ''' Escapes special characters so the value can sit inside a quoted SQL literal; Nothing becomes
    ''' an empty string, so the concatenation never meets a null.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    Public Sub Excluir()
        Try
          ' Only a row that is still active is marked, so a second call for the same id changes
          ' nothing.
          RealizaConecaoMysqlDataTable("UPDATE gw_feriados SET excluido = 1 WHERE excluido = 0 AND id = '" & TextoSql(_id) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Throws if another active holiday already has the same day and month. The id &lt;&gt; test
    ''' leaves out the record itself, so saving an existing holiday again does not clash with its
    ''' own row. The check covers every store, because there is no Idloja filter.
    ''' </summary>
    Public Sub VerificaExisteFeriado()
        Dim objDataTable As DataTable
        Try
            objDataTable = New DataTable
            ' The month name is converted first, so an unknown name fails here with "Mês Informado
            ' não existe." before any query runs.
            Dim MesNumerico As Double = Me.MesNumerico()

            objDataTable = RealizaConecaoMysqlDataTable("SELECT id FROM gw_feriados WHERE excluido = 0 AND dia = '" & _dia & "' AND mes = '" & MesNumerico & "' AND id <> '" & TextoSql(_id) & "'")

            If objDataTable.Rows.Count > 0 Then
                Throw New ArgumentException("Já Existe um feriado cadastrado com essa data e esse mês. Operação cancelada.")
            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the combo and refills it from January to December; each name must match a Case label
    ''' in MesNumerico exactly, accent included, or a save that uses it fails.
    ''' </summary>
    Public Sub CarregaCombos(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try

            combo.Properties.Items.Clear()

            combo.Properties.Items.Add("Janeiro")
            combo.Properties.Items.Add("Fevereiro")
            combo.Properties.Items.Add("Março")
            combo.Properties.Items.Add("Abril")
            combo.Properties.Items.Add("Maio")
            combo.Properties.Items.Add("Junho")
            combo.Properties.Items.Add("Julho")
            combo.Properties.Items.Add("Agosto")
            combo.Properties.Items.Add("Setembro")
            combo.Properties.Items.Add("Outubro")
            combo.Properties.Items.Add("Novembro")
            combo.Properties.Items.Add("Dezembro")

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the holiday and returns its id. A non-numeric _id marks a new row: the method inserts
    ''' it, then reads the id back by selecting the active row with the same store, day and month.
    ''' In both cases a full UPDATE follows, so a new row gets the same values written twice and its
    ''' operator and timestamp refreshed. Duplicate dates are not checked here.
    ''' </summary>
    Public Function Gravar() As String
        Dim objDataTable As DataTable
        Dim numeroMes As Integer
        Try

            ' The month is converted before any SQL runs, so an unknown name aborts without
            ' writing anything; for example, "Abril" gives 4, which is stored in mes.
            numeroMes = MesNumerico()


            If Not IsNumeric(_id) Then

                RealizaConecaoMysqlDataTable("INSERT INTO gw_feriados(" & _
                                             "numero_caixa, " & _
                                             "Idloja, " & _
                                             "codigo_operador, " & _
                                             "nome_operador, " & _
                                             "datahora, " & _
                                             "descricao, " & _
                                             "dia, " & _
                                             "mes) VALUES " & _
                                             "('" & mdllicenca.NumeroCaixa & "', '" & _
                                             _lojaCadastro & "', '" & _
                                             CodigoUsuarioAbertura & "', '" & _
                                             TextoSql(NomeUsuarioAbertura) & "', '" & _
                                             ObterDataHoraPadraoMysql() & "', '" & _
                                             TextoSql(_descricao) & "', '" & _
                                             _dia & "', '" & _
                                             numeroMes & "')")

                objDataTable = New DataTable

                ' Takes the first row the query returns; the query has no ORDER BY, so if an older
                ' active row has the same store, day and month, that row's id can be the one
                ' picked.
                objDataTable = RealizaConecaoMysqlDataTable("SELECT id FROM gw_feriados WHERE excluido = 0 AND idloja = '" & _lojaCadastro & "' AND dia = '" & _dia & "' AND mes = '" & numeroMes & "'")

                If objDataTable.Rows.Count > 0 Then
                    _id = objDataTable.Rows(0).Item("id")
                Else
                    Throw New ArgumentException("Falha na consulta do feriado : " & _descricao & "'")
                End If

                objDataTable = Nothing
            End If


            ' Also the edit path for ids that already exist. A row already marked excluido is left
            ' unchanged, and its id is still returned.
            RealizaConecaoMysqlDataTable("UPDATE gw_feriados SET " & _
                                                                  "numero_caixa = '" & mdllicenca.NumeroCaixa & "' , " & _
                                                                  "Idloja = '" & _lojaCadastro & "', " & _
                                                                  "codigo_operador = '" & CodigoUsuarioAbertura & "', " & _
                                                                  "nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', " & _
                                                                  "datahora ='" & ObterDataHoraPadraoMysql() & "', " & _
                                                                  "dia = '" & _dia & "' , " & _
                                                                  "mes = '" & numeroMes & "', " & _
                                                                  "descricao = '" & TextoSql(_descricao) & "' " & _
                                                                  "WHERE excluido = 0 AND id = '" & TextoSql(_id) & "'")

            Return _id

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a display table of all active holidays from every store, turning month numbers into
    ''' names and reformatting datahora. For each row it writes the month into the shared _mes field
    ''' so MesExtenso can convert it, which leaves _mes holding the last row's month afterwards.
    ''' </summary>
    Public Function CarregaListaFeriados() As DataTable
        Dim objDataTable0 As DataTable
        Dim objDataTable As DataTable
        Dim dec_mes As Integer
        Dim str_mes As String

        Try

            objDataTable0 = New DataTable
            objDataTable = New DataTable

            ' Values added below are converted to these column types, so each id and dia must be
            ' numeric and each datahora a date.
            objDataTable.Columns.Add("Id", GetType(Double))
            objDataTable.Columns.Add("Descrição", GetType(String))
            objDataTable.Columns.Add("Dia", GetType(Double))
            objDataTable.Columns.Add("Mês", GetType(String))
            objDataTable.Columns.Add("Data Atualização", GetType(Date))
            objDataTable.Columns.Add("Operador", GetType(String))

            objDataTable0 = RealizaConecaoMysqlDataTable("SELECT id, nome_operador, datahora, dia, mes, descricao FROM gw_feriados WHERE excluido = 0")

            If objDataTable0.Rows.Count > 0 Then
                For dec_mes = 0 To objDataTable0.Rows.Count - 1

                    ' A stored mes of 3 becomes "3", which MesExtenso maps to "Março". A row whose
                    ' mes is 0 is skipped, and any other value outside 1–12 makes MesExtenso
                    ' throw, which aborts the whole list.
                    _mes = objDataTable0.Rows(dec_mes).Item("mes")

                    If _mes <> 0 Then

                        str_mes = MesExtenso()

                        objDataTable.Rows.Add(objDataTable0.Rows(dec_mes).Item("id"), _
                                          objDataTable0.Rows(dec_mes).Item("descricao"), _
                                          objDataTable0.Rows(dec_mes).Item("dia"), _
                                          str_mes, _
                                          FormatDateTime(CDate(objDataTable0.Rows(dec_mes).Item("datahora"))), _
                                          objDataTable0.Rows(dec_mes).Item("nome_operador"))
                    End If

                Next
            End If

            objDataTable0 = Nothing

            Return objDataTable

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Maps the month name in _mes to 1–12 by exact text match; any other value, including number
    ''' text such as "3" or Nothing, throws.
    ''' </summary>
    Public Function MesNumerico() As Integer
        Dim dec_mes As Double

        Try
            Select Case _mes
                Case Is = "Janeiro"
                    dec_mes = 1
                Case Is = "Fevereiro"
                    dec_mes = 2
                Case Is = "Março"
                    dec_mes = 3
                Case Is = "Abril"
                    dec_mes = 4
                Case Is = "Maio"
                    dec_mes = 5
                Case Is = "Junho"
                    dec_mes = 6
                Case Is = "Julho"
                    dec_mes = 7
                Case Is = "Agosto"
                    dec_mes = 8
                Case Is = "Setembro"
                    dec_mes = 9
                Case Is = "Outubro"
                    dec_mes = 10
                Case Is = "Novembro"
                    dec_mes = 11
                Case Is = "Dezembro"
                    dec_mes = 12
                Case Else
                    Throw New ArgumentException("Mês Informado não existe.")
            End Select

            Return dec_mes

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The reverse of MesNumerico: it maps number text "1" to "12" in _mes to its name. Text such
    ''' as "03" or " 3" matches no case and throws.
    ''' </summary>
    Public Function MesExtenso() As String
        Dim str_retorno As String

        Try
            Select Case _mes
                Case Is = "1"
                    str_retorno = "Janeiro"
                Case Is = "2"
                    str_retorno = "Fevereiro"
                Case Is = "3"
                    str_retorno = "Março"
                Case Is = "4"
                    str_retorno = "Abril"
                Case Is = "5"
                    str_retorno = "Maio"
                Case Is = "6"
                    str_retorno = "Junho"
                Case Is = "7"
                    str_retorno = "Julho"
                Case Is = "8"
                    str_retorno = "Agosto"
                Case Is = "9"
                    str_retorno = "Setembro"
                Case Is = "10"
                    str_retorno = "Outubro"
                Case Is = "11"
                    str_retorno = "Novembro"
                Case Is = "12"
                    str_retorno = "Dezembro"
                Case Else
                    Throw New ArgumentException("Mês Informado não existe.")
            End Select

            Return str_retorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the description of the first active holiday on the given day and month from any
    ''' store, as an Object because no return type is declared. When no row matches, the function
    ''' ends without a Return and yields Nothing. For example, Dia 25 and Mes 12 query dia='25' and
    ''' mes='12'.
    ''' </summary>
    Public Function BuscaFeriado(ByVal Dia As Double, ByVal Mes As Integer)
        Dim objDataTable As DataTable

        Try
            objDataTable = New DataTable

            objDataTable = RealizaConecaoMysqlDataTable("select descricao from gw_feriados where excluido=0 and dia='" & Dia & "' and mes='" & Mes & "'")

            If objDataTable.Rows.Count > 0 Then
                Return objDataTable.Rows(0).Item("descricao")
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

End Class
