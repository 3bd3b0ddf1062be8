''' <summary>
''' Seven plain data holders (ICMS70, ICMS60, ICMS51, ICMS40, ICMS30, ICMS20, ICMS00), each carrying
''' the fields of one ICMS group plus a PosicaoProduto integer. Each class has only auto-properties
''' and one constructor that copies every argument into the property of the same name, so nothing is
''' computed, parsed or checked here. Amounts and percentages are held as strings, so any number
''' format or rounding must already be applied by whoever builds the object. The classes share no
''' state and need no call order beyond construction, and all properties stay publicly settable
''' afterwards.
''' </summary>
Public Class ICMS70
    Public Property CST As String
    Public Property OrigemMercadoria As String
    Public Property modBC As modBC
    Public Property pRedBC As String
    Public Property vBC As String
    Public Property pICMS As String
    Public Property vICMS As String
    Public Property modBCST As modBCST
    Public Property pMVAST As String
    Public Property pRedBCST As String
    Public Property vBCST As String
    Public Property pICMSST As String
    Public Property vICMSST As String
    Public Property vICMSDeson As String
    Public Property motDesICMS As motDesICMS
    ''' <summary>
    ''' PosicaoProduto is the only Integer property, and every class in this file has one.
    ''' </summary>
    Public Property PosicaoProduto As Integer

    ''' <summary>
    ''' Sixteen positional arguments map one-to-one onto the properties; because most are String,
    ''' swapping two adjacent ones such as _pRedBC and _vBC still compiles and silently stores each
    ''' value in the other field.
    ''' </summary>
    Public Sub New(_CST As String, _OrigemMercadoria As String, _modBC As modBC, _pRedBC As String, _vBC As String, _pICMS As String, _vICMS As String, _modBCST As modBCST, _pMVAST As String, _pRedBCST As String, _vBCST As String, _pICMSST As String, _vICMSST As String, _vICMSDeson As String, _motDesICMS As motDesICMS, _PosicaoProduto As Integer)
        Me.CST = _CST
        Me.OrigemMercadoria = _OrigemMercadoria
        Me.modBC = _modBC
        Me.pRedBC = _pRedBC
        Me.vBC = _vBC
        Me.pICMS = _pICMS
        Me.vICMS = _vICMS
        Me.modBCST = _modBCST
        Me.pMVAST = _pMVAST
        Me.pRedBCST = _pRedBCST
        Me.vBCST = _vBCST
        Me.pICMSST = _pICMSST
        Me.vICMSST = _vICMSST
        Me.vICMSDeson = _vICMSDeson
        Me.motDesICMS = _motDesICMS
        Me.PosicaoProduto = _PosicaoProduto
    End Sub
End Class 'ICMS70
''' <summary>
''' Besides CST, origin and position, ICMS60 holds only two string amounts and has no modBC, rate or
''' motDesICMS fields.
''' </summary>
Public Class ICMS60
    Public Property CST As String
    Public Property OrigemMercadoria As String
    Public Property vBCSTRet As String
    Public Property vICMSSTRet As String
    Public Property PosicaoProduto As Integer

    ''' <summary>
    ''' No argument is checked, so a Nothing string passed in stays Nothing in the property.
    ''' </summary>
    Public Sub New(_CST As String, _OrigemMercadoria As String, _vBCSTRet As String, _vICMSSTRet As String, _PosicaoProduto As Integer)
        Me.CST = _CST
        Me.OrigemMercadoria = _OrigemMercadoria
        Me.vBCSTRet = _vBCSTRet
        Me.vICMSSTRet = _vICMSSTRet
        Me.PosicaoProduto = _PosicaoProduto
    End Sub
End Class 'ICMS60
Public Class ICMS51
    Public Property CST As String
    Public Property OrigemMercadoria As String
    ''' <summary>
    ''' This property is named modBCST but is typed modBC, the type ICMS00, ICMS20 and ICMS70 use
    ''' for their modBC property, so it takes modBC values.
    ''' </summary>
    Public Property modBCST As modBC
    Public Property pRedBC As String
    Public Property vBC As String
    Public Property pICMS As String
    Public Property vICMSOp As String
    Public Property pDif As String
    Public Property vICMSDif As String
    Public Property vICMS As String
    Public Property PosicaoProduto As Integer

    ''' <summary>
    ''' Eleven arguments are copied in order; vICMSOp, pDif, vICMSDif and vICMS are independent
    ''' strings, so no relationship between them is enforced here.
    ''' </summary>
    Public Sub New(_CST As String, _OrigemMercadoria As String, _modBCST As modBC, _pRedBC As String, _vBC As String, _pICMS As String, _vICMSOp As String, _pDif As String, _vICMSDif As String, _vICMS As String, _PosicaoProduto As Integer)
        Me.CST = _CST
        Me.OrigemMercadoria = _OrigemMercadoria
        Me.modBCST = _modBCST
        Me.pRedBC = _pRedBC
        Me.vBC = _vBC
        Me.pICMS = _pICMS
        Me.vICMSOp = _vICMSOp
        Me.pDif = _pDif
        Me.vICMSDif = _vICMSDif
        Me.vICMS = _vICMS
        Me.PosicaoProduto = _PosicaoProduto
    End Sub
