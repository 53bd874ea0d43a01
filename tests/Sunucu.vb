Imports System.Net

''' <summary>
''' A small HTTP server on this machine for the tests: it serves the files it is given by name and
''' keeps the paths asked for.
''' </summary>
Public Class Sunucu
    Implements IDisposable

    Private ReadOnly dinleyici As New HttpListener
    ''' <summary>
    ''' Keys are request paths without the leading slash, and the map is concurrent because Yanit
    ''' runs on pool threads while tests fill it.
    ''' </summary>
    Public ReadOnly Dosyalar As New Concurrent.ConcurrentDictionary(Of String, Byte())
    ''' <summary>
    ''' Every requested path is queued in arrival order, including those answered with 404.
    ''' </summary>
    Public ReadOnly Istenen As New Concurrent.ConcurrentQueue(Of String)
    Public ReadOnly Adres As String

    Public Sub New()
        ' Port 0 lets the system pick a free port, and the listener is stopped so HttpListener can
        ' bind it.
        Dim bos As New Sockets.TcpListener(IPAddress.Loopback, 0)
        bos.Start()
        Adres = "http://127.0.0.1:" & CType(bos.LocalEndpoint, IPEndPoint).Port & "/"
        bos.Stop()
        dinleyici.Prefixes.Add(Adres)
        dinleyici.Start()
        dinleyici.BeginGetContext(AddressOf Yanit, Nothing)
    End Sub

    Private Sub Yanit(ByVal sonuc As IAsyncResult)
        Dim baglam As HttpListenerContext
        Try
            ' EndGetContext throws once Dispose has closed the listener, which ends the accept
            ' loop.
            baglam = dinleyici.EndGetContext(sonuc)
            ' The next accept is re-armed before serving, so a slow response does not block other
            ' requests.
            dinleyici.BeginGetContext(AddressOf Yanit, Nothing)
        Catch
            Return
        End Try
        Dim ad = baglam.Request.Url.AbsolutePath.TrimStart("/"c)
        Istenen.Enqueue(ad)
        Dim veri As Byte() = Nothing
        Try
            If Dosyalar.TryGetValue(ad, veri) Then
                baglam.Response.ContentLength64 = veri.Length
                baglam.Response.OutputStream.Write(veri, 0, veri.Length)
            Else
                baglam.Response.StatusCode = 404
            End If
            baglam.Response.Close()
        Catch
        End Try
    End Sub

    ''' <summary>Serves the channel server's files from stubs/server.</summary>
    Public Sub KanalSunucusu()
        ' Walks four folders up from the test output folder to reach stubs/server.
        For Each dosya In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "server"))
            Dosyalar(Path.GetFileName(dosya)) = File.ReadAllBytes(dosya)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dinleyici.Close()
    End Sub
End Class
