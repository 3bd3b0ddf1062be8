Imports DevExpress.XtraEditors

''' <summary>Cadastro dos setores de impressão dos pedidos (gw_setoresimpressao).</summary>
Public Class frm_cadastro_setorImpressao
    Inherits frm_cadastro_simples
    Friend txtCodigo As TextEdit = Campo(Of TextEdit)("Código", "Código", 70)
    Friend txtDescricao As TextEdit = Campo(Of TextEdit)("Descrição", "Setor de Impressão", 250)

    Public Sub New()
        Text = "Setores de Impressão" : Name = "frm_cadastro_setorImpressao"
        txtCodigo.Properties.ReadOnly = True
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        Return ConsultaMysqlParametros("select id as `Código`,descricao as `Descrição`,datahora as `Data Atualização`,nome_operador as `Operador` from gw_setoresimpressao where excluido=0 and idloja=@p0 order by descricao", Idloja)
    End Function

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        txtDescricao.Text = Trim(RemoveAcentos(UCase(txtDescricao.Text)))
        If txtDescricao.Text = "" Then Throw New Exception("Necessário informar o setor de impressão,operação cancelada!")
        Dim codigo As Double = If(multiEmpresa, 0, Val(txtCodigo.Text))
        If ConsultaMysqlParametros("select id from gw_setoresimpressao where excluido=0 and idloja=@p0 and descricao=@p1 and id<>@p2", Idloja, txtDescricao.Text, codigo).Rows.Count > 0 Then
            Throw New Exception("Setor de impressão já cadastrado,operação cancelada!")
        End If
        If codigo = 0 Then codigo = NovoRegistro("gw_setoresimpressao", Idloja)
        ConsultaMysqlParametros("update gw_setoresimpressao set descricao=@p1,datahora=now(),nome_operador=@p2 where id=@p0", codigo, txtDescricao.Text, NomeUsuarioAbertura)
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        If ConsultaMysqlParametros("select id from gw_produto where excluido=0 and idloja=@p0 and impressao=@p1 limit 1", Idloja, txtDescricao.Text).Rows.Count > 0 Then
            Throw New Exception("Setor de impressão em uso no cadastro de produtos,operação cancelada!")
        End If
        ConsultaMysqlParametros("update gw_setoresimpressao set excluido=1,datahora=now(),nome_operador=@p1 where id=@p0", txtCodigo.Text, NomeUsuarioAbertura)
    End Sub
End Class