End Class 'ICMS51
Public Class ICMS40
    Public Property CST As String
    Public Property OrigemMercadoria As String
    Public Property vICMSDeson As String
    ''' <summary>
    ''' ICMS40 uses its own motDesICMS40 type rather than motDesICMS.
    ''' </summary>
    Public Property motDesICMS As motDesICMS40
    Public Property PosicaoProduto As Integer

    Public Sub New(_CST As String, _OrigemMercadoria As String, _vICMSDeson As String, _motDesICMS As motDesICMS40, _PosicaoProduto As Integer)
        Me.CST = _CST
        Me.OrigemMercadoria = _OrigemMercadoria
        Me.vICMSDeson = _vICMSDeson
        Me.motDesICMS = _motDesICMS
        Me.PosicaoProduto = _PosicaoProduto
    End Sub
End Class 'ICMS40
''' <summary>
''' ICMS30 has the fields of ICMS70 minus modBC, pRedBC, vBC, pICMS and vICMS, with motDesICMS typed
''' differently.
''' </summary>
Public Class ICMS30
    Public Property CST As String
    Public Property OrigemMercadoria As String
    Public Property modBCST As modBCST
    Public Property pMVAST As String
    Public Property pRedBCST As String
    Public Property vBCST As String
    Public Property pICMSST As String
    Public Property vICMSST As String
    Public Property vICMSDeson As String
    ''' <summary>
    ''' The property is typed motDesICMS2 while the constructor parameter is motDesICMS.
    ''' </summary>
    Public Property motDesICMS As motDesICMS2
    Public Property PosicaoProduto As Integer

    Public Sub New(_CST As String, _OrigemMercadoria As String, _modBCST As modBCST, _pMVAST As String, _pRedBCST As String, _vBCST As String, _pICMSST As String, _vICMSST As String, _vICMSDeson As String, _motDesICMS As motDesICMS, _PosicaoProduto As Integer)
        Me.CST = _CST
        Me.OrigemMercadoria = _OrigemMercadoria
        Me.modBCST = _modBCST
        Me.pMVAST = _pMVAST
        Me.pRedBCST = _pRedBCST
        Me.vBCST = _vBCST
        Me.pICMSST = _pICMSST
        Me.vICMSST = _vICMSST
        Me.vICMSDeson = _vICMSDeson
        ' The explicit CType is needed because the parameter and property have different types;
        ' the stored value is whatever that conversion between the two types yields.
        Me.motDesICMS = CType(_motDesICMS, motDesICMS2)
        Me.PosicaoProduto = _PosicaoProduto
    End Sub
End Class 'ICMS30

''' <summary>
''' ICMS20 carries the fields of ICMS70 minus modBCST, pMVAST, pRedBCST, vBCST, pICMSST and vICMSST.
''' </summary>
Public Class ICMS20
    Public Property CST As String
    Public Property OrigemMercadoria As String
    Public Property modBC As modBC
    Public Property pRedBC As String
    Public Property vBC As String
    Public Property pICMS As String
    Public Property vICMS As String
    Public Property vICMSDeson As String
    Public Property motDesICMS As motDesICMS
    Public Property PosicaoProduto As Integer

    Public Sub New(_CST As String, _OrigemMercadoria As String, _modBC As modBC, _pRedBC As String, _vBC As String, _pICMS As String, _vICMS As String, _vICMSDeson As String, _motDesICMS As motDesICMS, _PosicaoProduto As Integer)
        Me.CST = _CST
        Me.OrigemMercadoria = _OrigemMercadoria
        Me.modBC = _modBC
        Me.pRedBC = _pRedBC
        Me.vBC = _vBC
        Me.pICMS = _pICMS
        Me.vICMS = _vICMS
        Me.vICMSDeson = _vICMSDeson
        Me.motDesICMS = _motDesICMS
        Me.PosicaoProduto = _PosicaoProduto
    End Sub
End Class 'ICMS20
''' <summary>
''' ICMS00 is ICMS20 without pRedBC, vICMSDeson and motDesICMS.
''' </summary>
Public Class ICMS00
    Public Property CST As String
    Public Property OrigemMercadoria As String
    Public Property modBC As modBC
    Public Property vBC As String
    Public Property pICMS As String
    Public Property vICMS As String
    Public Property PosicaoProduto As Integer

    ''' <summary>
    ''' vICMS is stored as given and is not derived from vBC and pICMS.
    ''' </summary>
    Public Sub New(_CST As String, _OrigemMercadoria As String, _modBC As modBC, _vBC As String, _pICMS As String, _vICMS As String, _PosicaoProduto As Integer)
        Me.CST = _CST
        Me.OrigemMercadoria = _OrigemMercadoria
        Me.modBC = _modBC
        Me.vBC = _vBC
        Me.pICMS = _pICMS
        Me.vICMS = _vICMS
        Me.PosicaoProduto = _PosicaoProduto
    End Sub
End Class 'ICMS00
