' Runs the main form's browse, auto-browse, list-loading, display-setting and stream-recording
' actions. ListView1 holds channel names and ListView2 holds their addresses. The two lists are
' matched by row index, so a selected index in ListView1 is used directly as an index into
' ListView2. Auto-browse uses Timer1 and the shared tara index to step through rows and hands each
' address to list.cal. Recording resolves the selected address into yayin and the output path,
' then runs save.convert or save.convertrtmp on BackgroundWorker1. Timer2 reports the growing file
' size, and save.durdur stops the recording. User choices are written to My.Settings and saved
' straight away, and favourites are appended to a file under the roaming application-data folder.
Imports System.Net
Imports System
Imports System.IO
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "YAYIN KAYIT"
#Region "ATILIM GÖZAT"

    ''' <summary>
    ''' Each game item docks WebBrowser1 to Fill before navigating, so the page covers the whole
    ''' form instead of its normal area.
    ''' </summary>
    Private Sub ÖlümMaçıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖlümMaçıToolStripMenuItem.Click
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Navigate("http://games.flashgames724.com/200908/political-death-match.swf")

    End Sub


    Private Sub SnowboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SnowboardToolStripMenuItem.Click
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Navigate("http://www.gamesforyourwebsite.com/myspace/snowboardxs.dcr")
    End Sub

    Private Sub OtomatikGözAtmaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtomatikGözAtmaToolStripMenuItem.Click
        ' InputBox returns a string, so a non-numeric entry or a cancelled box makes the Integer
        ' conversion throw and jumps to YanlisDeger, which shows "Wrong value".
        On Error GoTo YanlisDeger
        Dim delay As Integer = 0
        ' Gives the list focus so the highlighted row stays visible while Timer1 moves the
        ' selection.
        ListView1.Select()
        If ListView1.SelectedItems.Count > 0 Then
            ListView1.Items.Item(ListView1.SelectedIndices(0)).Selected = True
            delay = InputBox("Delay(Second)", "TIME")
            ' A value of exactly 3 passes this check, so 3 seconds is the shortest accepted delay.
            If delay < 3 Then
                MsgBox("Value must be bigger than 3 second", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Assumes Interval is 1000 ms on entry, so a 5 second delay gives 1000 * 5 = 5000 ms.
            ' The stop handler and the end of a run restore 1000; starting again while a run goes
            ' on multiplies the already scaled value, e.g. 5000 * 5 = 25000 ms.
            Timer1.Interval = Timer1.Interval * delay
            Timer1.Start()
        Else
            MsgBox("Choose a channel to start")
        End If
        Exit Sub
YanlisDeger:
        MsgBox("Wrong value")
    End Sub

    ''' <summary>
    ''' Each tick moves the selection one row down and opens that row's address. For example, with 4
    ''' rows and row 1 selected, a tick selects row 2 and passes ListView2 row 2 to list.cal. The
    ''' tick after row 3 is reached stops the run.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If WebBrowser1.Dock = DockStyle.Fill Then
            TarayıcıToolStripMenuItem.PerformClick()
        End If
        ' tara is re-read from the current selection on every tick, so a row the user selects by
        ' hand during a run becomes the new starting point.
        tara = ListView1.SelectedIndices(0)
        ' Reaching the last row ends the run. The interval is reset to 1000 so the next start's
        ' multiplication begins from the base value.
        If tara = ListView1.Items.Count - 1 Then
            Timer1.Enabled = False
            Timer1.Interval = 1000
            MsgBox("Tamamlandı")
            tara = 0
        Else
            ListView1.Items.Item(ListView1.SelectedIndices(0) + 1).Selected = True
            list.cal(ListView2.Items.Item(tara + 1).Text)
        End If
    End Sub

    Private Sub OtomatikGözAtmaDurdurToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtomatikGözAtmaDurdurToolStripMenuItem.Click
        Timer1.Enabled = False
        Timer1.Interval = 1000
        tara = 0
    End Sub


    ''' <summary>
    ''' Scrolling waits for DocumentCompleted because the document window only exists once the page
    ''' has loaded. t1 and t2 are the offsets to restore, and scroll bars come back only when sb is
    ''' set.
    ''' </summary>
    Private Sub WebBrowser2_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser2.DocumentCompleted
        WebBrowser2.Document.Window.ScrollTo(t1, t2)
        p7.Visible = False
        p7.Dock = DockStyle.None
        If sb Then WebBrowser2.ScrollBarsEnabled = True
    End Sub

    Private Sub WebBrowser2_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser2.Navigated
        On Error Resume Next
    End Sub

    Private Sub WebBrowser2_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser2.Navigating
        On Error Resume Next
    End Sub


    ''' <summary>
    ''' Outside game mode, any key pressed in WebBrowser2 undoes the maximised, docked view set by
    ''' the game full-screen item. In game mode, keys are left to the page, and full screen is left
    ''' through the menu item again.
    ''' </summary>
    Private Sub WebBrowser2_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles WebBrowser2.PreviewKeyDown
        If oyun Then

        Else
            Me.WindowState = FormWindowState.Normal
            WebBrowser2.Dock = DockStyle.None
        End If
    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns an Object that holds True when the request
    ''' gets any response and False when GetResponse throws. The Uri is built outside the Try, so a
    ''' malformed address throws to the caller instead of returning False.
    ''' </summary>
    Private Function bak(ByVal url As String)
        Dim uriObj As New Uri(url)
        Dim theRequest As System.Net.WebRequest
        Dim theResponse As System.Net.WebResponse
        theRequest = WebRequest.Create(uriObj)

        Try
            theResponse = theRequest.GetResponse
            theResponse.Close()
            theRequest = Nothing
            bak = True

        Catch ex As Exception
            theRequest = Nothing
            bak = False

        End Try
    End Function

    Private Sub StreetFighterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StreetFighterToolStripMenuItem.Click
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Navigate("http://www.urgames.com/content/swf/streetfighter2.swf")
    End Sub

    Private Sub RallyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RallyToolStripMenuItem.Click
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Navigate("http://www.flashoyun.net./data/media/1/3drallyracing.swf")
    End Sub

#End Region

    Private Sub Player_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Player.Enter

    End Sub

    Private Sub TarayıcıAnaSayfaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TarayıcıAnaSayfaToolStripMenuItem.Click
        WebBrowser1.Navigate("http://www.software-blog.example")
    End Sub

    ''' <summary>
    ''' The list view and the large-icon view both keep 16x16 images. My.Settings.liste records
    ''' which view was chosen: True for Details and False for LargeIcon.
    ''' </summary>
    Private Sub ListeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeToolStripMenuItem.Click
        ImageList1.ImageSize = New Size(16, 16)
        ListView1.View = View.Details
        My.Settings.liste = True
        My.Settings.Save()
    End Sub

    Private Sub GörünümToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GörünümToolStripMenuItem.Click
    End Sub

    Private Sub BüyükSimgelerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BüyükSimgelerToolStripMenuItem.Click
        ImageList1.ImageSize = New Size(16, 16)
        ListView1.View = View.LargeIcon
        My.Settings.liste = False
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The menu states are reset before the timer check, so they change even when a running
    ''' auto-browse blocks the switch. A list change is refused while Timer1 runs because tara
    ''' indexes rows of the list that is currently loaded.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        KanalıSilToolStripMenuItem.Enabled = False
        FavoriSil.Enabled = False
        FavEkle.Enabled = True
        If Timer1.Enabled = True Then
            MsgBox("Stop Auto Look", MsgBoxStyle.Critical)
        Else
            ' The fav, mych and oyun flags are cleared before each load, so only the chosen
            ' category sets one again. tvicon is only ever set here, never cleared, so categories
            ' that don't set it keep its earlier value.
            fav = False
            mych = False
            oyun = False
            If ComboBox2.SelectedItem = "GENERAL" Then
                tvicon = True
                list.Getir("y.dat")
            ElseIf ComboBox2.SelectedItem = "AFRICA" Then
                tvicon = True
                list.Getir("africa.dat")
            ElseIf ComboBox2.SelectedItem = "ARGENTINA" Then
                tvicon = True
                list.Getir("argentina.dat")
            ElseIf ComboBox2.SelectedItem = "ASIA" Then
                tvicon = True
                list.Getir("asia.dat")
            ElseIf ComboBox2.SelectedItem = "BRASIL" Then
                tvicon = True
                list.Getir("brasil.dat")
            ElseIf ComboBox2.SelectedItem = "CANADA" Then
                tvicon = True
                list.Getir("canada.dat")
            ElseIf ComboBox2.SelectedItem = "EUROPE" Then
                tvicon = True
                list.Getir("europe.dat")
            ElseIf ComboBox2.SelectedItem = "GERMANY" Then
                tvicon = True
                list.Getir("germany.dat")
            ElseIf ComboBox2.SelectedItem = "INDIA" Then
                tvicon = True
                list.Getir("india.dat")
            ElseIf ComboBox2.SelectedItem = "JAPAN" Then
                tvicon = True
                list.Getir("japan.dat")
            ElseIf ComboBox2.SelectedItem = "MEXICO" Then
                tvicon = True
                list.Getir("mexico.dat")
            ElseIf ComboBox2.SelectedItem = "NETHERLAND" Then
                tvicon = True
                list.Getir("netherland.dat")
            ElseIf ComboBox2.SelectedItem = "POLAND" Then
                tvicon = True
                list.Getir("poland.dat")
            ElseIf ComboBox2.SelectedItem = "PORTUGAL" Then
                tvicon = True
                list.Getir("portugal.dat")
            ElseIf ComboBox2.SelectedItem = "POLAND" Then
                tvicon = True
                list.Getir("poland.dat")
            ElseIf ComboBox2.SelectedItem = "RUSSIA" Then
                tvicon = True
                list.Getir("russia.dat")
            ElseIf ComboBox2.SelectedItem = "SOUTH KOREA" Then
                tvicon = True
                list.Getir("skorea.dat")
            ElseIf ComboBox2.SelectedItem = "SOUTH AMERICA" Then
                tvicon = True
                list.Getir("southamerica.dat")
            ElseIf ComboBox2.SelectedItem = "SPAIN" Then
                tvicon = True
                list.Getir("spain.dat")
            ElseIf ComboBox2.SelectedItem = "UK" Then
                tvicon = True
                list.Getir("uk.dat")
            ElseIf ComboBox2.SelectedItem = "USA" Then
                tvicon = True
                list.Getir("usa.dat")
            ElseIf ComboBox2.SelectedItem = "FAV" Then
                FavoriSil.Enabled = True
                FavEkle.Enabled = False
                fav = True
                list.Getir("oyu.dat")
            ElseIf ComboBox2.SelectedItem = "GAME" Then
                oyun = True
                list.Getir("oyun.dat")
            ElseIf ComboBox2.SelectedItem = "SPORT" Then
                list.Getir("spor.dat")
            ElseIf ComboBox2.SelectedItem = "MUSIC" Then
                list.Getir("muzik.dat")
            ElseIf ComboBox2.SelectedItem = "CINEMA" Then
                list.Getir("sinema.dat")
            ElseIf ComboBox2.SelectedItem = "DOCUMENTARY" Then
                list.Getir("belgesel.dat")
            ElseIf ComboBox2.SelectedItem = "RADIO" Then
                list.Getir("radioen.dat")
            ElseIf ComboBox2.SelectedItem = "TURKISH" Then
                list.Getir("tv.dat")
            ElseIf ComboBox2.SelectedItem = "MANUEL" Then
                tvicon = True
                KanalıSilToolStripMenuItem.Enabled = True
                mych = True
                list.Getir("oyun.dat")
            Else

            End If

        End If
    End Sub

#End Region

#Region "ULUSLARARASI KANALLAR"

    ''' <summary>
    ''' Shows exactly one of the two combo boxes at a time. My.Settings.yliste is True when
    ''' ComboBox2 is the visible one.
    ''' </summary>
    Private Sub UluslarasıKanallarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComboBox1.Visible = True Then
            ComboBox1.Visible = False
            ComboBox2.Visible = True
            My.Settings.yliste = True
            My.Settings.Save()
        Else
            ComboBox1.Visible = True
            ComboBox2.Visible = False
            My.Settings.yliste = False
            My.Settings.Save()
        End If

    End Sub

#End Region

#Region "YAZI RENGİ VE YAZI TİPİ"

    Private Sub YazıTipiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YazıTipiToolStripMenuItem.Click
        ' The dialog is preset with the current font, so if it is cancelled it returns that same
        ' font. The list then stays unchanged and the same value is saved again.
        FontDialog1.Font = ListView1.Font
        FontDialog1.ShowDialog()
        ListView1.Font = FontDialog1.Font
        My.Settings.font = FontDialog1.Font
        My.Settings.Save()
    End Sub

    Private Sub YazRengiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YazRengiToolStripMenuItem.Click
        ' This works the same way as the font item: presetting the colour makes a cancelled dialog
        ' leave the list colour as it was.
        ColorDialog1.Color = ListView1.ForeColor
        ColorDialog1.ShowDialog()
        ListView1.ForeColor = ColorDialog1.Color
        My.Settings.renk = ColorDialog1.Color
        My.Settings.Save()

    End Sub

    Private Sub VarsayılanYazıTipiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VarsayılanYazıTipiToolStripMenuItem.Click
        ListView1.Font = New Font("Verdana", 9)
        My.Settings.font = New Font("Verdana", 9)
        My.Settings.Save()
    End Sub

    Private Sub VarsayılanYazıRengiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VarsayılanYazıRengiToolStripMenuItem.Click
        ListView1.ForeColor = Color.White
        My.Settings.renk = Color.White
        My.Settings.Save()
    End Sub

#End Region

#Region "GENİŞ EKRAN"
    ''' <summary>
    ''' Toggles the player between filling the form in front of other controls and a fixed 748x534
    ''' area at (12, 37) behind them. The fixed numbers must match the form layout.
    ''' </summary>
    Private Sub GenişEkranToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenişEkranToolStripMenuItem.Click
        If Player.Dock = DockStyle.None Then
            Player.Dock = DockStyle.Fill
            Player.BringToFront()
        Else
            Player.Dock = DockStyle.None
            Player.SendToBack()
            Player.Location = New Point(12, 37)
            Player.Size = New Size(748, 534)
        End If
    End Sub

#End Region

#Region "DİĞER"
    Private Sub TvRehberiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TvRehberiToolStripMenuItem.Click
        WebBrowser1.Dock = DockStyle.Fill
        WebBrowser1.Navigate("http://tvrehberi.hurriyet.com.tr/")
    End Sub


    ''' <summary>
    ''' Starts a recording of the selected channel. It first stops any running save and clears the
    ''' status labels, so a previous recording's name and size don't remain on screen.
    ''' </summary>
    Private Sub YayınıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YayınıToolStripMenuItem.Click
        save.durdur()

        Label1.Visible = False
        Label2.Visible = False
        Timer2.Stop()
        PictureBox6.Visible = False
        ProgressBar1.MarqueeAnimationSpeed = 0
        ProgressBar1.Visible = False
        Label1.Text = ""
        Label2.Text = ""

        Label1.Visible = True
        Label2.Visible = True

        If ListView1.SelectedItems.Count > 0 Then
            ' Row rowIndex of ListView2 holds the address for the same row of ListView1.
            Dim rowIndex As Integer = ListView1.SelectedIndices(0)
            Dim url As String = ListView2.Items.Item(rowIndex).Text.Trim

            ' Addresses without "streamer" are recorded as they are. Those containing "*" or
            ' "m3u8" are rejected, and ".asx" playlists are resolved to the address they point to.
            If Not url.Contains("streamer") Then
                If url.Contains("*") Then

                    MsgBox("Not supported")
                    Exit Sub
                End If

                If url.Contains("m3u8") Then

                    MsgBox("Not supported")
                    Exit Sub
                End If

                ' The folder dialog opens only when no folder is stored. If the setting is still
                ' empty afterwards, recording is abandoned before any state is changed.
                If My.Settings.ykayit = "" Then
                    YayınKaydetmeDiziniToolStripMenuItem.PerformClick()
                End If

                If My.Settings.ykayit = "" Then
                    MsgBox("Output folder is not set")
                    Exit Sub
                End If

                yayin = url

                If yayin.Contains(".asx") Then
                    ' asx returns Nothing when the download or the match fails, so If(..., "")
                    ' turns that into an empty string and the playlist is reported as not
                    ' supported.
                    yayin = If(asx(yayin), "").trim
                    If yayin = "" Then
                        MsgBox("Not supported")
                        Exit Sub
                    End If
                End If

            ElseIf url.Contains("streamer") Then
                Me.videortmp = True
                Dim parts As String()
                Dim streamerMatches As MatchCollection = System.Text.RegularExpressions.Regex.Matches(url, "streamer=(.+?)&", System.Text.RegularExpressions.RegexOptions.Singleline)
                Dim fileMatches As MatchCollection = System.Text.RegularExpressions.Regex.Matches(url, "file=(.+?)&", System.Text.RegularExpressions.RegexOptions.Singleline)

                If fileMatches.Count = 0 Then
                    parts = url.Split("="c)
                    yayin = streamerMatches.Item(0).Groups(1).ToString() & "/" & parts(parts.Length - 1).Trim
                Else
                    yayin = streamerMatches.Item(0).Groups(1).ToString & "/" & fileMatches.Item(0).Groups(1).ToString
                End If

                If My.Settings.ykayit = "" Then
                    YayınKaydetmeDiziniToolStripMenuItem.PerformClick()
                End If

                If My.Settings.ykayit = "" Then
                    MsgBox("Output folder is not set")
                    Exit Sub
                End If
            Else

            End If
            ' The output is the channel name with its spaces removed, plus ".flv". For example,
            ' "My Channel" with folder "D:\rec" gives "D:\rec\MyChannel.flv", so a second
            ' recording of the same channel targets the same file.
            output = My.Settings.ykayit & "\" & ListView1.Items.Item(rowIndex).Text.Trim.Replace(" ", "") & ".flv"
            Label1.Text = ListView1.Items.Item(rowIndex).Text
            ProgressBar1.Visible = True
            ProgressBar1.MarqueeAnimationSpeed = 100
            Timer2.Start()
            PictureBox6.Visible = True
            ' RunWorkerAsync throws InvalidOperationException if BackgroundWorker1 is still busy
            ' from an earlier recording.
            BackgroundWorker1.RunWorkerAsync()

        Else

        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. videortmp chooses the streamer-style conversion and is cleared
    ''' afterwards, so the next recording uses save.convert unless the click handler sets the flag
    ''' again.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        If Me.videortmp = True Then
            save.convertrtmp()
            Me.videortmp = False
        Else
            save.convert()
        End If


    End Sub

    ''' <summary>
    ''' Returns the text between "Ref1=" and the next "Ref2" in the downloaded playlist. For
    ''' example, "Ref1=abc" followed by a line break and "Ref2=" gives "abc" plus the line break,
    ''' which the caller trims. With On Error Resume Next, any failure leaves the result as Nothing.
    ''' </summary>
    Private Function asx(ByVal url As String)
        On Error Resume Next
        Dim client As New WebClient
        Dim code As String = client.DownloadString(url)
        Dim m As MatchCollection = Regex.Matches(code, "Ref1=(.+?)Ref2", RegexOptions.Singleline)
        asx = m.Item(0).Groups(1).ToString
    End Function

    Private Sub YayınKaydetmeDiziniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YayınKaydetmeDiziniToolStripMenuItem.Click
        ' Whatever fd.SelectedPath holds after the dialog closes is saved, even when the dialog
        ' was cancelled.
        fd.ShowDialog()
        My.Settings.ykayit = fd.SelectedPath
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Length / 1024 is a Double division that CLng rounds to a whole number. For example,
    ''' 1,536,000 bytes gives "1,500 KB". Under the "0,0" format, values below 10 show two digits,
    ''' so 5 KB shows as "05 KB". InvariantCulture keeps the comma separator in every locale.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If File.Exists(output) Then
            Dim dosya As New FileInfo(output)
            Dim size As String = CLng(dosya.Length / 1024).ToString("0,0", System.Globalization.CultureInfo.InvariantCulture) & " KB"
            Label2.Text = size
        End If
    End Sub

    ''' <summary>
    ''' Performs the same teardown as the start of the recording handler. Keep the two in step so
    ''' the stop button and the marquee always hide together.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        save.durdur()
        Label1.Visible = False
        Label2.Visible = False
        Timer2.Stop()
        PictureBox6.Visible = False
        ProgressBar1.MarqueeAnimationSpeed = 0
        ProgressBar1.Visible = False
    End Sub

#End Region

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Return
        'SWF VEYA FLASH KISMI ZOOM EDİLMEDİĞİ ZAMAN EKRANA SIĞMIYOR. SİTEYE GÖRE ZOOM DEĞERİ AYARLIYORUM.
        If WebBrowser1.Url.AbsoluteUri = "http://www.downloads-blog.example/" Then
            On Error Resume Next
            Dim browser = WebBrowser1.ActiveXInstance
            browser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_DONTPROMPTUSER, 95, DBNull.Value)
        Else
            On Error Resume Next
            Dim browser = WebBrowser1.ActiveXInstance
            browser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_DONTPROMPTUSER, 100, DBNull.Value)
        End If

        If WebBrowser1.Url.AbsoluteUri = "http://www.player-blog.example/" Then
            WebBrowser1.Document.Window.ScrollTo(40, 120)
        Else

        End If

    End Sub

    ''' <summary>
    ''' Process.Start hands the address to the system's default handler instead of the embedded
    ''' browser.
    ''' </summary>
    Private Sub OyunİndirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OyunİndirToolStripMenuItem.Click
        Process.Start("http://www.downloads-blog.example/2013/03/flash-oyun-oyna.html")
    End Sub

    Private Sub OyunTamEkranToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OyunTamEkranToolStripMenuItem.Click


        ' Only acts in game mode while WebBrowser2 is visible. The control is brought to the front
        ' before maximising so that, once it is docked to Fill, it covers the other controls.
        If oyun And WebBrowser2.Visible = True Then
            If Me.WindowState = FormWindowState.Normal Then
                WebBrowser2.BringToFront()
                Me.WindowState = FormWindowState.Maximized
                WebBrowser2.Dock = DockStyle.Fill

            Else
                Me.WindowState = FormWindowState.Normal
                WebBrowser2.Dock = DockStyle.None

            End If
        Else

        End If

    End Sub

    Private Sub DenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FavorilereEkleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FavEkle.Click
        ' The folder is created first because FileMode.Append creates a missing file but not a
        ' missing directory.
        If Not System.IO.Directory.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Tvm") Then
            System.IO.Directory.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Tvm")
        End If

        If Not System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Tvm\fav.dat") Then
            System.IO.Directory.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Tvm")
        End If

        If ListView1.SelectedItems.Count > 0 Then
            Dim ind As Integer = ListView1.SelectedIndices(0)

            ' Each favourite adds two lines, the name and then the address, each passed through
            ' sifre.sifrele with the same fixed second argument. The file therefore grows in
            ' name/address pairs, and closing the writer also closes the FileStream.
            Dim fs As FileStream = New FileStream(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Tvm\fav.dat", FileMode.Append)
            Dim sw As New StreamWriter(fs, System.Text.Encoding.GetEncoding(28599))
            sw.WriteLine(sifre.sifrele(ListView1.SelectedItems(0).Text, "LIST_KEY_PLACEHOLDER"))
            sw.WriteLine(sifre.sifrele(ListView2.Items.Item(ind).Text, "LIST_KEY_PLACEHOLDER"))
            sw.Close()

        End If

    End Sub

End Class
