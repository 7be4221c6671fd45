' Asks the data-access layer for every Clientes row and returns that table, passing any exception
' on to the caller.
Option Strict On
Option Explicit On

Public Class Camada2_Negocio

    Function getTodosAlunos() As DataTable

        Try

            Dim objCamada3 As New Camada3_AcessoDados
            Return objCamada3.getAlunos("Select * from Clientes")

        Catch ex As Exception

            Throw ex
        End Try

    End Function
End Class
