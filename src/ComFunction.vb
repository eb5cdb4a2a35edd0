Imports System.Security.Cryptography

Module ComFunction

    ''' <summary>
    ''' Waits ms milliseconds while the windows go on painting.
    ''' </summary>
    Public Sub Delaymilsec(ByVal ms As Integer)
        Dim sw As Stopwatch = Stopwatch.StartNew()
        Do While sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
    End Sub

    ''' <summary>
    ''' Encrypts (encrypt = True) or decrypts text with key: TripleDES keyed by the key's MD5,
    ''' the cipher text as one line of Base64.
    ''' </summary>
    Public Function EncryptDecrypt(ByVal text As String, ByVal key As String, ByVal encrypt As Boolean) As String
        Using des As New TripleDESCryptoServiceProvider, md5 As New MD5CryptoServiceProvider
            des.Key = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(key))
            des.Mode = CipherMode.ECB
            If encrypt Then
                Dim plain() As Byte = System.Text.Encoding.UTF8.GetBytes(text)
                Return Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length))
            End If
            Dim cipher() As Byte = Convert.FromBase64String(text)
            Return System.Text.Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(cipher, 0, cipher.Length))
        End Using
    End Function

End Module
