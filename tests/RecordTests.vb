''' <summary>
''' Tests recording from the main form. The first test serves a generated WAV file from a local
''' Sunucu and selects it from a region list written with Liste. It then checks that the recorded
''' file grows, that the size label tracks it and that stopping hides both indicators. The second
''' test checks that streamer player links become rtmp addresses and that star, m3u8 and asx links
''' are refused with a message.
''' </summary>
Public Class RecordTests

    <Fact>
    Sub A_plain_stream_is_recorded_to_the_chosen_folder_until_stopped()
        ' 8000 samples per second times 2 bytes times 3 seconds gives 48000 bytes of silence.
        Dim veri = 8000 * 2 * 3
        Dim wav As New MemoryStream
        Dim w As New BinaryWriter(wav)
        ' The RIFF size counts everything after this field: 36 header bytes plus the data, and the
        ' fmt chunk is 16 bytes.
        w.Write("RIFF".ToCharArray) : w.Write(36 + veri) : w.Write("WAVEfmt ".ToCharArray) : w.Write(16)
        ' PCM, mono, 8000 Hz, byte rate 8000 times 2 equals 16000, block align 2, 16 bits per
        ' sample.
        w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(16000) : w.Write(CShort(2)) : w.Write(CShort(16))
        w.Write("data".ToCharArray) : w.Write(veri) : w.Write(New Byte(veri - 1) {})
        Dim klasor = Directory.CreateDirectory(Path.Combine(Kok, "kayit")).FullName
        Using sunucu As New Sunucu
            sunucu.Dosyalar("radyo.wav") = wav.ToArray
            Ui.Run(Sub()
                Liste("europe.dat", "My Radio", sunucu.Adres & "radyo.wav")
                F().ComboBox2.SelectedItem = "EUROPE"
                F().ListView1.Items(0).Selected = True
                ' An empty ykayit makes the program ask for a folder, and the preset fd path is
                ' accepted.
                nortemex.My.Settings.ykayit = ""
                F().fd.SelectedPath = klasor
                Kabul()
                F().YayınıToolStripMenuItem.PerformClick()
                Assert.Equal(klasor, nortemex.My.Settings.ykayit)
                ' The file name is the station name without its space plus .flv.
                Dim dosya = Path.Combine(klasor, "MyRadio.flv")
                Assert.True(Bekle(Function() File.Exists(dosya) AndAlso New FileInfo(dosya).Length > 2048, 20))
                ' The label shows the size in rounded KB, for example 48044 bytes / 1024 = 46.9,
                ' which becomes "47 KB".
                Assert.True(Bekle(Function() F().Label2.Text = CLng(New FileInfo(dosya).Length / 1024).ToString("0,0", Globalization.CultureInfo.InvariantCulture) & " KB"))
                Assert.True(F().PictureBox6.Visible And F().Label1.Text = "My Radio")
                Tikla(F().PictureBox6)
                Assert.False(F().PictureBox6.Visible Or F().Label2.Visible)
                Assert.True(New FileInfo(dosya).Length > 0)
            End Sub)
        End Using
    End Sub

    <Fact>
    Sub Streamer_links_are_recorded_with_rtmpdump_and_web_m3u8_or_unread_asx_links_are_refused()
        Ui.Run(Sub()
            ' A and B carry streamer and file parameters, and the expected address joins the two
            ' with a slash and drops x=1.
            Liste("germany.dat", "A", "http://p.example/p.swf?streamer=rtmp://localhost:1/app&file=kanal&x=1", "B", "http://p.example/p.swf?streamer=rtmp://localhost:1/app&file=son",
                  "C", "http://tv.example/c*", "D", "http://a.example/d.m3u8", "E", "http://a.example/e.asx")
            F().ComboBox2.SelectedItem = "GERMANY"
            ' With a folder already set, no folder dialog appears.
            nortemex.My.Settings.ykayit = Kok
            For Each beklenen In {"rtmp://localhost:1/app/kanal", "rtmp://localhost:1/app/son"}
                F().ListView1.Items(If(beklenen.EndsWith("son"), 1, 0)).Selected = True
                F().YayınıToolStripMenuItem.PerformClick()
                Assert.Equal(beklenen, nortemex.Form1.yayin)
                ' Waits until videortmp is false and the worker is idle, so the next link starts
                ' from a stopped state.
                Assert.True(Bekle(Function() Not F().videortmp And Not F().BackgroundWorker1.IsBusy))
            Next
            Tikla(F().PictureBox6)
            ' Items 2 to 4 are the star, m3u8 and asx links, and each must raise a message ending
            ' in "Not supported" without showing the recording indicator.
            For i = 2 To 4
                F().ListView1.Items(i).Selected = True
                Kabul()
                F().YayınıToolStripMenuItem.PerformClick()
                Assert.EndsWith("Not supported", Gorulen.Last)
                Assert.False(F().PictureBox6.Visible)
            Next
        End Sub)
    End Sub
End Class
