' Hashes a string with MD5 after encoding it with the system default code page, so the same text
' can hash differently on machines with different code pages.
Imports System.Security.Cryptography

Public Class md5base
    ''' <summary>
    ''' 获取32位大写的md5方法
    ''' </summary>
    ''' <param name="input">被加密的字符串</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetMD5Hash(ByVal input As String) As String
        Dim md5Hasher As System.Security.Cryptography.MD5 = New MD5CryptoServiceProvider()
        Dim data As Byte() = md5Hasher.ComputeHash(Text.Encoding.Default.GetBytes(input))
        ' Each hash byte becomes one Char of the same code, so the result is 16 characters, not
        ' hex text.
        Dim tempChar(data.Length - 1) As Char
        Array.Copy(data, tempChar, data.Length)
        Return New String(tempChar)
    End Function

    Public Shared Function MD5(ByVal encypStr As String) As String
        Dim md5Hasher As New MD5CryptoServiceProvider()
        Dim array() As Byte
        array = System.Text.Encoding.Default.GetBytes(encypStr)
        array = md5Hasher.ComputeHash(array)
        Dim sb As New System.Text.StringBuilder
        Dim by As Byte
        For Each by In array
            ' Each byte becomes two uppercase hex digits; for example 10 becomes "0A", giving 32
            ' characters.
            sb.Append(by.ToString("x2").ToUpper())
        Next
        Return sb.ToString
    End Function


End Class
