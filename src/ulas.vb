''' <summary>
''' The cipher of the favourites, manual channels and update files: one line of text under a key
''' string becomes one line of Base64 text, which a code page 28599 file keeps as it is.
''' sifrecoz(sifrele(x, k), k) gives x back.
''' </summary>
Public Class ulas

    Public Function sifrele(ByVal metin As String, ByVal anahtar As String) As String
        Dim veri() As Byte = Text.Encoding.UTF8.GetBytes(metin)
        Using aes As Security.Cryptography.Aes = Algoritma(anahtar), donusturucu = aes.CreateEncryptor()
            Return Convert.ToBase64String(donusturucu.TransformFinalBlock(veri, 0, veri.Length))
        End Using
    End Function

    Public Function sifrecoz(ByVal metin As String, ByVal anahtar As String) As String
        Dim veri() As Byte = Convert.FromBase64String(metin.Trim)
        Using aes As Security.Cryptography.Aes = Algoritma(anahtar), donusturucu = aes.CreateDecryptor()
            Return Text.Encoding.UTF8.GetString(donusturucu.TransformFinalBlock(veri, 0, veri.Length))
        End Using
    End Function

    Private Function Algoritma(ByVal anahtar As String) As Security.Cryptography.Aes
        Dim aes As Security.Cryptography.Aes = Security.Cryptography.Aes.Create()
        Using sha As Security.Cryptography.SHA256 = Security.Cryptography.SHA256.Create()
            aes.Key = sha.ComputeHash(Text.Encoding.UTF8.GetBytes(anahtar))
        End Using
        aes.Mode = Security.Cryptography.CipherMode.ECB
        Return aes
    End Function
End Class
