Imports System.Data.Entity

''' <summary>
''' Without a constructor, EF picks the database by convention from this class's name.
''' </summary>
Public Class ClientesDB
    Inherits DbContext

    '' clientes do contexto. São automaticamente carregados
    '' através do EntityFramework qdo eles forem requisitados na variável
    '' na memória
    Public Property Clientes As DbSet(Of Cliente)

End Class
