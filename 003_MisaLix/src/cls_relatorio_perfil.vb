''' <summary>
''' The access profiles of the stores in LojaPesquisa (gw_perfil), active or deleted, with the
''' operators using each one.
''' </summary>
Public Class cls_relatorio_perfil
    Public Property idLojaCadastro As String
    Public Property OpcaoFiltro As String
    ''' <summary>The stores as the screen writes them: "idloja='1' or ( idloja='2')".</summary>
    Public Property LojaPesquisa As String

    Public Sub CarregaCombo(ByVal Combo As ComboBox)
        Combo.Items.Clear()
        Combo.Items.Add("ATIVO")
        Combo.Items.Add("EXCLUÍDO")
        Combo.Text = "ATIVO"
    End Sub

    Public Function CarregaListaPerfil() As DataTable
        Try
            Return ConsultaMysqlParametros("select perfil as `Perfil`,nome_operador as `Operador`,usuario as `Operador em Uso` from (select p.perfil,p.nome_operador,p.idloja,p.excluido," &
                                           "concat_ws(' ',u.nome,u.sobrenome) as usuario from gw_perfil p left join gw_usuarios u on u.excluido=0 and u.idloja=p.idloja and u.perfil=p.perfil) as perfis " &
                                           "where excluido=@p0 and (" & LojaPesquisa & ") order by perfil,usuario", OpcaoFiltro)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
