''' <summary>
''' Checks the favourites and the manual channels. Favourites are added by menu and by Ctrl+F and
''' read back through the FAV region, then deleted down to an empty list. Manual channels use the
''' Dialog6 window, which adds, removes by name and imports from a .pls file, shown through the
''' MANUEL region.
''' </summary>
Public Class FavouriteTests

    <Fact>
    Sub Favourites_are_added_by_menu_and_Ctrl_F_read_back_and_deleted_to_the_last()
        Ui.Run(Sub()
            Liste("brasil.dat", "Globo", "http://a.example/g", "Band", "http://a.example/b")
            F().ComboBox2.SelectedItem = "BRASIL"
            F().ListView1.Items(0).Selected = True
            F().FavEkle.PerformClick()
            F().ListView1.Items(1).Selected = True
            ' Ctrl+F on the list adds the selected row as a favourite, as FavEkle does.
            Olay(F().ListView1, "OnKeyDown", New KeyEventArgs(Keys.F Or Keys.Control))
            F().ComboBox2.SelectedItem = "FAV"
            ' Both favourites come back in the order they were added, each name still paired with
            ' its link.
            Assert.Equal({"Globo", "Band"}, Yazilar(F().ListView1))
            Assert.Equal({"http://a.example/g", "http://a.example/b"}, Yazilar(F().ListView2))
            F().ListView1.Items(0).Selected = True
            F().FavoriSil.PerformClick()
            Assert.Equal({"Band"}, Yazilar(F().ListView1))
            F().ListView1.Items(0).Selected = True
            F().FavoriSil.PerformClick()
            ' Deleting the last favourite leaves an empty list.
            Assert.Empty(Yazilar(F().ListView1))
        End Sub)
    End Sub

    <Fact>
    Sub Manual_channels_are_added_removed_by_name_deleted_and_read_from_a_pls()
        Dim pls = Path.Combine(Kok, "kanallar.pls")
        File.WriteAllLines(pls, {"[playlist]", "File1=http://a.example/p1", "Title1=Pop", "File2=http://a.example/p2", "NumberOfEntries=2"})
        Ui.Run(Sub()
            F().ComboBox2.SelectedItem = "MANUEL"
            Tikla(F().PictureBox5)
            Dim d = nortemex.My.MyProject.Forms.Dialog6
            Assert.True(d.Visible)
            For Each ad In {"Bir", "Iki"}
                d.TextBox1.Text = ad
                d.TextBox2.Text = "http://a.example/" & ad
                d.Button1.PerformClick()
            Next
            Assert.Equal({"Bir", "Iki"}, Yazilar(F().ListView1))
            d.TextBox1.Text = "Bir"
            ' Button2 removes the channel whose name is in TextBox1, here the first one added.
            d.Button2.PerformClick()
            Assert.Equal({"http://a.example/Iki"}, Yazilar(F().ListView2))
            F().ListView1.Items(0).Selected = True
            F().KanalıSilToolStripMenuItem.PerformClick()
            Assert.Empty(Yazilar(F().ListView1))

            Cevapla(pls)
            d.Button3.PerformClick()
            ' Pop comes from Title1. Entry 2 has no title, so its URL stands as its name.
            Assert.Equal({"Pop", "http://a.example/p2"}, Yazilar(F().ListView1))

            ' A name of only a space is refused with a message, and the list keeps its two rows.
            d.TextBox1.Text = " "
            Kabul()
            d.Button1.PerformClick()
            Assert.Contains("must not be empty", Gorulen.Last)
            Assert.Equal(2, F().ListView1.Items.Count)
            d.Close()
            Tikla(F().PictureBox5)
            d = nortemex.My.MyProject.Forms.Dialog6
            ' The dialog's title is expected with its trailing space.
            Assert.Equal({"Add Manuel Channel ", "Station Name", "Station Url", "Add", "Remove", "Add Pls"}, {d.Text, d.Label1.Text, d.Label2.Text, d.Button1.Text, d.Button2.Text, d.Button3.Text})
            d.Close()
        End Sub)
    End Sub
End Class
