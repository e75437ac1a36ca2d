' Stand-in for the maker's xPlanToolkit library (not served by any registry): HTTP download with
' progress, and opening an address in the desktop's browser.
Namespace Net
    Public Class HTTP
        ''' <summary>Raised for each block read from the response, with its size in bytes.</summary>
        Public Event Read(ByVal bytesRead As Integer)

        Public Function HTTP_DownloadFile(ByVal url As String) As MemoryStream
            Dim result As New MemoryStream
            Using response As Global.System.Net.WebResponse = Global.System.Net.WebRequest.Create(url).GetResponse(),
                  body As Stream = response.GetResponseStream()
                Dim buffer(8191) As Byte
                Dim count As Integer = body.Read(buffer, 0, buffer.Length)
                While count > 0
                    result.Write(buffer, 0, count)
                    RaiseEvent Read(count)
                    count = body.Read(buffer, 0, buffer.Length)
                End While
            End Using
            result.Position = 0
            Return result
        End Function
    End Class

    Public Class Url
        ''' <summary>Opens the address in the desktop's browser; without one, nothing happens.</summary>
        Public Shared Sub Open(ByVal url As String, ByVal newWindow As Boolean)
            Try
                Process.Start(New ProcessStartInfo(url) With {.UseShellExecute = True})
            Catch ex As Exception
                Trace.WriteLine("No browser opened " & url & ": " & ex.Message)
            End Try
        End Sub
    End Class
End Namespace
