''' <summary>
''' Mailing labels, one customer (nome, enderecoentrega, complementoentrega, bairroentrega,
''' cidadeentrega of the table given as DataSource) per label, laid out by the label model; the
''' vertical one prints the fields side by side for labels fed sideways.
''' </summary>
Public Class relatorio_etiqueta_mala_direta_vertical

End Class
