''' <summary>
''' Records the stream in Form1.yayin to the file in Form1.output, as a child process that goes on
''' until durdur ends it: rtmp streams with rtmpdump, any other stream with ffmpeg (its audio at
''' 44100 Hz, a rate FLV takes). Both read the shared fields, as they run on BackgroundWorker1's thread.
''' </summary>
Public Class save
    Private kayit As Process

    Public Sub convertrtmp()
        Baslat("rtmpdump", "-q -r """ & Form1.yayin & """ -o """ & Dosya() & """")
    End Sub

    Public Sub convert()
        Baslat("ffmpeg", "-nostdin -loglevel error -y -i """ & Form1.yayin & """ -ar 44100 """ & Dosya() & """")
    End Sub

    ''' <summary>Ends a recording that runs; does nothing when none does.</summary>
    Public Sub durdur()
        If kayit IsNot Nothing AndAlso Not kayit.HasExited Then
            kayit.Kill()
            kayit.WaitForExit()
        End If
    End Sub

    Private Function Dosya() As String
        Return Form1.output.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Private Sub Baslat(ByVal program As String, ByVal argumanlar As String)
        Dim bilgi As New ProcessStartInfo(program, argumanlar)
        bilgi.UseShellExecute = False
        bilgi.CreateNoWindow = True
        kayit = Process.Start(bilgi)
    End Sub
End Class
