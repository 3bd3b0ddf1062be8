''' <summary>
''' Holds one record in twenty-nine auto-implemented properties and has no logic of its own, so any
''' checks, conversion or formatting happen in the code that fills or reads it.
''' </summary>
Public Class cls_rpt_cadOperadores
    ''' <summary>
    ''' codigo is the only numeric property; as a Double it defaults to 0 when never set.
    ''' </summary>
    Public Property codigo() As Double
    Public Property nome() As String
    Public Property sobrenome() As String
    Public Property perfil() As String
    Public Property setor() As String
    Public Property desabilitado() As String
    Public Property cep() As String
    Public Property endereco() As String
    Public Property numero() As String
    Public Property complemento() As String
    Public Property referencia() As String
    Public Property bairro() As String
    Public Property cidade() As String
    Public Property estado() As String
    Public Property cpf() As String
    Public Property rg() As String
    Public Property carteiraProfissional() As String
    Public Property cargo() As String
    ''' <summary>
    ''' salario, comissao, pontos and the data properties below are held as text, so callers must
    ''' parse them before doing arithmetic or comparing dates; unset, they stay Nothing.
    ''' </summary>
    Public Property salario() As String
    Public Property comissao() As String
    Public Property pontos() As String
    Public Property plano1() As String
    Public Property plano2() As String
    Public Property plano3() As String
    Public Property plano4() As String
    Public Property dataNascimento() As String
    Public Property dataAdmissao() As String
    Public Property operador() As String
    Public Property empresa() As String
End Class
