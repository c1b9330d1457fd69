Imports System.Security.Cryptography

Namespace NetpadPro
    Public NotInheritable Class Simple3Des
        Private TripleDes As New TripleDESCryptoServiceProvider
        ''' <summary>
        ''' Hashes the UTF-16 bytes of key with SHA-1 and resizes the 20-byte digest to length
        ''' bytes, keeping the leading bytes; a 24-byte request gets 4 trailing zeros, an 8-byte
        ''' request is cut short.
        ''' </summary>
        Private Function TruncateHash(ByVal key As String, _
        ByVal length As Integer) As Byte()
            Dim sha1 As New SHA1CryptoServiceProvider
            Dim hash() As Byte
            hash = sha1.ComputeHash( _
              System.Text.Encoding.Unicode.GetBytes(key))
            ReDim Preserve hash(length - 1)
            Return hash
        End Function
        Sub New(ByVal key As String)
            ' KeySize and BlockSize are in bits, so \ 8 turns them into byte counts, e.g. 192 bits
            ' gives 24 bytes.
            TripleDes.Key = TruncateHash(key, TripleDes.KeySize \ 8)
            TripleDes.IV = TruncateHash("", TripleDes.BlockSize \ 8)
        End Sub
        Public Function EncryptData( _
         ByVal plaintext As String) As String
            Dim plaintextbytes() As Byte = _
             System.Text.Encoding.Unicode.GetBytes(plaintext)
            Dim ms As New System.IO.MemoryStream
            Dim encStream As New CryptoStream(ms, _
             TripleDes.CreateEncryptor(), _
             System.Security.Cryptography.CryptoStreamMode.Write)
            encStream.Write(plaintextbytes, 0, plaintextbytes.Length)
            ' Writes the padded final block; without it, the end of the ciphertext would be
            ' missing from ms.
            encStream.FlushFinalBlock()
            ' Base64 lets the ciphertext travel as a string.
            Return Convert.ToBase64String(ms.ToArray)
        End Function
        Public Function DecryptData( _
           ByVal encryptedtext As String) As String
            Dim encryptedbytes() As Byte = _
             Convert.FromBase64String(encryptedtext)
            Dim ms As New System.IO.MemoryStream
            ' Decryption also uses Write mode, pushing ciphertext through the decryptor into ms.
            Dim decStream As New CryptoStream(ms, _
             TripleDes.CreateDecryptor(), _
             System.Security.Cryptography.CryptoStreamMode.Write)
            decStream.Write(encryptedbytes, 0, encryptedbytes.Length)
            ' Strips the padding and can throw a CryptographicException when the key or data do
            ' not match.
            decStream.FlushFinalBlock()
            ' Must use the same Unicode encoding as EncryptData for the text to round-trip.
            Return System.Text.Encoding.Unicode.GetString(ms.ToArray)
        End Function
    End Class
End Namespace
