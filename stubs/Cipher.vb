' Stand-in for the cipher library that the form imports (the real one is a Windows DLL that
' can't be had here): only the members that the form calls. The ciphers, modes and padding
' schemes are BouncyCastle's; this file checks the input and reports failures as the form expects.
Imports Org.BouncyCastle.Crypto
Imports Org.BouncyCastle.Crypto.Engines
Imports Org.BouncyCastle.Crypto.Modes
Imports Org.BouncyCastle.Crypto.Paddings
Imports Org.BouncyCastle.Crypto.Parameters

Public Enum Mode
    ECB
    CBC
    CTR
    CFB
    OFB
End Enum

Public Enum Padding
    [Default]
    NoPad
    Pkcs5
    OneAndZeroes
    AnsiX923
    W3CPadding
End Enum

Public Enum CipherAlgorithm
    Tdea
    Aes128
    Aes192
    Aes256
End Enum

Public NotInheritable Class Cipher
    ''' <summary>Pads hex to whole blocks of the algorithm by the scheme; NoPad leaves it as it is.</summary>
    Public Shared Function Pad(inputHex As String, algorithm As CipherAlgorithm, scheme As Padding) As String
        Dim data As Byte() = Nothing
        If Not Cnv.TryFromHex(inputHex, data) Then Return General.Fail(General.BadHex)
        Dim padding As IBlockCipherPadding = PaddingOf(scheme)
        If padding Is Nothing Then Return inputHex
        Dim blockLen As Integer = If(algorithm = CipherAlgorithm.Tdea, 8, 16)
        Dim padded(data.Length - data.Length Mod blockLen + blockLen - 1) As Byte
        data.CopyTo(padded, 0)
        padding.AddPadding(padded, data.Length)
        Return Cnv.HexFromBytes(padded)
    End Function

    ''' <summary>Strips the padding from the last block; where it is not valid, returns the input unchanged.</summary>
    Public Shared Function Unpad(inputHex As String, algorithm As CipherAlgorithm, scheme As Padding) As String
        Dim data As Byte() = Nothing
        Dim padding As IBlockCipherPadding = PaddingOf(scheme)
        Dim blockLen As Integer = If(algorithm = CipherAlgorithm.Tdea, 8, 16)
        If padding Is Nothing OrElse Not Cnv.TryFromHex(inputHex, data) OrElse data.Length = 0 OrElse data.Length Mod blockLen <> 0 Then
            Return inputHex
        End If
        Try
            Dim count As Integer = padding.PadCount(data.Skip(data.Length - blockLen).ToArray())
            Return inputHex.Substring(0, inputHex.Length - 2 * count)
        Catch ex As InvalidCipherTextException
            Return inputHex
        End Try
    End Function

    Private Shared Function PaddingOf(scheme As Padding) As IBlockCipherPadding
        Dim result As IBlockCipherPadding
        Select Case scheme
            Case Padding.NoPad : Return Nothing
            Case Padding.OneAndZeroes : result = New ISO7816d4Padding()
            Case Padding.AnsiX923 : result = New X923Padding()
            ' Random bytes, then the count.
            Case Padding.W3CPadding : result = New ISO10126d2Padding()
            Case Else : result = New Pkcs7Padding()
        End Select
        result.Init(Nothing)
        Return result
    End Function

    ''' <summary>
    ''' Runs the engine in the mode over hex input, hex out. On failure returns "" and sets the error code.
    ''' ECB takes no IV; the other modes take one block. ECB and CBC take whole blocks only; CTR, CFB and
    ''' OFB take any length and give back as many bytes.
    ''' </summary>
    Friend Shared Function Run(engine As IBlockCipher, forEncryption As Boolean, inputHex As String, keyHex As String,
                               cipherMode As Mode, ivHex As String, minKeyBytes As Integer, maxKeyBytes As Integer) As String
        Dim data As Byte() = Nothing, key As Byte() = Nothing, iv As Byte() = Nothing
        If Not Cnv.TryFromHex(inputHex, data) OrElse Not Cnv.TryFromHex(keyHex, key) Then Return General.Fail(General.BadHex)
        If data.Length = 0 Then Return General.Fail(General.NoData)
        If key.Length < minKeyBytes OrElse key.Length > maxKeyBytes Then Return General.Fail(General.BadKeyLength)
        Dim blockLen As Integer = engine.GetBlockSize()
        If (cipherMode = Mode.ECB OrElse cipherMode = Mode.CBC) AndAlso data.Length Mod blockLen <> 0 Then
            Return General.Fail(General.NotWholeBlocks)
        End If
        Dim parameters As ICipherParameters = New KeyParameter(key)
        Dim blockMode As IBlockCipherMode
        Select Case cipherMode
            Case Mode.ECB : blockMode = New EcbBlockCipher(engine)
            Case Mode.CBC : blockMode = New CbcBlockCipher(engine)
            Case Mode.CTR : blockMode = New SicBlockCipher(engine)
            Case Mode.CFB : blockMode = New CfbBlockCipher(engine, blockLen * 8)
            Case Else : blockMode = New OfbBlockCipher(engine, blockLen * 8)
        End Select
        If cipherMode <> Mode.ECB Then
            If Not Cnv.TryFromHex(ivHex, iv) Then Return General.Fail(General.BadHex)
            If iv.Length <> blockLen Then Return General.Fail(General.BadIVLength)
            parameters = New ParametersWithIV(parameters, iv)
        End If
        Dim buffered As New BufferedBlockCipher(blockMode)
        buffered.Init(forEncryption, parameters)
        Return Cnv.HexFromBytes(buffered.DoFinal(data))
    End Function
End Class

Public NotInheritable Class Des
    Public Shared Function Encrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New DesEngine(), True, inputHex, keyHex, cipherMode, ivHex, 8, 8)
    End Function

    Public Shared Function Decrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New DesEngine(), False, inputHex, keyHex, cipherMode, ivHex, 8, 8)
    End Function
End Class

Public NotInheritable Class Tdea
    Public Shared Function Encrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New DesEdeEngine(), True, inputHex, keyHex, cipherMode, ivHex, 24, 24)
    End Function

    Public Shared Function Decrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New DesEdeEngine(), False, inputHex, keyHex, cipherMode, ivHex, 24, 24)
    End Function
End Class

Public NotInheritable Class Aes128
    Public Shared Function Encrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New AesEngine(), True, inputHex, keyHex, cipherMode, ivHex, 16, 16)
    End Function

    Public Shared Function Decrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New AesEngine(), False, inputHex, keyHex, cipherMode, ivHex, 16, 16)
    End Function
End Class

Public NotInheritable Class Aes192
    Public Shared Function Encrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New AesEngine(), True, inputHex, keyHex, cipherMode, ivHex, 24, 24)
    End Function

    Public Shared Function Decrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New AesEngine(), False, inputHex, keyHex, cipherMode, ivHex, 24, 24)
    End Function
End Class

Public NotInheritable Class Aes256
    Public Shared Function Encrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New AesEngine(), True, inputHex, keyHex, cipherMode, ivHex, 32, 32)
    End Function

    Public Shared Function Decrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New AesEngine(), False, inputHex, keyHex, cipherMode, ivHex, 32, 32)
    End Function
End Class

''' <summary>Blowfish takes a key of 4 to 56 bytes (32 to 448 bits).</summary>
Public NotInheritable Class Blowfish
    Public Shared Function Encrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New BlowfishEngine(), True, inputHex, keyHex, cipherMode, ivHex, 4, 56)
    End Function

    Public Shared Function Decrypt(inputHex As String, keyHex As String, cipherMode As Mode, ivHex As String) As String
        Return Cipher.Run(New BlowfishEngine(), False, inputHex, keyHex, cipherMode, ivHex, 4, 56)
    End Function
End Class
