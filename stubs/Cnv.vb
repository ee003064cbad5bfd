' Stand-in for the cipher library that the form imports (the real one is a Windows DLL that
' can't be had here): conversions between text, hex and base64.
Imports HexEncoder = Org.BouncyCastle.Utilities.Encoders.Hex

Public NotInheritable Class Cnv
    ' Text is taken byte for byte, so that any byte, ciphertext too, is one character and back.
    Private Shared ReadOnly Latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)

    Public Shared Function ToHex(text As String) As String
        Return HexFromBytes(Latin1.GetBytes(text))
    End Function

    Public Shared Function StringFromHex(inputHex As String) As String
        Dim data As Byte() = Nothing
        If Not TryFromHex(inputHex, data) Then Return ""
        Return Latin1.GetString(data)
    End Function

    Public Shared Function Base64FromHex(inputHex As String) As String
        Dim data As Byte() = Nothing
        If Not TryFromHex(inputHex, data) Then Return ""
        Return Convert.ToBase64String(data)
    End Function

    Friend Shared Function HexFromBytes(data As Byte()) As String
        Return HexEncoder.ToHexString(data).ToUpperInvariant()
    End Function

    ''' <summary>False where the input is not whole bytes of hex digits.</summary>
    Friend Shared Function TryFromHex(inputHex As String, ByRef data As Byte()) As Boolean
        If inputHex Is Nothing OrElse inputHex.Length Mod 2 <> 0 OrElse Not inputHex.All(AddressOf Uri.IsHexDigit) Then
            Return False
        End If
        data = HexEncoder.Decode(inputHex)
        Return True
    End Function
End Class
