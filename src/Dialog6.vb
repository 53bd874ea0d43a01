''' <summary>
''' Add Manuel Channel: keeps the manual channels file %AppData%\Tvm\mych.dat, written as the
''' favourites are (encrypted name line, then link line, code page 28599).
''' </summary>
Public Class Dialog6
    ''' <summary>
    ''' Each line of mych.dat is encrypted and decrypted through this object with the same key
    ''' string, one line at a time.
    ''' </summary>
    Dim sifre As New ulas

    Private Shared ReadOnly Klasor As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm"
    ''' <summary>
    ''' Form1's KanalıSil handler rewrites this same file, so both must keep the name-line,
    ''' link-line pair layout.
    ''' </summary>
    Private Shared ReadOnly Dosya As String = Klasor & "\mych.dat"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both fields must be non-empty after trimming. Text that is only spaces counts as empty.
        If TextBox1.Text.Trim = "" Or TextBox2.Text.Trim = "" Then
            MsgBox("Station Name and Station Url must not be empty", MsgBoxStyle.Exclamation)
            Return
        End If
        Ekle(TextBox1.Text.Trim, TextBox2.Text.Trim)
        Yenile()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not IO.File.Exists(Dosya) Then Return
        ' Even indexes hold encrypted names and the following odd index holds the encrypted link
        ' of the same entry.
        Dim satirlar() As String = IO.File.ReadAllLines(Dosya, System.Text.Encoding.GetEncoding(28599))
        Dim kalan As New List(Of String)
        ' Stepping by 2 up to Length - 2 keeps i + 1 inside the array for every pair read.
        For i As Integer = 0 To satirlar.Length - 2 Step 2
            ' Only the decrypted name is compared, and the match is exact. Every pair with that
            ' name is dropped, so duplicates all go at once.
            If sifre.sifrecoz(satirlar(i), "LIST_KEY_PLACEHOLDER") <> TextBox1.Text.Trim Then
                kalan.Add(satirlar(i))
                kalan.Add(satirlar(i + 1))
            End If
        Next
        ' The file is rewritten with the kept pairs. If none are left, the file stays but is
        ' empty.
        IO.File.WriteAllLines(Dosya, kalan.ToArray, System.Text.Encoding.GetEncoding(28599))
        Yenile()
    End Sub

    ''' <summary>
    ''' Adds each entry of a .pls playlist: FileN is the link, TitleN the name, the link where there
    ''' is no title.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Return
        ' A SortedDictionary makes entries get added in ascending number order whatever the file
        ' order is. For example, File2 followed by File1 adds entry 1 first.
        Dim linkler As New SortedDictionary(Of Integer, String)
        Dim adlar As New Dictionary(Of Integer, String)
        For Each satir As String In IO.File.ReadAllLines(OpenFileDialog1.FileName)
            Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(satir.Trim, "^(File|Title)(\d+)=(.*)$", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If m.Success Then
                If m.Groups(1).Value.ToLower = "file" Then
                    ' A repeated number overwrites the earlier value. A digit run too long for
                    ' Integer makes CInt throw.
                    linkler(CInt(m.Groups(2).Value)) = m.Groups(3).Value.Trim
                Else
                    adlar(CInt(m.Groups(2).Value)) = m.Groups(3).Value.Trim
                End If
            End If
        Next
        For Each giris In linkler
            Ekle(If(adlar.ContainsKey(giris.Key) AndAlso adlar(giris.Key) <> "", adlar(giris.Key), giris.Value), giris.Value)
        Next
        Yenile()
    End Sub

    Private Sub Ekle(ByVal ad As String, ByVal link As String)
        ' This creates the Tvm folder on first use and does nothing if it already exists.
        IO.Directory.CreateDirectory(Klasor)
        ' Append mode is on, so each call adds exactly two lines after the existing entries.
        Using yaz As New IO.StreamWriter(Dosya, True, System.Text.Encoding.GetEncoding(28599))
            yaz.WriteLine(sifre.sifrele(ad, "LIST_KEY_PLACEHOLDER"))
            yaz.WriteLine(sifre.sifrele(link, "LIST_KEY_PLACEHOLDER"))
        End Using
    End Sub

    ' While the MANUEL (or EKLENEN) list shows, it is loaded again.
    Private Sub Yenile()
        If Form1.mych Then Form1.Getir("oyun.dat")
    End Sub
End Class
