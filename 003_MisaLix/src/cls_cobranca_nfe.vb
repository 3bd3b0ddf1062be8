' Records, deletes and lists payment installments for one invoice in the gw_nota_faturamento MySQL
' table, where each invoice's rows are picked out by store id and control number. Callers set the
' properties and then call GravaFaturamento. It checks that the new running total stays within
' ValorBaseCalculo, inserts a row when there is no existing id, and then updates that row with the
' installment data. ObterValorLancado sums the non-deleted amounts and is shared by that check and
' by VerificaExisteFaturamentoPendenteLancamento. Every public method rethrows any failure as a
' new Exception that keeps only the message.
Imports MisaLix.MdlFuncoesGerais

Public Class cls_cobranca_nfe
    Private _nFat As String
    Private _vOrig As String
    Private _vDesc As String
    Private _vLiq As String
    Private _nDup As String
    Private _dVenc As String
    Private _vDup As String
    ''' <summary>
    ''' Holds the gw_nota_faturamento id of an existing row; a non-numeric value, including Nothing
    ''' or empty, makes GravaFaturamento insert a new row, while ExcluiFatura always targets it.
    ''' </summary>
    Private _idLancamento As String
    ''' <summary>
    ''' Together with _idLojaCadastro, it selects the set of rows belonging to one invoice in every
    ''' query of this class.
    ''' </summary>
    Private _numeroControle As Double
    Private _numeroOrcamento As Double
    Private _dataEmissao As DateTime
    Private _idLojaCadastro As Double
    ''' <summary>
    ''' Ceiling for the sum of installments in GravaFaturamento and the target value compared in
    ''' VerificaExisteFaturamentoPendenteLancamento.
    ''' </summary>
    Private _valorBaseCalculo As Double
    Private _totalNota As Double

    Public Property TotalNota() As Double
        Get
            Return Me._totalNota
        End Get
        Set(value As Double)
            Me._totalNota = value
        End Set
    End Property
    Public Property ValorBaseCalculo() As Double
        Get
            Return Me._valorBaseCalculo
        End Get
        Set(value As Double)
            Me._valorBaseCalculo = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Double
        Get
            Return Me._idLojaCadastro
        End Get
        Set(value As Double)
            Me._idLojaCadastro = value
        End Set
    End Property
    Public Property DataEmissao() As DateTime
        Get
            Return Me._dataEmissao
        End Get
        Set(value As DateTime)
            Me._dataEmissao = value
        End Set
    End Property
    Public Property NumeroOrcamento() As Double
        Get
            Return Me._numeroOrcamento
        End Get
        Set(value As Double)
            Me._numeroOrcamento = value
        End Set
    End Property
    Public Property NumeroControle() As Double
        Get
            Return Me._numeroControle
        End Get
        Set(value As Double)
            Me._numeroControle = value
        End Set
    End Property
    Public Property IdLancamento() As String
        Get
            Return Me._idLancamento
        End Get
        Set(value As String)
            Me._idLancamento = value
        End Set
    End Property
    Public Property vDup() As String
        Get
            Return Me._vDup
        End Get
        Set(value As String)
            Me._vDup = value
        End Set
    End Property
    Public Property dVenc() As String
        Get
            Return Me._dVenc
        End Get
        Set(value As String)
            Me._dVenc = value
        End Set
    End Property
    Public Property nDup() As String
        Get
            Return Me._nDup
        End Get
        Set(value As String)
            Me._nDup = value
        End Set
    End Property
    Public Property vLiq() As String
        Get
            Return Me._vLiq
        End Get
        Set(value As String)
            Me._vLiq = value
        End Set
    End Property
    Public Property vDesc() As String
        Get
            Return Me._vDesc
        End Get
        Set(value As String)
            Me._vDesc = value
        End Set
    End Property
    Public Property vOrig() As String
        Get
            Return Me._vOrig
        End Get
        Set(value As String)
            Me._vOrig = value
        End Set
    End Property
    Public Property nFat() As String
        Get
            Return Me._nFat
        End Get
        Set(value As String)
            Me._nFat = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal, e.g.
    ''' a'b becomes a''b and a\b becomes a\\b; Nothing yields an empty literal.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Sub GravaFaturamento()
        Try
            'gerar identificador para faturamento
            Dim sequencia As Double
            sequencia = 0
            Dim tabela As New DataTable
            tabela = New DataTable

            Dim valorLancado As Double
            Dim valor_total_lancado As Double

            ' The stored sum plus this installment: with 60 already recorded, vDup "50" and a base
            ' of 100, the total 110 exceeds 100 and the save is refused before anything is
            ' written.
            valorLancado = ObterValorLancado()
            valor_total_lancado = valorLancado + CDbl(Me._vDup)

            ' Both sides go through the same two-decimal formatting and CDec, so the comparison is
            ' made on the formatted amounts rather than on the raw Doubles.
            If (CDec(FormataMoedaBrasil2CasasDecimais(valor_total_lancado)) > CDec(FormataMoedaBrasil2CasasDecimais(Me._valorBaseCalculo))) Then
                Throw New Exception("Total Lançado superior ao total da nota fiscal,operação cancelada!")
            End If

            If (Not IsNumeric(Me._idLancamento)) Then
                ' Inserts only store, cashier, operator and control number; every installment
                ' field is written afterwards by the shared update below.
                RealizaConecaoMysqlDataTable("insert into gw_nota_faturamento (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle) values (" & "'" & Me._idLojaCadastro & "'" & "," & "'" & EscapaSql(mdllicenca.NumeroCaixa) & "'" & "," & "'" & EscapaSql(MdlFuncoesGerais.CodigoUsuarioAbertura) & "'" & "," & "'" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "'" & "," & "'" & Me._numeroControle & "'" & ")")
                ' Reads back the newest non-deleted row for this store and control number, relying
                ' on the descending id order to pick the row just inserted.
                tabela = RealizaConecaoMysqlDataTable("select id from gw_nota_faturamento where excluido=0 and idloja='" & Me._idLojaCadastro & "' and numero_controle='" & Me._numeroControle & "'" & " order by id desc limit 0,1")
                If (tabela.Rows.Count > 0) Then
                    sequencia = tabela.Rows(0)("id")
                Else
                    ' Raised only if the freshly inserted row cannot be read back, so no update
                    ' runs against an unknown id.
                    Throw New Exception("Não foi possível selecionar o faturamento,operação cancelada!")
                End If

            Else
                ' The numeric string is converted implicitly to Double, and the update then
                ' targets the existing row.
                sequencia = Me._idLancamento
            End If

            ' Runs for both new and existing rows; dVenc and vDup are strings handed to the MySQL
            ' date and money formatters, and the row's datahora is refreshed on each save.
            RealizaConecaoMysqlDataTable("update gw_nota_faturamento set datahora=" & "'" & ObterDataHoraPadraoMysql() & "',data_base=" & "'" & FormataDataMysql(Me._dataEmissao) & "',numero_orcamento=" & "'" & Me._numeroOrcamento & "',numero_duplicata=" & "'" & EscapaSql(Me._nDup) & "',data_vencimento=" & "'" & FormataDataMysql(Me._dVenc) & "',valor_duplicata=" & "'" & FormataMoedaMysql(Me._vDup) & "'" & " where id=" & "'" & sequencia & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft delete: setting excluido=1 removes the row from every query here, since they all filter
    ''' excluido=0, and the operator and time of deletion are recorded.
    ''' </summary>
    Public Sub ExcluiFatura()
        Try
            RealizaConecaoMysqlDataTable("update gw_nota_faturamento set excluido=1,codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "'" & " where id=" & "'" & EscapaSql(Me._idLancamento) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Function CarregaFaturaLancada() As DataTable
        Try
            Dim tabela As New DataTable
            Dim tabelaResultado As New DataTable
            Dim total_duplicata As Double
            ' Seven columns are defined, but each row gets values only for the first four; Total
            ' Nota, Total Lançado and Valor Pendente stay DBNull.
            tabelaResultado.Columns.Add("Nº Duplicata", GetType(String))
            tabelaResultado.Columns.Add("Vencimento", GetType(DateTime))
            tabelaResultado.Columns.Add("Valor", GetType(Double))
            tabelaResultado.Columns.Add("id", GetType(Double))
            tabelaResultado.Columns.Add("Total Nota", GetType(Double))
            tabelaResultado.Columns.Add("Total Lançado", GetType(Double))
            tabelaResultado.Columns.Add("Valor Pendente", GetType(Double))


            total_duplicata = 0

            tabela = RealizaConecaoMysqlDataTable("select * from gw_nota_faturamento where excluido=0 and idloja='" & Me._idLojaCadastro & "' and numero_controle='" & Me._numeroControle & "'")
            If (tabela.Rows.Count > 0) Then
                For i = 0 To tabela.Rows.Count - 1 Step 1
                    ' Rows.Add fills the columns by position, so the value order must match the
                    ' column order declared above.
                    tabelaResultado.Rows.Add(tabela.Rows(i)("numero_duplicata"), tabela.Rows(i)("data_vencimento"), tabela.Rows(i)("valor_duplicata"), tabela.Rows(i)("id"))
                    total_duplicata = total_duplicata + CDbl(tabela.Rows(i)("valor_duplicata"))
                Next
            End If
            Return tabelaResultado
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' True only when something has been recorded and its sum differs from ValorBaseCalculo: with a
    ''' base of 100, a sum of 60 gives True, while 0 or exactly 100 gives False. The comparison uses
    ''' raw Doubles, without rounding.
    ''' </summary>
    Public Function VerificaExisteFaturamentoPendenteLancamento() As Boolean
        Try
            Dim valorLancado As Double
            valorLancado = ObterValorLancado()
            If (valorLancado > 0) Then
                If (valorLancado <> Me._valorBaseCalculo) Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function ObterValorLancado() As Double
        Try
            Dim tabela As New DataTable
            tabela = New DataTable
            ' SUM over an empty match still returns one row holding NULL, which is why the DBNull
            ' check below maps that case to 0.
            tabela = RealizaConecaoMysqlDataTable("select sum(valor_duplicata) as valor_duplicata from gw_nota_faturamento where excluido=0 and idloja='" & Me._idLojaCadastro & "' and numero_controle='" & Me._numeroControle & "'")
            If (tabela.Rows.Count > 0) Then
                If (Not IsDBNull(tabela.Rows(0)("valor_duplicata"))) Then
                    ' The column value is converted implicitly to the Double return type.
                    Return tabela.Rows(0)("valor_duplicata")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
