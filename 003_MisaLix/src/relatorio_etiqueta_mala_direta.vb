''' <summary>
''' Mailing labels, one customer (nome, enderecoentrega, complementoentrega, bairroentrega,
''' cidadeentrega of the table given as DataSource) per label, laid out by the label model.
''' </summary>
Public Class relatorio_etiqueta_mala_direta

End Class
