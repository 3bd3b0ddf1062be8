Imports DevExpress.XtraEditors

''' <summary>Cadastro dos setores de estoque da loja (gw_setores_estoque); o setor principal não se exclui.</summary>
Public Class frm_setor_estoque
    Inherits frm_cadastro_simples
    Friend txtCodigo As TextEdit = Campo(Of TextEdit)("Código", "Código", 70)
    Friend txtDescricao As TextEdit = Campo(Of TextEdit)("Descrição", "Setor de Estoque", 250)
    Friend chkDesativado As CheckEdit = Campo(Of CheckEdit)("Desativado", "Desativado", 90)

    Public Sub New()
        Text = "Setores de Estoque" : Name = "frm_setor_estoque"
        txtCodigo.Properties.ReadOnly = True
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        Return ConsultaMysqlParametros("select id as `Código`,descricao as `Descrição`,if(principal=1,'SIM','NÃO') as `Principal`,desativado=1 as `Desativado`,datahora as `Data Atualização`,nome_operador as `Operador` from gw_setores_estoque where excluido=0 and idloja=@p0 order by descricao", Idloja)
    End Function

    Public Overrides Sub Novo()
        MyBase.Novo()
        chkDesativado.Checked = False
    End Sub

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        txtDescricao.Text = Trim(RemoveAcentos(UCase(txtDescricao.Text)))
        If txtDescricao.Text = "" Then Throw New Exception("Necessário informar o setor de estoque,operação cancelada!")
        Dim codigo As Double = If(multiEmpresa, 0, Val(txtCodigo.Text))
        If ConsultaMysqlParametros("select id from gw_setores_estoque where excluido=0 and idloja=@p0 and descricao=@p1 and id<>@p2", Idloja, txtDescricao.Text, codigo).Rows.Count > 0 Then
            Throw New Exception("Setor de estoque já cadastrado,operação cancelada!")
        End If
        If codigo = 0 Then codigo = NovoRegistro("gw_setores_estoque", Idloja)
        ConsultaMysqlParametros("update gw_setores_estoque set descricao=@p1,desativado=@p2,datahora=now(),codigo_operador=@p3,nome_operador=@p4 where id=@p0",
                                codigo, txtDescricao.Text, IIf(chkDesativado.Checked, 1, 0), CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        If ConsultaMysqlParametros("select id from gw_setores_estoque where id=@p0 and principal=1", txtCodigo.Text).Rows.Count > 0 Then
            Throw New Exception("O setor principal do estoque não pode ser excluído,operação cancelada!")
        End If
        ConsultaMysqlParametros("update gw_setores_estoque set excluido=1,datahora=now(),codigo_operador=@p1,nome_operador=@p2 where id=@p0", txtCodigo.Text, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub
End Class
