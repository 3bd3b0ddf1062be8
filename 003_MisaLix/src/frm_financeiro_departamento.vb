Imports DevExpress.XtraEditors

''' <summary>Cadastro dos departamentos financeiros da loja (gw_financeiro_departamento).</summary>
Public Class frm_financeiro_departamento
    Inherits frm_cadastro_simples
    Friend txtCodigo As TextEdit = Campo(Of TextEdit)("Código", "Código", 70)
    Friend txtDepartamento As TextEdit = Campo(Of TextEdit)("Departamento", "Departamento", 220)
    Friend txtFantasia As TextEdit = Campo(Of TextEdit)("Fantasia", "Responsável (Fantasia)", 200)
    Friend txtRazao As TextEdit = Campo(Of TextEdit)("Razão", "Razão Social", 200)

    Public Sub New()
        Text = "Departamento Financeiro" : Name = "frm_financeiro_departamento"
        txtCodigo.Properties.ReadOnly = True
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        Return ConsultaMysqlParametros("select id as `Código`,departamento as `Departamento`,fantasia as `Fantasia`,razao as `Razão`,datahora as `Data Atualização`,nome_operador as `Operador`" &
                                       " from gw_financeiro_departamento where excluido=0 and idloja=@p0 order by departamento", Idloja)
    End Function

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        txtDepartamento.Text = Trim(RemoveAcentos(UCase(txtDepartamento.Text)))
        If txtDepartamento.Text = "" Then Throw New Exception("Necessário informar o departamento,operação cancelada!")
        Dim codigo As Double = If(multiEmpresa, 0, Val(txtCodigo.Text))
        If ConsultaMysqlParametros("select id from gw_financeiro_departamento where excluido=0 and idloja=@p0 and departamento=@p1 and id<>@p2", Idloja, txtDepartamento.Text, codigo).Rows.Count > 0 Then
            Throw New Exception("Departamento já cadastrado,operação cancelada!")
        End If
        If codigo = 0 Then codigo = NovoRegistro("gw_financeiro_departamento", Idloja)
        ConsultaMysqlParametros("update gw_financeiro_departamento set departamento=@p1,fantasia=@p2,razao=@p3,datahora=now(),codigo_operador=@p4,nome_operador=@p5 where id=@p0",
                                codigo, txtDepartamento.Text, Trim(UCase(txtFantasia.Text)), Trim(UCase(txtRazao.Text)), CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        ConsultaMysqlParametros("update gw_financeiro_departamento set excluido=1,datahora=now(),codigo_operador=@p1,nome_operador=@p2 where id=@p0", txtCodigo.Text, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub
End Class
