''' <summary>
''' Rebuilds a string by subtracting a rolling key from each character code, masked to 16 bits; the
''' key grows by 1789 per character.
''' </summary>
Friend Class StringDecryptor
    Public Shared Function DecryptString(ByVal text As String, ByVal key As Integer) As String
        Dim source As String = text
        Dim chars As Char() = source.ToCharArray()
        Dim index As Integer = 0
        While index < chars.Length
            chars(index) = ChrW((AscW(chars(index)) - key) And &HFFFF)
            key += 1789
            index += 1
        End While
        Return New String(chars)
    End Function
End Class
