''' <summary>
''' Encrypts and decrypts short strings with TripleDES, using a fixed key and IV held in the class
''' and carrying the ciphertext as Base64 text. Tergo places a keyword between two timestamps and
''' encrypts the result. Confuto decrypts such a token and reports whether the keyword appears in
''' it. Both paths go through Encrypt or Decrypt, which share Transform and the provider and encoder
''' created in the constructor.
''' </summary>
Friend Class clsPassword
    ' handles Encrypting and Decrypting DES passwords for the mailboxes
    Private m_des As System.Security.Cryptography.TripleDESCryptoServiceProvider ' provides the TripleDES encryption implementation.
    Private m_utf8 As System.Text.UTF8Encoding ' used to translate bytes to text and vice versa...
    Private Key() As Byte = System.Text.Encoding.ASCII.GetBytes("PLACEHOLDER_KEY_24_BYTES")
    Private IV() As Byte = System.Text.Encoding.ASCII.GetBytes("IV_PLHDR")

    Public Sub New()
        MyBase.new()
        ' initialize the encryption services
        m_des = New System.Security.Cryptography.TripleDESCryptoServiceProvider()
        m_utf8 = New System.Text.UTF8Encoding()
    End Sub

    Friend Function Confuto(ByVal TheEncryptedValue As String, ByVal KeyWord As String) As Boolean
        Dim myResults As Boolean = False
        Dim myResultsString As String = Decrypt(TheEncryptedValue)
        ' InStr returns a 1-based position or 0, so a match anywhere counts, including one inside
        ' the surrounding timestamps, and CompareMethod.Text makes it case-insensitive. Text that
        ' is not valid Base64 or fails to decrypt throws from Decrypt instead of returning False.
        If InStr(myResultsString, KeyWord, CompareMethod.Text) > 0 Then
            myResults = True
        End If

        Return myResults
    End Function

    Friend Function Tergo(ByVal KeyWord As String) As String
        Dim myDateNow As String = Now.ToString
        ' Rnd() yields a value from 0 up to below 1, so this second timestamp is the current time
        ' moved forward by part of a day, which varies the plaintext around the keyword.
        Dim myDateDone As String = DateAdd(DateInterval.Day, CDbl(Rnd()), System.DateTime.Now).ToString
        Dim myResult As String = Me.Encrypt(myDateNow & KeyWord & myDateDone)

        Return myResult
    End Function

#Region " Private Methods (6) "

    Private Function Encrypt(ByVal [text] As String) As String
        Dim input() As Byte = Me.m_utf8.GetBytes([text])
        Dim output() As Byte = Me.Transform(input, Me.m_des.CreateEncryptor(Me.Key, Me.IV))
        Return Convert.ToBase64String(output)
    End Function

    Private Function Decrypt(ByVal [text] As String) As String
        Dim input() As Byte = Convert.FromBase64String([text])
        Dim output() As Byte = Me.Transform(input, Me.m_des.CreateDecryptor(Me.Key, Me.IV))
        Return Me.m_utf8.GetString(output)
    End Function

    Private Function Transform(ByVal input() As Byte, ByVal CryptoTransform As System.Security.Cryptography.ICryptoTransform) As Byte()
        ' create the necessary streams
        Dim memStream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Dim cryptStream As System.Security.Cryptography.CryptoStream = New System.Security.Cryptography.CryptoStream(memStream, CryptoTransform, Security.Cryptography.CryptoStreamMode.Write)
        ' transform
        cryptStream.write(input, 0, input.Length)
        ' FlushFinalBlock writes the last padded block, and without it the tail of the output
        ' would be missing. The memory stream is then rewound so that the whole result can be read
        ' back.
        cryptStream.FlushFinalBlock()
        memStream.Position = 0
        Dim result(memStream.Length() - 1) As Byte
        memStream.Read(result, 0, result.Length)

        memStream.close()
        cryptStream.close()
        Return result
    End Function

#End Region ' Private Methods 
End Class
