''' <summary>
''' Shows a read-only grid of finalized, non-deleted gw_maladireta_modelo rows for the current
''' IdLoja, sorted by descricao, and puts the NomeFantasia in lblEmpresa when the form loads. A
''' toolbar button closes the form.
''' </summary>
Public Class frm_campanha

    Private Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        VoltaTela()
    End Sub

    Private Sub VoltaTela()
        Me.Close()
    End Sub

    Private Sub CarregaMalaModelo()

        ' On any error, control jumps to Trata_Erro, which logs Err.Number and Err.Description
        ' through GravaErroGeral. The grid may then stay unbound, since its source is cleared
        ' below.
        On Error GoTo Trata_Erro

        Dim Dt As New DataTable
        Dim clm As DevExpress.XtraGrid.Columns.GridColumn

        Dt.Columns.Add("Id", GetType(Double))
        Dt.Columns.Add("Descrição", GetType(String))

        GridControl2.DataSource = Nothing

_linha:

        With CType(GridControl2.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            .Columns.Clear()
            clm = .Columns.AddField("Id")
            clm.VisibleIndex = GridView1.Columns.Count
            clm.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            clm.OptionsColumn.AllowEdit = False
            clm.OptionsFilter.AllowFilter = True

            clm = .Columns.AddField("Descrição")
            clm.VisibleIndex = GridView1.Columns.Count
            clm.DisplayFormat.FormatType.ToString()
            clm.OptionsColumn.AllowEdit = False
            clm.OptionsFilter.AllowFilter = True
        End With

_linha2:
        Sql = "select id,descricao from gw_maladireta_modelo where excluido=0 and idloja='" & IdLoja & "' and finalizado=1 order by descricao asc"

        ' RealizaConecaoMysql runs Sql, and the rows are then read from the shared RsTabela
        ' reader.
        RealizaConecaoMysql(Sql)
        If RsTabela.HasRows Then
            Do While RsTabela.Read
                Dt.Rows.Add(RsTabela("id"), RsTabela("descricao"))
            Loop
        End If

        ' The reader is closed whether or not any rows came back.
        RsTabela.Close()

        ' With no matching rows, the grid is bound to an empty table and shows no lines.
        GridControl2.DataSource = Dt

        GridView1.OptionsView.ShowFooter = False
        GridView1.OptionsView.ShowGroupedColumns = False
        GridView1.OptionsView.ShowGroupPanel = False

        ' Column widths are fitted only after binding, so they match the loaded text.
        CType(GridControl2.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

        Exit Sub


Trata_Erro:
        GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)

    End Sub


    Private Sub frm_campanha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CarregaMalaModelo()
        lblEmpresa.Caption = mdllicenca.NomeFantasia
    End Sub
End Class
