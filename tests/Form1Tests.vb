''' <summary>
''' Drives Form1 as a user would, on the MariaDB database of src/App.config; the table is
''' emptied before each test, so Ids start at 1.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own window,
    ''' which Dispose releases.
    ''' </summary>
    Private ReadOnly janela As New Form1()

    Public Sub New()
        Executar("TRUNCATE TABLE Clientes")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        janela.Dispose()
    End Sub

    <Fact>
    Public Sub Inicio_ListaOsClientesSalvos()
        Semear("Ana", "Bia")
        janela.Show()
        ' Each list item has the form Id-nome-email, the same shape that Executar builds from a
        ' row, so the list and the table compare directly.
        Assert.Equal({"1-Ana-ana@mail.example", "2-Bia-bia@mail.example"}, Lista())
    End Sub

    <Fact>
    Public Sub Incluir_SalvaFulanoELista()
        Semear("Ana")
        janela.Show()
        Clicar("btnIncluirObjeto")
        ' The button inserts a fixed Fulano row, which takes Id 2 after the seeded Ana.
        Assert.Equal({"1-Ana-ana@mail.example", "2-Fulano-fulano@mail.example"}, Tabela())
        Assert.Equal(Tabela(), Lista())
    End Sub

    <Fact>
    Public Sub Alterar_TrocaOEmailDoId1_EAvisaSemEle()
        janela.Show()
        ' On an empty table the click only shows a warning, and the table stays empty.
        Assert.True(ClicarEFecharAviso("btnAlterarObjeto"))
        Assert.Empty(Tabela())
        Semear("Ana", "Bia")
        Clicar("btnAlterarObjeto")
        ' Only Id 1's email changes; its name and the Bia row stay as they were.
        Assert.Equal({"1-Ana-fulano@outro.example", "2-Bia-bia@mail.example"}, Tabela())
        Assert.Equal(Tabela(), Lista())
    End Sub

    <Fact>
    Public Sub Deletar_RemoveOId3_EAvisaSemEle()
        Semear("Ana", "Bia", "Caio")
        janela.Show()
        ' Id 3 is Caio, the last of the three seeded rows.
        Clicar("btnDeletarObjeto")
        Assert.Equal({"1-Ana-ana@mail.example", "2-Bia-bia@mail.example"}, Tabela())
        Assert.Equal(Tabela(), Lista())
        ' Id 3 is gone, so a second click shows a warning instead.
        Assert.True(ClicarEFecharAviso("btnDeletarObjeto"))
        Assert.Equal(Tabela(), Lista())
    End Sub

    <Fact>
    Public Sub Sair_FechaAJanela()
        janela.Show()
        Clicar("btnSair")
        Assert.False(janela.Visible)
        ' Takes the quit message that Application.Exit posts, so that it closes no later message box.
        Application.DoEvents()
    End Sub

    Private Sub Clicar(botao As String)
        ' The Controls lookup by name searches only the form's direct children; an unknown name
        ' yields Nothing and the click throws.
        CType(janela.Controls(botao), Button).PerformClick()
    End Sub

    ''' <summary>Clicks the button and closes the message box that it shows; False when none shows.</summary>
    Private Function ClicarEFecharAviso(botao As String) As Boolean
        Dim avisou = False
        Using relogio As New Timer With {.Interval = 100}
            AddHandler relogio.Tick, Sub()
                                         ' Any open form other than the window counts as the
                                         ' warning.
                                         Dim aviso = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot janela)
                                         If aviso IsNot Nothing Then
                                             avisou = True
                                             aviso.Close()
                                         End If
                                     End Sub
            ' The timer starts before the click because the click does not return until the box
            ' closes; the box's modal loop keeps firing Tick.
            relogio.Start()
            Clicar(botao)
        End Using
        Return avisou
    End Function

    Private Function Lista() As String()
        Return CType(janela.Controls("lstObjetos"), ListBox).Items.Cast(Of String)().ToArray()
    End Function

    Private Shared Function Tabela() As String()
        Return Executar("SELECT Id, nome, email FROM Clientes ORDER BY Id").ToArray()
    End Function

    Private Shared Sub Semear(ParamArray nomes() As String)
        For Each nome In nomes
            Executar("INSERT INTO Clientes (nome, email) VALUES (@p0, @p1)", nome, nome.ToLower() & "@mail.example")
        Next
    End Sub

    Private Shared Function Executar(sql As String, ParamArray valores() As String) As List(Of String)
        Using conexao As New MySqlConnection(ConfigurationManager.ConnectionStrings("ClientesDB").ConnectionString)
            conexao.Open()
            Dim comando As New MySqlCommand(sql, conexao)
            For i = 0 To valores.Length - 1
                comando.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Dim linhas As New List(Of String)
            Using leitor = comando.ExecuteReader()
                While leitor.Read()
                    linhas.Add(leitor(0) & "-" & leitor(1) & "-" & leitor(2))
                End While
            End Using
            Return linhas
        End Using
    End Function

End Class
