Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' The modules and topics of a support service order (gw_assistencia_os_treinamento).
''' </summary>
Public Class rpt_suporte_os_modulos
    Inherits relatorio_estoque_listagem


    Public Sub New()
        MyBase.New("Módulos",
                   New String() {"ordem", "modulo", "sub_modulo", "titulo", "descricao"},
                   New String() {"Ordem", "Módulo", "Submódulo", "Título", "Descrição"})
    End Sub

End Class
