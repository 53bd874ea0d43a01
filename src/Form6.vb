''' <summary>
''' PLAYLIST: a list of media files played in Form1's Player. Playlists are kept as
''' %AppData%\Tvm\Playlists\&lt;name&gt;.m3u, one path a line.
''' </summary>
Public Class Form6
    ''' <summary>
    ''' Built with a backslash and created only when a playlist is saved.
    ''' </summary>
    Friend Shared ReadOnly Klasor As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm\Playlists"
    ''' <summary>
    ''' Held WithEvents so the player's PlayStateChange reaches this form. Setting it to Nothing on
    ''' close detaches that handler.
    ''' </summary>
    Private WithEvents oynatici As AxWMPLib.AxWindowsMediaPlayer
    Private ReadOnly rastgele As New Random

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oynatici = Form1.Player
        ' ListeYukle appends, so the default list is added after whatever items the list already
        ' holds.
        If My.Settings.varsayilanListe <> "" Then ListeYukle(My.Settings.varsayilanListe)
    End Sub

    Private Sub Form6_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        oynatici = Nothing
    End Sub

    ''' <summary>
    ''' A missing file adds nothing. Blank lines are skipped and the others are trimmed and
    ''' appended.
    ''' </summary>
    Friend Sub ListeYukle(ByVal ad As String)
        Dim dosya As String = Klasor & "\" & ad & ".m3u"
        If Not IO.File.Exists(dosya) Then Return
        For Each satir As String In IO.File.ReadAllLines(dosya)
            If satir.Trim <> "" Then ListBox1.Items.Add(satir.Trim)
        Next
    End Sub

    Private Sub Oynat(ByVal sira As Integer)
        ' Selecting the item first makes SelectedIndex mark what plays, which PlayStateChange uses
        ' to find the next item.
        ListBox1.SelectedIndex = sira
        Form1.Player.URL = ListBox1.Items(sira).ToString
    End Sub

    ' Play All moves to the next item when one ends, and stops after the last; Shuffle plays any.
    Private Sub oynatici_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles oynatici.PlayStateChange
        ' Shuffle takes precedence over Play All and may pick the same item again. For example,
        ' with 3 items and item 2 ending, 2 < 2 is false, so Play All stops.
        If e.newState <> WMPLib.WMPPlayState.wmppsMediaEnded Or ListBox1.Items.Count = 0 Then Return
        If CheckBox2.Checked Then
            Oynat(rastgele.Next(ListBox1.Items.Count))
        ElseIf CheckBox1.Checked And ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
            Oynat(ListBox1.SelectedIndex + 1)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Return
        ' Takes every file directly in the folder, with no filter and no subfolders, sorted by
        ' full path and appended.
        Dim dosyalar() As String = IO.Directory.GetFiles(FolderBrowserDialog1.SelectedPath)
        Array.Sort(dosyalar)
        ListBox1.Items.AddRange(dosyalar)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Return
        ListBox1.Items.AddRange(OpenFileDialog1.FileNames)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' InputBox gives "" on Cancel, so nothing is saved. A name already used overwrites that
        ' playlist.
        Dim ad As String = InputBox("Playlist name:", "Save Playlist").Trim
        If ad = "" Then Return
        IO.Directory.CreateDirectory(Klasor)
        IO.File.WriteAllLines(Klasor & "\" & ad & ".m3u", ListBox1.Items.Cast(Of String).ToArray)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dialog3.ShowDialog()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' With nothing selected, SelectedIndex is -1 and nothing is removed.
        If ListBox1.SelectedIndex >= 0 Then ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ListBox1.Items.Clear()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If ListBox1.Items.Count = 0 Then Return
        ' Plays the selected item, or the first one when none is selected (-1 becomes 0).
        Oynat(Math.Max(ListBox1.SelectedIndex, 0))
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Form1.Player.Ctlcontrols.pause()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Form1.Player.Ctlcontrols.stop()
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Me.TopMost = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Form1.Visible = Not CheckBox4.Checked
    End Sub

    Private Sub YazıTipiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YazıTipiToolStripMenuItem.Click
        FontDialog1.Font = ListBox1.Font
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then ListBox1.Font = FontDialog1.Font
    End Sub

    Private Sub YazıTipiRengiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YazıTipiRengiToolStripMenuItem.Click
        ColorDialog1.Color = ListBox1.ForeColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then ListBox1.ForeColor = ColorDialog1.Color
    End Sub

    Private Sub VarsayılanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VarsayılanToolStripMenuItem.Click
        ListBox1.Font = New Font("Verdana", 9)
        ListBox1.ForeColor = Color.White
    End Sub
End Class
