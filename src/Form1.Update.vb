Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the server's guncel.dat and the local guncel.dat as lines of "name version" and
    ''' matches them by position, not by name. Each file whose server version is higher and whose
    ''' name resolves inside the working directory is queued in dwn. The first queued file then
    ''' starts downloading asynchronously. Any error, such as a missing local guncel.dat or a
    ''' version that is not a number, jumps to Cikis and ends the update with nothing queued or
    ''' started.
    ''' </summary>
    Private Sub Guncelle()
        If UrlExists(server & "guncel.dat") = False Then Exit Sub
        On Error GoTo Cikis
        Dim icerik As String
        Dim client As New System.Net.WebClient
        Dim dos1() As String
        Dim dos2() As String
        icerik = client.DownloadString(server & "guncel.dat")
        ' A reply without "tv.dat" is not taken as a list index, so nothing is updated.
        If icerik.Contains("tv.dat") = False Then Exit Sub
        ' The RichTextBox splits the reply into lines, and each line is trimmed before it joins
        ' upd.
        RichTextBox1.Text = icerik
        For Each dos As String In RichTextBox1.Lines
            upd.Add(dos.Trim)
        Next
        Dim reader As New StreamReader(New FileStream("guncel.dat", FileMode.Open))
        Dim line As String
        While reader.Peek <> -1
            line = reader.ReadLine
            upd2.Add(line)
        End While
        reader.Close()
        For x As Integer = 1 To upd.Count
            ' For example, "tv.dat 3" splits to dos1(0) = "tv.dat" and dos1(1) = "3". Against a
            ' local "tv.dat 2", 3 > 2, so tv.dat is queued. A line without a space has no dos1(1)
            ' and ends the update.
            dos1 = upd(x).ToString.Split(" ")
            ' A file the local list does not name yet counts as version 0, so it is downloaded.
            dos2 = If(x > upd2.Count, {"", "0"}, upd2(x).ToString.Split(" "))
            If CInt(dos1(1)) > CInt(dos2(1)) Then
                If YerelYolIcinde(dos1(0).Trim) Then
                    dwn.Add(dos1(0).Trim)
                End If
            End If
        Next
        If dwn.Count = 0 Then Exit Sub
        ' dwn is read from index 1, and dsay points at the file now being fetched.
        dsay = 1

        Label3.Visible = True

        ' Each file is saved under its own relative name in the working directory, replacing the
        ' old copy.
        WC.DownloadFileAsync(New Uri(server & dwn(dsay)), dwn(dsay))
        Exit Sub
Cikis:
    End Sub

    ''' <summary>
    ''' Accepts only a relative name that lands strictly below the working directory. With kok
    ''' "/app/", "lists/tv.dat" gives "/app/lists/tv.dat" and true. "../x" gives "/x" and false, and
    ''' "." gives "/app" and false. An empty or rooted name, or any exception from the path calls,
    ''' gives false.
    ''' </summary>
    Private Shared Function YerelYolIcinde(ByVal ad As String) As Boolean
        Try
            If String.IsNullOrEmpty(ad) OrElse Path.IsPathRooted(ad) Then Return False
            Dim kok As String = Path.GetFullPath(Directory.GetCurrentDirectory())
            ' The trailing separator keeps a sibling folder such as "/app2" from passing the
            ' prefix test for "/app".
            If Not kok.EndsWith(Path.DirectorySeparatorChar.ToString()) Then kok &= Path.DirectorySeparatorChar
            Dim tam As String = Path.GetFullPath(Path.Combine(kok, ad))
            ' The length test rejects a name that resolves to the directory itself.
            Return tam.StartsWith(kok, StringComparison.OrdinalIgnoreCase) AndAlso tam.Length > kok.Length
        Catch
            Return False
        End Try
    End Function

    Private Sub pencere()


    End Sub

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' firstrun is cleared before the update, so only the first activation runs Guncelle.
        If firstrun = True Then
            firstrun = False
            Guncelle()
        End If
    End Sub

    Private Sub Form1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click

    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While WebBrowser2 fills the window, a key restores the normal layout unless a game is
        ' shown. Otherwise it brings back the bordered window and the menu.
        If WebBrowser2.Dock = DockStyle.Fill Then

            If oyun = True Then
                Exit Sub

            Else
                Me.WindowState = FormWindowState.Normal
                MenuStrip1.Visible = True
                WebBrowser2.Dock = DockStyle.None

            End If
        Else
            Me.FormBorderStyle = FormBorderStyle.FixedSingle
            Me.WindowState = FormWindowState.Normal
            MenuStrip1.Visible = True

        End If
    End Sub

    ' Mono raises SelectedIndexChanged for an arrow key before KeyDown, so Mouse is cleared here,
    ' before both, as ListView1_KeyDown clears it.
    Private Sub ListView1_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs) Handles ListView1.PreviewKeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then Mouse = False
    End Sub

    ' Under Mono a control whose Dock goes back to None keeps its docked window until its bounds
    ' change, so they are applied again: another value, then its own.
    Private Sub Yerlesim_DockChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Player.DockChanged, WebBrowser1.DockChanged, WebBrowser2.DockChanged, p7.DockChanged
        Dim c As Control = sender
        If c.Dock = DockStyle.None Then
            Dim sinir As Rectangle = c.Bounds
            c.Width += 1
            c.Bounds = sinir
        End If
    End Sub

End Class
