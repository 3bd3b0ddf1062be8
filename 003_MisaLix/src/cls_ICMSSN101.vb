' Computes a credit value for one product line and stores it as a row of gw_nota_icms keyed by
' store, control number and product code. GravaImposto first derives vCredICMSSN from the base
' value and pCredSN. It then finds the matching non-deleted row, inserting a skeleton row and
' re-reading its id when none exists. Finally it writes every field with one update by id, so all
' properties should be set before the call.
Imports MySql.Data.MySqlClient
Public Class cls_ICMSSN101
    ''' <summary>
    ''' GravaImposto reads these auto-properties through their implicit underscore backing fields,
    ''' which Visual Basic matches without regard to case, such as _idLojaCadastro for
    ''' IdLojaCadastro.
    ''' </summary>
    Property ValorBaseCalculo As Double
    Property GrupoIcms As String
    Property DescricaoProduto As String
    Property IdLojaCadastro As Double
    Property CodigoProduto As Double
    Property DataEmissao As DateTime
    Property NumeroOrcamento As Double
    Property NumeroControle As Double
    Property vCredICMSSN As String
    Property pCredSN As String
    Property CSOSN As String
    Property orig As String
    Public Sub GravaImposto()
        Dim dt As New DataTable
        Dim id As Double = 0

        Try

            ' This overwrites any vCredICMSSN the caller set, so the stored credit always follows
            ' ValorBaseCalculo and pCredSN.
            vCredICMSSN = CalculaPorcentagemValorReal(_ValorBaseCalculo, pCredSN)

            'se o icms ainda nao existir grava imposto,se nao atualiza o imposto
            dt = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            ' Only rows with excluido=0 count. When several rows match, the first row's id is used
            ' and the others are left untouched.
            If dt.Rows.Count > 0 Then
                id = dt.Rows(0)("id")
            Else
                'CASO O ICMS AINDA NAO TENHA SIDO CADASTRADO,ANTES DO UPDATE,FAZ UM INSERT
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _
                                             _idLojaCadastro & "','" & _
                                             MySqlHelper.EscapeString(If(NumeroCaixa, "")) & "','" & _
                                             MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "','" & _
                                             MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & _
                                             _numeroControle & "','" & _
                                             CodigoProduto & "')")
                'DEPOIS FAZ UM SELECT PARA PEGAR O ID GERADO
                dt = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                ' The insert sets only the key columns plus NumeroCaixa, CodigoUsuarioAbertura and
                ' NomeUsuarioAbertura, with null mapped to an empty string. The id comes from
                ' rerunning the same select, because the insert call's result is not read.
                If dt.Rows.Count > 0 Then
                    id = dt.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If

            'se chegou aqui é porque já tem um id para dar update
            RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & _
                    "',data_base='" & FormataDataMysql(_dataEmissao) & _
                                         "',numero_orcamento='" & _numeroOrcamento & _
                                         "',codigo_produto='" & _codigoProduto & _
                                         "',descricao='" & MySqlHelper.EscapeString(If(_descricaoProduto, "")) & _
                                         "',101_orig='" & MySqlHelper.EscapeString(If(_orig, "")) & _
                                         "',101_CSOSN='" & MySqlHelper.EscapeString(If(_CSOSN, "")) & _
                    "',grupo_icms='" & MySqlHelper.EscapeString(If(_grupoIcms, "")) & _
                "',101_pCredSN='" & FormataMoedaMysql(_pCredSN) & _
                "',101_vCredICMSSN='" & FormataMoedaMysql(_vCredICMSSN) & _
                "' where id='" & id & "'")

        Catch ex As Exception
            ' Rewrapping keeps only the message text. The original exception type, inner exception
            ' and stack trace do not reach the caller.
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
