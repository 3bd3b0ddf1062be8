Imports GMap.NET
Imports GMap.NET.WindowsForms

''' <summary>
''' Shows the store's delivery area on the map: the demarcation read from gw_demarcacao into
''' ConfiguracaoSistema.Geral.AreaAtendimento, its corners written as "lat,lng" pairs (dot
''' decimals) separated by ";", drawn as one closed line around the store's address.
''' </summary>
Public Class frm_delivery_area_atendimento

    Dim area As New GMapOverlay("area")

    Private Sub frm_delivery_area_atendimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            gmcMapa.Overlays.Clear()
            area.Clear()
            gmcMapa.Overlays.Add(area)
            gmcMapa.MapProvider = GMap.NET.MapProviders.GoogleMapProvider.Instance
            gmcMapa.SetPositionByKeywords(MdlLicenca.EnderecoEmpresa & " " & MdlLicenca.NumeroEmpresa & ", " & MdlLicenca.BairroEmpresa & ", " & MdlLicenca.CidadeEmpresa)
            Dim Pontos As New List(Of PointLatLng)
            For Each Ponto As String In Split(ConfiguracaoSistema.Geral.AreaAtendimento & "", ";")
                Dim LatLng() As String = Split(Ponto, ",")
                If LatLng.Length = 2 Then Pontos.Add(New PointLatLng(Val(LatLng(0)), Val(LatLng(1))))
            Next
            If Pontos.Count > 2 Then
                Pontos.Add(Pontos(0))
                area.Routes.Add(New GMapRoute(Pontos, "Área de Atendimento"))
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_delivery_area_atendimento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Me.Close()
    End Sub
End Class
