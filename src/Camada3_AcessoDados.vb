' Runs a caller-supplied SQL query through OLE DB, using the Cadastro connection string from
' application configuration, and returns the rows as a DataTable.
Option Strict On
Option Explicit On

Imports System.Data.OleDb

Public Class Camada3_AcessoDados

    Dim cnn As OleDbConnection

    Dim strConexao As String = ConfigurationManager.ConnectionStrings("Cadastro").ConnectionString

    Function getAlunos(ByVal sql As String) As DataTable

        Try

            cnn = New OleDbConnection(strConexao)
            Dim dtaAdap As OleDbDataAdapter = New OleDbDataAdapter(sql, strConexao)
            Dim tabela As DataTable = New DataTable()
            dtaAdap.Fill(tabela)

            Return tabela

        Catch ex As Exception

            ' Any failure is rethrown with a fixed prefix before the original message, and the
            ' form then shows that message.
            Throw New Exception("Erro ao acessar os dados : " & ex.Message)

        Finally
            cnn.Close()
        End Try

    End Function
End Class
