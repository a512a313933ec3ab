Public Class Form1

    'Incluir um objeto
    Private Sub btnIncluirObjeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncluirObjeto.Click

        ' incluir um cliente
        Dim db As New ClientesDB()
        Dim novoCliente As New Cliente()

        novoCliente.nome = "Fulano"
        novoCliente.email = "fulano@mail.example"

        db.Clientes.Add(novoCliente)
        db.SaveChanges()

        ConsultaObjetos(db)
        db.Dispose()

    End Sub

    'Alterar um Objeto 
    Private Sub btnAlterarObjeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterarObjeto.Click

        Dim db As New ClientesDB()

        'alterar o cliente com Id = 1

        Dim clienteAlterado As Cliente = (From i In db.Clientes Where i.Id = 1).FirstOrDefault()

        ' SaveChanges writes this tracked e-mail change; without a customer with Id 1 the user is
        ' told that there is nothing to change.
        If clienteAlterado Is Nothing Then
            MessageBox.Show("Não há cliente com Id = 1 para alterar.")
        Else
            clienteAlterado.email = "fulano@outro.example"
            db.SaveChanges()
        End If

        ConsultaObjetos(db)
        db.Dispose()

    End Sub

    'Excluir um Objeto
    Private Sub btnDeletarObjeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletarObjeto.Click

        Dim db As New ClientesDB()
        ' Without a customer with Id 3 the user is told that there is nothing to delete.
        Dim clienteDeletado As Cliente = (From i In db.Clientes Where i.Id = 3).FirstOrDefault()

        If clienteDeletado Is Nothing Then
            MessageBox.Show("Não há cliente com Id = 3 para deletar.")
        Else
            db.Clientes.Attach(clienteDeletado)
            ' The Deleted state makes SaveChanges remove this customer's row.
            db.Entry(clienteDeletado).State = EntityState.Deleted
            db.SaveChanges()
        End If

        ConsultaObjetos(db)
        db.Dispose()

    End Sub

    ''' <summary>
    ''' Enumerating Clientes queries the database, so the list shows only saved rows; callers
    ''' refresh after SaveChanges.
    ''' </summary>
    Private Sub ConsultaObjetos(ByVal _db As ClientesDB)

        lstObjetos.Items.Clear()

        ' Listar os objetos no Banco de dados
        For Each _cliente As Cliente In _db.Clientes
            lstObjetos.Items.Add(_cliente.Id & "-" & _cliente.nome & "-" & _cliente.email)
        Next

    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Application.Exit()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim _db As New ClientesDB()
        ConsultaObjetos(_db)
        _db.Dispose()
    End Sub

End Class
