' Manages the delivery-order screen's map, route planning, route printing and order shortcuts on a
' partial form. The map is rebuilt from four overlays, and the route stop list (DadosRota) is
' filled one focused grid row at a time. GerarRota turns that stop list into chained route legs
' and collects street names into DadosEndereco, which ImprimirRota then prints. Other routines
' hand the focused order to other forms through shared variables and then reload the order grids.
' The KeyDown handler maps function keys to each action and ignores them while the form is
' disabled.
Imports GMap.NET.WindowsForms
Imports GMap.NET
Imports GMap.NET.WindowsForms.Markers
Imports GMap.NET.MapProviders

''' <summary>
''' Pedidos To Delivery
''' </summary>
''' <remarks></remarks>
Partial Public Class frm_delivery_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaração Mapa"

#End Region

#Region "DECLARAÇÃO VARIAVEIS DE PEDIDO DELIVERY"
#End Region

#Region "mapas"
    ''' <summary>
    ''' Resets the map to an empty state centred on the company address, with Google tiles on
    ''' gmcMapa and Bing on MapaRoutas. Each clear sits in its own empty Try, so a failure in one
    ''' clear does not stop the rest of the reset.
    ''' </summary>
    Private Sub LimpaMapa()

        Try
            Try
                gmcMapa.Overlays.Clear()
            Catch ex As Exception

            End Try

            Try
                currentMarker.Dispose()
            Catch ex As Exception

            End Try

            Try
                top.Clear()
            Catch ex As Exception

            End Try

            Try
                objects.Clear()
            Catch ex As Exception

            End Try

            Try
                routes.Clear()
            Catch ex As Exception

            End Try

            Try
                polygon.Clear()
            Catch ex As Exception

            End Try

            ' New overlay objects are created here, after the old ones were cleared, so the
            ' overlays added below belong to this reset.
            top = New GMapOverlay()
            objects = New GMapOverlay("objects")
            routes = New GMapOverlay("routes")
            polygons = New GMapOverlay("polygons")

            ' MapaRoutas only supplies the routing provider that GerarRota reads. Bing is set
            ' here, and GerarRota falls back to Google only if this property is Nothing.
            MapaRoutas.MapProvider = (GMap.NET.MapProviders.BingMapProvider.Instance)

            ' Both cache folders are created under the application folder so the cache location
            ' set below points at an existing directory.
            If Not IO.Directory.Exists(Application.StartupPath & "\Mapa") Then
                Dim Dir As IO.DirectoryInfo
                Dir = IO.Directory.CreateDirectory(Application.StartupPath & "\Mapa")
            End If

            If Not IO.Directory.Exists(Application.StartupPath & "\Mapa\Bd") Then
                Dim Dir As IO.DirectoryInfo
                Dir = IO.Directory.CreateDirectory(Application.StartupPath & "\Mapa\Bd")
            End If

            gmcMapa.CacheLocation = Application.StartupPath & "\Mapa\Bd\"
            MapaRoutas.CacheLocation = Application.StartupPath & "\Mapa\Bd\"

            ' Overlays are added in this order, routes first and top last, and later overlays draw
            ' above earlier ones. Markers in objects therefore appear over route lines.
            gmcMapa.Overlays.Add(routes)
            gmcMapa.Overlays.Add(polygons)
            gmcMapa.Overlays.Add(objects)
            gmcMapa.Overlays.Add(top)

            gmcMapa.MapProvider = (GMap.NET.MapProviders.GoogleMapProvider.Instance)
            ' ServerAndCache makes tile requests try the server and the local cache folder
            ' configured above.
            GMap.NET.Singleton(Of GMaps).Instance.Mode = GMap.NET.AccessMode.ServerAndCache

            ' The centre comes from geocoding the company's street, number, district and city held
            ' in MdlLicenca, so the map needs a working geocoder to move there.
            gmcMapa.SetPositionByKeywords(MdlLicenca.EnderecoEmpresa & " " & MdlLicenca.NumeroEmpresa & ", " & MdlLicenca.BairroEmpresa & ", " & MdlLicenca.CidadeEmpresa)
            gmcMapa.MinZoom = 0
            gmcMapa.MaxZoom = 24
            gmcMapa.Zoom = 15
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Disables the form for the whole rebuild, so the KeyDown handler ignores keys until the map
    ''' and order list have reloaded.
    ''' </summary>
    Private Sub RecarregaMapa()

        Me.Enabled = False

        LimpaMapa()
        CarregaPedidosLista("")
        CarregaMapaCentralizadoDadosDaEmpresa()

        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' Builds a multi-stop route: the first leg runs from the company address to DadosRota row 0,
    ''' and each later leg runs from the previous stop to the next row. For every point on each leg
    ''' it also looks up the street name, and collects each distinct name into DadosEndereco for
    ''' printing.
    ''' </summary>
    Private Sub GerarRota()

        Try

            ' With no stops chosen, nothing is cleared or disabled.
            If DadosRota.Rows.Count > 0 Then

                ' DadosEndereco is emptied up front, so each run replaces the street list that
                ' ImprimirRota prints rather than adding to it.
                DadosEndereco.Rows.Clear()

                Me.Enabled = False
                objects.Clear()
                routes.Clear()
                polygons.Clear()
                top.Clear()

                Dim StrOrigem As String = ""
                Dim StrDestino As String = ""

                Dim provider As GMap.NET.RoutingProvider = MapaRoutas.MapProvider
                If IsNothing(provider) Then
                    provider = GMap.NET.MapProviders.GMapProviders.GoogleMap
                End If

                ' The origin string uses the same format as the map centre. Each destination is
                ' "Endereço, Bairro, Cidade" taken from a DadosRota row.
                StrOrigem = MdlLicenca.EnderecoEmpresa & " " & MdlLicenca.NumeroEmpresa & ", " & MdlLicenca.BairroEmpresa & ", " & MdlLicenca.CidadeEmpresa
                StrDestino = DadosRota.Rows(0).Item("Endereço").ToString & ", " & DadosRota.Rows(0).Item("Bairro").ToString & ", " & DadosRota.Rows(0).Item("Cidade").ToString
                Dim route As GMap.NET.MapRoute = provider.GetRoute(StrOrigem, StrDestino,
                                                                  False, False, 18)

                ' If the first leg cannot be routed, the whole map is reset and the method stops
                ' without drawing anything.
                If Not IsNothing(route) Then
                    gmcMapa.Position = New PointLatLng(route.From.Value.Lat, route.From.Value.Lng)
                Else
                    Me.Enabled = True
                    Call RecarregaMapa()
                    Exit Sub
                End If

                ' First-leg markers: a green dot at the company with its trade name always shown,
                ' and a large green marker at the first customer.
                Dim markerDe As New GMarkerGoogle(route.From.Value, GMarkerGoogleType.green_dot)
                markerDe.ToolTipText = MdlLicenca.NomeFantasia
                markerDe.ToolTipMode = MarkerTooltipMode.Always
                Dim markerPara As GMap.NET.WindowsForms.GMapMarker
                Dim r As New GMapRoute(route.Points, route.Name)
                r.IsHitTestVisible = True

                routes.Routes.Add(r)

                markerPara = New GMarkerGoogle(route.To.Value, GMarkerGoogleType.green_big_go)
                markerPara.ToolTipText = DadosRota.Rows(0).Item("Nome").ToString
                markerPara.ToolTipMode = MarkerTooltipMode.Always

                objects.Markers.Add(markerDe)
                objects.Markers.Add(markerPara)

                gmcMapa.ZoomAndCenterRoute(r)
                If Not gmcMapa.Overlays.Contains(routes) Then gmcMapa.Overlays.Add(routes)


                Dim EnderecoRota As GMap.NET.Placemark = Nothing
                Dim status As GMap.NET.GeoCoderStatusCode

                Dim bolencontrado As Boolean = False

                ' Each route point is reverse-geocoded one by one, so the number of lookups equals
                ' the number of points on the leg.
                For n As Integer = 0 To route.Points.Count - 1

                    EnderecoRota = GMap.NET.MapProviders.GMapProviders.GoogleMap.GetPlacemark(route.Points(n), status)

                    If status = GMap.NET.GeoCoderStatusCode.G_GEO_SUCCESS And Not IsNothing(EnderecoRota) Then

                        ' A linear scan with an exact string match prevents duplicates. For
                        ' example, points on Rua A, Rua A, Rua B add only "Rua A" then "Rua B",
                        ' keeping the order in which they were first reached.
                        bolencontrado = False
                        For i As Integer = 0 To DadosEndereco.Rows.Count - 1
                            If DadosEndereco.Rows(i).Item("Endereço").ToString = EnderecoRota.ThoroughfareName.ToString Then
                                bolencontrado = True
                            End If
                        Next

                        If bolencontrado = False Then
                            DadosEndereco.Rows.Add(EnderecoRota.ThoroughfareName.ToString)
                        End If

                    End If
                Next

                ' Starts at 1 because row 0 was handled as the first leg. For three stops, this
                ' builds the legs stop0→stop1 and stop1→stop2.
                For inti As Integer = 1 To DadosRota.Rows.Count - 1

                    route = Nothing

                    ' The last destination becomes the next origin, so the legs chain together in
                    ' the row order of DadosRota.
                    StrOrigem = StrDestino
                    StrDestino = DadosRota.Rows(inti).Item("Endereço").ToString & ", " & DadosRota.Rows(inti).Item("Bairro").ToString & ", " & DadosRota.Rows(inti).Item("Cidade").ToString
                    route = provider.GetRoute(StrOrigem, StrDestino,
                                                                       False, False, 18)

                    r = Nothing
                    r = New GMapRoute(route.Points, route.Name)
                    r.IsHitTestVisible = True
                    routes.Routes.Add(r)

                    markerDe = Nothing
                    ' On later legs the origin marker is a red dot that shows the previous stop's
                    ' name only on hover, and each destination is a small black marker that always
                    ' shows its name.
                    markerDe = New GMarkerGoogle(route.From.Value, GMarkerGoogleType.red_dot)
                    markerDe.ToolTipText = DadosRota.Rows(inti - 1).Item("Nome").ToString
                    markerDe.ToolTipMode = MarkerTooltipMode.OnMouseOver

                    markerPara = Nothing
                    markerPara = New GMarkerGoogle(route.To.Value, GMarkerGoogleType.black_small)
                    markerPara.ToolTipText = DadosRota.Rows(inti).Item("Nome").ToString
                    markerPara.ToolTipMode = MarkerTooltipMode.Always

                    objects.Markers.Add(markerDe)
                    objects.Markers.Add(markerPara)

                    gmcMapa.ZoomAndCenterRoute(r)
                    If Not gmcMapa.Overlays.Contains(routes) Then gmcMapa.Overlays.Add(routes)

                    For n As Integer = 0 To route.Points.Count - 1

                        EnderecoRota = GMap.NET.MapProviders.GMapProviders.GoogleMap.GetPlacemark(route.Points(n), status)

                        If status = GMap.NET.GeoCoderStatusCode.G_GEO_SUCCESS And Not IsNothing(EnderecoRota) Then

                            bolencontrado = False
                            For i As Integer = 0 To DadosEndereco.Rows.Count - 1
                                If DadosEndereco.Rows(i).Item("Endereço").ToString = EnderecoRota.ThoroughfareName.ToString Then
                                    bolencontrado = True
                                End If
                            Next

                            If bolencontrado = False Then
                                DadosEndereco.Rows.Add(EnderecoRota.ThoroughfareName.ToString)
                            End If

                        End If
                    Next

                Next

                ' After all legs are drawn, the view returns to the company address at zoom 15
                ' instead of staying on the last leg.
                gmcMapa.Zoom = 15
                gmcMapa.SetPositionByKeywords(MdlLicenca.EnderecoEmpresa & " " & MdlLicenca.NumeroEmpresa & ", " & MdlLicenca.BairroEmpresa & ", " & MdlLicenca.CidadeEmpresa)
                gmcMapa.MinZoom = 0
                gmcMapa.MaxZoom = 24
                gmcMapa.Zoom = 15
                Me.Enabled = True

            End If

        Catch ex As Exception
            ' Any failure re-enables the form and shows the message. Legs already drawn and street
            ' names already collected stay in place.
            Me.Enabled = True
            MsgBox("Ocorreu um erro na geração da rota:" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try

    End Sub

    ''' <summary>
    ''' Adds the order focused in grdViewRota to the stop list, skipping it if its "Nº Ctrl" is
    ''' already present. The grid is then rebound to show the list.
    ''' </summary>
    Private Sub GravaDadosRotas()
        Try
            If Me.grdViewRota.RowCount > 0 Then
                Dim drDadosRota As DataRow
                drDadosRota = grdViewRota.GetFocusedDataRow
                If Not IsNothing(drDadosRota) Then
                    Dim bolRota As Boolean = False
                    For j As Integer = 0 To DadosRota.Rows.Count - 1
                        If DadosRota.Rows(j).Item("Nº Ctrl").ToString = drDadosRota.Item("Nº Ctrl").ToString Then
                            bolRota = True
                            Exit For
                        End If
                    Next
                    If bolRota = False Then
                        ' The first two values both receive the current row count, which becomes
                        ' the new row's zero-based position. For example, with two stops already
                        ' listed, the third is added with 2, 2.
                        DadosRota.Rows.Add(DadosRota.Rows.Count, DadosRota.Rows.Count, drDadosRota.Item("Nº Ctrl").ToString, drDadosRota.Item("Nome").ToString, drDadosRota.Item("Telefone").ToString,
                                           drDadosRota.Item("Endereço").ToString, drDadosRota.Item("Bairro").ToString, drDadosRota.Item("Cidade").ToString)
                    End If
                    ' Setting the source to Nothing first makes the grid bind again to the same
                    ' table and pick up the new row.
                    grdControlRuas.DataSource = Nothing
                    grdControlRuas.DataSource = DadosRota
                    grdViewRuas.BestFitColumns()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints the DadosEndereco street list as a numbered report, either on the fiscal printer
    ''' (ECF) or through the non-fiscal print path. Nothing is printed when the list is empty.
    ''' </summary>
    Private Sub ImprimirRota()
        Try
            If DadosEndereco.Rows.Count > 0 Then

                Me.Enabled = False

                Dim strCodigoImpressao As String = ""
                ' The ECF path must call open, print and close in that order. Any failed call
                ' after opening calls EcfLiberacao(False), re-enables the form and stops.
                If ModeloEmissorCupomFiscal = "ECF" Then
                    If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = False Then
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    If EcfRelatorioImprime("<ce><e>ROTA</e></ce>" & vbNewLine) = False Then
                        EcfLiberacao(False)
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                Else
                    ' One print code is generated for the non-fiscal path and reused for the
                    ' header, every line and the log entry, so together they form a single print
                    ' job.
                    strCodigoImpressao = GeraNumeroImpressao()
                    ImpressaoGeralNaoFiscal(strCodigoImpressao, "<ce><e>ROTA</e></ce>" & vbNewLine, False)
                End If

                ' Lines are numbered from 1 with an ordinal mark, for example index 0 prints as
                ' "1º " followed by the street name.
                For i As Integer = 0 To DadosEndereco.Rows.Count - 1
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime(CStr(i + 1) & "º " & DadosEndereco.Rows(i).Item("Endereço").ToString) = False Then
                            EcfLiberacao(False)
                            Me.Enabled = True
                            MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Exit Sub
                        End If
                    Else
                        ImpressaoGeralNaoFiscal(strCodigoImpressao, CStr(i + 1) & "º " & DadosEndereco.Rows(i).Item("Endereço").ToString & vbNewLine, False)
                    End If
                Next

                ' Only the non-fiscal path writes a print log entry. The ECF path instead closes
                ' its report.
                If ModeloEmissorCupomFiscal = "ECF" Then
                    If EcfRelatorioFecha() = False Then
                        EcfLiberacao(False)
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro no retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                Else
                    'Grava Log Impressao
                    GravaImpressaoProducao(NumeroCaixa, Idloja, "IMPRESSAO GERAL SISTEMA", ModuloVendaGeral, strCodigoImpressao, "")
                End If
                Me.Enabled = True

            End If

        Catch ex As Exception
            Me.Enabled = True
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Deliveryes"
    ''' <summary>
    ''' Passes the focused order to the delivery sales form through the shared variables for order
    ''' number and client code, then fills in the phone number. VoltaTela runs before
    ''' ConsultaDadosCliente, which queries the client data for that form.
    ''' </summary>
    Private Sub CarregarSelecionado()
        Try
            If Me.grdViewPedidos.RowCount > 0 Then
                Me.Enabled = False
                Dim drDadosPedido As DataRow
                drDadosPedido = grdViewPedidos.GetFocusedDataRow
                If Not IsNothing(drDadosPedido) Then
                    StrNumeroPedidoDeliveryBase = drDadosPedido.Item("Nº Pedido").ToString
                    StrCodigoClienteDelivery = drDadosPedido.Item("Código Cliente").ToString
                    ' The phone is written into the other form's text box before
                    ' ConsultaDadosCliente is called.
                    frm_vendas_delivery.txttelefone.Text = drDadosPedido.Item("Telefone").ToString
                    VoltaTela()
                    frm_vendas_delivery.ConsultaDadosCliente()
                    frm_vendas_delivery.txtcodigo.Select()
                Else
                    Me.Enabled = True
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the payment dialog for the focused order, passing the order number, control number and
    ''' module name through shared variables. Once the dialog closes, the variables are cleared and
    ''' the order data reloads.
    ''' </summary>
    Private Sub RecebimentoConta()
        Try
            If Me.grdViewPedidos.RowCount > 0 Then
                Me.Enabled = False
                Dim drDadosPedido As DataRow
                drDadosPedido = grdViewPedidos.GetFocusedDataRow()
                If Not IsNothing(drDadosPedido) Then
                    StrNumeroPedidoDeliveryBase = drDadosPedido.Item("Nº Pedido").ToString
                    NumeroPedidoBaseGeral = drDadosPedido.Item("Nº Ctrl").ToString
                    FormBaseRecebimento = ModuloVendaGeral
                    ' ShowDialog blocks, so the reloads below run only after the payment dialog
                    ' closes.
                    frm_vendas_recebimento.ShowDialog()
                    ' These shared values are reset here, so later openings of the payment dialog
                    ' do not inherit this order.
                    FormBaseRecebimento = ""
                    NumeroPedidoBaseGeral = ""
                    CarregaPedidosLista("")
                    CarregaInformacoesPedidosTodos()
                    CarregaInformacoesProdutosTodos()
                    CarregaMapaCentralizadoDadosDaEmpresa()
                End If
                Me.Enabled = True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Fills the product and payment grids for the order focused in grdViewPedidosTodos, using a
    ''' cls_delivery_pedidos instance keyed by that order's number.
    ''' </summary>
    Sub CarregaInformacoesProdutosTodos()

        Try

            If grdViewPedidosTodos.RowCount <= 0 Then Exit Sub

            Dim drDadosPedido As DataRow = grdViewPedidosTodos.GetFocusedDataRow()

            If IsNothing(drDadosPedido) Then Exit Sub

            ' A new instance is created if none exists. Because it is set back to Nothing at the
            ' end, each call in practice starts with a fresh one.
            If IsNothing(delivery) Then delivery = New cls_delivery_pedidos

            Try

                delivery.NumeroPedido = drDadosPedido.Item("Nº Pedido").ToString
                grdControlProdutosTodos.DataSource = delivery.CarregaInformacoesProdutosGrid()
                grdViewProdutosTodos.BestFitColumns()
                grdControlPagamentosTodos.DataSource = delivery.CarregaInformacoesPagamento()
                grdViewPagamentosTodos.BestFitColumns()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try

            delivery = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Acts as a countdown step, called repeatedly. Each call advances a counter, and when the
    ''' counter reaches 30 the order lists reload while the same order stays focused.
    ''' </summary>
    Sub AtualizaPedidosListagem()

        Try

            ' The bar value is four times the counter. For example, a counter of 10 shows 40 and
            ' the caption "Contador: 10 de 30".
            lblBarra.EditValue = contadorBarra * 4
            lblBarra.Caption = "Contador: " & contadorBarra & " de " & 30

            If contadorBarra = 30 Then

                Dim drPedido As DataRow

                ' The focused order is saved before the list reloads so it can be found again
                ' afterwards by its "Nº Pedido".
                If grdViewPedidos.RowCount > 0 Then
                    drPedido = grdViewPedidos.GetFocusedDataRow()
                End If

                CarregaPedidosLista("")

                If Not IsNothing(drPedido) Then
                    For i As Integer = 0 To grdViewPedidos.RowCount - 1
                        If grdViewPedidos.GetRowCellValue(i, "Nº Pedido").ToString = drPedido.Item("Nº Pedido").ToString Then
                            grdViewPedidos.SelectRow(i)
                            grdViewPedidos.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If

                Call CarregaProdutosPedido()
                Call CarregaFormasPagamentoPedido()

                Call CarregaInformacoesPedidosTodos()
                Call CarregaInformacoesProdutosTodos()

                ' After a refresh the counter is set to 1 and then incremented below, so the next
                ' call shows 2.
                contadorBarra = 1
            End If

            contadorBarra += 1

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the dispatch dialog modally, then reloads the order list, its products and payments,
    ''' and the full-order grids so they show any changes made there.
    ''' </summary>
    Private Sub ExpedicaoEntrega()
        Try

            frm_delivery_expedicao.ShowDialog()

            CarregaPedidosLista("")
            CarregaProdutosPedido()
            CarregaFormasPagamentoPedido()

            CarregaInformacoesPedidosTodos()
            CarregaInformacoesProdutosTodos()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keys map to actions: Esc returns, F5 loads the selected order, F9 opens payment, F7 builds
    ''' the route, F6 prints it, F12 resets the map and F8 opens dispatch.
    ''' </summary>
    Private Sub frm_delivery_pedidos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Keys are ignored while the form is disabled, so a long action started by one key cannot
        ' be started again before it finishes.
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

        If e.KeyCode = Keys.F5 Then
            CarregarSelecionado()
        End If

        If e.KeyCode = Keys.F9 Then
            RecebimentoConta()
        End If

        If e.KeyCode = Keys.F7 Then
            GerarRota()
        End If

        If e.KeyCode = Keys.F6 Then
            Call ImprimirRota()
        End If

        If e.KeyCode = Keys.F12 Then
            RecarregaMapa()
        End If

        If e.KeyCode = Keys.F8 Then
            ExpedicaoEntrega()
        End If

    End Sub

End Class
