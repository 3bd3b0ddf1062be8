Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MeltaNo.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property _0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _1558749() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1558749", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _32x321() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("32x321", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _51() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("51", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property a_calculator_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a_calculator_256", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property a_money_bag_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a_money_bag_256", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property a_withdrawals_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("a_withdrawals_256", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property acrescimo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("acrescimo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property acrescimo_valor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("acrescimo_valor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property agt_print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agt_print", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property assistant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("assistant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property asteristico() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("asteristico", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property atedente() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("atedente", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bairro_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bairro_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property biometria() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("biometria", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property biometria1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("biometria1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property btn3produtos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn3produtos", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property capa1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("capa1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property capa3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("capa3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property celular_36x36() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("celular_36x36", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cep() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cep", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cep_novo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cep_novo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cep_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cep_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cep2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cep2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cep3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cep3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cep4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cep4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cep5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cep5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cep6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cep6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cocacola() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cocacola", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property codigo_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("codigo_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property complemento_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("complemento_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property conference() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("conference", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property conference1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("conference1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cpf36x36() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cpf36x36", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cpfcnpj_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cpfcnpj_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property creditcard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("creditcard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cupom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cupom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property desconto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("desconto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property desconto_valor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("desconto_valor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property desconto32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("desconto32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property descricao_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("descricao_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property desliga32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("desliga32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dividir() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dividir", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property endereco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("endereco", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property endereco_numero_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("endereco_numero_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property endereco_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("endereco_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property endereco_texto1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("endereco_texto1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property enter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("enter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property enter2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("enter2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fundo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fundo_base_campo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo_base_campo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fundo_base_campo_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo_base_campo_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fundo_base_campo_texto1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo_base_campo_texto1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fundo_botao() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo_botao", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fundo_botao2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo_botao2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fundo_botao3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo_botao3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property fundo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fundo1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property garcom32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("garcom32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gaveta300x300() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gaveta300x300", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gaveta32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gaveta32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gw_fundo_total() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gw_fundo_total", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Meltano_Total() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meltano_Total", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Meltano_Total1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meltano_Total1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GW1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GW1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GW2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GW2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property kteatime() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kteatime", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property logo_gestor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo_gestor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property logo_evtarex_240() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo-evtarex-240", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property logogwtexto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logogwtexto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property logogwtexto1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logogwtexto1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mais() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mais", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property menos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("menos", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property nome() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nome", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property nome_novo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nome_novo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property nome_novo_fundo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nome_novo_fundo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property nome_novo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nome_novo1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property nome_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nome_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property nome_texto1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nome_texto1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property nome1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nome1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property observacao_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("observacao_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ponto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ponto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property porcentagem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("porcentagem", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property produto_valor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("produto_valor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property produto_valor1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("produto_valor1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property produto_valor2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("produto_valor2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property produtos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("produtos", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property produtos1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("produtos1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property qtd_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("qtd_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property recebimento_total() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("recebimento_total", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property recebimento_total2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("recebimento_total2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property servico() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("servico", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property servico_total() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("servico_total", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property simbolo_facaGarfo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("simbolo_facaGarfo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sms() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sms", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sobrenome() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sobrenome", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sobrenome_novo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sobrenome_novo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sobrenome_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sobrenome_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property subtotal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("subtotal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property subtotal_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("subtotal_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property subtotal_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("subtotal_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property subtotal_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("subtotal_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property subtotal1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("subtotal1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property subtotal2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("subtotal2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property subtotal3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("subtotal3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property subtotal4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("subtotal4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property taxa_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("taxa_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property taxa_valor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("taxa_valor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c101", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c114() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c114", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c181() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c181", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c26() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c26", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c41() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c41", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c58() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c58", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c68() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c68", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c78() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c78", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r1_c85() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r1_c85", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r11_c101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r11_c101", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r11_c11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r11_c11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r11_c111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r11_c111", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r11_c118() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r11_c118", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r11_c19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r11_c19", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r11_c3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r11_c3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r11_c54() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r11_c54", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r11_c67() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r11_c67", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r11_c89() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r11_c89", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c107() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c107", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c29() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c29", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c37() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c37", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c44() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c44", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c52() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c52", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c62() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c62", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c72() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c72", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c82() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c82", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c91() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c91", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r3_c99() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r3_c99", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c104", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c1041() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c1041", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c15", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c23() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c23", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c31() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c31", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c39() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c39", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c46() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c46", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c56() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c56", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c65() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c65", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c75() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c75", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c84() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c84", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r5_c94() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r5_c94", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r6_c57() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r6_c57", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r6_c64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r6_c64", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r6_c71() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r6_c71", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c110", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c19", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c27() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c27", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c35() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c35", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c42() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c42", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c50", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c60() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c60", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c70() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c70", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c701() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c701", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c80() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c80", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teclado_r8_c88() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teclado_r8_c88", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property telefone() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("telefone", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property telefone1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("telefone1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property teste() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("teste", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property texto_endereco() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("texto_endereco", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property texto_total_lancado() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("texto_total_lancado", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property texto_total_pedido() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("texto_total_pedido", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property texto_total_pedidook() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("texto_total_pedidook", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property texto_valor_pendente_delivery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("texto_valor_pendente_delivery", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property total() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("total", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property total_pedido_ok1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("total_pedido_ok1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property total_valor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("total_valor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property total1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("total1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property total2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("total2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property total21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("total21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property troco_total() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("troco_total", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ultimos_pedidos_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ultimos_pedidos_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property unidade_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("unidade_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property users() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("users", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property valor_unitario_texto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("valor_unitario_texto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property valores1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("valores1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property valores11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("valores11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property virgula() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("virgula", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
