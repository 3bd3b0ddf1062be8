' Saves and soft-deletes installment rows (duplicatas) of a purchase invoice entry in the MySQL
' table gw_compras_duplicatas. It reads state held elsewhere in the partial class: the store id,
' the control number, IdentificacaoNFe, Fornecedor and Faturamento. GravaFatura validates those
' values, then either updates the matching undeleted row or inserts a new one. ExcluiFatura marks
' a row as deleted by its id and records the operator. Both build SQL text by concatenation, pass
' free-text values through EscapaSql, and rethrow any failure as a new exception carrying only the
' message.
Imports System.Data
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Public Class cls_entrada_nota


    ''' <summary>
    ''' Every check throws before any SQL runs, so a bad field leaves the table unchanged. The
    ''' function never returns False: it either returns True or throws.
    ''' </summary>
    Public Function GravaFatura() As Boolean

        Try

            ' These checks only test convertibility. For example, IsNumeric("12") is True and
            ' IsNumeric("") is False. The values that pass are later placed in the SQL text
            ' without EscapaSql.
            If Not IsNumeric(_idLojaCadastro) Then
                Throw New Exception("Id da loja não informado")
            End If

            If Not IsDate(IdentificacaoNFe.DataEmissao) Then
                Throw New Exception("data de emissão inválida!")
            End If

            If Not IsNumeric(Fornecedor.CodigoFornecedor) Then
                Throw New Exception("código do fornecedor inválido!")
            End If

            If Not IsDate(Faturamento.dVenc) Then
                Throw New Exception("data de vencimento inválida!")
            End If

            If Not IsNumeric(Faturamento.vDup) Then
                Throw New Exception("valor informado inválido!")
            End If

            If Not IsNumeric(_numeroControleNfe) Then
                Throw New Exception("numero de controle inválido!")
            End If

            '------------verifica se existe  a fatura---------------

            If Not Faturamento.nDup = "" Then

                Dim tabela_verifica_duplicidade As New DataTable


                ' A match needs the same store, installment number and control number
                ' among undeleted rows. A changed due date updates the existing row;
                ' only the first match is updated.
                tabela_verifica_duplicidade = RealizaConecaoMysqlDataTable("select id from gw_compras_duplicatas where excluido=0 and idloja='" & _idLojaCadastro & "' and nDup='" & EscapaSql(Faturamento.nDup) & "' and identradanfe='" & _numeroControleNfe & "'")

                'existe a fatura deve ser atualizda o valor

                If tabela_verifica_duplicidade.Rows.Count > 0 Then

                    ' Only dVenc and vDup change here. The operator, timestamp, supplier and
                    ' emission date keep the values from the original insert.
                    RealizaConecaoMysqlDataTable("update gw_compras_duplicatas set dVenc='" & FormataDataMysql(Faturamento.dVenc) & "',vDup='" & FormataMoedaMysql(Faturamento.vDup) & "' where id='" & tabela_verifica_duplicidade.Rows(0)("id") & "'")

                Else

                    ' The insert records the current operator and the time from
                    ' ObterDataHoraPadraoMysql, with data_base taken from the NFe emission date.
                    RealizaConecaoMysqlDataTable("insert into gw_compras_duplicatas (numero_caixa,idloja,codigo_operador,nome_operador,datahora_operacao,data_base,nfe_numero,cnpj,codigo_fornecedor,nome_fornecedor,nDup,dVenc,vDup,identradanfe) values ('" & NumeroCaixa & "','" & _idLojaCadastro & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & FormataDataMysql(IdentificacaoNFe.DataEmissao) & "','" & EscapaSql(IdentificacaoNFe.nNF) & "','" & EscapaSql(Fornecedor.CnpjCpf) & "','" & Fornecedor.CodigoFornecedor & "','" & EscapaSql(Fornecedor.Nome) & "','" & EscapaSql(Faturamento.nDup) & "','" & FormataDataMysql(Faturamento.dVenc) & "','" & FormataMoedaMysql(Faturamento.vDup) & "','" & _numeroControleNfe & "')")

                End If

            Else

                ' An empty nDup gives no key to match, so every call inserts a row. Saving the
                ' same installment twice yields two rows.
                RealizaConecaoMysqlDataTable("insert into gw_compras_duplicatas (numero_caixa,idloja,codigo_operador,nome_operador,datahora_operacao,data_base,nfe_numero,cnpj,codigo_fornecedor,nome_fornecedor,nDup,dVenc,vDup,identradanfe) values ('" & NumeroCaixa & "','" & _idLojaCadastro & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & FormataDataMysql(IdentificacaoNFe.DataEmissao) & "','" & EscapaSql(IdentificacaoNFe.nNF) & "','" & EscapaSql(Fornecedor.CnpjCpf) & "','" & Fornecedor.CodigoFornecedor & "','" & EscapaSql(Fornecedor.Nome) & "','" & EscapaSql(Faturamento.nDup) & "','" & FormataDataMysql(Faturamento.dVenc) & "','" & FormataMoedaMysql(Faturamento.vDup) & "','" & _numeroControleNfe & "')")

            End If


            Return True

        Catch ex As Exception

            ' The caller gets the same message, but the original exception type and inner details
            ' are not kept.
            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Sets excluido=1 instead of removing the row. GravaFatura's lookup filters on excluido=0, so
    ''' a later save of the same nDup inserts a fresh row. A row that is already deleted or belongs
    ''' to another store is left unchanged, yet True is still returned because no affected-row count
    ''' is checked.
    ''' </summary>
    Public Function ExcluiFatura() As Boolean

        Try


            RealizaConecaoMysqlDataTable("update gw_compras_duplicatas set excluido=1,codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora_operacao='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and id='" & EscapaSql(Faturamento.IdLancamento) & "'")

            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

    Public Function AlteraPrecoEmpresaMult() As Boolean

        Try

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Returns an empty string for Nothing. Any other value is converted with CStr and escaped by
    ''' MySqlHelper.EscapeString so that quotes cannot close the surrounding literal; for example,
    ''' a'b becomes a\'b.
    ''' </summary>
    Private Shared Function EscapaSql(valor As Object) As String

        If valor Is Nothing Then
            Return ""
        End If

        Return MySqlHelper.EscapeString(CStr(valor))

    End Function

End Class
