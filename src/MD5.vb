' Hashes a file's bytes with MD5 and returns the digest as lowercase hexadecimal; GetMD5Hash
' streams the opened file into the hasher, and ByteArrayToString formats the result.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Module MD5
    Public Function GetMD5Hash(ByVal filepath As String) As String
        Using f = New System.IO.FileStream(filepath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Using hasher = New MD5CryptoServiceProvider
                Return ByteArrayToString(hasher.ComputeHash(f))
            End Using
        End Using
    End Function

    Private Function ByteArrayToString(ByVal arrInput() As Byte) As String
        Dim sb As New System.Text.StringBuilder(arrInput.Length * 2)
        For i As Integer = 0 To arrInput.Length - 1
            ' X2 pads each byte to two hex digits, so the byte 10 becomes 0A.
            sb.Append(arrInput(i).ToString("X2"))
        Next
        Return sb.ToString().ToLower
    End Function
End Module
