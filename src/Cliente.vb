''' <summary>
''' Holds one customer row (Id, nome and email), exposed through ClientesDB's Clientes set.
''' </summary>
Public Class Cliente

    Public Property Id As Integer
    Public Property nome As String
    Public Property email As String

End Class
