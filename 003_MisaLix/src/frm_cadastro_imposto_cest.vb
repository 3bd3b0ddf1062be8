Imports DevExpress.XtraEditors

''' <summary>Cadastro dos códigos Cest por NCM (gw_imposto_cest); só os lançados à mão (manual=1) se alteram ou excluem.</summary>
Public Class frm_cadastro_imposto_cest
    Inherits frm_cadastro_simples
    Friend txtCodigo As TextEdit = Campo(Of TextEdit)("Código", "Código", 70)
    Friend txtCest As TextEdit = Campo(Of TextEdit)("Cest", "Cest", 90)
    Friend txtNcm As TextEdit = Campo(Of TextEdit)("Ncm", "Ncm", 90)
    Friend txtDescricao As TextEdit = Campo(Of TextEdit)("Descrição", "Descrição", 300)

    Public Sub New()
        Text = "Código Cest" : Name = "frm_cadastro_imposto_cest"
        txtCodigo.Properties.ReadOnly = True
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        Return ConsultaMysqlParametros("select id as `Código`,cest as `Cest`,ncm as `Ncm`,descricao as `Descrição`,if(manual=1,'MANUAL','AUTOMÁTICO') as `Inserção`,nome_operador as `Operador` from gw_imposto_cest where excluido=0 order by cest")
    End Function

    Private Sub VerificaManual()
        If ConsultaMysqlParametros("select id from gw_imposto_cest where id=@p0 and manual=0", Val(txtCodigo.Text)).Rows.Count > 0 Then
            Throw New Exception("Não é permitido alterar ou excluir os dados automáticos,operação cancelada!")
        End If
    End Sub

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        txtCest.Text = Trim(txtCest.Text) : txtNcm.Text = Trim(txtNcm.Text)
        If Not IsNumeric(txtCest.Text) OrElse Len(txtCest.Text) <> 7 Then Throw New Exception("Cest informado inválido,operação cancelada!")
        If Not IsNumeric(txtNcm.Text) Then Throw New Exception("Necessário informar o ncm,operação cancelada!")
        VerificaManual()
        Dim codigo As Double = Val(txtCodigo.Text)
        If ConsultaMysqlParametros("select id from gw_imposto_cest where excluido=0 and cest=@p0 and ncm=@p1 and id<>@p2", txtCest.Text, txtNcm.Text, codigo).Rows.Count > 0 Then
            Throw New Exception("Cest já cadastrado para este ncm,operação cancelada!")
        End If
        If codigo = 0 Then
            ConsultaMysqlParametros("insert into gw_imposto_cest (cest,ncm,manual) values (@p0,@p1,1)", txtCest.Text, txtNcm.Text)
            codigo = ConsultaMysqlParametros("select id from gw_imposto_cest where excluido=0 and cest=@p0 and ncm=@p1", txtCest.Text, txtNcm.Text).Rows(0)("id")
        End If
        ConsultaMysqlParametros("update gw_imposto_cest set cest=@p1,ncm=@p2,descricao=@p3,datahora=now(),codigo_operador=@p4,nome_operador=@p5 where id=@p0",
                                codigo, txtCest.Text, txtNcm.Text, Trim(RemoveAcentos(UCase(txtDescricao.Text))), CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        VerificaManual()
        ConsultaMysqlParametros("update gw_imposto_cest set excluido=1,datahora=now(),codigo_operador=@p1,nome_operador=@p2 where id=@p0", txtCodigo.Text, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub
End Class
