' Declares an empty class that holds no state and defines no members.
Imports MySql.Data.MySqlClient
Imports GwDllEstoque.ClsComandosMysqlClass

Public Class cls_cadastro_banco_carteira

End Class
