' Stand-in for the maker's xPlanToolkit library (not served by any registry): image to bytes and back.
Namespace Drawing.Image
    Public Class Dialog
        Public Shared Function BytesToImg(ByVal bytes As Byte()) As Global.System.Drawing.Image
            ' GDI+ reads the image lazily from its stream, so the stream stays open with the image.
            Return Global.System.Drawing.Image.FromStream(New MemoryStream(bytes))
        End Function

        Public Shared Function BitmapToBytes(ByVal image As Global.System.Drawing.Image, ByVal format As Global.System.Drawing.Imaging.ImageFormat) As Byte()
            Using stream As New MemoryStream
                image.Save(stream, format)
                Return stream.ToArray()
            End Using
        End Function
    End Class
End Namespace
