Imports System.Data.SQLite

Public Class Form1

    ' The record that Form4 shows and deletes.
    Public id As Integer
    ' The photo chosen for the next Incluir; none while FileName is empty.
    Friend d As New OpenFileDialog

    Const conexao As String = "Data Source=c:\dados\Lanvevio.db;Version=3;New=True;Compress=True;"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim conn As New SQLiteConnection(conexao)
        conn.Open()
        Dim cmd As SQLiteCommand = conn.CreateCommand()
        cmd.CommandText = "CREATE TABLE IF NOT EXISTS cadastro (id INTEGER PRIMARY KEY AUTOINCREMENT, nome TEXT, idade INTEGER, foto BLOB)"
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        conn.Close()
        listaregistros()

    End Sub

    Private Sub listaregistros()

        Dim conn As New SQLiteConnection(conexao)
        conn.Open()
        Dim cmd As SQLiteCommand = conn.CreateCommand()
        cmd.CommandText = "SELECT id, nome, idade FROM cadastro ORDER BY id"
        Dim sqlreader As SQLiteDataReader = cmd.ExecuteReader()

        lstRegistros.Items.Clear()
        While sqlreader.Read()
            lstRegistros.Items.Add(New ListViewItem(New String() {sqlreader("id"), sqlreader("nome"), sqlreader("idade")}))
        End While

        sqlreader.Close()
        cmd.Dispose()
        conn.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' With nothing selected, id 0 matches no row and Form4 opens empty.
        id = 0
        If lstRegistros.SelectedItems.Count > 0 Then id = lstRegistros.SelectedItems(0).Text

        ' A new Form4 each time: one shown before would keep the fields of its last record.
        Using frm As New Form4
            frm.ShowDialog()
        End Using
        listaregistros()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If d.ShowDialog() = DialogResult.OK Then picFoto.Image = Image.FromFile(d.FileName)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim conn As New SQLiteConnection(conexao)
        conn.Open()
        Dim cmd As SQLiteCommand = conn.CreateCommand()
        cmd.CommandText = "INSERT INTO cadastro (nome, idade, foto) VALUES (@nome, @idade, @image)"
        cmd.Parameters.AddWithValue("@nome", txtNome.Text)
        cmd.Parameters.AddWithValue("@idade", txtIdade.Text)
        If d.FileName = "" Then
            cmd.Parameters.AddWithValue("@image", DBNull.Value)
        Else
            cmd.Parameters.Add(Funcoes.ImageToBlob(txtNome.Text, d.FileName))
        End If
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        conn.Close()

        ' The next record starts with empty fields and no photo.
        txtNome.Text = ""
        txtIdade.Text = ""
        picFoto.Image = Nothing
        d.FileName = ""
        listaregistros()

    End Sub

End Class
