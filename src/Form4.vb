' Shows one row of the cadastro table and lets the user delete it. The row is picked by the id
' read from Form1 on load. buscaregistro fills the text boxes and the picture box, and Button2
' deletes by the same stored codigo, so it removes the record that was shown. Each database action
' opens its own connection to the same SQLite file and closes it when done.
Imports System.Data.SQLite

Public Class Form4

    Dim codigo As Integer
    Dim d As New OpenFileDialog

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' codigo holds the id after load so the delete handler acts on the displayed record.
        codigo = Form1.id
        buscaregistro(codigo)

    End Sub


    Private Sub buscaregistro(ByVal id As Integer)

        Dim conn As New SQLiteConnection()
        conn.ConnectionString = "Data Source=c:\dados\Lanvevio.db;Version=3;New=True;Compress=True;"
        conn.Open()
        Dim cmd As SQLiteCommand
        cmd = conn.CreateCommand()
        cmd.CommandText = "SELECT * FROM cadastro WHERE id = @id"
        cmd.Parameters.AddWithValue("@id", id)
        Dim sqlreader As SQLiteDataReader
        sqlreader = cmd.ExecuteReader()

        ' The loop runs once per matching row. If no row matches, the controls keep their previous
        ' contents. If several match, the last row's values remain.
        While sqlreader.Read()

            txtID.Text = sqlreader("id")
            txtNome.Text = sqlreader("nome")
            txtIdade.Text = sqlreader("idade")

            ' A NULL foto clears the picture. Otherwise the raw bytes go through
            ' Funcoes.BlobToImage.
            If sqlreader("foto").Equals(System.DBNull.Value) Then
                picFoto.Image = Nothing
            Else
                picFoto.Image = Funcoes.BlobToImage(sqlreader("foto"))
            End If

        End While

        sqlreader.Close()
        cmd.Dispose()
        conn.Close()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Me.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim conn As New SQLiteConnection()
        conn.ConnectionString = "Data Source=c:\dados\Lanvevio.db;Version=3;New=True;Compress=True;"
        conn.Open()
        Dim cmd As SQLiteCommand
        cmd = conn.CreateCommand()
        cmd.CommandText = "DELETE FROM Cadastro WHERE id = @id"
        cmd.Parameters.AddWithValue("@id", codigo)

        ' The affected-row count is not checked, so the success message appears even when no row
        ' had that id.
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        conn.Close()

        MsgBox("Registro excluído com sucesso.")
        Me.Close()

    End Sub

End Class
