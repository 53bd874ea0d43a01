''' <summary>
''' My Playlists: the playlists saved from Form6.
''' </summary>
Public Class Dialog3

    Private Sub Dialog3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Listele()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the .m3u files directly in Form6.Klasor, showing each name without
    ''' its folder or extension. A missing folder leaves the list empty. It runs on load and after
    ''' each delete.
    ''' </summary>
    Private Sub Listele()
        ListBox1.Items.Clear()
        If Not IO.Directory.Exists(Form6.Klasor) Then Return
        For Each dosya As String In IO.Directory.GetFiles(Form6.Klasor, "*.m3u")
            ListBox1.Items.Add(IO.Path.GetFileNameWithoutExtension(dosya))
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If ListBox1.SelectedIndex < 0 Then Return
        ' Only the shown name, without folder or extension, is passed to Form6.ListeYukle.
        Form6.ListeYukle(ListBox1.SelectedItem.ToString)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedIndex < 0 Then Return
        ' The path is rebuilt from the folder, the shown name and ".m3u", which reverses what
        ' Listele stripped. The list is then read again, so the deleted name disappears.
        IO.File.Delete(Form6.Klasor & "\" & ListBox1.SelectedItem.ToString & ".m3u")
        Listele()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ListBox1.SelectedIndex < 0 Then Return
        ' The bare name is stored as the default, not a full path, and Save makes it persist.
        My.Settings.varsayilanListe = ListBox1.SelectedItem.ToString
        My.Settings.Save()
    End Sub
End Class
