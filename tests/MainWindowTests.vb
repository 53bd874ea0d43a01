Imports System.Drawing

Public Class MainWindowTests

    <Fact>
    Sub Program_starts_against_the_server_it_is_given_and_updates_its_lists()
        ' A fresh folder under Kok holds only these four files, so the program starts with no list
        ' files of its own.
        Dim klasor = Path.Combine(Kok, "program")
        Directory.CreateDirectory(klasor)
        For Each ad In {"nortemex.exe", "AxWMPLib.dll", "guncel.dat", "intro.jpg"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ad), Path.Combine(klasor, ad))
        Next
        ' Activation, which starts the update, needs a window manager.
        Dim pencereYoneticisi = Process.Start("matchbox-window-manager", "-use_titlebar no")
        Using sunucu As New Sunucu
            sunucu.KanalSunucusu()
            ' The server's address is the first argument, which MyApplication_Startup copies into
            ' Form1.server. The working directory is the folder where Guncelle reads and writes.
            Dim bilgi As New ProcessStartInfo("mono", "nortemex.exe " & sunucu.Adres) With {.WorkingDirectory = klasor, .UseShellExecute = False}
            ' MONO_IOMAP=all makes Mono match paths regardless of letter case and backslash
            ' separators.
            bilgi.EnvironmentVariables("MONO_IOMAP") = "all"
            Dim program = Process.Start(bilgi)
            Try
         ' Waits up to 60 for tv.dat to exist and for the local guncel.dat to start with "y.dat
         ' 2", the server's newer index.
         Assert.True(Bekle(Function() File.Exists(Path.Combine(klasor, "tv.dat")) AndAlso File.ReadAllText(Path.Combine(klasor, "guncel.dat")).StartsWith("y.dat 2"), 60))
         Assert.Equal(File.ReadAllBytes(Path.Combine(klasor, "y.dat")), sunucu.Dosyalar("y.dat"))
         ' The program must still be running after the update.
         Assert.False(program.HasExited)
            Finally
         ' Both processes are killed whatever the assertions found.
         program.Kill()
         pencereYoneticisi.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Sub Window_opens_with_its_menus_region_list_and_channel_list()
        Ui.Run(Sub()
            Dim menuler = F().MenuStrip1.Items.Cast(Of ToolStripMenuItem).Where(Function(m) m.Available)
            Assert.Equal({"Program", "View", "Browser", "Programlar", "Oyunlar", "About"}, menuler.Select(Function(m) m.Text))
            ' Every item the code does not hide can be reached from a menu.
            Dim ulasilan = menuler.SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripItem)).Where(Function(m) m.Available).Count()
            ' 41 counts the available top-level menus plus their available direct items. Showing
            ' or hiding any of them changes the count.
            Assert.Equal(41, ulasilan + menuler.Count)
            Assert.Equal("Solbevan Tv Player", F().Text)
            Assert.Equal("GENERAL", IlkBolge)
            ' The region list is shown at start and ComboBox1 is hidden.
            Assert.True(F().ListView1.Visible And F().ComboBox2.Visible And Not F().ComboBox1.Visible)
            Assert.Same(F().ContextMenuStrip1, F().ListView1.ContextMenuStrip)
        End Sub)
    End Sub

    <Fact>
    Sub View_menu_sets_the_list_and_keeps_font_and_colour_in_settings()
        Ui.Run(Sub()
            F().ListeToolStripMenuItem.PerformClick()
            Assert.Equal(View.Details, F().ListView1.View)
            nortemex.My.Settings.Reload()
            ' Reload reads the saved file back. White and intro.jpg are still defaults, which
            ' MySettings_SettingsSaving writes out as real values.
            Assert.Equal({"White", "intro.jpg"}, {nortemex.My.Settings.renk.Name, nortemex.My.Settings.ares})
            F().BüyükSimgelerToolStripMenuItem.PerformClick()
            Assert.Equal(View.LargeIcon, F().ListView1.View)
            ' Large icons also stores false in the liste setting.
            Assert.False(nortemex.My.Settings.liste)

            F().ListView1.Font = New Font("Arial", 12)
            Kabul()
            F().YazıTipiToolStripMenuItem.PerformClick()
            F().ListView1.ForeColor = Color.Yellow
            Kabul()
            F().YazRengiToolStripMenuItem.PerformClick()
            nortemex.My.Settings.Reload()
            ' The font size and colour set on the list before each menu click are what the
            ' settings keep.
            Assert.Equal(12, nortemex.My.Settings.font.Size)
            Assert.Equal(Color.Yellow.ToArgb, nortemex.My.Settings.renk.ToArgb)

            F().VarsayılanYazıTipiToolStripMenuItem.PerformClick()
            F().VarsayılanYazıRengiToolStripMenuItem.PerformClick()
            nortemex.My.Settings.Reload()
            ' The defaults are Verdana 9 and White, both in settings and on the list.
            Assert.Equal(New Font("Verdana", 9), nortemex.My.Settings.font)
            Assert.Equal(9, F().ListView1.Font.Size)
            Assert.Equal(Color.White, nortemex.My.Settings.renk)
        End Sub)
    End Sub

    <Fact>
    Sub Large_screen_browser_pages_and_game_full_screen_change_the_layout()
        Ui.Run(Sub()
            F().GenişEkranToolStripMenuItem.PerformClick()
            ' The first click makes Player fill the window, and the second returns it to 748×534.
            Assert.Equal(DockStyle.Fill, F().Player.Dock)
            F().GenişEkranToolStripMenuItem.PerformClick()
            Assert.Equal(New Size(748, 534), F().Player.ClientSize)

            F().TeletextToolStripMenuItem.PerformClick()
            ' Teletext fills the window with WebBrowser1. Each Browser click then toggles it
            ' between 748×176 and fill.
            Assert.Equal(DockStyle.Fill, F().WebBrowser1.Dock)
            F().TarayıcıToolStripMenuItem.PerformClick()
            Assert.Equal(New Size(748, 176), F().WebBrowser1.ClientSize)
            F().TarayıcıToolStripMenuItem.PerformClick()
            Assert.Equal(DockStyle.Fill, F().WebBrowser1.Dock)
            F().TarayıcıToolStripMenuItem.PerformClick()

            ' Game full screen only for a game shown in the web view; Browser restores it.
            F().oyun = True
            F().WebBrowser2.Visible = True
            F().OyunTamEkranToolStripMenuItem.PerformClick()
            Assert.Equal(DockStyle.Fill, F().WebBrowser2.Dock)
            F().TarayıcıToolStripMenuItem.PerformClick()
            Assert.False(F().WebBrowser2.Visible)
            ' Browser hides WebBrowser2 and undocks it again.
            Assert.Equal(DockStyle.None, F().WebBrowser2.Dock)
            F().oyun = False
        End Sub)
    End Sub

    <Fact>
    Sub Open_media_and_open_url_play_what_is_chosen()
        Ui.Run(Sub()
            Dim medya = Path.Combine(Kok, "klip.mp4")
            ' An empty file is enough, as this player only keeps the URL it is given.
            File.WriteAllText(medya, "")
            Cevapla(medya)
            F().MediaAçToolStripMenuItem.PerformClick()
            Assert.Equal(medya, F().Player.URL)
            ' Choosing a file also starts play.
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, F().Player.playState)
            Cevapla("http://stream.example/a.mp3")
            F().UrlAçToolStripMenuItem.PerformClick()
            Assert.Equal("http://stream.example/a.mp3", F().Player.URL)
            Cevapla("")
            ' An empty URL leaves the player's URL unchanged, as does closing the open dialog
            ' without a choice.
            F().UrlAçToolStripMenuItem.PerformClick()
            Sor(Sub(d) d.Close())
            F().MediaAçToolStripMenuItem.PerformClick()
            Assert.Equal("http://stream.example/a.mp3", F().Player.URL)
        End Sub)
    End Sub

    <Fact>
    Sub Player_image_is_kept_and_shown_again_after_stop()
        Ui.Run(Sub()
            Dim resim = Path.Combine(Kok, "resim.png")
            File.WriteAllText(resim, "")
            Cevapla(resim)
            F().AçılışResmiToolStripMenuItem.PerformClick()
            nortemex.My.Settings.Reload()
            ' The chosen image is stored in the ares setting.
            Assert.Equal(resim, nortemex.My.Settings.ares)
            F().Player.URL = "http://stream.example/a.mp3"
            Tikla(F().PictureBox2)
            ' PictureBox2 stops play and puts the stored image back on the player.
            Assert.Equal(resim, F().Player.URL)
            F().VarsayılanAçılışResmiToolStripMenuItem.PerformClick()
            Sor(Sub(d) d.Close())
            F().AçılışResmiToolStripMenuItem.PerformClick()
            ' After a reset to the default, closing the image dialog without a choice leaves
            ' intro.jpg both shown and stored.
            Assert.Equal("intro.jpg", F().Player.URL)
            nortemex.My.Settings.Reload()
            Assert.Equal("intro.jpg", nortemex.My.Settings.ares)
        End Sub)
    End Sub

    <Fact>
    Sub Full_screen_controls_and_a_key_that_leaves_full_screen()
        Ui.Run(Sub()
            F().WebBrowser2.Visible = False
            F().ListView1.Focus()
            Tikla(F().PictureBox1)
            Assert.True(F().Player.fullScreen)
            ' Going full screen focuses the player, so Escape goes to it as the active control and
            ' ends full screen.
            Olay(F().ActiveControl, "OnKeyDown", New KeyEventArgs(Keys.Escape))
            Assert.False(F().Player.fullScreen)
            Dim arayuz = F().Player.uiMode
            Tikla(F().PictureBox4)
            ' PictureBox4 switches uiMode between mini and none from whichever it starts at, and a
            ' second click switches it back.
            Assert.Equal(If(arayuz = "mini", "none", "mini"), F().Player.uiMode)
            Tikla(F().PictureBox4)
            Assert.Equal(If(arayuz = "mini", "mini", "none"), F().Player.uiMode)
        End Sub)
    End Sub

    <Fact>
    Sub About_shows_the_title_and_version()
        Ui.Run(Sub()
            F().CanlıTvToolStripMenuItem.PerformClick()
            Dim pencere = nortemex.My.MyProject.Forms.hakkında
            Assert.True(pencere.Visible)
            ' hakkında_Load puts the title and the version in Label1, and the title must contain
            ' "nortemex".
            Assert.Contains(nortemex.My.Application.Info.Version.ToString, pencere.Label1.Text)
            Assert.Contains("nortemex", pencere.Label1.Text)
            pencere.Close()
        End Sub)
    End Sub
End Class
