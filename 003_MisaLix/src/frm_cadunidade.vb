Imports DevExpress.XtraEditors

''' <summary>Cadastro das unidades de venda e compra (gw_estoque_unidade).</summary>
Public Class frm_cadunidade
    Inherits frm_cadastro_simples
    Friend txtCodigo As TextEdit = Campo(Of TextEdit)("Código", "Código", 70)
    Friend txtUnidade As TextEdit = Campo(Of TextEdit)("Unidade", "Unidade", 70)
    Friend txtDescricao As TextEdit = Campo(Of TextEdit)("Descrição", "Descrição", 250)

    Public Sub New()
        Text = "Unidades" : Name = "frm_cadunidade"
        txtCodigo.Properties.ReadOnly = True
        txtUnidade.Properties.MaxLength = 6
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        Return ConsultaMysqlParametros("select id as `Código`,unidade as `Unidade`,descricao as `Descrição`,datahora as `Data Atualização`,nome_operador as `Operador` from gw_estoque_unidade where excluido=0 and idloja=@p0 order by unidade", Idloja)
    End Function

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        txtUnidade.Text = Trim(RemoveAcentos(UCase(txtUnidade.Text)))
        If txtUnidade.Text = "" Then Throw New Exception("Necessário informar a unidade,operação cancelada!")
        Dim codigo As Double = If(multiEmpresa, 0, Val(txtCodigo.Text))
        If ConsultaMysqlParametros("select id from gw_estoque_unidade where excluido=0 and idloja=@p0 and unidade=@p1 and id<>@p2", Idloja, txtUnidade.Text, codigo).Rows.Count > 0 Then
            Throw New Exception("Unidade já cadastrada,operação cancelada!")
        End If
        If codigo = 0 Then codigo = NovoRegistro("gw_estoque_unidade", Idloja)
        ConsultaMysqlParametros("update gw_estoque_unidade set unidade=@p1,descricao=@p2,numero_caixa=@p3,datahora=now(),codigo_operador=@p4,nome_operador=@p5 where id=@p0",
                                codigo, txtUnidade.Text, Trim(RemoveAcentos(UCase(txtDescricao.Text))), NumeroCaixa, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        If ConsultaMysqlParametros("select id from gw_produto where excluido=0 and idloja=@p0 and (und_venda=@p1 or und_compra=@p1) limit 1", Idloja, txtUnidade.Text).Rows.Count > 0 Then
            Throw New Exception("Unidade em uso no cadastro de produtos,operação cancelada!")
        End If
        ConsultaMysqlParametros("update gw_estoque_unidade set excluido=1,datahora=now(),codigo_operador=@p1,nome_operador=@p2 where id=@p0", txtCodigo.Text, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub
End Class
