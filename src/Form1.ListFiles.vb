Imports System.IO.Compression
Imports System.Net
Imports WMPLib

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With no explicit values, these members are numbered 0 through 3 in the order they are
    ''' declared.
    ''' </summary>
    Private Enum ExecOpt
        OLECMDEXECOPT_DODEFAULT
        OLECMDEXECOPT_PROMPTUSER
        OLECMDEXECOPT_DONTPROMPTUSER
        OLECMDEXECOPT_SHOWHELP
    End Enum
    Private Enum Exec
        OLECMDID_OPTICAL_ZOOM = 63
    End Enum

    ''' <summary>
    ''' Rebuilds fav.dat from both lists, leaving out the selected row, and then reloads the
    ''' favourites.
    ''' </summary>
    Private Sub FavoriSil_Click(sender As Object, e As EventArgs) Handles FavoriSil.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim kol1 As Collection
            kol1 = New Collection
            Dim kol2 As Collection
            kol2 = New Collection
            For i = 0 To ListView1.Items.Count - 1
                kol1.Add(ListView1.Items(i).Text)
            Next
            For i = 0 To ListView2.Items.Count - 1
                kol2.Add(ListView2.Items(i).Text)
            Next
            ' With a single row, that row must be the selected one, so the file is deleted instead
            ' of being written empty.
            If kol1.Count = 1 Then
                IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Tvm\fav.dat")
                fav = True
                list.Getir("oyun.dat")
                Exit Sub
            End If
            ' FileMode.Create truncates the file, so it ends up holding only the rows written
            ' below.
            Dim fs As New IO.FileStream(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Tvm\fav.dat", IO.FileMode.Create)
            Dim yaz As New IO.StreamWriter(fs, System.Text.Encoding.GetEncoding(28599))
            Dim sayi As Integer
            Dim secilen As Integer
            secilen = ListView1.SelectedIndices(0)
            For sayi = 1 To kol1.Count
                ' kol1 and kol2 are 1-based, and the selected index is 0-based. For example, with
                ' three rows and row 1 selected, sayi 2 is skipped, and rows 0 and 2 are written
                ' as name/link pairs.
                If sayi - 1 = secilen Then

                Else
                    yaz.WriteLine(sifre.sifrele(kol1(sayi).ToString, "LIST_KEY_PLACEHOLDER"))
                    yaz.WriteLine(sifre.sifrele(kol2(sayi).ToString, "LIST_KEY_PLACEHOLDER"))
                End If
            Next
            yaz.Close()
        End If
        ' Setting fav before Getir makes the reload show the favourites list. This also runs when
        ' nothing was selected.
        fav = True
        list.Getir("oyun.dat")
    End Sub

    Private Sub WC_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles WC.DownloadFileCompleted
        ' A failed download ends the update and leaves guncel.dat as it was, so the next start
        ' tries again.
        If e.Error Is Nothing AndAlso dsay < dwn.Count Then
            ' Files are downloaded one at a time. Each successful completion raises dsay and
            ' starts the next file, saved under its relative name after server.
            dsay += 1

            WC.DownloadFileAsync(New System.Uri(server & dwn(dsay)), dwn(dsay))
            Exit Sub
        End If
        If e.Error Is Nothing Then
            ' After the last file, each upd line is written trimmed. say starts at 1, so CRLF goes
            ' only between lines and none follows the last.
            Dim fs As New IO.FileStream("guncel.dat", IO.FileMode.Create)
            Dim yaz As New IO.StreamWriter(fs)
            Dim say As Integer = 1
            For Each itm In upd
                If say = 0 Then
                    yaz.Write(vbCrLf)
                End If
                yaz.Write(itm.Trim)
                say = 0
            Next
            yaz.Close()
        End If
        ' Switching through a blank item and then back to GENERAL makes ComboBox2 raise a
        ' selection change even when GENERAL was already selected. The blank item is removed
        ' afterwards.
        ComboBox2.Items.Add("")
        ComboBox2.SelectedItem = ""
        ComboBox1.Visible = False

        tvicon = True
        ComboBox2.SelectedItem = "GENERAL"
        Label3.Visible = False
        ComboBox2.Items.Remove("")
    End Sub

    Private Sub WC_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles WC.DownloadProgressChanged

    End Sub


    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
    End Sub
    Private Sub TurkçeToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ManuelGüncellemeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManuelGüncellemeToolStripMenuItem.Click
        WebBrowser1.Visible = False

        ofd.Filter = "Update File |*.upd;|All Files (*.*)|*.*"
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            If ofd.FileName = "" Then
                Exit Sub
            End If
            ' Every line is read and decrypted before any list file is deleted.
            Try
                ' This first pass only proves that every line decrypts. An exception aborts the
                ' update before any list file is deleted.
                For Each satir In IO.File.ReadAllLines(ofd.FileName, System.Text.Encoding.GetEncoding(28599))
                    sifre.sifrecoz(satir, "UPDATE_KEY_PLACEHOLDER")
                Next
            Catch ex As Exception
                MsgBox("Update file cannot be read", MsgBoxStyle.Critical)
                Exit Sub
            End Try
            Try
                ' Every .dat file under the startup folder and its subfolders is deleted, except
                ' paths containing "guncel". An UnauthorizedAccessException ends the loop quietly,
                ' and the remaining files are kept.
                For Each fls In IO.Directory.GetFiles(Application.StartupPath + "\", "*.dat", IO.SearchOption.AllDirectories)
                    If fls.Contains("guncel") Then

                    Else
                        IO.File.Delete(fls)
                    End If

                Next
            Catch ex As UnauthorizedAccessException

            End Try

            Dim fs As New IO.FileStream(ofd.FileName, IO.FileMode.Open)
            Dim okuyucu As New IO.StreamReader(fs, System.Text.Encoding.GetEncoding(28599))
            Dim metin As String
            Dim say As Integer
            While okuyucu.Peek <> -1
                metin = okuyucu.ReadLine
                metin = sifre.sifrecoz(metin, "UPDATE_KEY_PLACEHOLDER")
                ' A line containing ".dat" names the target file, and the lines after it are
                ' appended there. say = 1 stops a CRLF being written before the first line. For
                ' example, "tv.dat", "A", "B" leaves "A", CRLF, "B".
                If metin.Contains(".dat") Then
                    listeDosyasi = metin
                    say = 1
                Else
                    ' Lines whose target resolves outside the startup folder are skipped.
                    Dim hedef As String = GuncellemeYolu(listeDosyasi)
                    If hedef IsNot Nothing Then
                        Dim fs2 As New IO.FileStream(hedef, IO.FileMode.Append)
                        Dim yaz As New IO.StreamWriter(fs2, System.Text.Encoding.GetEncoding(28599))
                        If say = 0 Then
                            yaz.Write(vbCrLf)
                        End If
                        yaz.Write(metin)
                        say = 0
                        yaz.Close()
                    End If
                End If


            End While
            okuyucu.Close()
            MsgBox("Updated")
        End If
    End Sub

    ''' <summary>
    ''' GetFullPath resolves ".." before the prefix test, so "..\x.dat" returns Nothing. kok ends
    ''' with a separator, so a sibling folder whose name starts the same way does not match either.
    ''' The comparison ignores case.
    ''' </summary>
    Private Function GuncellemeYolu(ByVal dosya As String) As String
        Dim kok As String = IO.Path.GetFullPath(Application.StartupPath + "\")
        Dim yol As String = IO.Path.GetFullPath(IO.Path.Combine(kok, dosya))
        If yol.StartsWith(kok, StringComparison.OrdinalIgnoreCase) Then
            Return yol
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Writes every klist item to the named desktop file, overwriting it. Items are separated by
    ''' CRLF, with none after the last.
    ''' </summary>
    Private Sub kanalyaz(ByVal kadi As String)
        Dim say As Integer = 1
        Dim fs2 As New IO.FileStream(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\" & kadi, IO.FileMode.Create)
        Dim yaz As New IO.StreamWriter(fs2, System.Text.Encoding.GetEncoding(28599))

        For Each itm In klist
            If say = 0 Then
                yaz.Write(vbCrLf)
            End If
            yaz.Write(itm)
            say = 0
        Next
        yaz.Close()
    End Sub
    ''' <summary>
    ''' Any response counts as existing. An exception leaves the function without a Return, so it
    ''' yields the Boolean default False.
    ''' </summary>
    Private Function UrlExists(ByVal url As String) As Boolean
        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(url)

        Try
            Dim response As System.Net.HttpWebResponse = request.GetResponse
            response.Close()

            Return True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Works like FavoriSil, but on mych.dat: the selected pair is removed, and the file is deleted
    ''' when it held the only row.
    ''' </summary>
    Private Sub KanalıSilToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KanalıSilToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim kol1 As Collection
            kol1 = New Collection
            Dim kol2 As Collection
            kol2 = New Collection
            For i = 0 To ListView1.Items.Count - 1
                kol1.Add(ListView1.Items(i).Text)
            Next
            For i = 0 To ListView2.Items.Count - 1
                kol2.Add(ListView2.Items(i).Text)
            Next
            If kol1.Count = 1 Then
                IO.File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Tvm\mych.dat")
                mych = True
                list.Getir("oyun.dat")
                Exit Sub
            End If
            Dim fs As New IO.FileStream(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Tvm\mych.dat", IO.FileMode.Create)
            Dim yaz As New IO.StreamWriter(fs, System.Text.Encoding.GetEncoding(28599))
            Dim sayi As Integer
            Dim secilen As Integer
            secilen = ListView1.SelectedIndices(0)
            For sayi = 1 To kol1.Count
                If sayi - 1 = secilen Then

                Else
                    yaz.WriteLine(sifre.sifrele(kol1(sayi).ToString, "LIST_KEY_PLACEHOLDER"))
                    yaz.WriteLine(sifre.sifrele(kol2(sayi).ToString, "LIST_KEY_PLACEHOLDER"))
                End If
            Next
            yaz.Close()
        End If
        ' Setting mych before Getir makes the reload show the manually added channels.
        mych = True
        list.Getir("oyun.dat")

    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub
End Class
