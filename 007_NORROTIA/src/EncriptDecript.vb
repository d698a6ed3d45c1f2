''' <summary>
''' Turns strings into Base64 text by DES-encrypting the characters StreamWriter writes, and turns
''' that Base64 text back into the original string. One shared 8-byte value serves as both key and
''' IV, so the output of Encrypt is the input of Decrypt. Null or empty input returns an empty
''' string in both directions.
''' </summary>
Public Class EncriptDecript
    ''' <summary>
    ''' Eight ASCII bytes, the length DES requires for both key and IV.
    ''' </summary>
    Private Shared bykey() As Byte = System.Text.Encoding.ASCII.GetBytes("uvw@3455")

    Public Shared Function Encrypt(ByVal orgString As String) As String
        If String.IsNullOrEmpty(orgString) Then
            Return ""
        End If
        Dim sp As New System.Security.Cryptography.DESCryptoServiceProvider
        Dim srmEncrypted As System.Security.Cryptography.CryptoStream
        Dim sEncrypted As System.IO.MemoryStream = New System.IO.MemoryStream()
        srmEncrypted = New System.Security.Cryptography.CryptoStream(sEncrypted, sp.CreateEncryptor(bykey, bykey), System.Security.Cryptography.CryptoStreamMode.Write)
        Dim sw As New System.IO.StreamWriter(srmEncrypted)
        sw.Write(orgString)
        sw.Flush()
        ' The StreamWriter flush pushes the characters into the crypto stream, then
        ' FlushFinalBlock pads and writes the last block, without which the buffer would lack the
        ' final ciphertext bytes.
        srmEncrypted.FlushFinalBlock()
        sw.Flush()
        ' GetBuffer returns the whole backing array, which can be longer than the data written, so
        ' only Length bytes are encoded.
        Return System.Convert.ToBase64String(sEncrypted.GetBuffer(), 0, CInt(sEncrypted.Length))
    End Function

    Public Shared Function Decrypt(ByVal crptString As String) As String
        If String.IsNullOrEmpty(crptString) Then
            Return ""
        End If
        Dim sp As New System.Security.Cryptography.DESCryptoServiceProvider
        Dim srmDecrypted As System.Security.Cryptography.CryptoStream
        ' Text that is not valid Base64 makes FromBase64String throw a FormatException here.
        Dim sDecrypted As New System.IO.MemoryStream(System.Convert.FromBase64String(crptString))
        srmDecrypted = New System.Security.Cryptography.CryptoStream(sDecrypted, sp.CreateDecryptor(bykey, bykey), System.Security.Cryptography.CryptoStreamMode.Read)
        Dim sr As New System.IO.StreamReader(srmDecrypted)
        Return sr.ReadToEnd()
    End Function
End Class
