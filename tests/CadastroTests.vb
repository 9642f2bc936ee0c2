Imports System.Data.SQLite
Imports System.IO

' Works through the program's own forms, each test in a folder of its own, where the database file lands.
Public Class CadastroTests
    Implements IDisposable

    ReadOnly pastaAnterior As String = Environment.CurrentDirectory

    Public Sub New()
        ' Each test object gets a new folder under the temp path, named by a fresh GUID, and makes
        ' it the current directory.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the default instance makes the next read of the Form1 property build a new
        ' Form1, whose Load runs again.
        Form1.Dispose()
        Environment.CurrentDirectory = pastaAnterior
    End Sub

    ' The default instance, as the program starts it and as Form4 reads it.
    ReadOnly Property Form1 As CadastroSQLite.Form1
        Get
            Return CadastroSQLite.My.MyProject.Forms.Form1
        End Get
    End Property

    Function Sql(texto As String, ParamArray valores() As Object) As List(Of Object)
        Dim linhas As New List(Of Object)
        Using conn As New SQLiteConnection("Data Source=c:\dados\Lanvevio.db")
            conn.Open()
            Dim cmd = conn.CreateCommand()
            cmd.CommandText = texto
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Using r = cmd.ExecuteReader()
                While r.Read()
                    linhas.Add(r(0))
                End While
            End Using
        End Using
        Return linhas
    End Function

    ' A 3x2 image with a red first pixel, encoded in the given format.
    Shared Function Foto(formato As Imaging.ImageFormat) As Byte()
        Using bmp As New Bitmap(3, 2), ms As New MemoryStream()
            bmp.SetPixel(0, 0, Color.Red)
            bmp.Save(ms, formato)
            ' The bytes are copied out before the Using disposes the stream.
            Return ms.ToArray()
        End Using
    End Function

    ' Form1's load makes the table; two records go in, and a new Form1 lists them.
    Sub Semear()
        Form1.Show()
        ' On an empty table, AUTOINCREMENT gives Ana id 1 and Bruno id 2. Only Ana gets a photo.
        Sql("INSERT INTO cadastro (nome, idade, foto) VALUES (@p0, @p1, @p2), (@p3, @p4, NULL)", "Ana", 30, Foto(Imaging.ImageFormat.Png), "Bruno", 41)
        Form1.Dispose()
        ' The second Show builds a new Form1, whose Load lists both rows.
        Form1.Show()
    End Sub

    ' Acts on the newest open form once it is a T, from inside the modal loop that shows it.
    Shared Sub AoAbrir(Of T As Form)(acao As Action(Of T))
        ' The timer ticks on the UI thread, so its ticks keep firing while a ShowDialog loop is
        ' running.
        Dim relogio As New Timer With {.Interval = 50}
        AddHandler relogio.Tick, Sub()
                                     Dim f = TryCast(Application.OpenForms(Application.OpenForms.Count - 1), T)
                                     If f IsNot Nothing AndAlso f.Visible Then
                                         ' The timer is disposed before the action runs, so the
                                         ' action runs at most once.
                                         relogio.Dispose()
                                         acao(f)
                                     End If
                                 End Sub
        relogio.Start()
    End Sub

    ' Chooses a row of Form1's list, opens Form4 on it and gives what Form4 shows, then Cancelar.
    Function Mostrado(linha As Integer) As Object()
        Form1.lstRegistros.SelectedItems.Clear()
        ' A negative row leaves nothing selected.
        If linha >= 0 Then Form1.lstRegistros.Items(linha).Selected = True
        Dim campos As Object() = Nothing
        AoAbrir(Of CadastroSQLite.Form4)(Sub(f)
                                             campos = {f.txtID.Text, f.txtNome.Text, f.txtIdade.Text, f.picFoto.Image}
                                             f.Button3.PerformClick()
                                         End Sub)
        ' PerformClick blocks inside Form4's ShowDialog until the timer's action has filled campos
        ' and pressed Button3.
        Form1.Button2.PerformClick()
        Return campos
    End Function

    <Fact>
    Public Sub Form1_cria_a_tabela_que_falta()
        Form1.Show()
        Assert.Empty(Sql("SELECT id FROM cadastro"))
        Assert.Equal(0, Form1.lstRegistros.Items.Count)
    End Sub

    <Fact>
    Public Sub Form4_mostra_cada_registro_escolhido_vazio_sem_escolha_e_Cancelar_o_deixa()
        Semear()
        ' The list is ordered by id, so row 1 is Bruno.
        Dim bruno = Mostrado(1)
        Dim ana = Mostrado(0)
        Assert.Equal({"", "", "", Nothing}, Mostrado(-1))
        Assert.Equal({"2", "Bruno", "41", Nothing}, bruno)
        ' The photo is checked on its own, by its size and first pixel.
        Assert.Equal({"1", "Ana", "30"}, ana.Take(3))
        Dim foto = CType(ana(3), Bitmap)
        Assert.Equal(New Size(3, 2), foto.Size)
        Assert.Equal(Color.Red.ToArgb(), foto.GetPixel(0, 0).ToArgb())
        ' Three openings with Cancelar leave both rows in place.
        Assert.Equal(2, Sql("SELECT id FROM cadastro").Count)
    End Sub

    <Fact>
    Public Sub Excluir_em_Form4_apaga_o_registro_e_nenhum_outro()
        Semear()
        Form1.lstRegistros.Items(0).Selected = True
        AoAbrir(Of CadastroSQLite.Form4)(Sub(f)
                                             ' This inner waiter is registered before the click,
                                             ' so its ticks also run inside any modal loop the
                                             ' click starts. It closes the newest visible open
                                             ' form.
                                             AoAbrir(Of Form)(Sub(msg) msg.Close())
                                             f.Button2.PerformClick()
                                         End Sub)
        Form1.Button2.PerformClick()
        Assert.Equal({"Bruno"}, Sql("SELECT nome FROM cadastro"))
        Assert.Equal({"Bruno"}, Form1.lstRegistros.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
    End Sub

    <Fact>
    Public Sub Incluir_grava_a_foto_escolhida_sem_mudar_e_sem_foto_deixa_NULL()
        Dim jpeg = Foto(Imaging.ImageFormat.Jpeg)
        File.WriteAllBytes("foto.jpg", jpeg)
        Form1.Show()
        Form1.txtNome.Text = "Carla"
        Form1.txtIdade.Text = "25"
        ' Setting FileName directly stands in for choosing a file in the dialog.
        Form1.d.FileName = "foto.jpg"
        Form1.Button1.PerformClick()
        Form1.txtNome.Text = "Eva"
        Form1.txtIdade.Text = "19"
        ' Incluir cleared d.FileName after Carla's insert, so Eva's photo is stored as DBNull.
        Form1.Button1.PerformClick()
        ' Carla's blob must equal the file's bytes exactly.
        Assert.Equal({jpeg, DBNull.Value}, Sql("SELECT foto FROM cadastro ORDER BY id"))
        Assert.Equal(2, Form1.lstRegistros.Items.Count)
        Dim carla = Mostrado(0)
        Assert.Equal({"1", "Carla", "25"}, carla.Take(3))
        Assert.Equal(New Size(3, 2), CType(carla(3), Bitmap).Size)
    End Sub

    <Fact>
    Public Sub ImageToBlob_de_uma_imagem_grava_PNG_qualquer_que_seja_o_formato()
        Using jpeg As New Bitmap(New MemoryStream(Foto(Imaging.ImageFormat.Jpeg)))
            ' This overload takes an Image. The photo bytes are the Value of the returned
            ' SQLiteParameter.
            Dim blob = CType(CType(CadastroSQLite.Funcoes.ImageToBlob("1", jpeg), SQLiteParameter).Value, Byte())
            ' The first eight bytes are compared with a fixed signature, whatever the source
            ' image's format was.
            Assert.Equal(New Byte() {137, 80, 78, 71, 13, 10, 26, 10}, blob.Take(8))
        End Using
    End Sub

End Class
