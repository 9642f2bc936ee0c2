' Converts images to and from the byte arrays kept in SQLite BLOB columns. BlobToImage turns
' stored bytes back into a Bitmap. The two ImageToBlob overloads each return an "@image"
' SQLiteParameter typed DbType.Binary, for a command whose SQL uses that name. One takes a file's
' raw bytes, and the other re-encodes an Image.
Imports System.Data.SQLite
Imports System.IO

Public Class Funcoes

    Shared Function BlobToImage(ByVal blob As Object)
        Dim mStream As New MemoryStream()
        ' The cast throws if blob is not a Byte array, for example DBNull, so callers test for
        ' NULL first.
        Dim pData() As Byte = CType(blob, Byte())
        mStream.Write(pData, 0, pData.Length)
        ' mStream stays open: the Bitmap reads from it for as long as the Bitmap lives.
        Return New Bitmap(mStream, False)
    End Function

    Shared Function ImageToBlob(ByVal id As String, ByVal filePath As String)
        Dim fs As New FileStream(filePath, FileMode.Open, FileAccess.Read)
        Dim br As New BinaryReader(fs)
        ' The file's bytes are stored unchanged, whatever their format. The Integer cast limits
        ' files to Int32.MaxValue bytes.
        Dim image As Byte() = br.ReadBytes(CType(fs.Length, Integer))
        br.Close()
        fs.Close()
        Dim param As New SQLiteParameter("@image", image)
        param.DbType = DbType.Binary
        param.Value = image
        Return param
    End Function

    Shared Function ImageToBlob(ByVal id As String, ByVal image As Image)
        Dim mstream As New MemoryStream()
        ' Saving as PNG means the stored bytes are a fresh encoding, not the image's original file
        ' data.
        image.Save(mstream, Imaging.ImageFormat.Png)
        Dim arrImage() As Byte = mstream.ToArray()
        Dim param As New SQLiteParameter("@image", arrImage)
        param.DbType = DbType.Binary
        param.Value = arrImage
        Return param
    End Function

End Class
