' Stand-in for the cipher library that the form imports (the real one is a Windows DLL that
' can't be had here): secure random bytes, from BouncyCastle's SecureRandom.
Imports Org.BouncyCastle.Security

Public NotInheritable Class Rng
    ''' <summary>nBytes of secure random bytes in hex; a seed string, where given, is mixed in.</summary>
    Public Shared Function KeyHex(nBytes As Integer, seed As String) As String
        Dim random As New SecureRandom()
        If Not String.IsNullOrEmpty(seed) Then
            ' SetSeed adds to the generator's own seed rather than replacing it.
            random.SetSeed(Text.Encoding.UTF8.GetBytes(seed))
        End If
        Return Cnv.HexFromBytes(SecureRandom.GetNextBytes(random, nBytes))
    End Function

    Public Shared Function NonceHex(nBytes As Integer) As String
        Return KeyHex(nBytes, "")
    End Function

    ''' <summary>Asks the user to type some random characters and mixes them in.</summary>
    Public Shared Function HexWithPrompt(nBytes As Integer) As String
        Dim typed As String = InputBox("Type some random characters, then press OK.", "Random key")
        Return KeyHex(nBytes, typed)
    End Function
End Class
