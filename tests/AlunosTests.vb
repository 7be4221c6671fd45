Imports System.IO
Imports Mono.Data.Sqlite

Public Class AlunosTests

    ' Makes Cadastro.mdb in a fresh temporary folder, set as the current directory.
    Private Shared Function NovoCadastro() As SqliteConnection
        ' A random folder name gives each test an empty database, and making it the current
        ' directory lets the relative "Data Source=Cadastro.mdb" resolve there.
        Dim pasta = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(pasta)
        Directory.SetCurrentDirectory(pasta)
        Dim cnn As New SqliteConnection("Data Source=Cadastro.mdb")
        cnn.Open()
        Return cnn
    End Function

    <Fact>
    Public Sub JanelaListaTodosOsClientes()
        Using cnn = NovoCadastro()
            ' The schema script is read from the build output folder, because the current
            ' directory now points at the temporary folder.
            Dim cmd As New SqliteCommand(File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Cadastro.sql")), cnn)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "INSERT INTO Clientes (Nome, Email, Cidade) VALUES (@nome, @email, @cidade)"
            For Each aluno In {({"Ana", "ana@x.pt", "Lisboa"}), ({"Bruno", "bruno@y.pt", "Porto"})}
                ' The same command is reused, so old parameters are cleared before each row is
                ' added.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@nome", aluno(0))
                cmd.Parameters.AddWithValue("@email", aluno(1))
                cmd.Parameters.AddWithValue("@cidade", aluno(2))
                cmd.ExecuteNonQuery()
            Next
        End Using

        Using janela As New Camada1_frmApresentacao()
            janela.Show()
            Dim grade = CType(janela.Controls("dgvAlunos"), DataGridView)
            ' The blank new-row placeholder is skipped, and each row becomes one pipe-joined
            ' string, so the check covers column order as well as values.
            Dim linhas = From linha As DataGridViewRow In grade.Rows Where Not linha.IsNewRow
                         Select String.Join("|", From celula As DataGridViewCell In linha.Cells Select celula.Value)
            Assert.Equal({"1|Ana|ana@x.pt|Lisboa", "2|Bruno|bruno@y.pt|Porto"}, linhas)
        End Using
    End Sub

    <Fact>
    Public Sub GetAlunosSemTabelaFalhaComMensagem()
        ' The empty database file exists, so connecting succeeds, but it has no Clientes table, so
        ' the query fails.
        NovoCadastro().Dispose()

        Dim ex = Assert.Throws(Of Exception)(Function() New Camada3_AcessoDados().getAlunos("Select * from Clientes"))
        Assert.StartsWith("Erro ao acessar os dados : ", ex.Message)
    End Sub

    <Fact>
    Public Sub ToStringSeparaNomeEEmail()
        Dim aluno As New Aluno With {.Nome = "Ana", .Email = "x@y"}
        Assert.Equal("Nome = Ana, Email = x@y", aluno.ToString())
    End Sub
End Class
