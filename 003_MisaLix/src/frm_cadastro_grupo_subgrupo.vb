Imports DevExpress.XtraEditors

''' <summary>Cadastro dos grupos e subgrupos dos produtos (gw_grupo, uma linha por par grupo/subgrupo).</summary>
Public Class frm_cadastro_grupo_subgrupo
    Inherits frm_cadastro_simples
    Friend txtCodigo As TextEdit = Campo(Of TextEdit)("Código", "Código", 70)
    Friend cboGrupo As ComboBoxEdit = Campo(Of ComboBoxEdit)("Grupo", "Grupo", 200)
    Friend txtSubGrupo As TextEdit = Campo(Of TextEdit)("SubGrupo", "SubGrupo", 200)

    Public Sub New()
        Text = "Grupo e SubGrupo" : Name = "frm_cadastro_grupo_subgrupo"
        txtCodigo.Properties.ReadOnly = True
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        cboGrupo.Properties.Items.Clear()
        For Each linha As DataRow In ConsultaMysqlParametros("select distinct grupo from gw_grupo where excluido=0 and idloja=@p0 order by grupo", Idloja).Rows
            cboGrupo.Properties.Items.Add(linha(0))
        Next
        Return ConsultaMysqlParametros("select id as `Código`,grupo as `Grupo`,subgrupo as `SubGrupo`,datahora as `Data Atualização`,nome_operador as `Operador` from gw_grupo where excluido=0 and idloja=@p0 order by grupo,subgrupo", Idloja)
    End Function

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        cboGrupo.Text = Trim(RemoveAcentos(UCase(cboGrupo.Text)))
        txtSubGrupo.Text = Trim(RemoveAcentos(UCase(txtSubGrupo.Text)))
        If cboGrupo.Text = "" Or txtSubGrupo.Text = "" Then Throw New Exception("Necessário informar o grupo e o subgrupo,operação cancelada!")
        Dim codigo As Double = If(multiEmpresa, 0, Val(txtCodigo.Text))
        If ConsultaMysqlParametros("select id from gw_grupo where excluido=0 and idloja=@p0 and subgrupo=@p1 and id<>@p2", Idloja, txtSubGrupo.Text, codigo).Rows.Count > 0 Then
            Throw New Exception("SubGrupo já cadastrado,operação cancelada!")
        End If
        If codigo = 0 Then codigo = NovoRegistro("gw_grupo", Idloja)
        ConsultaMysqlParametros("update gw_grupo set grupo=@p1,subgrupo=@p2,datahora=now(),codigo_operador=@p3,nome_operador=@p4 where id=@p0", codigo, cboGrupo.Text, txtSubGrupo.Text, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        If ConsultaMysqlParametros("select id from gw_produto where excluido=0 and idloja=@p0 and subgrupo=@p1 limit 1", Idloja, txtSubGrupo.Text).Rows.Count > 0 Then
            Throw New Exception("SubGrupo em uso no cadastro de produtos,operação cancelada!")
        End If
        ConsultaMysqlParametros("update gw_grupo set excluido=1,datahora=now(),codigo_operador=@p1,nome_operador=@p2 where id=@p0", txtCodigo.Text, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub
End Class
