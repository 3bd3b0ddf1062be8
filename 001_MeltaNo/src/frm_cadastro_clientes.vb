''' <summary>
''' Customer registration opened from the counter sale (F1, identification), the credit screen
''' (new client) and the delivery client list. FormularioSolicitadoPadrao names the caller. Saving
''' writes gw_clientes through FuncaoGravaCliente; for the sale and credit callers the saved
''' customer also becomes the sale's consumer (IdClienteCadastro, ConsumidorCpfCnpj, ConsumidorNome,
''' ConsumidorEndereco). CampoCadastroClientes names the field the touch keyboard types into.
''' </summary>
Public Class frm_cadastro_clientes

    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub

    Private Sub LimpaTela()
        For Each campo As Control In GroupControl1.Controls
            If TypeOf campo Is DevExpress.XtraEditors.TextEdit Then campo.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Fills the screen with the customer in IdClienteCadastro, or with PorDocumento the one of
    ''' this store whose CPF/CNPJ is typed; that one's id becomes IdClienteCadastro.
    ''' </summary>
    Public Sub ConsultaClienteProcura(ByVal PorDocumento As Boolean)
        Try
            Dim dtCliente As DataTable
            If PorDocumento Then
                dtCliente = RealizaConsultaMysqlParametros("select * from gw_clientes where excluido=0 and idloja=@p0 and cpf=@p1 order by id desc limit 1", Idloja, txtcpf.Text)
            Else
                dtCliente = RealizaConsultaMysqlParametros("select * from gw_clientes where excluido=0 and id=@p0", IdClienteCadastro & "")
            End If
            If dtCliente.Rows.Count = 0 Then
                If Not PorDocumento Then MsgBox("Cliente não encontrado!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            Dim R As DataRow = dtCliente.Rows(0)
            IdClienteCadastro = R("id").ToString
            txtnome.Text = R("nome") & ""
            txtsobrenome.Text = R("sobrenome") & ""
            txtcpf.Text = R("cpf") & ""
            txtddd.Text = R("dddfixo") & ""
            txttelefone.Text = R("telefone") & ""
            txtdddcel.Text = R("dddcel") & ""
            txtcelular.Text = R("celular") & ""
            txtidentificacao.Text = R("numero_matricula") & ""
            txtcep.Text = R("cep") & ""
            txtendereco.Text = R("endereco") & ""
            txtnumero.Text = R("numero") & ""
            txtcomplemento.Text = R("complemento") & ""
            txtreferencia.Text = R("referencia") & ""
            txtbairro.Text = R("bairro") & ""
            txtcidade.Text = R("cidade") & ""
            txtestado.Text = R("estado") & ""
            txtemail.Text = R("email") & ""
            txtobs.Text = R("observacao") & ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub GravaCliente()
        Try
            If Trim(txtnome.Text) = "" Then
                MsgBox("Informe o nome do cliente!", MsgBoxStyle.Critical, "Cydarel")
                txtnome.Focus()
                Exit Sub
            End If
            If txtcpf.Text <> "" AndAlso ValidacaoCPFCNPJ(txtcpf.Text) = False Then
                MsgBox("CPF/CNPJ inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtcpf.Focus()
                Exit Sub
            End If
            Me.Enabled = False
            Dim IdGravado As String = FuncaoGravaCliente(IIf(Val(IdClienteCadastro) > 0, IdClienteCadastro, ""), IIf(Len(txtcpf.Text) = 14, "JURIDICA", "FISICA"), "", txtnome.Text, txtsobrenome.Text, txtcpf.Text,
                                                         txtcep.Text, txtendereco.Text, txtnumero.Text, txtcomplemento.Text, txtreferencia.Text, txtbairro.Text,
                                                         txtcidade.Text, txtestado.Text, txtestado.Text, txtddd.Text, txttelefone.Text, txtdddcel.Text, txtcelular.Text,
                                                         txtemail.Text, txtobs.Text, txtidentificacao.Text)
            Me.Enabled = True
            If Not IsNumeric(IdGravado) Then
                MsgBox("Não foi possível gravar o cliente!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            If FormularioSolicitadoPadrao <> "LISTA DE CLIENTES CADASTRADOS" Then
                IdClienteCadastro = IdGravado
                ConsumidorCpfCnpj = txtcpf.Text
                ConsumidorNome = Trim(txtnome.Text & " " & txtsobrenome.Text)
                ConsumidorEndereco = Trim(txtendereco.Text & " " & txtnumero.Text & " " & txtbairro.Text & " " & txtcidade.Text)
            End If
            VoltaTela()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_cadastro_clientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True
            LimpaTela()
            ' A client listed by the delivery phone is registered with that phone, so the list finds it.
            If FormularioSolicitadoPadrao = "LISTA DE CLIENTES CADASTRADOS" Then
                IdClienteCadastro = ""
                txttelefone.Text = frm_vendas_delivery.txttelefone.Text
            End If
            If Val(IdClienteCadastro) > 0 Then ConsultaClienteProcura(False)
            Dim teclado As New frm_teclado_completo
            teclado.TopLevel = False
            pnlteclado.Controls.Clear()
            pnlteclado.Controls.Add(teclado)
            teclado.Show()
            txtnome.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub Campo_GotFocus(sender As Object, e As EventArgs) Handles txtnome.GotFocus, txtsobrenome.GotFocus, txtcpf.GotFocus, txtddd.GotFocus, txttelefone.GotFocus,
        txtdddcel.GotFocus, txtcelular.GotFocus, txtidentificacao.GotFocus, txtcep.GotFocus, txtendereco.GotFocus, txtnumero.GotFocus, txtcomplemento.GotFocus,
        txtreferencia.GotFocus, txtbairro.GotFocus, txtcidade.GotFocus, txtestado.GotFocus, txtemail.GotFocus, txtobs.GotFocus
        ' The field name without its "txt" prefix is the name the touch keyboard routes by.
        CampoCadastroClientes = UCase(Mid(CType(sender, Control).Name, 4))
    End Sub

    Private Sub txtcpf_LostFocus(sender As Object, e As EventArgs) Handles txtcpf.LostFocus
        If IsNumeric(txtcpf.Text) And Val(IdClienteCadastro) <= 0 Then ConsultaClienteProcura(True)
    End Sub

    Private Sub frm_cadastro_clientes_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Escape Then VoltaTela()
        If e.KeyCode = Keys.F5 Then GravaCliente()
        If e.KeyCode = Keys.F2 Then CarregaFormProcura("FORM CADASTRO PROCURA CLIENTES")
    End Sub

    Private Sub btngravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btngravar.ItemClick
        GravaCliente()
    End Sub

    Private Sub btnprocurar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnprocurar.ItemClick
        CarregaFormProcura("FORM CADASTRO PROCURA CLIENTES")
    End Sub

    Private Sub btnvoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnvoltar.ItemClick
        VoltaTela()
    End Sub
End Class
