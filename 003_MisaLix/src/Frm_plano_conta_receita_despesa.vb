''' <summary>
''' The revenue or expense chart of accounts (FormChamadaPlanoConta: gw_planoreceita or gw_planodespesa)
''' of the store: four levels per line, written through CadastroPlanoConta.
''' </summary>
Public Class Frm_plano_conta_receita_despesa

    Private Function Planos() As String()
        Return {txtPlano1, txtPlano2, txtPlano3, txtPlano4}.Select(Function(t) Trim(UCase(RemoveAcentos(t.Text)))).ToArray
    End Function

    Private Sub CarregaPlanos()
        grdControlPlano.DataSource = ConsultaMysqlParametros("select plano1 as `Plano 1`,plano2 as `Plano 2`,plano3 as `Plano 3`,plano4 as `Plano 4` from " & FormChamadaPlanoConta &
                                                             " where excluido=0 and idloja=@p0 order by plano1,plano2,plano3,plano4", Idloja)
        grdViewPlano.BestFitColumns()
    End Sub

    Private Sub NovoForm()
        For Each campo In {txtPlano1, txtPlano2, txtPlano3, txtPlano4}
            campo.Text = ""
        Next
        txtPlano1.Focus()
    End Sub

    ''' <summary>
    ''' Writes the line typed, once per store; GravaMultiEmpresa is the copy frm_selecao_empresas makes for
    ''' another store, with no question and no message.
    ''' </summary>
    Public Sub Gravar(Optional GravaMultiEmpresa As Boolean = False)
        Try
            Dim p() As String = Planos()
            If p(0) = "" Then
                MsgBox("Necessário informar o plano de conta, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtPlano1.Focus()
                Exit Sub
            End If
            If ConsultaMysqlParametros("select id from " & FormChamadaPlanoConta & " where excluido=0 and idloja=@p0 and plano1=@p1 and plano2=@p2 and plano3=@p3 and plano4=@p4",
                                       Idloja, p(0), p(1), p(2), p(3)).Rows.Count > 0 Then
                If Not GravaMultiEmpresa Then MsgBox("Plano de conta já cadastrado, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            CadastroPlanoConta(p(0), p(1), p(2), p(3))
            If Not GravaMultiEmpresa Then
                GravacaoRegistroMultEmpresa("Frm_plano_conta_receita_despesa")
                CarregaPlanos()
                NovoForm()
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub Excluir()
        Try
            Dim linha As DataRow = grdViewPlano.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub
            If MsgBox("Você confirma a exclusão do plano de conta?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                ConsultaMysqlParametros("update " & FormChamadaPlanoConta & " set excluido=1,codigo_operador=@p5,nome_operador=@p6,datahora=now() where excluido=0 and idloja=@p0 and plano1=@p1 and plano2=@p2 and plano3=@p3 and plano4=@p4",
                                        Idloja, linha(0), linha(1), linha(2), linha(3), CodigoUsuarioAbertura, NomeUsuarioAbertura)
                CarregaPlanos()
                NovoForm()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub Frm_plano_conta_receita_despesa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Plano de Contas - " & IIf(FormChamadaPlanoConta = "gw_planoreceita", "Receitas", "Despesas")
        CarregaPlanos()
        NovoForm()
    End Sub

    Private Sub grdControlPlano_Click(sender As Object, e As EventArgs) Handles grdControlPlano.Click
        Dim linha As DataRow = grdViewPlano.GetFocusedDataRow
        If IsNothing(linha) Then Exit Sub
        txtPlano1.Text = linha(0).ToString : txtPlano2.Text = linha(1).ToString
        txtPlano3.Text = linha(2).ToString : txtPlano4.Text = linha(3).ToString
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

    Private Sub Frm_plano_conta_receita_despesa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
