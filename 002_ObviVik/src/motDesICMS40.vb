''' <summary>
''' Gives eleven reasons fixed integer codes from 1 to 11 with no gaps; 0 is not a member, so an
''' unset field holds an unnamed value.
''' </summary>
Public Enum motDesICMS40
    Taxi = 1
    DeficienteFisico = 2
    ProdutorAgropecuario = 3
    FrotistaLocadora = 4
    DiplomaticoConsular = 5
    UtilitarioseMotocicletas = 6
    SUFRAMA = 7
    VendaOrgaoPublico = 8
    Outros = 9
    DeficienteCondutor = 10
    DeficienteNaoCondutor = 11
End Enum
