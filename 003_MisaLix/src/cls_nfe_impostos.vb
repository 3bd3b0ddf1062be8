Public Class cls_nfe_impostos

    Public RegimeEmpresa As RegimeEmpresa


    Public GrupoICMS As GrupoICMS


    ' Classes que armazenaram os dados de impostos
    Public ICMS00 As cls_ICMS00 = New cls_ICMS00
    ''' <summary>
    ''' Every group is created up front, so none is Nothing when the object is built.
    ''' </summary>
    Public ICMS10 As cls_ICMS10 = New cls_ICMS10
    Public ICMS20 As cls_ICMS20 = New cls_ICMS20
    Public ICMS30 As cls_ICMS30 = New cls_ICMS30
    Public ICMS40 As cls_ICMS40 = New cls_ICMS40
    Public ICMS51 As cls_ICMS51 = New cls_ICMS51
    Public ICMS60 As cls_ICMS60 = New cls_ICMS60
    Public ICMS70 As cls_ICMS70 = New cls_ICMS70
    Public ICMS90 As cls_ICMS90 = New cls_ICMS90
    Public ICMSPart As cls_ICMSPart = New cls_ICMSPart
    Public ICMSInterEstadual As cls_icms_interestadual = New cls_icms_interestadual
    Public ICMSST As cls_ICMSST = New cls_ICMSST

    ' Impostos quando empresa Simples Nacional
    Public ICMSSN101 As cls_ICMSSN101 = New cls_ICMSSN101
    Public ICMSSN102 As cls_ICMSSN102 = New cls_ICMSSN102
    Public ICMSSN103 As cls_ICMSSN103 = New cls_ICMSSN103
    Public ICMSSN201 As cls_ICMSSN201 = New cls_ICMSSN201
    Public ICMSSN202 As cls_ICMSSN202 = New cls_ICMSSN202
    Public ICMSSN300 As cls_ICMSSN300 = New cls_ICMSSN300
    Public ICMSSN400 As cls_ICMSSN400 = New cls_ICMSSN400
    Public ICMSSN500 As cls_ICMSSN500 = New cls_ICMSSN500
    Public ICMSSN900 As cls_ICMSSN900 = New cls_ICMSSN900


    Public PIS As cls_nfe_pis = New cls_nfe_pis
    Public COFINS As cls_nfe_cofins = New cls_nfe_cofins
    Public IPI As cls_nfe_ipi = New cls_nfe_ipi

    ' Dados de controle para saber o item da nota fiscal
    Private _idLojaCadastro As Integer
    ''' <summary>
    ''' Chave da tabela gw_nota_cadastro</summary>
    ''' <remarks>Utilizado para amarrar os dados de impostos com o item da nota fiscal</remarks>
    Public Property IdLojaCadastro() As Integer
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Integer)
            _idLojaCadastro = value
        End Set
    End Property


    Private _numeroControle As Double
    ''' <summary>
    ''' Número de controle da nota </summary>
    ''' <remarks>Utilizado para amarrar os dados de impostos com o item da nota fiscal</remarks>
    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(ByVal value As Double)
            _numeroControle = value
        End Set
    End Property


    ''' <summary>
    ''' Holds the small-business ICMS credit rate last read by ObterValorCreditoNFe.
    ''' </summary>
    Private _aliquota As Decimal
    Public Property Aliquota() As Decimal
        Get
            Return _aliquota
        End Get
        Set(ByVal value As Decimal)
            _aliquota = value
        End Set
    End Property


    ''' <summary>
    ''' Método que obtém o valor de crédito de icms quando empresa do simples nacional
    ''' </summary>
    ''' <returns>decimal</returns>
    ''' <remarks>Método deve ser utilizado para obter o valor de crédito de ICMS quando a empresa do Simples Nacional</remarks>
    Public Function ObterValorCreditoNFe() As Decimal


        Try
            Dim dt As New DataTable()
            ' Sums the credit over every non-deleted ICMS row of this invoice for the store; the
            ' rate column comes back from a row of that same set.
            dt = RealizaConecaoMysqlDataTable("select sum(101_vCredICMSSN) as total,101_pCredSN from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dt.Rows.Count > 0 Then
                ' A NULL total means no non-deleted rows matched, so 0 is returned and Aliquota
                ' keeps its previous value.
                If Not IsDBNull(dt.Rows(0)("total")) Then
                    ' Aliquota is filled here only, from the text of the rate column, and only
                    ' when a total exists.
                    _aliquota = dt.Rows(0)("101_pCredSN").ToString()
                    Return CType(dt.Rows(0)("total"), Decimal)
                Else
                    Return 0
                End If
            Else
                Throw New System.Exception("Nota fiscal não foi encontrada,operação cancelada!")
            End If

        Catch ex As Exception
            ' Callers receive only the message text in a plain Exception; the original exception
            ' type is not carried.
            Throw New System.Exception(ex.Message)
        End Try

    End Function

End Class
