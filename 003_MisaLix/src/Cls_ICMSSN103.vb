' Saves the ICMS CSOSN 103 tax data for one product of a store's control number into gw_nota_icms.
' Callers fill the properties first and then call GravaImposto, which finds or creates that
' product's row and then writes every field onto it.
Imports System
Imports System.Data
Imports MySql.Data.MySqlClient
Public Class cls_ICMSSN103

#Region "Globals"
  Public Property GrupoIcms As String
  Public Property DescricaoProduto As String
  Public Property IdLojaCadastro As Double
  Public Property CodigoProduto As Double
  Public Property DataEmissao As Date
  Public Property NumeroOrcamento As Double
  Public Property NumeroControle As Double
  Public Property CSOSN As String
  Public Property orig As String

#End Region

#Region "Funções"

  ''' <summary>
  ''' Looks for a non-deleted row by store, control number and product code. If none exists, it
  ''' inserts one with the register and operator and then selects again to get its id.
  ''' </summary>
  Sub GravaImposto()
    Try
      Dim dt_retorno As New DataTable
      Dim vid As Double = 0
      dt_retorno = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
      If dt_retorno.Rows.Count > 0 Then
        vid = dt_retorno(0)("id")
      Else
        RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & _numeroControle & "','" & CodigoProduto & "')")
        dt_retorno = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
        If dt_retorno.Rows.Count > 0 Then
          vid = dt_retorno(0)("id")
        Else
          Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
        End If
      End If
      ' Writes to the row by id, so calling again for the same key overwrites one row instead of
      ' adding another.
      RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaSql(_descricaoProduto) & "',103_orig='" & EscapaSql(_orig) & "',103_CSOSN='" & EscapaSql(_CSOSN) & "',grupo_icms='" & EscapaSql(_grupoIcms) & "' where id='" & vid & "'")
    Catch ex As Exception
      ' Any failure is rethrown as a plain Exception that carries only the message.
      Throw New Exception(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Nothing is turned into an empty string before escaping, so unset text properties are stored as
  ''' empty text.
  ''' </summary>
  Private Shared Function EscapaSql(ByVal valor As String) As String
    Return MySqlHelper.EscapeString(If(valor, String.Empty))
  End Function


#End Region
End Class
