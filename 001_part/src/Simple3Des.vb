Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts the names stored in the knowledge base, and gives the pinyin initials for the py columns.
''' </summary>
Public NotInheritable Class Simple3Des
    Private TripleDes As New TripleDESCryptoServiceProvider

    ''' <summary>
    ''' Key and IV are the SHA-256 hash of the key text, cut to 24 and 8 bytes. The IV is fixed, so the
    ''' same text always gives the same ciphertext: stored names are compared with =, LIKE and GROUP BY.
    ''' </summary>
    Sub New(ByVal key As String)
        Dim hash() As Byte = New SHA256Managed().ComputeHash(Encoding.Unicode.GetBytes(key))
        Dim keyBytes(TripleDes.KeySize \ 8 - 1) As Byte
        Dim ivBytes(TripleDes.BlockSize \ 8 - 1) As Byte
        Array.Copy(hash, keyBytes, keyBytes.Length)
        Array.Copy(hash, ivBytes, ivBytes.Length)
        TripleDes.Key = keyBytes
        TripleDes.IV = ivBytes
    End Sub

    ''' <summary>
    ''' UTF-16 text, TripleDES (CBC, PKCS7), Base64: the result holds no quote, so it can sit in an SQL literal.
    ''' </summary>
    Public Function EncryptData(ByVal plaintext As String) As String
        Dim plaintextBytes() As Byte = Encoding.Unicode.GetBytes(plaintext)
        Return Convert.ToBase64String(TripleDes.CreateEncryptor().TransformFinalBlock(plaintextBytes, 0, plaintextBytes.Length))
    End Function

    Public Function DecryptData(ByVal encryptedtext As String) As String
        Dim encryptedBytes() As Byte = Convert.FromBase64String(encryptedtext)
        Return Encoding.Unicode.GetString(TripleDes.CreateDecryptor().TransformFinalBlock(encryptedBytes, 0, encryptedBytes.Length))
    End Function

    ''' <summary>
    ''' One upper-case pinyin initial for each Chinese character; any other character is kept as it is.
    ''' First-level GB2312 hanzi (B0A1-D7F9) are ordered by pinyin, and each letter starts at the code
    ''' below (no word starts with I, U or V). Second-level hanzi are ordered by radical, not by sound,
    ''' so they, and characters outside GB2312, pass through unchanged.
    ''' </summary>
    Public Shared Function GetChineseSpell(ByVal s As String) As String
        Dim starts() As Integer = {&HB0A1, &HB0C5, &HB2C1, &HB4EE, &HB6EA, &HB7A2, &HB8C1, &HB9FE, &HBBF7, &HBFA6, &HC0AC, &HC2E8,
                                   &HC4C3, &HC5B6, &HC5BE, &HC6DA, &HC8BB, &HC8F6, &HCBFA, &HCDDA, &HCEF4, &HD1B9, &HD4D1}
        Dim letters As String = "ABCDEFGHJKLMNOPQRSTWXYZ"
        Dim gb As Encoding = Encoding.GetEncoding("gb2312")
        Dim spell As New StringBuilder
        For Each c As Char In s
            Dim b() As Byte = gb.GetBytes(CStr(c))
            Dim code As Integer = If(b.Length = 2, b(0) * 256 + b(1), 0)
            Dim letter As Char = c
            For i As Integer = 0 To starts.Length - 1
                If code >= starts(i) AndAlso code <= &HD7F9 Then letter = letters(i)
            Next
            spell.Append(letter)
        Next
        Return spell.ToString
    End Function
End Class
