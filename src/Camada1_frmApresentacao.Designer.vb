<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Camada1_frmApresentacao
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgvAlunos = New System.Windows.Forms.DataGridView()
        CType(Me.dgvAlunos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvAlunos
        '
        Me.dgvAlunos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAlunos.Location = New System.Drawing.Point(13, 27)
        Me.dgvAlunos.Name = "dgvAlunos"
        Me.dgvAlunos.Size = New System.Drawing.Size(423, 196)
        Me.dgvAlunos.TabIndex = 0
        '
        'Camada1_frmApresentacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 235)
        Me.Controls.Add(Me.dgvAlunos)
        Me.Name = "Camada1_frmApresentacao"
        Me.Text = "Relação de Alunos"
        CType(Me.dgvAlunos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvAlunos As System.Windows.Forms.DataGridView

End Class
