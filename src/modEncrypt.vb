Imports System
Imports System.Text
Imports System.Windows
Imports System.Security

Module modEncrypt 'MD5 Encryption
    ''' <summary>
    ''' Hashes the UTF-16 little-endian bytes of s with MD5 and returns the 16 bytes as uppercase
    ''' hex pairs joined by hyphens, 47 characters in total.
    ''' </summary>
    Public Function HashData(ByVal s As String) As String
        Dim byteSource() As Byte
        Dim byteHash() As Byte
        byteSource = New UnicodeEncoding().GetBytes(s)
        byteHash = New System.Security.Cryptography.MD5CryptoServiceProvider().ComputeHash(byteSource)

        Return System.BitConverter.ToString(byteHash)
    End Function 'HashData
End Module
