''' <summary>
''' Downloads one file over HTTP and reports its size and the bytes written so far, so that the
''' caller can show the download on a progress bar.
''' </summary>
Public Class WebFileDownloader
    Public Event FileDownloadSizeObtained(ByVal iFileSize As Long)
    Public Event AmountDownloadedChanged(ByVal iNewProgress As Long)

    ''' <summary>
    ''' Writes the response body to localPath and returns when the file is complete. The size event
    ''' comes once from the response's Content-Length, then the progress event after each block.
    ''' </summary>
    Public Sub DownloadFileWithProgress(ByVal url As String, ByVal localPath As String)
        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(url)
        Using response As System.Net.WebResponse = request.GetResponse()
            RaiseEvent FileDownloadSizeObtained(response.ContentLength)
            Using input As System.IO.Stream = response.GetResponseStream(),
                  output As New System.IO.FileStream(localPath, System.IO.FileMode.Create)
                Dim buffer(8191) As Byte
                Dim written As Long = 0
                Dim sinceRepaint As Stopwatch = Stopwatch.StartNew()
                Dim count As Integer = input.Read(buffer, 0, buffer.Length)
                While count > 0
                    output.Write(buffer, 0, count)
                    written += count
                    RaiseEvent AmountDownloadedChanged(written)
                    ' The download runs on the form's thread: let it repaint the bar a few times a second.
                    If sinceRepaint.ElapsedMilliseconds >= 100 Then
                        Application.DoEvents()
                        sinceRepaint.Restart()
                    End If
                    count = input.Read(buffer, 0, buffer.Length)
                End While
            End Using
        End Using
    End Sub
End Class
