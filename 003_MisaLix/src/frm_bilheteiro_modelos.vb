Imports DevExpress.XtraEditors

''' <summary>
''' Cadastro dos modelos de ingresso do bilheteiro (gw_bilheteiro_modelos), todos sobre o ingresso padrão;
''' aberta com BilheteiroAltercaoModelo, mostra esse modelo para alteração.
''' </summary>
Public Class frm_bilheteiro_modelos
    Inherits frm_cadastro_simples
    Friend txtCodigo As TextEdit = Campo(Of TextEdit)("Código", "Código", 70)
    Friend txtTitulo As TextEdit = Campo(Of TextEdit)("Título", "Modelo", 250)

    Public Sub New()
        Text = "Modelos de Ingresso" : Name = "frm_bilheteiro_modelos"
        txtCodigo.Properties.ReadOnly = True
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        Return ConsultaMysqlParametros("select id as `Código`,titulo as `Título`,nome_base as `Base`,datahora as `Data Atualização`,nome_operador as `Operador` from gw_bilheteiro_modelos where excluido=0 and idloja=@p0 order by titulo", Idloja)
    End Function

    Public Overrides Sub Novo()
        MyBase.Novo()
        If BilheteiroAltercaoModelo <> "" Then
            Dim tabela As DataTable = ConsultaMysqlParametros("select id from gw_bilheteiro_modelos where excluido=0 and idloja=@p0 and titulo=@p1", Idloja, BilheteiroAltercaoModelo)
            If tabela.Rows.Count > 0 Then txtCodigo.Text = tabela.Rows(0)("id").ToString : txtTitulo.Text = BilheteiroAltercaoModelo
        End If
    End Sub

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        txtTitulo.Text = Trim(RemoveAcentos(UCase(txtTitulo.Text)))
        If txtTitulo.Text = "" Then Throw New Exception("Necessário informar o título do modelo,operação cancelada!")
        Dim codigo As Double = If(multiEmpresa, 0, Val(txtCodigo.Text))
        If ConsultaMysqlParametros("select id from gw_bilheteiro_modelos where excluido=0 and idloja=@p0 and titulo=@p1 and id<>@p2", Idloja, txtTitulo.Text, codigo).Rows.Count > 0 Then
            Throw New Exception("Modelo já cadastrado,operação cancelada!")
        End If
        If codigo = 0 Then codigo = NovoRegistro("gw_bilheteiro_modelos", Idloja)
        ConsultaMysqlParametros("update gw_bilheteiro_modelos set titulo=@p1,nome_base='rptIngressoPadrao',datahora=now(),codigo_operador=@p2,nome_operador=@p3 where id=@p0", codigo, txtTitulo.Text, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        If ConsultaMysqlParametros("select id from gw_bilheteiro_ingresso where excluido=0 and idloja=@p0 and modelo_ingresso=@p1 limit 1", Idloja, txtTitulo.Text).Rows.Count > 0 Then
            Throw New Exception("Modelo em uso em shows cadastrados,operação cancelada!")
        End If
        ConsultaMysqlParametros("update gw_bilheteiro_modelos set excluido=1,datahora=now(),codigo_operador=@p1,nome_operador=@p2 where id=@p0", txtCodigo.Text, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub
End Class
