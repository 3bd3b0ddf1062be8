Imports VB = Microsoft.VisualBasic
Partial Public Class frm_teclado_completo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Routes one key from the touch keyboard into the customer registration form.
    ''' CampoCadastroClientes names the active field and must be one of the eighteen upper-case
    ''' names tested below. With any other value every chain falls through and the key is ignored
    ''' without notice. The same field list is repeated in four chains, so a new field needs a
    ''' branch in each.
    ''' </summary>
    Private Sub VendasBalcaoClientes(ByVal ValorTecla As String)
        ' All four key families share this one Try. If reading or writing a control on
        ' frm_cadastro_clientes throws, the rest of that branch is skipped, including the Focus
        ' call that would have followed the failing assignment.
        Try
            ' ValorTecla is either a command name (ESPACO, VOLTA, ENTER, ESC or an arrow) or the
            ' literal text to type. Command names are matched first, and everything else reaches
            ' Case Else.
            Select Case ValorTecla
                ' Each Case compares the whole string as spelled, subject to the project's Option
                ' Compare setting. A command label passed in any other spelling is not treated as
                ' a command: it reaches Case Else and is typed into the field as text.
                Case "ESPACO"
                    ' The key name is replaced by the character it stands for, so the same append
                    ' used for typed text applies.
                    ValorTecla = " "
                    ' The space goes at the end of the text, not at the caret. It is added even
                    ' when the field is empty or already ends in a space, so two presses on
                    ' "Maria" give "Maria" followed by two spaces. Unlike Case Else, no branch of
                    ' this chain calls Focus, so focus stays wherever it was.
                    If CampoCadastroClientes = "NOME" Then
                        ' With txtnome holding "Ana", this line leaves "Ana " in the field,
                        ' because + between two String values concatenates them.
                        frm_cadastro_clientes.txtnome.Text = frm_cadastro_clientes.txtnome.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "IDENTIFICACAO" Then
                        ' The same append is made to whichever of the eighteen fields is active.
                        ' The space key has no field of its own where it is refused or handled
                        ' differently.
                        frm_cadastro_clientes.txtidentificacao.Text = frm_cadastro_clientes.txtidentificacao.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "SOBRENOME" Then
                        frm_cadastro_clientes.txtsobrenome.Text = frm_cadastro_clientes.txtsobrenome.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "CPF" Then
                        ' The value is not checked here. CPF, CEP, telephone and e-mail fields
                        ' take the space just as the name fields do, so "123" becomes "123 " with
                        ' nothing to stop it.
                        frm_cadastro_clientes.txtcpf.Text = frm_cadastro_clientes.txtcpf.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "TELEFONE" Then
                        frm_cadastro_clientes.txttelefone.Text = frm_cadastro_clientes.txttelefone.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "CEP" Then
                        frm_cadastro_clientes.txtcep.Text = frm_cadastro_clientes.txtcep.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "ENDERECO" Then
                        frm_cadastro_clientes.txtendereco.Text = frm_cadastro_clientes.txtendereco.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "NUMERO" Then
                        frm_cadastro_clientes.txtnumero.Text = frm_cadastro_clientes.txtnumero.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "COMPLEMENTO" Then
                        frm_cadastro_clientes.txtcomplemento.Text = frm_cadastro_clientes.txtcomplemento.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "REFERENCIA" Then
                        frm_cadastro_clientes.txtreferencia.Text = frm_cadastro_clientes.txtreferencia.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "BAIRRO" Then
                        frm_cadastro_clientes.txtbairro.Text = frm_cadastro_clientes.txtbairro.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "CIDADE" Then
                        frm_cadastro_clientes.txtcidade.Text = frm_cadastro_clientes.txtcidade.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "ESTADO" Then
                        frm_cadastro_clientes.txtestado.Text = frm_cadastro_clientes.txtestado.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "EMAIL" Then
                        frm_cadastro_clientes.txtemail.Text = frm_cadastro_clientes.txtemail.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "OBS" Then
                        frm_cadastro_clientes.txtobs.Text = frm_cadastro_clientes.txtobs.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "DDD" Then
                        frm_cadastro_clientes.txtddd.Text = frm_cadastro_clientes.txtddd.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "DDDCEL" Then
                        ' Equality is tested on the whole string, so DDDCEL is never caught by the
                        ' DDD branch above, even though both begin with the same three letters.
                        ' For that reason the order of the branches in these chains does not
                        ' change which one runs.
                        frm_cadastro_clientes.txtdddcel.Text = frm_cadastro_clientes.txtdddcel.Text + ValorTecla
                    ElseIf CampoCadastroClientes = "CELULAR" Then
                        frm_cadastro_clientes.txtcelular.Text = frm_cadastro_clientes.txtcelular.Text + ValorTecla
                    End If
                ' Each press removes exactly one character, so emptying a field of n characters
                ' takes n presses. Unlike the space chain, every branch here calls Focus, even
                ' when the field was already empty and nothing was removed.
                Case "VOLTA"
                    ' Backspace always removes the last character of the field, wherever the caret
                    ' is.
                    If CampoCadastroClientes = "NOME" Then
                        ' The empty check is needed. On an empty field Len minus 1 is -1, and Mid
                        ' rejects a negative length with an ArgumentException.
                        If frm_cadastro_clientes.txtnome.Text <> "" Then
                            ' Mid is 1-based, so this keeps characters 1 through Len-1. For
                            ' "Silva" it returns "Silv".
                            frm_cadastro_clientes.txtnome.Text = VB.Mid(frm_cadastro_clientes.txtnome.Text, 1, Len(frm_cadastro_clientes.txtnome.Text) - 1)
                        End If
                        ' Focus is put back on the field so it stays the active one for the next
                        ' key.
                        frm_cadastro_clientes.txtnome.Focus()
                    ElseIf CampoCadastroClientes = "IDENTIFICACAO" Then
                        ' When txtidentificacao is empty, the If is skipped and only the Focus
                        ' call below runs. A backspace on an empty field therefore still makes it
                        ' the active field and changes no text.
                        If frm_cadastro_clientes.txtidentificacao.Text <> "" Then
                            ' With a one-character field, Len minus 1 is 0, so Mid returns an
                            ' empty string and the field ends up empty without an error. For
                            ' example, "7" becomes "".
                            frm_cadastro_clientes.txtidentificacao.Text = VB.Mid(frm_cadastro_clientes.txtidentificacao.Text, 1, Len(frm_cadastro_clientes.txtidentificacao.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtidentificacao.Focus()
                    ElseIf CampoCadastroClientes = "SOBRENOME" Then
                        If frm_cadastro_clientes.txtsobrenome.Text <> "" Then
                            frm_cadastro_clientes.txtsobrenome.Text = VB.Mid(frm_cadastro_clientes.txtsobrenome.Text, 1, Len(frm_cadastro_clientes.txtsobrenome.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtsobrenome.Focus()
                    ElseIf CampoCadastroClientes = "CPF" Then
                        If frm_cadastro_clientes.txtcpf.Text <> "" Then
                            ' The last character is removed whatever it is, punctuation included.
                            ' "123.4" becomes "123." and a second press gives "123".
                            frm_cadastro_clientes.txtcpf.Text = VB.Mid(frm_cadastro_clientes.txtcpf.Text, 1, Len(frm_cadastro_clientes.txtcpf.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtcpf.Focus()
                    ElseIf CampoCadastroClientes = "TELEFONE" Then
                        If frm_cadastro_clientes.txttelefone.Text <> "" Then
                            frm_cadastro_clientes.txttelefone.Text = VB.Mid(frm_cadastro_clientes.txttelefone.Text, 1, Len(frm_cadastro_clientes.txttelefone.Text) - 1)
                        End If
                        frm_cadastro_clientes.txttelefone.Focus()
                    ElseIf CampoCadastroClientes = "CEP" Then
                        If frm_cadastro_clientes.txtcep.Text <> "" Then
                            frm_cadastro_clientes.txtcep.Text = VB.Mid(frm_cadastro_clientes.txtcep.Text, 1, Len(frm_cadastro_clientes.txtcep.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtcep.Focus()
                    ElseIf CampoCadastroClientes = "ENDERECO" Then
                        If frm_cadastro_clientes.txtendereco.Text <> "" Then
                            frm_cadastro_clientes.txtendereco.Text = VB.Mid(frm_cadastro_clientes.txtendereco.Text, 1, Len(frm_cadastro_clientes.txtendereco.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtendereco.Focus()
                    ElseIf CampoCadastroClientes = "NUMERO" Then
                        If frm_cadastro_clientes.txtnumero.Text <> "" Then
                            frm_cadastro_clientes.txtnumero.Text = VB.Mid(frm_cadastro_clientes.txtnumero.Text, 1, Len(frm_cadastro_clientes.txtnumero.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtnumero.Focus()
                    ElseIf CampoCadastroClientes = "COMPLEMENTO" Then
                        If frm_cadastro_clientes.txtcomplemento.Text <> "" Then
                            frm_cadastro_clientes.txtcomplemento.Text = VB.Mid(frm_cadastro_clientes.txtcomplemento.Text, 1, Len(frm_cadastro_clientes.txtcomplemento.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtcomplemento.Focus()
                    ElseIf CampoCadastroClientes = "REFERENCIA" Then
                        If frm_cadastro_clientes.txtreferencia.Text <> "" Then
                            frm_cadastro_clientes.txtreferencia.Text = VB.Mid(frm_cadastro_clientes.txtreferencia.Text, 1, Len(frm_cadastro_clientes.txtreferencia.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtreferencia.Focus()
                    ElseIf CampoCadastroClientes = "BAIRRO" Then
                        If frm_cadastro_clientes.txtbairro.Text <> "" Then
                            frm_cadastro_clientes.txtbairro.Text = VB.Mid(frm_cadastro_clientes.txtbairro.Text, 1, Len(frm_cadastro_clientes.txtbairro.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtbairro.Focus()
                    ElseIf CampoCadastroClientes = "CIDADE" Then
                        If frm_cadastro_clientes.txtcidade.Text <> "" Then
                            frm_cadastro_clientes.txtcidade.Text = VB.Mid(frm_cadastro_clientes.txtcidade.Text, 1, Len(frm_cadastro_clientes.txtcidade.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtcidade.Focus()
                    ElseIf CampoCadastroClientes = "ESTADO" Then
                        If frm_cadastro_clientes.txtestado.Text <> "" Then
                            frm_cadastro_clientes.txtestado.Text = VB.Mid(frm_cadastro_clientes.txtestado.Text, 1, Len(frm_cadastro_clientes.txtestado.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtestado.Focus()
                    ElseIf CampoCadastroClientes = "EMAIL" Then
                        If frm_cadastro_clientes.txtemail.Text <> "" Then
                            frm_cadastro_clientes.txtemail.Text = VB.Mid(frm_cadastro_clientes.txtemail.Text, 1, Len(frm_cadastro_clientes.txtemail.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtemail.Focus()
                    ElseIf CampoCadastroClientes = "OBS" Then
                        If frm_cadastro_clientes.txtobs.Text <> "" Then
                            ' Backspace in txtobs follows the same rule as the other fields. Only
                            ' the final character goes, even if the text has several lines.
                            frm_cadastro_clientes.txtobs.Text = VB.Mid(frm_cadastro_clientes.txtobs.Text, 1, Len(frm_cadastro_clientes.txtobs.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtobs.Focus()
                    ElseIf CampoCadastroClientes = "DDD" Then
                        If frm_cadastro_clientes.txtddd.Text <> "" Then
                            frm_cadastro_clientes.txtddd.Text = VB.Mid(frm_cadastro_clientes.txtddd.Text, 1, Len(frm_cadastro_clientes.txtddd.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtddd.Focus()
                    ElseIf CampoCadastroClientes = "DDDCEL" Then
                        If frm_cadastro_clientes.txtdddcel.Text <> "" Then
                            frm_cadastro_clientes.txtdddcel.Text = VB.Mid(frm_cadastro_clientes.txtdddcel.Text, 1, Len(frm_cadastro_clientes.txtdddcel.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtdddcel.Focus()
                    ElseIf CampoCadastroClientes = "CELULAR" Then
                        If frm_cadastro_clientes.txtcelular.Text <> "" Then
                            ' "98765" becomes "9876" here. The empty check above keeps Mid from
                            ' ever being called with a length of -1 on this field.
                            frm_cadastro_clientes.txtcelular.Text = VB.Mid(frm_cadastro_clientes.txtcelular.Text, 1, Len(frm_cadastro_clientes.txtcelular.Text) - 1)
                        End If
                        frm_cadastro_clientes.txtcelular.Focus()
                    End If
                ' These keys are matched only so that nothing happens. Without these empty cases
                ' their names would fall through to Case Else and be typed into the field as text.
                Case "ESC"
                ' For ESC this method changes no text and no focus. Nothing else in it reacts to
                ' that key.
                Case "CIMA"
                ' The arrow keys leave the caret where it is. Since the appends and the backspace
                ' in this method act only at the end of the text, caret position would not change
                ' where the next key lands anyway.
                Case "BAIXO"
                Case "ESQUERDA"
                ' Without this empty case, "DIREITA" would go through Case Else, and a txtnome
                ' holding "Ana" would become "AnaDIREITA".
                Case "DIREITA"
                ' Enter moves focus around a fixed cycle through all eighteen fields: NOME,
                ' SOBRENOME, CPF, DDD, TELEFONE, DDDCEL, CELULAR, IDENTIFICACAO, CEP, ENDERECO,
                ' NUMERO, COMPLEMENTO, REFERENCIA, BAIRRO, CIDADE, ESTADO, EMAIL, OBS, then back
                ' to NOME. A new field must be spliced into this cycle, or Enter will never reach
                ' it. This method changes only focus and does not update CampoCadastroClientes.
                Case "ENTER"
                    ' Each branch maps the current field to the next one. The order of the ElseIf
                    ' branches is not the cycle order: only the target of each branch defines the
                    ' cycle. For example, with CampoCadastroClientes set to "CPF", Enter focuses
                    ' txtddd.
                    If CampoCadastroClientes = "NOME" Then
                        ' The cycle starts with the name pair, NOME to SOBRENOME, and only then
                        ' moves to the document and phone fields.
                        frm_cadastro_clientes.txtsobrenome.Focus()
                    ElseIf CampoCadastroClientes = "IDENTIFICACAO" Then
                        ' IDENTIFICACAO is reached from CELULAR and leads on to CEP. That single
                        ' link joins the phone group of the cycle to the address group.
                        frm_cadastro_clientes.txtcep.Focus()
                    ElseIf CampoCadastroClientes = "SOBRENOME" Then
                        frm_cadastro_clientes.txtcpf.Focus()
                    ElseIf CampoCadastroClientes = "CPF" Then
                        ' CPF leads to DDD and DDD to TELEFONE, so each area code is visited just
                        ' before its number. DDDCEL comes before CELULAR in the same way.
                        frm_cadastro_clientes.txtddd.Focus()
                    ElseIf CampoCadastroClientes = "TELEFONE" Then
                        frm_cadastro_clientes.txtdddcel.Focus()
                    ElseIf CampoCadastroClientes = "CEP" Then
                        frm_cadastro_clientes.txtendereco.Focus()
                    ElseIf CampoCadastroClientes = "ENDERECO" Then
                        frm_cadastro_clientes.txtnumero.Focus()
                    ElseIf CampoCadastroClientes = "NUMERO" Then
                        frm_cadastro_clientes.txtcomplemento.Focus()
                    ElseIf CampoCadastroClientes = "COMPLEMENTO" Then
                        frm_cadastro_clientes.txtreferencia.Focus()
                    ElseIf CampoCadastroClientes = "REFERENCIA" Then
                        frm_cadastro_clientes.txtbairro.Focus()
                    ElseIf CampoCadastroClientes = "BAIRRO" Then
                        frm_cadastro_clientes.txtcidade.Focus()
                    ElseIf CampoCadastroClientes = "CIDADE" Then
                        frm_cadastro_clientes.txtestado.Focus()
                    ElseIf CampoCadastroClientes = "ESTADO" Then
                        frm_cadastro_clientes.txtemail.Focus()
                    ElseIf CampoCadastroClientes = "EMAIL" Then
                        frm_cadastro_clientes.txtobs.Focus()
                    ElseIf CampoCadastroClientes = "OBS" Then
                        ' OBS is the last field in the cycle. Sending it to txtnome closes the
                        ' loop instead of leaving focus on OBS.
                        frm_cadastro_clientes.txtnome.Focus()
                    ElseIf CampoCadastroClientes = "DDD" Then
                        frm_cadastro_clientes.txttelefone.Focus()
                    ElseIf CampoCadastroClientes = "DDDCEL" Then
                        frm_cadastro_clientes.txtcelular.Focus()
                    ElseIf CampoCadastroClientes = "CELULAR" Then
                        ' Each of the eighteen names appears once as a source and once as a target
                        ' in this chain. The mapping is therefore one-to-one, and no field is
                        ' reached from two different fields.
                        frm_cadastro_clientes.txtidentificacao.Focus()
                    End If
                ' Any value not matched above is appended as it stands. A multi-character key name
                ' added to the keyboard without its own Case would therefore be inserted as text.
                Case Else
                    ' ValorTecla may carry more than one character, and all of it is appended in
                    ' one step. For example, with CampoCadastroClientes set to "CEP", text "0123"
                    ' and ValorTecla "4", the field becomes "01234".
                    If CampoCadastroClientes = "NOME" Then
                        frm_cadastro_clientes.txtnome.Text = frm_cadastro_clientes.txtnome.Text + ValorTecla
                        ' Focus is returned after each append so the field stays active while the
                        ' customer keeps typing.
                        frm_cadastro_clientes.txtnome.Focus()
                    ElseIf CampoCadastroClientes = "IDENTIFICACAO" Then
                        frm_cadastro_clientes.txtidentificacao.Text = frm_cadastro_clientes.txtidentificacao.Text + ValorTecla
                        ' The append happens before Focus, so the new text is already in place
                        ' when the field regains focus.
                        frm_cadastro_clientes.txtidentificacao.Focus()
                    ElseIf CampoCadastroClientes = "SOBRENOME" Then
                        frm_cadastro_clientes.txtsobrenome.Text = frm_cadastro_clientes.txtsobrenome.Text + ValorTecla
                        frm_cadastro_clientes.txtsobrenome.Focus()
                    ElseIf CampoCadastroClientes = "CPF" Then
                        ' Letters are accepted into CPF just like digits. No branch here compares
                        ' the key against the kind of data the field expects.
                        frm_cadastro_clientes.txtcpf.Text = frm_cadastro_clientes.txtcpf.Text + ValorTecla
                        frm_cadastro_clientes.txtcpf.Focus()
                    ElseIf CampoCadastroClientes = "TELEFONE" Then
                        frm_cadastro_clientes.txttelefone.Text = frm_cadastro_clientes.txttelefone.Text + ValorTecla
                        frm_cadastro_clientes.txttelefone.Focus()
                    ElseIf CampoCadastroClientes = "CEP" Then
                        ' CEP takes characters one by one in the order pressed. Nothing here
                        ' inserts a separator or limits how many characters the field holds.
                        frm_cadastro_clientes.txtcep.Text = frm_cadastro_clientes.txtcep.Text + ValorTecla
                        frm_cadastro_clientes.txtcep.Focus()
                    ElseIf CampoCadastroClientes = "ENDERECO" Then
                        frm_cadastro_clientes.txtendereco.Text = frm_cadastro_clientes.txtendereco.Text + ValorTecla
                        frm_cadastro_clientes.txtendereco.Focus()
                    ElseIf CampoCadastroClientes = "NUMERO" Then
                        frm_cadastro_clientes.txtnumero.Text = frm_cadastro_clientes.txtnumero.Text + ValorTecla
                        frm_cadastro_clientes.txtnumero.Focus()
                    ElseIf CampoCadastroClientes = "COMPLEMENTO" Then
                        frm_cadastro_clientes.txtcomplemento.Text = frm_cadastro_clientes.txtcomplemento.Text + ValorTecla
                        frm_cadastro_clientes.txtcomplemento.Focus()
                    ElseIf CampoCadastroClientes = "REFERENCIA" Then
                        frm_cadastro_clientes.txtreferencia.Text = frm_cadastro_clientes.txtreferencia.Text + ValorTecla
                        frm_cadastro_clientes.txtreferencia.Focus()
                    ElseIf CampoCadastroClientes = "BAIRRO" Then
                        frm_cadastro_clientes.txtbairro.Text = frm_cadastro_clientes.txtbairro.Text + ValorTecla
                        frm_cadastro_clientes.txtbairro.Focus()
                    ElseIf CampoCadastroClientes = "CIDADE" Then
                        frm_cadastro_clientes.txtcidade.Text = frm_cadastro_clientes.txtcidade.Text + ValorTecla
                        frm_cadastro_clientes.txtcidade.Focus()
                    ElseIf CampoCadastroClientes = "ESTADO" Then
                        frm_cadastro_clientes.txtestado.Text = frm_cadastro_clientes.txtestado.Text + ValorTecla
                        frm_cadastro_clientes.txtestado.Focus()
                    ElseIf CampoCadastroClientes = "EMAIL" Then
                        frm_cadastro_clientes.txtemail.Text = frm_cadastro_clientes.txtemail.Text + ValorTecla
                        frm_cadastro_clientes.txtemail.Focus()
                    ElseIf CampoCadastroClientes = "OBS" Then
                        frm_cadastro_clientes.txtobs.Text = frm_cadastro_clientes.txtobs.Text + ValorTecla
                        ' txtobs receives keys like every other field. A line break can only come
                        ' from a key value that carries one, since this method adds nothing of its
                        ' own.
                        frm_cadastro_clientes.txtobs.Focus()
                    ElseIf CampoCadastroClientes = "DDD" Then
                        ' The DDD branch appends the key to txtddd and leaves txttelefone alone.
                        ' Moving on to the number is done only by Enter.
                        frm_cadastro_clientes.txtddd.Text = frm_cadastro_clientes.txtddd.Text + ValorTecla
                        frm_cadastro_clientes.txtddd.Focus()
                    ElseIf CampoCadastroClientes = "DDDCEL" Then
                        frm_cadastro_clientes.txtdddcel.Text = frm_cadastro_clientes.txtdddcel.Text + ValorTecla
                        frm_cadastro_clientes.txtdddcel.Focus()
                    ElseIf CampoCadastroClientes = "CELULAR" Then
                        frm_cadastro_clientes.txtcelular.Text = frm_cadastro_clientes.txtcelular.Text + ValorTecla
                        ' If CampoCadastroClientes matches none of the eighteen names, the whole
                        ' chain is skipped. That key press then changes no text and no focus.
                        frm_cadastro_clientes.txtcelular.Focus()
                    End If
            End Select
        Catch ex As Exception
            ' Err is filled from the caught exception, so the number and description passed here
            ' describe ex. The error is logged and not rethrown. The key press is dropped and the
            ' field keeps whatever text it had reached.
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub

End Class
