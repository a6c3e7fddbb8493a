''' <summary>
''' Hashes text as UTF-8 bytes with MD5 and returns the 16-byte digest encoded as a 24-character
''' Base64 string.
''' </summary>
Module CRYPTAGE

    Function MD55(ByVal Texte As String) As String
        Dim c As New System.Security.Cryptography.MD5CryptoServiceProvider

        Dim sourcebytes() As Byte = System.Text.Encoding.UTF8.GetBytes(Texte)
        Dim hashbytes() As Byte = c.ComputeHash(sourcebytes)
        c.Clear()
        Return Convert.ToBase64String(hashbytes)
    End Function

End Module
