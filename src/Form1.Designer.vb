<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Button2 = New System.Windows.Forms.Button
        Me.lstRegistros = New System.Windows.Forms.ListView
        Me.colID = New System.Windows.Forms.ColumnHeader
        Me.colNome = New System.Windows.Forms.ColumnHeader
        Me.colIdade = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(15, 315)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Excluir"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lstRegistros
        '
        Me.lstRegistros.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colID, Me.colNome, Me.colIdade})
        Me.lstRegistros.FullRowSelect = True
        Me.lstRegistros.HideSelection = False
        Me.lstRegistros.Location = New System.Drawing.Point(15, 153)
        Me.lstRegistros.MultiSelect = False
        Me.lstRegistros.Name = "lstRegistros"
        Me.lstRegistros.Size = New System.Drawing.Size(344, 150)
        Me.lstRegistros.TabIndex = 0
        Me.lstRegistros.UseCompatibleStateImageBehavior = False
        Me.lstRegistros.View = System.Windows.Forms.View.Details
        '
        'colID
        '
        Me.colID.Text = "ID"
        Me.colID.Width = 50
        '
        'colNome
        '
        Me.colNome.Text = "Nome"
        Me.colNome.Width = 220
        '
        'colIdade
        '
        Me.colIdade.Text = "Idade"
        Me.colIdade.Width = 60
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(383, 350)
        Me.Controls.Add(Me.lstRegistros)
        Me.Controls.Add(Me.Button2)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lstRegistros As System.Windows.Forms.ListView
    Friend WithEvents colID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNome As System.Windows.Forms.ColumnHeader
    Friend WithEvents colIdade As System.Windows.Forms.ColumnHeader
End Class
