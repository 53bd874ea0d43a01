' Main window logic for a channel-list media player. On load it sets the embedded browser's
' emulation mode, starts a background worker, relabels menus and dialogs in English, and shows the
' saved start image. Choosing a category in ComboBox1 calls Getir, which passes a data file name
' to list.Getir. ListView1 holds channel names and ListView2 holds the matching addresses, row for
' row. A click or arrow-key selection in ListView1 passes the ListView2 entry at the same index to
' cal, and the Mouse flag decides whether the click handler or SelectedIndexChanged makes that
' call.
Imports System.Net
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing statement below is skipped instead of aborting the load, so a missing
        ' registry key or control still leaves the rest of the setup running.
        On Error Resume Next

        ' The emulation value is keyed by the lowercased executable file name, so running the
        ' program under a different file name creates a separate entry.
        Dim ProcessName As String = LCase(System.IO.Path.GetFileName(Application.ExecutablePath))
        ' CreateSubKey makes sure the key exists before it is opened writable on the next line; it
        ' is closed at once because only its existence matters here.
        My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION").Close()
        Dim RegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION", True)
        ' An existing value is left untouched, so the value 11001 is written only when this
        ' process name has no entry yet.
        If RegKey.GetValue(ProcessName) Is Nothing Then
            RegKey.SetValue(ProcessName, 11001, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        RegKey.Close()

        ' BackgroundWorker2's work runs on another thread while the rest of the load continues.
        BackgroundWorker2.RunWorkerAsync()

        t1 = 0
        t2 = 0
        Player.Visible = True
        ' Navigating WebBrowser2 to an empty address leaves it blank behind the player until a web
        ' channel is chosen.
        WebBrowser2.Navigate("")
        WebBrowser1.BringToFront()
        ' Mouse starts true so a selection change does not play anything by itself; only the Up
        ' and Down keys clear it.
        Mouse = True
        ComboBox1.Visible = False
        ' tvicon chooses image index 0 for rows rebuilt by the TextBox1 filter, and false chooses
        ' index 1.
        tvicon = True

        ComboBox2.SelectedItem = "GENERAL"
        ListView1.Font = My.Settings.font
        ListView1.ForeColor = My.Settings.renk

        Player.settings.setMode("loop", True)
        ' Menu captions are overwritten with English text at run time, so this code determines
        ' what the user sees rather than the designer values.
        MediaAçToolStripMenuItem.Text = "Open Media"
        UrlAçToolStripMenuItem.Text = "Open Url"
        AçılışResmiToolStripMenuItem.Text = "Player Image"
        VarsayılanAçılışResmiToolStripMenuItem.Text = "Default Player Image"
        OtomatikGözAtmaToolStripMenuItem.Text = "Auto Scan"
        OtomatikGözAtmaDurdurToolStripMenuItem.Text = "Auto Scan Stop"
        YayınKaydetmeDiziniToolStripMenuItem.Text = "Record Folder"
        ManuelGüncellemeToolStripMenuItem.Text = "Manuel Update"
        ÇıkışToolStripMenuItem.Text = "Exit"


        GörünümToolStripMenuItem.Text = "View"
        YazıTipiToolStripMenuItem.Text = "Font"
        YazRengiToolStripMenuItem.Text = "Font Color"
        VarsayılanYazıTipiToolStripMenuItem.Text = "Default Font"
        VarsayılanYazıRengiToolStripMenuItem.Text = "Default Font Color"

        ' This menu item is hidden rather than relabelled.
        BağlantılarToolStripMenuItem.Visible = False
        TarayıcıToolStripMenuItem.Text = "Browser"
        TarayıcıAnaSayfaToolStripMenuItem.Text = "HomePage"
        OyunTamEkranToolStripMenuItem.Text = "Game Full Screen"
        GenişEkranToolStripMenuItem.Text = "Large Screen"

        HakkındaToolStripMenuItem.Text = "About"
        CanlıTvToolStripMenuItem.Text = "Program"

        Me.Text = "Solbevan Tv Player"
        ToolTip1.SetToolTip(PictureBox1, "Full Screen")
        ToolTip1.SetToolTip(PictureBox2, "Stop")
        ToolTip1.SetToolTip(PictureBox3, "Playlist")
        ToolTip1.SetToolTip(PictureBox4, "Controls")
        ToolTip1.SetToolTip(PictureBox5, "Add New Channel")
        Label3.Text = "UPDATING"

        YayınıToolStripMenuItem.Text = "Record"
        FavEkle.Text = "Add to Fav"
        FavoriSil.Text = "Delete from Fav"


        ' Form6 and the dialogs are used through their default instances, so these captions apply
        ' to the same instances that Show later displays.
        Form6.Text = "PLAYLIST"
        Form6.tt.SetToolTip(Form6.Button1, "Add Folder")
        Form6.tt.SetToolTip(Form6.Button2, "Add Files")
        Form6.tt.SetToolTip(Form6.Button3, "Save Playlist")
        Form6.tt.SetToolTip(Form6.Button4, "Load Playlist")
        Form6.tt.SetToolTip(Form6.Button5, "Delete")
        Form6.tt.SetToolTip(Form6.Button6, "Delete All")
        Form6.tt.SetToolTip(Form6.CheckBox1, "Play All")
        Form6.tt.SetToolTip(Form6.CheckBox2, "Shuffle")
        Form6.tt.SetToolTip(Form6.CheckBox3, "Always on Top")
        Form6.tt.SetToolTip(Form6.CheckBox4, "Show/Hide Player")
        Form6.tt.SetToolTip(Form6.PictureBox1, "PLAY")
        Form6.tt.SetToolTip(Form6.PictureBox2, "PAUSE")
        Form6.tt.SetToolTip(Form6.PictureBox3, "STOP")


        Form6.YazıTipiToolStripMenuItem.Text = "Font"
        Form6.YazıTipiRengiToolStripMenuItem.Text = "Font Color"

        Form6.VarsayılanToolStripMenuItem.Text = "Default"

        Dialog3.OK_Button.Text = "Add"
        Dialog3.Button1.Text = "Delete"
        Dialog3.Button2.Text = "Select Default Playlist"
        Dialog6.Text = "Add Manuel Channel "
        Dialog6.Label1.Text = "Station Name"
        Dialog6.Label2.Text = "Station Url"
        Dialog6.Button1.Text = "Add"
        Dialog6.Button2.Text = "Remove"
        Dialog6.Button3.Text = "Add Pls"
        Dialog3.Text = "My Playlists"

        ' Player then loads the saved start image, which is also what Player_PlayStateChange
        ' reloads after a stop.
        WebBrowser1.Navigate("http://homepage.example")
        Player.URL = My.Settings.ares


    End Sub


    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown

        ' Ctrl+F triggers the add-to-favourites item as if it had been clicked.
        If e.KeyCode = Keys.F AndAlso e.Control Then
            Call FavEkle.PerformClick()
        End If
        ' Up and Down clear Mouse before the selection moves, so the SelectedIndexChanged that
        ' follows plays the newly selected row. e.Handled stays false so the ListView still moves
        ' the selection.
        Select Case e.KeyCode

            Case Keys.Up
                Mouse = False
                e.Handled = False
            Case Keys.Down
                Mouse = False
                e.Handled = False
        End Select
    End Sub

    Private Sub ListView1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick

        ' Setting Mouse true stops SelectedIndexChanged from also calling cal, so a click plays
        ' the channel once, from this handler. A right click does nothing else here.
        Mouse = True
        If e.Button = MouseButtons.Right Then

        Else
            ' GetItemAt returns Nothing for a click on empty space, so such a click does not
            ' replay the previous selection.
            Dim hit As ListViewItem = ListView1.GetItemAt(e.X, e.Y)
            If Not IsNothing(hit) Then
                If ListView1.SelectedItems.Count > 0 Then
                    Dim rowIndex As Integer = ListView1.SelectedIndices(0)
                    ' Names and addresses share an index. For example, with row 3 selected in
                    ' ListView1, ListView2.Items(3).Text is the address passed to cal.
                    cal(ListView2.Items(rowIndex).Text)


                End If
            End If
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        ' When Mouse is true the click handler has already played the row, so returning here
        ' avoids a second call to cal.
        If Mouse Then
            Return
        Else
            If Timer1.Enabled = False Then
                If Mouse Then Return
            End If

        End If
        ' SelectedIndexChanged also fires when the selection is cleared, so the count check avoids
        ' reading an empty selection.
        If ListView1.SelectedItems.Count > 0 Then
            Dim rowIndex As Integer = ListView1.SelectedIndices(0)
            cal(ListView2.Items(rowIndex).Text)

        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        On Error Resume Next
        ' When a web channel is showing, full screen means maximising the window and docking
        ' WebBrowser2 to Fill. TarayıcıToolStripMenuItem_Click undoes this when it finds
        ' WebBrowser2 docked that way.
        If WebBrowser2.Visible = True Then
            WebBrowser2.BringToFront()
            Me.WindowState = FormWindowState.Maximized
            WebBrowser2.Dock = DockStyle.Fill
            Return
        End If
        ' Otherwise the player's own full-screen mode is used, and any key pressed in Player
        ' leaves it again through Player_KeyDownEvent.
        If Player.fullScreen = False Then
            Player.fullScreen = True
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The delete and favourite items are first reset to their plain-category state and are
        ' changed again below only for FAVORİLER and EKLENEN.
        KanalıSilToolStripMenuItem.Enabled = False
        FavoriSil.Enabled = False
        FavEkle.Enabled = True

        ' While Timer1 runs, the category cannot change. The message tells the user to stop auto
        ' browsing first, and the menu states reset above stay as they are.
        If Timer1.Enabled Then
            MsgBox("Önce otomatik gözatmayı durdurun", MsgBoxStyle.Critical)
            Return
        End If
        ' All three flags are cleared together, so at most one of mych, fav and oyun is true after
        ' any selection, and none is true for an unmatched item.
        mych = False
        fav = False
        oyun = False
        ' Each category maps to one data file name for Getir. tvicon is false only for RADYO, and
        ' OYUN and DİĞER leave it at its previous value.
        If ComboBox1.SelectedItem = "TV" Then
            tvicon = True
            Call Getir("tv.dat")
        ElseIf ComboBox1.SelectedItem = "RADYO" Then
            tvicon = False
            Call Getir("radyo.dat")
        ElseIf ComboBox1.SelectedItem = "YABANCI" Then
            tvicon = True
            Call Getir("y.dat")
        ElseIf ComboBox1.SelectedItem = "SİNEMA" Then
            tvicon = True
            Call Getir("sinema.dat")
        ElseIf ComboBox1.SelectedItem = "BELGESEL" Then
            tvicon = True
            Call Getir("belgesel.dat")
        ElseIf ComboBox1.SelectedItem = "SPOR" Then
            tvicon = True
            Call Getir("spor.dat")
        ElseIf ComboBox1.SelectedItem = "MÜZİK" Then
            tvicon = True
            Call Getir("muzik.dat")
        ElseIf ComboBox1.SelectedItem = "ÇİZGİ FİLM" Then
            tvicon = True
            Call Getir("cizgi.dat")
        ElseIf ComboBox1.SelectedItem = "DİNİ" Then
            tvicon = True
            Call Getir("dini.dat")
        ElseIf ComboBox1.SelectedItem = "VİDEO" Then
            tvicon = True
            Call Getir("video.dat")
        ElseIf ComboBox1.SelectedItem = "İNTERAKTİF" Then
            tvicon = True
            Call Getir("interaktif.dat")
        ElseIf ComboBox1.SelectedItem = "PROGRAM" Then
            tvicon = True
            Call Getir("program.dat")
        ElseIf ComboBox1.SelectedItem = "OYUN" Then
            oyun = True
            Call Getir("oyun.dat")
        ElseIf ComboBox1.SelectedItem = "FAVORİLER" Then
            ' FAVORİLER and EKLENEN pass the same file name as OYUN, so the flags set before each
            ' call are the only difference between these three calls.
            tvicon = True
            FavoriSil.Enabled = True
            FavEkle.Enabled = False
            fav = True
            Call Getir("oyun.dat")
        ElseIf ComboBox1.SelectedItem = "EKLENEN" Then
            tvicon = True
            KanalıSilToolStripMenuItem.Enabled = True
            mych = True
            Call Getir("oyun.dat")
        ElseIf ComboBox1.SelectedItem = "DİĞER" Then
            Call Getir("diger.dat")
            Return
        Else
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim txt As String
        Dim adres As String
        Dim fs As FileStream
        Dim sw As StreamWriter

        ' For each listed name, a flag file on the server chooses the folder that holds the
        ' address. The name and the address are then appended to a desktop text file on two lines.
        For Each item In ListView1.Items
            adres = "http://files.example/kanal/autoct/y/" & item.Text & ".dat"
            Dim reader As System.Net.WebClient
            Dim denetle As String
            reader = New System.Net.WebClient()
            denetle = reader.DownloadString(adres)

            ' A flag of exactly "1" takes the address from the y subfolder unchanged. Any other
            ' reply reads the other folder and appends an asterisk, which makes cal open that
            ' address in WebBrowser2 instead of Player.
            If denetle = "1" Then
                adres = "http://files.example/kanal/yeni/y/" & item.Text & ".dat"
                txt = reader.DownloadString(adres)
            Else
                adres = "http://files.example/kanal/yeni/" & item.Text & ".dat"
                txt = reader.DownloadString(adres) & "*"
            End If
            ' FileMode.Append creates the file on first use and adds to it afterwards, so repeated
            ' runs keep growing the same file. Closing the writer also closes this stream for each
            ' item.
            fs = New FileStream(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\dosya.txt", FileMode.Append)
            sw = New StreamWriter(fs)
            sw.Write(item.text & vbCrLf)


            sw.Write(txt & vbCrLf)
            sw.Close()
        Next
        MsgBox("Completed")
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ' Snapshots are taken only while the filter box is empty, so refocusing it during a search
        ' keeps the full list rather than the filtered one.
        If TextBox1.Text = "" Then

            liste.Clear()
            liste2.Clear()
            TextBox1.Enabled = True
            ' liste and liste2 are filled in the same order, so equal positions pair each name
            ' with its address.
            For i = 0 To ListView1.Items.Count - 1
                liste.add(ListView1.Items(i).Text)
            Next
            For i = 0 To ListView2.Items.Count - 1
                liste2.add(ListView2.Items(i).Text)
            Next

        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Every edit rebuilds both views from the snapshots, keeping only the rows whose name
        ' starts with the typed text.
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        ' The loop reads positions 1 through liste.Count, and the same position in liste2 supplies
        ' the address.
        For sira = 1 To liste.Count
            Dim ad As String = liste.Item(sira)
            ' Left takes as many characters as the box holds. For example, with "Sp" typed, the
            ' name "Spor 1" gives "Sp" and is kept, while "Sinema" gives "Si" and is dropped.
            Dim sonuc As String = Microsoft.VisualBasic.Left(ad, Microsoft.VisualBasic.Len(TextBox1.Text))
            If sonuc = TextBox1.Text Then
                If tvicon = True Then
                    ListView1.Items.Add(ad, 0)
                Else
                    ListView1.Items.Add(ad, 1)
                End If

                ' Adding an address only for each kept name keeps ListView2 aligned row for row
                ' with ListView1, which the click and selection handlers depend on.
                ListView2.Items.Add(liste2.Item(sira))
            End If

        Next
    End Sub

    Private Sub Player_KeyDownEvent(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_KeyDownEvent) Handles Player.KeyDownEvent
        ' Any key pressed while the player is full screen leaves full screen.
        If Player.fullScreen = True Then
            Player.fullScreen = False
        End If
    End Sub

    Private Sub Player_PlayStateChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles Player.PlayStateChange
        ' When a stream starts buffering, the browser view is cleared, resized and hidden so that
        ' the player is what the user sees.
        If Player.playState = WMPLib.WMPPlayState.wmppsBuffering Then
            WebBrowser2.Navigate("")
            WebBrowser2.Size = New System.Drawing.Size(656, 491)
            WebBrowser2.Visible = False
            Player.Visible = True
        End If

        If Player.playState = WMPLib.WMPPlayState.wmppsStopped Then
            ' When Form6's Play All or Shuffle box is checked, this handler leaves the stopped
            ' player alone. Otherwise the saved start image is loaded back into Player.
            If Form6.CheckBox1.Checked Or Form6.CheckBox2.Checked Then
                Return
            End If
            Player.URL = My.Settings.ares

        End If
    End Sub
    ''' <summary>
    ''' list.Getir does the loading. This wrapper is Friend, so other code in the project can
    ''' request a category file through the form.
    ''' </summary>
    Friend Sub Getir(ByVal dosya As String)
        list.Getir(dosya)
    End Sub

    Friend Sub cal(ByVal url As String)
        ' An address ending in an asterisk is shown as a web page. The marker is cut off, playback
        ' stops, and WebBrowser2 replaces the player. For example, "page*" navigates to "page".
        If Microsoft.VisualBasic.Right(url, 1) = "*" Then

            Dim son As String = Microsoft.VisualBasic.Left(url, url.Length - 1)
            Player.Ctlcontrols.stop()
            Player.Visible = False
            WebBrowser2.Visible = True
            'web browser için
            WebBrowser2.Navigate(son)
        Else

            ' Any other address, including an empty one, goes straight to Player.
            Player.URL = url
        End If
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Form6.Show()
    End Sub

    Private Sub UrlAçToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrlAçToolStripMenuItem.Click
        ' InputBox returns an empty string on Cancel, so cancelling leaves the current stream
        ' playing.
        Dim url As String = InputBox("Enter stream url:")
        If String.IsNullOrEmpty(url) Then
            Return
        Else
            Player.URL = url
        End If
    End Sub

    Private Sub ÇıkışToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÇıkışToolStripMenuItem.Click
        End
    End Sub

    Private Sub YazılımİndirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YazılımİndirToolStripMenuItem.Click
        ' Process.Start with an address hands it to the system's default handler, outside this
        ' application; the menu items below that use it behave the same way.
        Process.Start("http://downloads.example")
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Stop restores the same view that buffering sets: the browser is blank, resized to 656 by
        ' 491 and hidden, and the player is shown.
        WebBrowser2.Size = New System.Drawing.Size(656, 491)
        WebBrowser2.Navigate("")
        Player.Ctlcontrols.stop()
        WebBrowser2.Visible = False
        Player.Visible = True
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' Any mode other than mini, including full, switches to mini, so the first click from full
        ' mode does not hide the controls.
        If Player.uiMode = "mini" Then
            Player.uiMode = "none"
        Else
            Player.uiMode = "mini"
        End If

    End Sub

    Private Sub MediaAçToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaAçToolStripMenuItem.Click
        If ofd.ShowDialog <> Windows.Forms.DialogResult.OK Then Return
        If ofd.FileName = "" Then Return
        ' Setting the URL and playing are inside Try, so a file the player rejects shows an error
        ' box instead of raising an unhandled exception.
        Try
            Player.URL = ofd.FileName
            Player.Ctlcontrols.play()
        Catch ex As Exception
            MessageBox.Show("Some error occur so can't play media", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub AçılışResmiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AçılışResmiToolStripMenuItem.Click
        ' The filter stays on the shared ofd, so a later Open Media dialog also starts with this
        ' image filter.
        ofd.Filter = "Resim Dosyaları|*.jpg;*.png"
        If ofd.ShowDialog <> Windows.Forms.DialogResult.OK Then Return
        If ofd.FileName = "" Then
            Return
        Else
            Player.URL = ofd.FileName
            ' The chosen path becomes the start image that Form1_Load and the stopped-state
            ' handler load into Player.
            My.Settings.ares = ofd.FileName
            My.Settings.Save()
        End If
    End Sub

    Private Sub VarsayılanAçılışResmiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VarsayılanAçılışResmiToolStripMenuItem.Click
        ' The default image name is restored both in the saved settings and in the player, so the
        ' next start and the next stop agree.
        My.Settings.ares = "intro.jpg"
        My.Settings.Save()
        Player.URL = "intro.jpg"
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Dialog6.Show()
    End Sub

    Private Sub CanlıTvToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CanlıTvToolStripMenuItem.Click
        hakkında.Show()
    End Sub

    Private Sub TarayıcıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TarayıcıToolStripMenuItem.Click
        ' There are three states. If full screen had docked WebBrowser2 to Fill, the normal layout
        ' is restored; otherwise WebBrowser1 toggles between filling the window and its undocked
        ' layout.
        If WebBrowser2.Dock = DockStyle.Fill Then
            t1 = 0
            t2 = 0
            ' Restoring the window state and size undoes the maximising done by full screen.
            Me.WindowState = FormWindowState.Normal
            ' The window is set back to a fixed 1040 by 844 size, whatever size it had before it
            ' was maximised.
            Me.Size = New System.Drawing.Size(1040, 844)
            WebBrowser2.Visible = False
            WebBrowser2.BringToFront()

            ' Undocking clears the Fill state that PictureBox1 sets, so the next click here takes
            ' the WebBrowser1 branch.
            WebBrowser2.Dock = DockStyle.None
            WebBrowser2.ScrollBarsEnabled = False
            Player.Visible = True
            WebBrowser2.Navigate("")
        ElseIf WebBrowser1.Dock = DockStyle.None Then
            WebBrowser1.BringToFront()
            WebBrowser1.Dock = DockStyle.Fill
        Else
            WebBrowser1.Dock = DockStyle.None
        End If
    End Sub

    Private Sub TeletextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeletextToolStripMenuItem.Click
        ' Like the other page items below, WebBrowser1 is docked to Fill before it navigates, and
        ' TarayıcıToolStripMenuItem_Click undocks it again.
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Navigate("http://www.trt.net.tr/telegun/teletext_web/html/P100_01.html")
    End Sub

    Private Sub YoutubeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YoutubeToolStripMenuItem.Click
        Process.Start("http://downloads.example/2012/09/youtube-indirici-downloader.html")
    End Sub

    Private Sub YotubeMp3ÇeviriciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YotubeMp3ÇeviriciToolStripMenuItem.Click
        Process.Start("http://files.example/ytmp3.zip")
    End Sub

    Private Sub FacebookVideoDownloaderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacebookVideoDownloaderToolStripMenuItem.Click
        Process.Start("http://files.example/fvd.zip")
    End Sub

    Private Sub İstanbulToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Navigate("http://tkm.ibb.gov.tr/yolDurumu/son121013.swf")

    End Sub

    Private Sub İzmirSaatKulesiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Player.URL accepts web addresses as well as file paths, so these streams play directly
        ' without going through cal.
        Player.URL = "http://www.izmirkulturpark.com.tr/saat_kulesi"
    End Sub

    Private Sub İzmirGümrükToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Player.URL = "http://www.izmirkulturpark.com.tr/passport"
    End Sub

    Private Sub İzmirİskeleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Player.URL = "http://www.izmirkulturpark.com.tr/iskele"
    End Sub

    Private Sub İzmirKarşıyakaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Player.URL = "http://www.izmirkulturpark.com.tr/karsiyaka_iskele"
    End Sub

    Private Sub İzmirBostanlıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Player.URL = "http://www.izmirkulturpark.com.tr/bostanli"
    End Sub


    Private Sub DilÇevirisiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DilÇevirisiToolStripMenuItem.Click
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Navigate("http://translate.google.com.tr/")
    End Sub

    Private Sub FacebookSayfamToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacebookSayfamToolStripMenuItem.Click
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Navigate("http://www.facebook.com")
    End Sub

    Private Sub BeğenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeğenToolStripMenuItem.Click
        Process.Start("http://www.facebook.com/pages/ExamplePage/0")
    End Sub

    Private Sub AngryBirdsRioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AngryBirdsRioToolStripMenuItem.Click
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Navigate("http://swf.myhappygames.com/files/games/1/angry-birds-rio.swf")
    End Sub

    Private Sub MarioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarioToolStripMenuItem.Click
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Navigate("http://www.cizgifilmlerizle.com/files/file/Super_Mario_Galaxy_Oyunlari.swf")
    End Sub
End Class
