' Stand-in for the maker's cspClickCrypt library (which can't be had here), written from the callers in src.
Imports System.Security.Cryptography
Imports System.Text

Namespace cspClickCrypt

    ' Password digests: upper-case hex of the hash of the UTF-8 text. APPPATH is accepted as the
    ' callers pass it and is not used.
    Public Class clsClickCrypt

        Public Function encryptFromMD5(src As String, APPPATH As String) As String
            Using h As MD5 = MD5.Create()
                Return HexOf(h.ComputeHash(Encoding.UTF8.GetBytes(src & "")))
            End Using
        End Function

        Public Function encryptFromSha256(src As String, APPPATH As String) As String
            Using h As SHA256 = SHA256.Create()
                Return HexOf(h.ComputeHash(Encoding.UTF8.GetBytes(src & "")))
            End Using
        End Function

        Public Function encryptFromSha512(src As String, APPPATH As String) As String
            Using h As SHA512 = SHA512.Create()
                Return HexOf(h.ComputeHash(Encoding.UTF8.GetBytes(src & "")))
            End Using
        End Function

        Private Function HexOf(bytes As Byte()) As String
            Dim sb As New StringBuilder(bytes.Length * 2)
            For Each b As Byte In bytes
                sb.Append(b.ToString("X2"))
            Next
            Return sb.ToString()
        End Function

    End Class

End Namespace
