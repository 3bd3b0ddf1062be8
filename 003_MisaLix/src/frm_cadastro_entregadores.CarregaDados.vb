' Fills and resets the fields of a registration form for people stored in gw_entregadores, scoped
' to the current store through mdllicenca.Idloja. One routine blanks every text box and deselects
' both combos. Another fills the state and contact-type combos. A third reads one non-deleted
' record into the text boxes, and the last binds that record's contacts to the grid. Each routine
' catches its own exceptions and passes Err.Number and Err.Description to GravaErroGeral, so a
' failure stops only that routine and leaves the form partly filled.
Imports DevExpress.XtraEditors

Partial Public Class frm_cadastro_entregadores
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LimpaTela(ByVal limpaCodigo As Boolean)

        Try

            ' The code box is cleared only when the argument is False, so passing True keeps the
            ' current code while the other fields are blanked.
            If limpaCodigo = False Then

                txtCodigoEntregador.Text = ""
            End If

            txtNomeEntregador.Text = ""
            txtSobreNomeEntregador.Text = ""
            txtRGEntregador.Text = ""
            txtCPFEntregador.Text = ""
            txtCNHEntregador.Text = ""
            txtObservacao.Text = ""
            txtCEPEntregador.Text = ""
            txtEnderecoEntregador.Text = ""
            txtNumeroEntregador.Text = ""
            txtComplementoEntregador.Text = ""
            txtBairroEntregador.Text = ""
            txtCidadeEntregador.Text = ""
            ' A SelectedIndex of -1 leaves the combo with no item chosen.
            cboEstadoEntregador.SelectedIndex = -1
            txtNomeContato.Text = ""
            cboTipoContato.SelectedIndex = -1
            txtDDContatoEntregador.Text = ""
            txtTelefoneEntregador.Text = ""
            txtRamalContato.Text = ""
            txtEmailEntregador.Text = ""
            txtRedeSocial.Text = ""

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub CarregaCombos()

        Try

            Call CarregaEstadosCombo(cboEstadoEntregador)

            cadastroContato.CarregaTipoContatoCombo(cboTipoContato)

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub CarregaEntregadores(ByVal codigoEntregador As String)

        Try

            ' CLng(Val(...)) turns the text into a whole number before it goes into the SQL. For
            ' example, "12abc" becomes 12, and empty text becomes 0. The excluido = 0 filter
            ' leaves out deleted records.
            Sql = "select nome, sobrenome, doc_cpf,doc_rg,doc_cnh,cep,endereco,endereco_numero,complemento,bairro,cidade,observacao, estado from " & _
                  " gw_entregadores where codigo = " & CLng(Val(codigoEntregador)).ToString() & _
                  " and idLoja = " & mdllicenca.Idloja & _
                  " and excluido = 0"


            Call RealizaConecaoMysql(Sql)

            ' If no row matches, the fields keep their earlier values, so callers usually clear
            ' the form first.
            If RsTabela.HasRows Then

                RsTabela.Read()

                txtNomeEntregador.Text = RsTabela("nome")
                txtSobreNomeEntregador.Text = RsTabela("sobrenome")
                ' IIf evaluates both branches, and the DBNull check picks an empty string for
                ' missing columns.
                txtCPFEntregador.Text = IIf(IsDBNull(RsTabela("doc_cpf")), "", RsTabela("doc_cpf"))
                txtRGEntregador.Text = IIf(IsDBNull(RsTabela("doc_rg")), "", RsTabela("doc_rg"))
                txtCNHEntregador.Text = IIf(IsDBNull(RsTabela("doc_cnh")), "", RsTabela("doc_cnh"))

                txtCEPEntregador.Text = IIf(IsDBNull(RsTabela("cep")), "", RsTabela("cep"))
                txtEnderecoEntregador.Text = IIf(IsDBNull(RsTabela("endereco")), "", RsTabela("endereco"))
                txtNumeroEntregador.Text = IIf(IsDBNull(RsTabela("endereco_numero")), "", RsTabela("endereco_numero"))
                txtComplementoEntregador.Text = IIf(IsDBNull(RsTabela("complemento")), "", RsTabela("complemento"))
                txtBairroEntregador.Text = IIf(IsDBNull(RsTabela("bairro")), "", RsTabela("bairro"))
                txtCidadeEntregador.Text = IIf(IsDBNull(RsTabela("cidade")), "", RsTabela("cidade"))
                If Not IsDBNull(RsTabela("observacao")) Then
                    txtObservacao.Text = RsTabela("observacao")
                Else
                    txtObservacao.Text = ""
                End If

                ' Setting Text on the combo selects the item whose text matches the stored state.
                cboEstadoEntregador.Text = RsTabela("estado")
            End If

            RsTabela.Close()

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub CarregaContatosEntregadores(ByVal codigoEntregador As String)

        Try

            ' The grid is emptied first, so it stays blank if the contact load below throws.
            grdControlContatosEntregadores.DataSource = Nothing
            cadastroContato.IdLojaCadastro = mdllicenca.Idloja
            ' The contact owner comes from the code text box, not from the parameter. That box
            ' must hold numeric text, or CDbl throws and the grid stays empty.
            cadastroContato.IdSetorCadastro = CDbl(txtCodigoEntregador.Text)
            grdControlContatosEntregadores.DataSource = cadastroContato.CarregaInformacoesContato(False)

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try

    End Sub
End Class
