Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' E-mail to the suppliers of a quotation of the newer quotation screen. For a quotation being
''' entered each supplier ticked gets the link to fill in its prices on the quotation portal; for a
''' finished one (SomentePedidos) each winner ticked gets its purchase order as a PDF. Subject,
''' body and copies are typed; the body starts from the operator's saved text.
''' </summary>
Public Class frm_compras_cotacao_email
    Inherits DevExpress.XtraEditors.XtraForm

    Public Property NumeroCotacao As Double
    Public Property SomentePedidos As Boolean

    Friend WithEvents grdControlFornecedores As New DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFornecedores As New GridView
    Friend WithEvents txtAssunto As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCopia As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCorpo As New DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnEnviar As New DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVoltar As New DevExpress.XtraEditors.SimpleButton

    Public Sub New()
        Text = "Envio de E-mail da Cotação"
        Size = New Size(820, 560)
        StartPosition = FormStartPosition.CenterParent
        KeyPreview = True
        Dim painel As New Panel With {.Dock = DockStyle.Bottom, .Height = 200}
        Dim lblAssunto As New DevExpress.XtraEditors.LabelControl With {.Text = "Assunto", .Location = New Point(8, 10)}
        txtAssunto.Location = New Point(70, 6) : txtAssunto.Size = New Size(720, 20)
        Dim lblCopia As New DevExpress.XtraEditors.LabelControl With {.Text = "Cópia", .Location = New Point(8, 36)}
        txtCopia.Location = New Point(70, 32) : txtCopia.Size = New Size(720, 20)
        txtCorpo.Location = New Point(8, 58) : txtCorpo.Size = New Size(782, 100)
        btnEnviar.Text = "Enviar" : btnEnviar.Location = New Point(610, 166) : btnEnviar.Size = New Size(85, 24)
        btnVoltar.Text = "Voltar" : btnVoltar.Location = New Point(705, 166) : btnVoltar.Size = New Size(85, 24)
        painel.Controls.AddRange(New Control() {lblAssunto, txtAssunto, lblCopia, txtCopia, txtCorpo, btnEnviar, btnVoltar})
        grdControlFornecedores.Dock = DockStyle.Fill
        grdControlFornecedores.MainView = grdViewFornecedores
        grdControlFornecedores.ViewCollection.Add(grdViewFornecedores)
        grdViewFornecedores.GridControl = grdControlFornecedores
        Controls.Add(grdControlFornecedores)
        Controls.Add(painel)
    End Sub

    Private Function Cotacao() As cls_compras_cotacao
        Dim c As New cls_compras_cotacao
        c.IdLojaCadastro = CDbl(Idloja)
        c.NumeroCotacao = NumeroCotacao
        Return c
    End Function

    ''' <summary>
    ''' The operator's address, the sender of the e-mails.
    ''' </summary>
    Private Function EmailComprador() As String
        Dim tabela As DataTable = ConsultaMysqlParametros("select email from gw_contatos_gerais where excluido=0 and idloja=@p0 and (descricao_setor='Cadastro Operadores' or descricao_setor='Operadores') and codigo_setor=@p1 and email<>'' limit 1", Idloja, CodigoUsuarioAbertura)
        If tabela.Rows.Count > 0 Then Return tabela.Rows(0)("email").ToString
        Return ""
    End Function

    Private Sub frm_compras_cotacao_email_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, True, "Enviar", DevExpress.Utils.FormatType.None, True, False)
            Dim marcar As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {.ValueChecked = "1", .ValueUnchecked = "0"}
            grdViewFornecedores.Columns("Enviar").ColumnEdit = marcar
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Código", DevExpress.Utils.FormatType.Numeric)
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Fantasia")
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Vendedor", DevExpress.Utils.FormatType.None, True)
            CriaColunaGridGeral(grdViewFornecedores, grdControlFornecedores, False, "Email", DevExpress.Utils.FormatType.None, True)
            Dim c As cls_compras_cotacao = Cotacao()
            grdControlFornecedores.DataSource = c.CarregaFornecedoresEmail(SomentePedidos)
            grdViewFornecedores.BestFitColumns()
            txtAssunto.Text = IIf(SomentePedidos, "Pedido de compra - Cotação Nº ", "Cotação de compra Nº ") & NumeroCotacao & " - " & NomeFantasia
            txtCorpo.Text = c.CarregaFavorito(IIf(SomentePedidos, SetorEmailCotacao.FINALIZACAO, SetorEmailCotacao.COTACAO))
            txtCopia.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Sends to every supplier ticked that has an address; the ones sent are unticked.
    ''' </summary>
    Public Function Enviar() As Integer
        Dim enviados As Integer = 0
        Try
            Dim comprador As String = EmailComprador()
            If comprador = "" Then
                MsgBox("Operador sem e-mail cadastrado para o envio,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return 0
            End If
            For i As Integer = 0 To grdViewFornecedores.RowCount - 1
                If Convert.ToString(grdViewFornecedores.GetRowCellValue(i, "Enviar")) <> "1" Then Continue For
                Dim email As String = Convert.ToString(grdViewFornecedores.GetRowCellValue(i, "Email"))
                If email = "" Then Continue For
                Dim c As cls_compras_cotacao = Cotacao()
                c.CodigoFornecedor = CDbl(grdViewFornecedores.GetRowCellValue(i, "Código"))
                With c.CotacaoProvedor
                    .IdLojaCadastro = Idloja
                    .NumeroCotacao = NumeroCotacao
                    .CodigoFornecedor = grdViewFornecedores.GetRowCellValue(i, "Código").ToString
                    .NomeVendedor = Convert.ToString(grdViewFornecedores.GetRowCellValue(i, "Vendedor"))
                    .EmailVendedor = email
                    .EmailComprador = comprador
                    .AssuntoEmail = txtAssunto.Text
                    .CorpoEmail = txtCorpo.Text
                    .CopiaEmail = txtCopia.Text
                End With
                If SomentePedidos Then
                    c.EnviaEmailConfirmacaoFornecedor()
                Else
                    Dim link As String = c.CotacaoProvedor.GravaDadosProvedor()
                    c.CotacaoProvedor.EnviaEmail.EnvioEmail(comprador, email, txtAssunto.Text, Replace(txtCorpo.Text, vbNewLine, "<br />") & "<br />" & link, txtCopia.Text, True, True)
                    c.CotacaoProvedor.EditaDadosEnvio()
                End If
                grdViewFornecedores.SetRowCellValue(i, "Enviar", "0")
                enviados += 1
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
        Return enviados
    End Function

    Private Sub btnEnviar_Click(sender As Object, e As EventArgs) Handles btnEnviar.Click
        Dim enviados As Integer = Enviar()
        If enviados > 0 Then MsgBox(enviados & " e-mail(s) enviado(s).", MsgBoxStyle.Information, "Gw")
    End Sub

    Private Sub btnVoltar_Click(sender As Object, e As EventArgs) Handles btnVoltar.Click
        Close()
    End Sub

    Private Sub frm_compras_cotacao_email_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

End Class
