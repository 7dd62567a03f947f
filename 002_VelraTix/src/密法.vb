Imports System
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Public Class 密法


    ''' <summary>
    ''' Puts a pad character, picked at random from a fixed 18-character literal, before every
    ''' source character and once after the last. It then AES-encrypts the result and returns "" on
    ''' any exception. For example, "ab" with pad "x" becomes "xaxbx" (length 2N+1), and empty input
    ''' becomes just the pad.
    ''' </summary>
    Public Shared Function 加密(ByVal SourceStr As String, ByVal myKey As String) As String
        Try
            Dim rRnd As New Random
            ' Next(1, 19) returns 1 to 18, which matches the 1-based Mid positions of the literal.
            Dim mStr As Integer = rRnd.Next(1, 19)
            Dim aString As String = Mid("$hkl$%f| vA   w[) ", mStr, 1)
            Dim top As String = ""
            ' The extra pass at Length+1 reads past the end, where Mid returns "", so it only
            ' appends the trailing pad.
            For i As Integer = 1 To SourceStr.Length + 1
                top = top + aString + Mid(SourceStr, i, 1)
            Next
            Return AES加密(top, myKey)
        Catch ex As Exception
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Reverses 加密 by decrypting and then keeping the characters at even 1-based positions. For
    ''' "xaxbx", j takes 2, 4 and 6 and yields "ab"; position 6 is past the end and adds nothing.
    ''' </summary>
    Public Shared Function 解密(ByVal SourceStr As String, ByVal myKey As String) As String
        Try
            Dim [cStr] As String = AES解密(SourceStr, myKey)
            Dim 明文 As String = ""
            For j As Integer = 2 To [cStr].Length + 1 Step 2
                明文 = 明文 & Mid([cStr], j, 1)
            Next
            Return 明文
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Key and IV are the UTF-8 bytes of the given strings, so each must give a size DES accepts,
    ''' or the setter throws and "" is returned.
    ''' </summary>
    Private Shared Function DES加密(ByVal SourceStr As String, ByVal myKey As String, ByVal myIV As String) As String
        Try
            Dim des As New DESCryptoServiceProvider
            Dim ibytes() As Byte = Encoding.Default.GetBytes(SourceStr)
            des.Key = Encoding.UTF8.GetBytes(myKey)
            des.IV = Encoding.UTF8.GetBytes(myIV)
            Dim ms As New MemoryStream
            Dim cst As New CryptoStream(ms, des.CreateEncryptor, CryptoStreamMode.Write)
            Dim sw As New StreamWriter(cst)
            sw.Write(SourceStr)
            sw.Flush()
            ' FlushFinalBlock writes the padded last block; without it the output would be cut
            ' short.
            cst.FlushFinalBlock()
            ms.Flush()
            ' GetBuffer can be longer than the data, so only ms.Length bytes are encoded.
            Return Convert.ToBase64String(ms.GetBuffer, 0, CInt(ms.Length))
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Private Shared Function DES解密(ByVal SourceStr As String, ByVal myKey As String, ByVal myIV As String) As String
        Try
            Dim des As New DESCryptoServiceProvider
            des.Key = Encoding.UTF8.GetBytes(myKey)
            des.IV = Encoding.UTF8.GetBytes(myIV)
            Dim ibytes() As Byte = Convert.FromBase64String(SourceStr)
            Dim ms As New MemoryStream(ibytes)
            Dim cst As New CryptoStream(ms, des.CreateDecryptor, CryptoStreamMode.Read)
            Dim sr As New StreamReader(cst)
            Return sr.ReadToEnd
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Derives a 32-byte AES key from the MD5 of the ASCII password and encrypts the UTF-8 text in
    ''' ECB mode, so no IV is involved. It returns Base64, or "" on error.
    ''' </summary>
    Private Shared Function AES加密(ByVal input As String, ByVal pass As String) As String
        Dim AES As New RijndaelManaged
        Dim Hash_AES As New MD5CryptoServiceProvider
        Dim hash As String = ""
        Try
            Dim temp As Byte() = New Byte(31) {}
            Dim passHash As Byte() = Hash_AES.ComputeHash(ASCIIEncoding.ASCII.GetBytes(pass))
            Array.Copy(passHash, 0, temp, 0, 16)
            ' The second copy starts at index 15 and overwrites byte 15. Key bytes 0–14 are hash
            ' bytes 0–14, bytes 15–30 are hash bytes 0–15, and byte 31 stays 0.
            Array.Copy(passHash, 0, temp, 15, 16)
            AES.Key = temp
            AES.Mode = Security.Cryptography.CipherMode.ECB
            Dim DESEncrypter As ICryptoTransform = AES.CreateEncryptor
            Dim Buffer As Byte() = Encoding.UTF8.GetBytes(input)
            hash = Convert.ToBase64String(DESEncrypter.TransformFinalBlock(Buffer, 0, Buffer.Length))
            Return hash
        Catch ex As Exception
            Return hash
        End Try
    End Function

    ''' <summary>
    ''' Uses the same key derivation as AES加密, so the same password is needed to decrypt. Bad Base64
    ''' or a padding failure returns "".
    ''' </summary>
    Private Shared Function AES解密(ByVal input As String, ByVal pass As String) As String
        Dim AES As New RijndaelManaged
        Dim Hash_AES As New MD5CryptoServiceProvider
        Dim hash As String = ""
        Try
            Dim temp As Byte() = New Byte(31) {}
            Dim passHash As Byte() = Hash_AES.ComputeHash(ASCIIEncoding.ASCII.GetBytes(pass))
            Array.Copy(passHash, 0, temp, 0, 16)
            Array.Copy(passHash, 0, temp, 15, 16)
            AES.Key = temp
            AES.Mode = Security.Cryptography.CipherMode.ECB
            Dim DESDecrypter As ICryptoTransform = AES.CreateDecryptor
            Dim Buffer As Byte() = Convert.FromBase64String(input)
            hash = Encoding.UTF8.GetString(DESDecrypter.TransformFinalBlock(Buffer, 0, Buffer.Length))
            Return hash
        Catch ex As Exception
            Return hash
        End Try
    End Function

End Class
