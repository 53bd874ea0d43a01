''' <summary>
''' The channel list of the main window (Form1's list). Getir loads a list file into ListView1
''' (names) and ListView2 (links), row for row; cal plays a link.
''' </summary>
Public Class tv

    ''' <summary>
    ''' A list file holds a name line then its link line, pair after pair, in code page 28599. With
    ''' fav or mych set, the favourites or manual channels file is read instead, whose lines are
    ''' encrypted. A file that is not there gives an empty list.
    ''' </summary>
    Public Sub Getir(ByVal dosya As String)
        Dim pencere As Form1 = Form1
        Dim sifreli As Boolean = pencere.fav Or pencere.mych
        If pencere.fav Then
            dosya = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm\fav.dat"
        ElseIf pencere.mych Then
            dosya = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Tvm\mych.dat"
        End If
        pencere.ListView1.Items.Clear()
        pencere.ListView2.Items.Clear()
        If Not IO.File.Exists(dosya) Then Return

        Dim sifre As New ulas
        Dim satirlar() As String = IO.File.ReadAllLines(dosya, Text.Encoding.GetEncoding(28599))
        For i As Integer = 0 To satirlar.Length - 2 Step 2
            Dim ad As String = satirlar(i)
            Dim link As String = satirlar(i + 1)
            If sifreli Then
                ad = sifre.sifrecoz(ad, "LIST_KEY_PLACEHOLDER")
                link = sifre.sifrecoz(link, "LIST_KEY_PLACEHOLDER")
            End If
            ' Image index 0 is the TV icon and 1 is the radio icon.
            pencere.ListView1.Items.Add(ad, If(pencere.tvicon, 0, 1))
            pencere.ListView2.Items.Add(link)
        Next
    End Sub

    Public Sub cal(ByVal url As String)
        Form1.cal(url)
    End Sub
End Class
