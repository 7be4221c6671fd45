' On form load, fills the grid with the table from the business layer, or shows the exception's
' message if loading fails.
Option Strict On
Option Explicit On

Public Class Camada1_frmApresentacao

    Private Sub Camada1_frmApresentacao_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            Dim objCamada2 As New Camada2_Negocio
            dgvAlunos.DataSource = objCamada2.getTodosAlunos()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub
End Class
