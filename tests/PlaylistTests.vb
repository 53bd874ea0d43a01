''' <summary>
''' Drives the playlist window (Form6) through the program's default form instances on the Ui
''' module's thread, with modal dialogs answered ahead of time by Cevapla, Kabul and Sor. The first
''' test makes empty media files and adds a folder and single files through the dialogs. It then
''' plays, pauses, stops, removes an entry, saves, clears and reloads a named list, and checks that
''' the list comes back when the window reopens. The second test fakes the end of each track by
''' reflection to check sequential play, shuffle, keeping the window on top, hiding the main form
''' and the font reset.
''' </summary>
Public Class PlaylistTests

    ''' <summary>
    ''' Makes the folder and one empty file per name, and returns their full paths in the order
    ''' given, which is the order the list assertions expect.
    ''' </summary>
    Private Shared Function Dosyalar(ByVal klasor As String, ParamArray ByVal adlar As String()) As String()
        Directory.CreateDirectory(klasor)
        Dim yollar = adlar.Select(Function(a) Path.Combine(klasor, a)).ToArray
        Array.ForEach(yollar, Sub(y) File.WriteAllText(y, ""))
        Return yollar
    End Function

    <Fact>
    Sub Files_are_added_played_saved_and_loaded_back_as_the_default_playlist()
        Dim klasor = Dosyalar(Path.Combine(Kok, "medya"), "a.mp3", "b.mp3", "c.mp3")
        Dim tek = Dosyalar(Kok, "d.mp3", "e.mp3")
        Ui.Run(Sub()
            Tikla(F().PictureBox3)
            Dim p = nortemex.My.MyProject.Forms.Form6
            ' With the list still empty, play must leave this marker URL untouched.
            F().Player.URL = "bos"
            Tikla(p.PictureBox1)
            Assert.Equal("bos", F().Player.URL)
            p.FolderBrowserDialog1.SelectedPath = Path.GetDirectoryName(klasor(0))
            ' Queued before Button1 opens the folder browser, because the timer in Ui answers
            ' whichever modal window comes up next.
            Kabul()
            p.Button1.PerformClick()
            For Each dosya In tek
                Cevapla(dosya)
                p.Button2.PerformClick()
            Next
            ' Folder files come first in their order, then single files in the order they were
            ' added: a, b, c, d, e.
            Assert.Equal(klasor.Concat(tek), p.ListBox1.Items.Cast(Of String))
            Tikla(p.PictureBox1)
            Assert.Equal(klasor(0), F().Player.URL)
            Tikla(p.PictureBox2)
            Assert.Equal(WMPLib.WMPPlayState.wmppsPaused, F().Player.playState)
            Tikla(p.PictureBox3)
            Assert.Equal(nortemex.My.Settings.ares, F().Player.URL)
            p.ListBox1.SelectedIndex = 1
            ' Removing index 1 drops b.mp3, leaving a, c, d, e as checked further down.
            p.Button5.PerformClick()
            Cevapla("")
            p.Button3.PerformClick()
            ' After an empty name is answered to the save prompt, no list folder may exist.
            Assert.False(Directory.Exists(nortemex.Form6.Klasor))
            Cevapla("liste1")
            p.Button3.PerformClick()
            p.Button6.PerformClick()
            Assert.Empty(p.ListBox1.Items)
            ' Queued before Button4 opens Dialog3, where liste1 is picked, Button2 clicked, then
            ' OK.
            Sor(Sub(d)
                    Dim listeler = CType(d, nortemex.Dialog3)
                    listeler.ListBox1.SelectedItem = "liste1"
                    listeler.Button2.PerformClick()
                    listeler.OK_Button.PerformClick()
                End Sub)
            p.Button4.PerformClick()
            Dim beklenen = {klasor(0), klasor(2), tek(0), tek(1)}
            Assert.Equal(beklenen, p.ListBox1.Items.Cast(Of String))
            p.Close()
            Tikla(F().PictureBox3)
            Assert.Equal(beklenen, nortemex.My.MyProject.Forms.Form6.ListBox1.Items.Cast(Of String))
            Assert.Equal("PLAYLIST", nortemex.My.MyProject.Forms.Form6.Text)
            ' Clears the default-list setting so that later tests in the same process do not open
            ' the playlist with this list.
            nortemex.My.Settings.varsayilanListe = ""
            nortemex.My.MyProject.Forms.Form6.Close()
        End Sub)
    End Sub

    <Fact>
    Sub Play_all_shuffle_on_top_show_hide_and_default_font()
        Dim liste = Dosyalar(Path.Combine(Kok, "sirali"), "1.mp3", "2.mp3")
        Ui.Run(Sub()
            Tikla(F().PictureBox3)
            Dim p = nortemex.My.MyProject.Forms.Form6
            ' Calls the player's non-public Durum method with MediaEnded, so a track end is
            ' simulated without real playback.
            Dim bitir = Sub() F().Player.GetType.GetMethod("Durum", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F().Player, {WMPLib.WMPPlayState.wmppsMediaEnded})
            p.ListBox1.Items.AddRange(liste)
            p.CheckBox1.Checked = True
            Tikla(p.PictureBox1)
            bitir()
            Assert.Equal(liste(1), F().Player.URL)
            bitir()
            ' A second end on the last item keeps it, so play does not wrap to the first.
            Assert.Equal(liste(1), F().Player.URL)
            p.CheckBox2.Checked = True
            ' A URL outside the list, so the check that follows proves shuffle picked a list
            ' entry.
            F().Player.URL = "x"
            bitir()
            Assert.Contains(F().Player.URL, liste)
            p.CheckBox3.Checked = True
            Assert.True(p.TopMost)
            p.CheckBox4.Checked = True
            Assert.False(F().Visible)
            p.CheckBox4.Checked = False
            Assert.True(F().Visible)
            p.ListBox1.Font = New Drawing.Font("Arial", 14)
            p.VarsayılanToolStripMenuItem.PerformClick()
            ' Font equality compares family, size and style, so a new Verdana 9 font matches.
            Assert.Equal(New Drawing.Font("Verdana", 9), p.ListBox1.Font)
            p.Close()
        End Sub)
    End Sub
End Class
