''' <summary>
''' Drives the main window's channel features through its controls: the update on first activation
''' against a test server, loading a region's list, playing a row by click or arrow key, search,
''' auto scan and the manual update. Each test gives its steps as a lambda to Ui.Run and checks what
''' the window, the player, the server and the files show afterwards.
''' </summary>
Public Class ChannelTests

    <Fact>
    Sub First_activation_downloads_the_newer_lists_then_shows_GENERAL()
        Using sunucu As New Sunucu
            sunucu.KanalSunucusu()
            Ui.Run(Sub()
                ' The local guncel.dat starts as the copy beside the test assembly, so Guncelle
                ' compares the server's versions against it line by line.
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "guncel.dat"), "guncel.dat", True)
                F().server = sunucu.Adres
                F().firstrun = True
                ' firstrun is set just before, so this activation is the one that runs Guncelle.
                Olay(F(), "OnActivated", EventArgs.Empty)
                ' Label3 is already visible when activation returns, since Guncelle shows it
                ' before the first download. It must hide again once the downloads end.
                Assert.True(F().Label3.Visible)
                Assert.True(Bekle(Function() Not F().Label3.Visible))
                ' Sorting compares the requests as a set with counts, whatever order they arrived
                ' in. guncel.dat appears twice and each list once.
                Assert.Equal({"guncel.dat", "guncel.dat", "haber.dat", "radioen.dat", "tv.dat", "y.dat"}, sunucu.Istenen.OrderBy(Function(a) a))
                ' After the update the local guncel.dat must hold the server's bytes, so the next
                ' start compares against the new versions.
                Assert.Equal(sunucu.Dosyalar("guncel.dat"), File.ReadAllBytes("guncel.dat"))
                Assert.Equal("GENERAL", F().ComboBox2.SelectedItem)
                Assert.Equal({"World News", "Nature Channel", "Music Box", "Sports Live"}, Yazilar(F().ListView1))
            End Sub)
        End Using
    End Sub

    <Fact>
    Sub A_server_without_guncel_dat_updates_nothing()
        Using sunucu As New Sunucu
            Ui.Run(Sub()
                F().server = sunucu.Adres
                F().firstrun = True
                Olay(F(), "OnActivated", EventArgs.Empty)
                Assert.False(F().Label3.Visible)
                ' This server has no guncel.dat, so Guncelle leaves at its first check. Label3
                ' never shows and nothing else is requested.
                Assert.Equal({"guncel.dat"}, sunucu.Istenen)
            End Sub)
        End Using
    End Sub

    <Fact>
    Sub Each_entry_loads_its_list_file_and_a_missing_file_gives_an_empty_list()
        Ui.Run(Sub()
            ' Region UK reads uk.dat, pairing names in ListView1 with links in ListView2. The Ş
            ' checks that names survive the list file's code page.
            Liste("uk.dat", "Şehir TV", "http://stream.example/sehir.flv", "BBC Web", "http://tv.example/bbc*")
            Liste("radyo.dat", "Radyo Bir", "http://stream.example/r1.mp3")
            F().ComboBox2.SelectedItem = "UK"
            Assert.Equal({"Şehir TV", "BBC Web"}, Yazilar(F().ListView1))
            Assert.Equal({"http://stream.example/sehir.flv", "http://tv.example/bbc*"}, Yazilar(F().ListView2))
            Assert.Equal(0, F().ListView1.Items(0).ImageIndex)
            ' No japan.dat exists. Getir clears both lists before checking for the file, so both
            ' stay empty.
            F().ComboBox2.SelectedItem = "JAPAN"
            Assert.Equal(0, F().ListView1.Items.Count + F().ListView2.Items.Count)
            ' ComboBox1's categories load through the same list; radio rows get the radio icon.
            F().ComboBox1.SelectedItem = "RADYO"
            Assert.Equal("Radyo Bir", F().ListView1.Items(0).Text)
            Assert.Equal(1, F().ListView1.Items(0).ImageIndex)
        End Sub)
    End Sub

    <Fact>
    Sub A_click_or_an_arrow_key_plays_the_row_and_a_star_link_opens_the_web_view()
        Ui.Run(Sub()
            ' Row 1's link ends in *, which opens in the web view instead of the player.
            Liste("usa.dat", "News", "http://stream.example/news.mp3", "Web", "http://tv.example/web*", "Music", "http://stream.example/music.mp3")
            F().ComboBox2.SelectedItem = "USA"
            Dim satir = F().ListView1.Items(0)
            satir.Selected = True
            ' A left click on the selected first row plays its link.
            Olay(F().ListView1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, satir.Bounds.X + 5, satir.Bounds.Y + 5, 0))
            Assert.Equal("http://stream.example/news.mp3", F().Player.URL)

            ' Mono raises PreviewKeyDown, then SelectedIndexChanged, then KeyDown.
            Olay(F().ListView1, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(Keys.Down))
            F().ListView1.Items(1).Selected = True
            Assert.True(F().WebBrowser2.Visible)
            Assert.False(F().Player.Visible)
            Assert.NotEqual("http://stream.example/news.mp3", F().Player.URL)

            ' After KeyDown, moving to row 2, a plain link, plays it and brings Player back in
            ' place of the web view.
            Olay(F().ListView1, "OnKeyDown", New KeyEventArgs(Keys.Down))
            F().ListView1.Items(2).Selected = True
            Assert.Equal("http://stream.example/music.mp3", F().Player.URL)
            Assert.True(F().Player.Visible And Not F().WebBrowser2.Visible)
        End Sub)
    End Sub

    <Fact>
    Sub Search_keeps_the_rows_whose_name_starts_with_the_text()
        Ui.Run(Sub()
            ' "tve 2" differs only in case and "Antena" starts otherwise. The expected rows show a
            ' case-sensitive prefix match: "TVE" keeps "TVE 1" and "TVE 24", each still paired
            ' with its link.
            Liste("spain.dat", "TVE 1", "http://a.example/1", "tve 2", "http://a.example/2", "Antena", "http://a.example/3", "TVE 24", "http://a.example/4")
            F().TextBox1.Text = ""
            F().ComboBox2.SelectedItem = "SPAIN"
            Olay(F().TextBox1, "OnGotFocus", EventArgs.Empty)
            F().TextBox1.Text = "TVE"
            Assert.Equal({"TVE 1", "TVE 24"}, Yazilar(F().ListView1))
            Assert.Equal({"http://a.example/1", "http://a.example/4"}, Yazilar(F().ListView2))
            F().TextBox1.Text = ""
            ' Emptying the box brings back all four rows.
            Assert.Equal(4, F().ListView1.Items.Count)
        End Sub)
    End Sub

    <Fact>
    Sub Auto_scan_steps_through_the_rows_and_refuses_a_short_delay_or_a_word()
        Ui.Run(Sub()
            Liste("india.dat", "One", "http://a.example/one", "Two", "http://a.example/two")
            F().ComboBox2.SelectedItem = "INDIA"
            F().ListView1.Items(0).Selected = True
            ' "2" is below the three-second least delay and "abc" is not a number. Both are
            ' refused and the timer stays off.
            For Each yanlis In {"2", "abc"}
                Cevapla(yanlis)
                Kabul()
                F().OtomatikGözAtmaToolStripMenuItem.PerformClick()
                Assert.False(F().Timer1.Enabled)
            Next
            Assert.EndsWith("Value must be bigger than 3 second", Gorulen(1))
            Assert.EndsWith("Wrong value", Gorulen(3))

            Cevapla("5")
            F().OtomatikGözAtmaToolStripMenuItem.PerformClick()
            ' The answer is taken in seconds: 5 becomes an interval of 5000 ms.
            Assert.Equal(5000, F().Timer1.Interval)
            Kabul()
            ' With two rows at 5 s a step, the second row plays within the 8 allowed. The timer
            ' then stops itself, with "Tamamlandı" as the last message.
            Assert.True(Bekle(Function() F().Player.URL = "http://a.example/two", 8))
            Assert.True(Bekle(Function() Not F().Timer1.Enabled, 8))
            Assert.EndsWith("Tamamlandı", Gorulen.Last)

            ' 3 itself is accepted, so the least delay is three seconds inclusive, although the
            ' refusal text says bigger than 3.
            Cevapla("3")
            F().ListView1.Items(0).Selected = True
            F().OtomatikGözAtmaToolStripMenuItem.PerformClick()
            Assert.True(F().Timer1.Enabled)
            Assert.Equal(3000, F().Timer1.Interval)
            F().OtomatikGözAtmaDurdurToolStripMenuItem.PerformClick()
            Assert.False(F().Timer1.Enabled)
            ' Stopping turns the timer off and puts its interval back to 1000 ms.
            Assert.Equal(1000, F().Timer1.Interval)
        End Sub)
    End Sub

    <Fact>
    Sub Manual_update_rewrites_the_lists_it_names_and_leaves_guncel_dat()
        ' The files live in Application.StartupPath, outside Kok, so the Finally block deletes
        ' them whatever the outcome.
        Dim klasor = Application.StartupPath
        Dim sifre As New nortemex.ulas
        Dim upd = Path.Combine(Kok, "lists.upd")
        ' Lines come in threes: a list file's name, then that list's channel name and link. Each
        ' line is encrypted separately with ulas.sifrele.
        File.WriteAllLines(upd, {"canada.dat", "Kanal Ç", "http://a.example/c", "mexico.dat", "Uno", "http://a.example/u"}.Select(Function(s) sifre.sifrele(s, "UPDATE_KEY_PLACEHOLDER")))
        File.WriteAllText(Path.Combine(klasor, "guncel.dat"), "canada.dat 1")
        File.WriteAllText(Path.Combine(klasor, "eski.dat"), "x")
        Try
            Ui.Run(Sub()
                ' Choosing guncel.dat, which is not an update file, must leave eski.dat in place.
                Cevapla(Path.Combine(Kok, "guncel.dat"))
                Kabul()
                F().ManuelGüncellemeToolStripMenuItem.PerformClick()
                Assert.True(File.Exists(Path.Combine(klasor, "eski.dat")))
                Cevapla(upd)
                Kabul()
                F().ManuelGüncellemeToolStripMenuItem.PerformClick()
                Assert.EndsWith("Updated", Gorulen.Last)
            End Sub)
            ' canada.dat holds the decrypted pair as two CRLF-joined lines with no final line
            ' break, in code page 28599, which keeps Ç.
            Assert.Equal("Kanal Ç" & vbCrLf & "http://a.example/c", File.ReadAllText(Path.Combine(klasor, "canada.dat"), Text.Encoding.GetEncoding(28599)))
            Assert.Equal("Uno" & vbCrLf & "http://a.example/u", File.ReadAllText(Path.Combine(klasor, "mexico.dat")))
            ' eski.dat, which lists.upd does not name, is gone. guncel.dat keeps its contents.
            Assert.False(File.Exists(Path.Combine(klasor, "eski.dat")))
            Assert.Equal("canada.dat 1", File.ReadAllText(Path.Combine(klasor, "guncel.dat")))
        Finally
            For Each ad In {"guncel.dat", "eski.dat", "canada.dat", "mexico.dat"}
         File.Delete(Path.Combine(klasor, ad))
            Next
        End Try
    End Sub
End Class
