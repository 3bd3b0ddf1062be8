' Holds one store's group and subgroup record (day-of-week flags, a start and end time for each
' day, a display order and an e-commerce category) and reads or writes it in the MySQL tables
' gw_grupo and gw_grupo_ordenacao. Callers set idlojaCadastro, plus grupo and subGrupo where a
' method filters on them, through the properties before calling anything else. The loaders fill
' DevExpress combo boxes, return DataTables, or copy a matched row back into the fields. Gravar
' saves the fields to both tables, and Excluir marks rows with excluido = 1 instead of removing
' them, which is why every query filters on excluido = 0. String fields pass through EscapaSql
' before being concatenated into SQL.
Imports MySql.Data.MySqlClient

Public Class cls_cadastro_grupo_subgrupo
    ''' <summary>
    ''' Store key that scopes every query and write in the class, so it must be set before any
    ''' method is called.
    ''' </summary>
    Private _idlojaCadastro As String
    Private _grupo As String
    Private _subGrupo As String
    ''' <summary>
    ''' Day-of-week flags, Monday (seg) through Sunday (dom), stored as integers and concatenated
    ''' unquoted into SQL by Gravar.
    ''' </summary>
    Private _seg As Integer
    Private _ter As Integer
    Private _qua As Integer
    Private _qui As Integer
    Private _sex As Integer
    Private _sab As Integer
    Private _dom As Integer
    ''' <summary>
    ''' Kept as a string and compared as text in SQL; Gravar resets other rows holding the same
    ''' value to 0.
    ''' </summary>
    Private _ordem As String
    ''' <summary>
    ''' Per-day start and end times, held as raw strings with no format check here; they are written
    ''' quoted into the hora_inicio_* and hora_final_* columns.
    ''' </summary>
    Private _horaInicialSeg As String
    Private _horaFinalSeg As String
    Private _horaInicialTer As String
    Private _horaFinalTer As String
    Private _horaInicialQua As String
    Private _horaFinalQua As String
    Private _horaInicialQui As String
    Private _horaFinalQui As String
    Private _horaInicialSex As String
    Private _horaFinalSex As String
    Private _horaInicialSab As String
    Private _horaFinalSab As String
    Private _horaInicialDom As String
    Private _horaFinalDom As String
    ''' <summary>
    ''' Written only by the UPDATE in Gravar and read back by CarregaInformacoesDiaSemana; neither
    ''' INSERT sets it.
    ''' </summary>
    Private _categoriaEcommerce As String

    Public Property CategoriaEcommerce() As String
        Get
            Return _categoriaEcommerce
        End Get
        Set(ByVal value As String)
            _categoriaEcommerce = value
        End Set
    End Property

    Public Property HoraFinalDom() As String
        Get
            Return _horaFinalDom
        End Get
        Set(ByVal value As String)
            _horaFinalDom = value
        End Set
    End Property

    Public Property HoraInicialDom() As String
        Get
            Return _horaInicialDom
        End Get
        Set(ByVal value As String)
            _horaInicialDom = value
        End Set
    End Property

    Public Property HoraFinalSab() As String
        Get
            Return _horaFinalSab
        End Get
        Set(ByVal value As String)
            _horaFinalSab = value
        End Set
    End Property

    Public Property HoraInicialSab() As String
        Get
            Return _horaInicialSab
        End Get
        Set(ByVal value As String)
            _horaInicialSab = value
        End Set
    End Property

    Public Property HoraFinalSex() As String
        Get
            Return _horaFinalSex
        End Get
        Set(ByVal value As String)
            _horaFinalSex = value
        End Set
    End Property

    Public Property HoraInicialSex() As String
        Get
            Return _horaInicialSex
        End Get
        Set(ByVal value As String)
            _horaInicialSex = value
        End Set
    End Property

    Public Property HoraFinalQui() As String
        Get
            Return _horaFinalQui
        End Get
        Set(ByVal value As String)
            _horaFinalQui = value
        End Set
    End Property

    Public Property HoraInicialQui() As String
        Get
            Return _horaInicialQui
        End Get
        Set(ByVal value As String)
            _horaInicialQui = value
        End Set
    End Property

    Public Property HoraFinalQua() As String
        Get
            Return _horaFinalQua
        End Get
        Set(ByVal value As String)
            _horaFinalQua = value
        End Set
    End Property

    Public Property HoraInicialQua() As String
        Get
            Return _horaInicialQua
        End Get
        Set(ByVal value As String)
            _horaInicialQua = value
        End Set
    End Property

    Public Property HoraFinalTer() As String
        Get
            Return _horaFinalTer
        End Get
        Set(ByVal value As String)
            _horaFinalTer = value
        End Set
    End Property

    Public Property HoraInicialTer() As String
        Get
            Return _horaInicialTer
        End Get
        Set(ByVal value As String)
            _horaInicialTer = value
        End Set
    End Property

    Public Property HoraFinalSeg() As String
        Get
            Return _horaFinalSeg
        End Get
        Set(ByVal value As String)
            _horaFinalSeg = value
        End Set
    End Property

    Public Property HoraInicialSeg() As String
        Get
            Return _horaInicialSeg
        End Get
        Set(ByVal value As String)
            _horaInicialSeg = value
        End Set
    End Property

    Public Property idlojaCadastro() As String
        Get
            Return _idlojaCadastro
        End Get
        Set(ByVal value As String)
            _idlojaCadastro = value
        End Set
    End Property

    Public Property grupo() As String
        Get
            Return _grupo
        End Get
        Set(ByVal value As String)
            _grupo = value
        End Set
    End Property

    Public Property subGrupo() As String
        Get
            Return _subGrupo
        End Get
        Set(ByVal value As String)
            _subGrupo = value
        End Set
    End Property

    Public Property seg() As Integer
        Get
            Return _seg
        End Get
        Set(ByVal value As Integer)
            _seg = value
        End Set
    End Property

    Public Property ter() As Integer
        Get
            Return _ter
        End Get
        Set(ByVal value As Integer)
            _ter = value
        End Set
    End Property

    Public Property qua() As Integer
        Get
            Return _qua
        End Get
        Set(ByVal value As Integer)
            _qua = value
        End Set
    End Property

    Public Property qui() As Integer
        Get
            Return _qui
        End Get
        Set(ByVal value As Integer)
            _qui = value
        End Set
    End Property

    Public Property sex() As Integer
        Get
            Return _sex
        End Get
        Set(ByVal value As Integer)
            _sex = value
        End Set
    End Property

    Public Property sab() As Integer
        Get
            Return _sab
        End Get
        Set(ByVal value As Integer)
            _sab = value
        End Set
    End Property

    Public Property dom() As Integer
        Get
            Return _dom
        End Get
        Set(ByVal value As Integer)
            _dom = value
        End Set
    End Property

    Public Property ordem() As String
        Get
            Return _ordem
        End Get
        Set(ByVal value As String)
            _ordem = value
        End Set
    End Property

    ''' <summary>
    ''' Escapes a value for embedding inside single quotes in SQL. Nothing and "" are returned
    ''' unchanged, because concatenating Nothing with &amp; yields an empty string anyway.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If String.IsNullOrEmpty(valor) Then
            Return valor
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Lists the distinct e-commerce categories already used by this store's active groups. GROUP
    ''' BY collapses duplicates, so 5 rows sharing 2 categories give 2 items.
    ''' </summary>
    Public Sub CarregaCategoriaEcommerce(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            Dim dtCategoria As New DataTable
            Dim i As Integer
            ' Clearing first means a failed query leaves the combo empty rather than showing
            ' another store's entries.
            Combo.Properties.Items.Clear()
            dtCategoria = RealizaConecaoMysqlDataTable("SELECT categoria_ecommerce FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' GROUP BY categoria_ecommerce")
            If dtCategoria.Rows.Count > 0 Then
                For i = 0 To dtCategoria.Rows.Count - 1
                    Combo.Properties.Items.Add(dtCategoria.Rows(i)("categoria_ecommerce"))
                Next
            End If
            dtCategoria = Nothing
        Catch ex As Exception
            ' Unlike most methods here, errors are logged through GravaErroGeral and swallowed, so
            ' the caller never learns that loading failed.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the combo with each distinct group name of the store; errors are logged and swallowed
    ''' as in CarregaCategoriaEcommerce.
    ''' </summary>
    Public Sub CarregaGrupoCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            Dim dt As New DataTable
            Dim i As Integer
            Combo.Properties.Items.Clear()
            dt = RealizaConecaoMysqlDataTable("SELECT grupo FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' GROUP BY grupo")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    Combo.Properties.Items.Add(dt.Rows(i)("grupo"))
                Next
            End If
            dt = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' With Grupo True (the default) only subgroups of the current grupo property are listed, so
    ''' set it first; with False every subgroup of the store is listed, regardless of group.
    ''' </summary>
    Public Sub CarregaSubGrupoCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit, Optional Grupo As Boolean = True)
        Try
            Dim dt As New DataTable
            Dim i As Integer
            Combo.Properties.Items.Clear()
            Select Case Grupo
                Case True
                    ' Group text goes through RemoveAcentos before escaping, so the comparison
                    ' uses the output of that helper rather than the raw property value.
                    dt = RealizaConecaoMysqlDataTable("SELECT subgrupo FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo = '" & EscapaSql(RemoveAcentos(_grupo)) & "' GROUP BY subgrupo")
                Case False
                    dt = RealizaConecaoMysqlDataTable("SELECT subgrupo FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' GROUP BY subgrupo")
            End Select
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    Combo.Properties.Items.Add(dt.Rows(i)("subgrupo"))
                Next
            End If
            dt = Nothing
        Catch ex As Exception
            ' Rethrown as ArgumentException carrying only the message, so the original exception
            ' type and stack are not passed on.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the row for the current store, grupo and subGrupo and copies its day flags, times
    ''' and category into the fields. The property getters then expose the loaded values.
    ''' </summary>
    Public Sub CarregaInformacoesDiaSemana()
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("SELECT * FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo = '" & EscapaSql(RemoveAcentos(_grupo)) & "' AND subgrupo = '" & EscapaSql(RemoveAcentos(_subGrupo)) & "'")
            ' When nothing matches, the fields keep whatever they held before, so stale values
            ' from an earlier lookup can remain.
            If dt.Rows.Count > 0 Then
                ' Only the first matching row is used. A NULL column would make CInt or CStr
                ' throw, which surfaces as an ArgumentException.
                _seg = CInt(dt.Rows(0)("seg"))
                _ter = CInt(dt.Rows(0)("ter"))
                _qua = CInt(dt.Rows(0)("qua"))
                _qui = CInt(dt.Rows(0)("qui"))
                _sex = CInt(dt.Rows(0)("sex"))
                _sab = CInt(dt.Rows(0)("sab"))
                _dom = CInt(dt.Rows(0)("dom"))
                _categoriaEcommerce = CStr(dt.Rows(0)("categoria_ecommerce"))
                _horaInicialSeg = CStr(dt.Rows(0)("hora_inicio_seg"))
                _horaFinalSeg = CStr(dt.Rows(0)("hora_final_seg"))
                _horaInicialTer = CStr(dt.Rows(0)("hora_inicio_ter"))
                _horaFinalTer = CStr(dt.Rows(0)("hora_final_ter"))
                _horaInicialQua = CStr(dt.Rows(0)("hora_inicio_qua"))
                _horaFinalQua = CStr(dt.Rows(0)("hora_final_qua"))
                _horaInicialQui = CStr(dt.Rows(0)("hora_inicio_qui"))
                _horaFinalQui = CStr(dt.Rows(0)("hora_final_qui"))
                _horaInicialSex = CStr(dt.Rows(0)("hora_inicio_sex"))
                _horaFinalSex = CStr(dt.Rows(0)("hora_final_sex"))
                _horaInicialSab = CStr(dt.Rows(0)("hora_inicio_sab"))
                _horaFinalSab = CStr(dt.Rows(0)("hora_final_sab"))
                _horaInicialDom = CStr(dt.Rows(0)("hora_inicio_dom"))
                _horaFinalDom = CStr(dt.Rows(0)("hora_final_dom"))
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads just the ordem of the current store/group/subgroup row into _ordem, leaving it
    ''' unchanged when no row matches.
    ''' </summary>
    Public Sub CarregaInformacoesOrdem()
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("SELECT ordem FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo = '" & EscapaSql(RemoveAcentos(_grupo)) & "' AND subgrupo = '" & EscapaSql(RemoveAcentos(_subGrupo)) & "'")
            If dt.Rows.Count > 0 Then
                _ordem = CStr(dt.Rows(0)("ordem"))
            End If
            dt = Nothing
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the store's distinct group names into a new one-column table titled "Descrição",
    ''' suitable for binding to a display grid.
    ''' </summary>
    Public Function CarregaInformacoesGrupo() As DataTable
        Try
            Dim dtConsulta As New DataTable
            Dim dt As New DataTable
            Dim i As Integer
            dt.Columns.Add("Descrição", GetType(String))
            ' Returns an empty table (column present, no rows) when the store has no active
            ' groups.
            dtConsulta = RealizaConecaoMysqlDataTable("SELECT grupo FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' GROUP BY grupo")
            If dtConsulta.Rows.Count > 0 Then
                For i = 0 To dtConsulta.Rows.Count - 1
                    dt.Rows.Add(dtConsulta.Rows(i)("grupo"))
                Next
            End If
            dtConsulta = Nothing
            Return dt
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the query result directly, with raw column names subgrupo, ordem and
    ''' categoria_ecommerce, for every subgroup of the current grupo.
    ''' </summary>
    Public Function CarregaSubGrupoGrupoSelecionado() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT subgrupo, ordem,categoria_ecommerce FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo = '" & EscapaSql(RemoveAcentos(_grupo)) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same query as CarregaSubGrupoGrupoSelecionado, but the values are copied into a new table
    ''' whose columns are renamed Descrição, Ordem and Ecommerce.
    ''' </summary>
    Public Function CarregaInformacoesSubGrupo() As DataTable
        Try
            Dim dtConsulta As New DataTable
            Dim dt As New DataTable
            Dim i As Integer
            dt.Columns.Add("Descrição", GetType(String))
            dt.Columns.Add("Ordem", GetType(String))
            dt.Columns.Add("Ecommerce", GetType(String))
            dtConsulta = RealizaConecaoMysqlDataTable("SELECT subgrupo, ordem,categoria_ecommerce FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo = '" & EscapaSql(RemoveAcentos(_grupo)) & "'")
            If dtConsulta.Rows.Count > 0 Then
                For i = 0 To dtConsulta.Rows.Count - 1
                    ' Values are added by position, so the order of the three columns above must
                    ' match this argument order.
                    dt.Rows.Add(dtConsulta.Rows(i)("subgrupo"), dtConsulta.Rows(i)("ordem"), dtConsulta.Rows(i)("categoria_ecommerce"))
                Next
            End If
            dtConsulta = Nothing
            Return dt
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' One row per group, sorted by name; id and subgrupo come from whichever row MySQL picks for
    ''' each group.
    ''' </summary>
    Public Function CarregaGruposAgrupados() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT id, grupo, subgrupo FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' group by grupo ORDER BY grupo asc")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists every active group/subgroup pair of the store with its id, ordered by group, copied
    ''' into string-typed columns.
    ''' </summary>
    Public Function CarregaInformacoesImpressao() As DataTable
        Try
            Dim dtConsulta As New DataTable
            Dim dt As New DataTable
            Dim i As Integer
            dt.Columns.Add("id", GetType(String))
            dt.Columns.Add("grupo", GetType(String))
            dt.Columns.Add("subgrupo", GetType(String))
            dtConsulta = RealizaConecaoMysqlDataTable("SELECT id, grupo, subgrupo FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' ORDER BY grupo asc")
            If dtConsulta.Rows.Count > 0 Then
                For i = 0 To dtConsulta.Rows.Count - 1
                    dt.Rows.Add(dtConsulta.Rows(i)("id"), dtConsulta.Rows(i)("grupo"), dtConsulta.Rows(i)("subgrupo"))
                Next
            End If
            dtConsulta = Nothing
            Return dt
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Upserts the current fields into gw_grupo, then mirrors the order and day flags into
    ''' gw_grupo_ordenacao. Returns True on success; every failure, including the duplicate check,
    ''' is rethrown as ArgumentException.
    ''' </summary>
    Public Function Gravar() As Boolean
        Try
            Dim dt As New DataTable
            Dim idgrupo As Double
            ' A subgroup name may belong to only one group per store: finding it under any other
            ' group aborts the save before anything is written.
            dt = RealizaConecaoMysqlDataTable("select * from gw_grupo where excluido=0 and idloja='" & EscapaSql(_idlojaCadastro) & "' and subgrupo='" & EscapaSql(_subGrupo) & "' and grupo<>'" & EscapaSql(_grupo) & "'")
            If (dt.Rows.Count > 0) Then
                ' The message names the first conflicting group found.
                Throw New Exception("Já existe este subgrupo cadastrado no grupo: " & dt.Rows(0)("grupo"))
            End If
            ' Frees the chosen order slot: any row of this store already at _ordem drops to 0. For
            ' example, saving B with ordem 3 while A holds 3 leaves A at 0. The row being saved
            ' may also be reset here, but the UPDATE below restores its value.
            RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET ordem = 0 WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND ordem = '" & EscapaSql(_ordem) & "'")
            ' Same reset in the ordering table, so both tables agree on who holds the slot.
            RealizaConecaoMysqlDataTable("UPDATE gw_grupo_ordenacao SET ordem = 0 WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND ordem = '" & EscapaSql(_ordem) & "'")
            ' Finds an existing row for this exact group/subgroup pair, taking the first id when
            ' several match.
            dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo = '" & EscapaSql(_grupo) & "' AND subgrupo = '" & EscapaSql(_subGrupo) & "'")
            If dt.Rows.Count > 0 Then
                idgrupo = CDbl(dt.Rows(0)("id"))
            Else
                dt = Nothing
                ' The INSERT writes only the basic columns; times and category are filled by the
                ' UPDATE that follows for both new and existing rows.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_grupo (grupo, subgrupo, ordem, seg, ter, qua, qui, sex, sab, dom, idloja, codigo_operador, nome_operador, datahora) VALUES ('" & EscapaSql(_grupo) & "', '" & EscapaSql(_subGrupo) & "', '" & EscapaSql(_ordem) & "', " & _seg & ", " & _ter & ", " & _qua & ", " & _qui & ", " & _sex & ", " & _sab & ", " & _dom & ", '" & EscapaSql(_idlojaCadastro) & "', '" & EscapaSql(CodigoUsuarioAbertura) & "', '" & EscapaSql(NomeUsuarioAbertura) & "', '" & ObterDataHoraPadraoMysql() & "')")
                ' Re-selects by group and subgroup to obtain the id of the row just inserted.
                dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo = '" & EscapaSql(_grupo) & "' AND subgrupo = '" & EscapaSql(_subGrupo) & "'")
                If dt.Rows.Count > 0 Then
                    idgrupo = CDbl(dt.Rows(0)("id"))
                Else
                    ' Reached only if the inserted row cannot be found again with the same
                    ' filters.
                    Throw New Exception("Não foi possível selecionar o grupo e subgrupo!")
                End If
            End If
            ' Writes every field onto the row found or created above; the id is quoted as text,
            ' for example 42 becomes '42'. Empty time fields are stored as empty strings.
            RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET ordem = '" & EscapaSql(_ordem) & "', seg= " & _seg & ", ter= " & _ter & ", qua= " & _qua & ", qui= " & _qui & ", sex= " & _sex & ", sab= " & _sab & ", dom= " & _dom &
                                         ",hora_inicio_seg='" & EscapaSql(_horaInicialSeg) &
                                         "',hora_final_seg='" & EscapaSql(_horaFinalSeg) &
                                         "',hora_inicio_ter='" & EscapaSql(_horaInicialTer) &
                                         "',hora_final_ter='" & EscapaSql(_horaFinalTer) &
                                         "',hora_inicio_qua='" & EscapaSql(_horaInicialQua) &
                                         "',hora_final_qua='" & EscapaSql(_horaFinalQua) &
                                         "',hora_inicio_qui='" & EscapaSql(_horaInicialQui) &
                                         "',hora_final_qui='" & EscapaSql(_horaFinalQui) &
                                         "',hora_inicio_sex='" & EscapaSql(_horaInicialSex) &
                                         "',hora_final_sex='" & EscapaSql(_horaFinalSex) &
                                         "',hora_inicio_sab='" & EscapaSql(_horaInicialSab) &
                                         "',hora_final_sab='" & EscapaSql(_horaFinalSab) &
                                         "',hora_inicio_dom='" & EscapaSql(_horaInicialDom) &
                                         "',hora_final_dom='" & EscapaSql(_horaFinalDom) &
                                         "',categoria_ecommerce='" & EscapaSql(_categoriaEcommerce) &
                                         "' WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND id = '" & idgrupo & "'")
            'Grava informação no grupo ordenação
            dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo_ordenacao WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo = '" & EscapaSql(_grupo) & "' AND subgrupo = '" & EscapaSql(_subGrupo) & "'")
            ' gw_grupo_ordenacao receives only the order and day flags, not the times or category,
            ' updated in place when the pair already exists there.
            If dt.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("UPDATE gw_grupo_ordenacao SET ordem = '" & EscapaSql(_ordem) & "', seg= " & _seg & ", ter= " & _ter & ", qua= " & _qua & ", qui= " & _qui & ", sex= " & _sex & ", sab= " & _sab & ", dom= " & _dom & " WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND id = '" & dt.Rows(0)("id") & "'")
                dt = Nothing
            Else
                dt = Nothing
                ' Otherwise a new ordering row is inserted; the timestamp column here is named
                ' data, not datahora as in gw_grupo.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_grupo_ordenacao (grupo, subgrupo, ordem, seg, ter, qua, qui, sex, sab, dom, idloja, codigo_operador, nome_operador, data) VALUES ('" & EscapaSql(_grupo) & "', '" & EscapaSql(_subGrupo) & "', '" & EscapaSql(_ordem) & "', " & _seg & ", " & _ter & ", " & _qua & ", " & _qui & ", " & _sex & ", " & _sab & ", " & _dom & ", '" & EscapaSql(_idlojaCadastro) & "', '" & EscapaSql(CodigoUsuarioAbertura) & "', '" & EscapaSql(NomeUsuarioAbertura) & "', '" & ObterDataHoraPadraoMysql() & "')")
            End If
            Return True
        Catch ex As Exception
            ' Only the message is kept, so callers get the duplicate-subgroup text or the database
            ' error text as an ArgumentException.
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes rows in both tables by setting excluido = 1; the rows stay stored but disappear
    ''' from every query in this class.
    ''' </summary>
    Public Function Excluir() As Boolean
        Try
            ' Nothing also equals "" under VB string comparison, so an unset subgroup takes this
            ' branch and removes the whole group with all its subgroups.
            If _subGrupo = "" Then
                RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET excluido = 1 WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo= '" & EscapaSql(_grupo) & "'")
                RealizaConecaoMysqlDataTable("UPDATE gw_grupo_ordenacao SET excluido = 1 WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo= '" & EscapaSql(_grupo) & "'")
            Else
                ' Otherwise only the one group/subgroup pair is removed, in gw_grupo and in the
                ' ordering table alike.
                RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET excluido = 1 WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo= '" & EscapaSql(_grupo) & "' AND subgrupo = '" & EscapaSql(_subGrupo) & "'")
                RealizaConecaoMysqlDataTable("UPDATE gw_grupo_ordenacao SET excluido = 1 WHERE excluido = 0 AND idloja = '" & EscapaSql(_idlojaCadastro) & "' AND grupo= '" & EscapaSql(_grupo) & "' AND subgrupo = '" & EscapaSql(_subGrupo) & "'")
            End If
            ' Always True when no exception occurs, even if no row matched the filters.
            Return True
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

End Class
