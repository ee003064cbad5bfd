' Tests drive the program's frmCryptoSys the way a user would. Each one opens the form through
' OnForm, picks algorithm, mode, padding and formats by radio button name with Choose, fills text
' boxes and presses buttons. It then reads back the boxes the form filled. Expected values come
' from published test vectors or from the library's General and Cipher classes. AnswerBox closes
' any modal box the form raises and returns its title and message. AssertLibraryError reads
' General's last error code after that box closes, so it must run right after the failing press.
Imports CryptoSysAPI

''' <summary>The form's jobs, each driven through the form: start, keys and IVs, encrypt, decrypt.</summary>
Public Class FormTests
    ''' <summary>
    ''' FIPS 197's 16-byte AES key; being one AES block long, it also serves as the IV in the CBC,
    ''' CFB and OFB vectors below.
    ''' </summary>
    Private Const FipsKey As String = "000102030405060708090A0B0C0D0E0F"
    Private Const FipsPlain As String = "00112233445566778899AABBCCDDEEFF"
    Private Const Sp800Key As String = "2B7E151628AED2A6ABF7158809CF4F3C"
    ''' <summary>
    ''' 21 bytes (42 hex digits): one AES block and 5 bytes over. CTR, CFB and OFB take it as it is
    ''' and give back 21 bytes. CBC needs whole blocks, so its case appends 11 more bytes to make
    ''' 32.
    ''' </summary>
    Private Const Sp800Plain As String = "6BC1BEE22E409F96E93D7E117393172AAE2D8A571E"

    <Fact>
    Public Sub Start_ShowsTheLibrarysVersionPlatformAndCompileTime()
        OnForm(Sub(form)
                   Assert.True(form.Visible)
                   ' The expected label is built from General itself, so the test holds whatever
                   ' version, platform or build time the library reports.
                   Assert.Equal("Core DLL Version: " & General.Version() & " (" & General.Platform() & ") [" & General.CompileTime() & "]",
                                form.lblVersion.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Each case expects the active key to be fitted to the algorithm's key length. Short keys are
    ''' right-filled with zero bytes and long ones cut, as "ABCD" becomes 16 bytes for AES-128 and
    ''' 10 bytes become 8 for DES. Blowfish keeps any length it is given: 5 bytes stay 5, and the
    ''' odd digit of "01234" is dropped, leaving 2 bytes. An empty alpha key becomes 16 zero bytes.
    ''' Encrypt is enabled even for the 2-byte key, which the library later rejects.
    ''' </summary>
    <Theory>
    <InlineData("optAES128", "optHexKey", "ABCD", "ABCD0000000000000000000000000000")>
    <InlineData("optDES", "optHexKey", "0123456789ABCDEF0123", "0123456789ABCDEF")>
    <InlineData("optAES256", "optAlphaKey", "abc", "616263" & "0000000000000000000000000000000000000000000000000000000000")>
    <InlineData("optBLF", "optHexKey", "0123456789", "0123456789")>
    <InlineData("optBLF", "optHexKey", "01234", "0123")>
    <InlineData("optBLF", "optAlphaKey", "", "00000000000000000000000000000000")>
    Public Sub SetActiveKey_MakesTheKeyTheAlgorithmsLength(algorithm As String, keyFormat As String, key As String, activeKey As String)
        OnForm(Sub(form)
                   Choose(form, algorithm, keyFormat)
                   form.txtKey.Text = key
                   form.cmdSetKey.PerformClick()
                   Assert.Equal(activeKey, form.txtKeyAsString.Text)
                   Assert.True(form.cmdEncrypt.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub SetActiveKey_MakesTheIVOneBlock_OrEmptyInEcb()
        ' The IV follows the key's rule by the block length: 3 bytes become 8 for DES, and 18
        ' bytes are cut to AES's 16. In ECB it is emptied, as Cipher.Run takes no IV there.
        OnForm(Sub(form)
                   Choose(form, "optDES", "optModeCBC")
                   form.txtIV.Text = "ABCDEF"
                   form.cmdSetKey.PerformClick()
                   Assert.Equal("ABCDEF0000000000", form.txtIVAsString.Text)
                   Choose(form, "optAES128")
                   form.txtIV.Text = "00112233445566778899AABBCCDDEEFF0011"
                   form.cmdSetKey.PerformClick()
                   Assert.Equal("00112233445566778899AABBCCDDEEFF", form.txtIVAsString.Text)
                   Choose(form, "optModeECB")
                   form.cmdSetKey.PerformClick()
                   Assert.Equal("", form.txtIVAsString.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SetActiveKey_WarnsOfAKeyThatIsNotHex_AndSetsNothing()
        OnForm(Sub(form)
                   form.txtKey.Text = "XYZ"
                   ' AnswerBox returns the box's title, then ": ", then its message, so "Invalid
                   ' data" is the title.
                   Assert.Equal("Invalid data: Key is not valid hex", AnswerBox(AddressOf form.cmdSetKey.PerformClick))
                   Assert.Equal("", form.txtKeyAsString.Text)
                   Assert.False(form.cmdEncrypt.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub GenerateRandomKey_GivesANewHexKeyOfTheAlgorithmsLength()
        OnForm(Sub(form)
                   ' TDEA takes 24 bytes, 48 hex digits. Alpha key format is chosen first to show
                   ' that a generated key switches the form to hex.
                   Choose(form, "optTDEA", "optAlphaKey")
                   form.cmdGenKey.PerformClick()
                   Dim first As String = form.txtKey.Text
                   Assert.Matches("^[0-9A-F]{48}$", first)
                   Assert.True(form.optHexKey.Checked)
                   Assert.True(form.cmdEncrypt.Enabled)
                   form.cmdGenKey.PerformClick()
                   ' Each key is 24 fresh random bytes, so two presses giving the same key would
                   ' mean the generator is not being used.
                   Assert.NotEqual(first, form.txtKey.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub GenerateKeyWithUserPrompt_AsksForCharacters_ThenGivesTheKey()
        OnForm(Sub(form)
                   Choose(form, "optAES256")
                   ' The typed characters answer the prompt box and are mixed into the random
                   ' seed; a null result would mean no box came.
                   Assert.NotNull(AnswerBox(AddressOf form.cmdGenKeyPrompt.PerformClick, "qpwoeiruty"))
                   Assert.Matches("^[0-9A-F]{64}$", form.txtKey.Text)
                   Assert.Equal(form.txtKey.Text, form.txtKeyAsString.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub GenerateRandomIV_GivesOneBlockOfHex()
        OnForm(Sub(form)
                   ' Under the form's starting algorithm the IV is 16 bytes (32 hex); Blowfish's
                   ' block is 8 bytes, so 16 hex.
                   form.cmdGenIV.PerformClick()
                   Assert.Matches("^[0-9A-F]{32}$", form.txtIV.Text)
                   Choose(form, "optBLF")
                   form.cmdGenIV.PerformClick()
                   Assert.Matches("^[0-9A-F]{16}$", form.txtIV.Text)
                   Assert.Equal(form.txtIV.Text, form.txtIVAsString.Text)
               End Sub)
    End Sub

    ' FIPS 197 appendix C for AES, the DES and TDEA examples of FIPS 46 and SP 800-67 and Blowfish's own,
    ' in ECB; SP 800-38A's AES-128 examples in the other modes: CBC on two blocks, the rest on a block and a part.
    <Theory>
    <InlineData("optAES128", "optModeECB", FipsKey, "", FipsPlain, "69C4E0D86A7B0430D8CDB78070B4C55A")>
    <InlineData("optAES192", "optModeECB", FipsKey & "1011121314151617", "", FipsPlain, "DDA97CA4864CDFE06EAF70A0EC0D7191")>
    <InlineData("optAES256", "optModeECB", FipsKey & "101112131415161718191A1B1C1D1E1F", "", FipsPlain, "8EA2B7CA516745BFEAFC49904B496089")>
    <InlineData("optDES", "optModeECB", "133457799BBCDFF1", "", "0123456789ABCDEF", "85E813540F0AB405")>
    <InlineData("optTDEA", "optModeECB", "0123456789ABCDEF23456789ABCDEF01456789ABCDEF0123", "", "5468652071756663", "A826FD8CE53B855F")>
    <InlineData("optBLF", "optModeECB", "0000000000000000", "", "0000000000000000", "4EF997456198DD78")>
    <InlineData("optAES128", "optModeCBC", Sp800Key, FipsKey, Sp800Plain & "03AC9C9EB76FAC45AF8E51", "7649ABAC8119B246CEE98E9B12E9197D5086CB9B507219EE95DB113A917678B2")>
    <InlineData("optAES128", "optModeCFB", Sp800Key, FipsKey, Sp800Plain, "3B3FD92EB72DAD20333449F8E83CFB4AC8A64537A0")>
    <InlineData("optAES128", "optModeOFB", Sp800Key, FipsKey, Sp800Plain, "3B3FD92EB72DAD20333449F8E83CFB4A7789508D16")>
    <InlineData("optAES128", "optModeCTR", Sp800Key, "F0F1F2F3F4F5F6F7F8F9FAFBFCFDFEFF", Sp800Plain, "874D6191B620E3261BEF6864990DB6CE9806F66B79")>
    Public Sub Encrypt_MatchesThePublishedVector_AndDecryptsBack(algorithm As String, mode As String, key As String, iv As String, plain As String, cipher As String)
        ' NoPad keeps each vector at its exact length, so the ciphertext can be compared byte for
        ' byte. Hex plain-text format makes the form take the vector as bytes rather than
        ' characters.
        OnForm(Sub(form)
                   Choose(form, algorithm, mode, "optNoPad", "optPTHex")
                   form.txtKey.Text = key
                   form.txtIV.Text = iv
                   form.txtPlain.Text = plain
                   form.cmdSetKey.PerformClick()
                   form.cmdEncrypt.PerformClick()
                   Assert.Equal(cipher, form.txtCipherHex.Text)
                   ' The base64 box must hold the same bytes. BitConverter.ToString gives
                   ' upper-case hex pairs joined by dashes, and removing the dashes makes it
                   ' comparable.
                   Assert.Equal(cipher, BitConverter.ToString(Convert.FromBase64String(form.txtCipher64.Text)).Replace("-", ""))
                   form.cmdDecrypt.PerformClick()
                   Assert.Equal(plain, form.txtDecryptHex.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' "Hello" is 5 bytes, so one 8-byte DES block needs 3 bytes of padding, written by each scheme
    ''' in its own way. W3C's filler bytes are random, so only the final count 03 is fixed.
    ''' </summary>
    <Theory>
    <InlineData("optPad", "^48656C6C6F030303$")>
    <InlineData("optPad1Zero", "^48656C6C6F800000$")>
    <InlineData("optPadX923", "^48656C6C6F000003$")>
    <InlineData("optPadW3C", "^48656C6C6F[0-9A-F]{4}03$")>
    Public Sub EncryptAlphaText_PadsByTheScheme_AndDecryptsBack(padding As String, inputBlock As String)
        OnForm(Sub(form)
                   Choose(form, "optDES", "optModeCBC", padding)
                   ' Random key and IV leave the ciphertext unpredictable, so only its length is
                   ' checked: 16 hex digits, one DES block. The padded input block and the round
                   ' trip are checked exactly.
                   form.cmdGenKey.PerformClick()
                   form.cmdGenIV.PerformClick()
                   form.txtPlain.Text = "Hello"
                   form.cmdEncrypt.PerformClick()
                   Assert.Matches(inputBlock, form.txtInputBlock.Text)
                   Assert.Equal(16, form.txtCipherHex.Text.Length)
                   form.cmdDecrypt.PerformClick()
                   Assert.Equal("Hello", form.txtDecrypt.Text)
                   Assert.Equal("48656C6C6F", form.txtDecryptHex.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Encrypt_WarnsOfPlainTextThatIsNotHex()
        OnForm(Sub(form)
                   Choose(form, "optPTHex")
                   form.cmdGenKey.PerformClick()
                   form.txtPlain.Text = "48656C6CZZ"
                   ' The form's own check rejects the plain text and leaves the ciphertext box
                   ' empty.
                   Assert.Equal("Invalid data: Invalid hex in plain text", AnswerBox(AddressOf form.cmdEncrypt.PerformClick))
                   Assert.Equal("", form.txtCipherHex.Text)
               End Sub)
    End Sub

    ''' <summary>Presses the button and expects the library's error box, with the code and its message.</summary>
    Private Shared Sub AssertLibraryError(press As Action)
        ' The box closes before the code is read, and General keeps the code until the next
        ' failure, so the code shown is still the current one.
        Dim box As String = AnswerBox(press)
        Dim code As Integer = General.ErrorCode()
        Assert.NotEqual(0, code)
        ' The expected box text is built from the code and General.ErrorLookup, so any of the
        ' library's codes will match.
        Assert.Equal("CryptoSys Error: CryptoSys error " & code & " has occurred: " & Environment.NewLine & Environment.NewLine & General.ErrorLookup(code), box)
    End Sub

    <Fact>
    Public Sub LibraryFailures_ShowTheErrorBoxWithCodeAndMessage()
        OnForm(Sub(form)
                   ' The three failures differ, so the set must end with three distinct codes.
                   Dim codes As New HashSet(Of Integer)
                   ' ECB with no padding on a part block
                   Choose(form, "optNoPad", "optPTHex")
                   form.cmdGenKey.PerformClick()
                   ' 5 bytes in ECB with no padding is not a whole number of blocks.
                   form.txtPlain.Text = "48656C6C6F"
                   AssertLibraryError(AddressOf form.cmdEncrypt.PerformClick)
                   Assert.Equal("", form.txtCipherHex.Text)
                   codes.Add(General.ErrorCode())
                   ' A Blowfish key shorter than 4 bytes
                   Choose(form, "optBLF", "optModeCTR")
                   ' The key is typed but not set. "ABCD" is 2 bytes, below Blowfish's 4-byte
                   ' minimum.
                   form.txtKey.Text = "ABCD"
                   AssertLibraryError(AddressOf form.cmdEncrypt.PerformClick)
                   codes.Add(General.ErrorCode())
                   ' Ciphertext that isn't hex
                   form.txtKey.Text = "ABCDEF01"
                   form.txtCipherHex.Text = "ZZ"
                   AssertLibraryError(AddressOf form.cmdDecrypt.PerformClick)
                   Assert.Equal("", form.txtDecryptHex.Text)
                   codes.Add(General.ErrorCode())
                   Assert.Equal(3, codes.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Decrypt_TakesCiphertextPastedIntoTheHexBox()
        OnForm(Sub(form)
                   ' Under the starting algorithm and mode, FIPS 197's AES-128 ciphertext must
                   ' decrypt to FipsPlain. Pasting it straight into the hex box, with no encrypt
                   ' first, must be enough. NoPad leaves the full 16 bytes in both output boxes.
                   Choose(form, "optNoPad")
                   form.txtKey.Text = FipsKey
                   form.cmdSetKey.PerformClick()
                   form.txtCipherHex.Text = "69C4E0D86A7B0430D8CDB78070B4C55A"
                   form.cmdDecrypt.PerformClick()
                   Assert.Equal(FipsPlain, form.txtOutputBlock.Text)
                   Assert.Equal(FipsPlain, form.txtDecryptHex.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Decrypt_WarnsOfNoCiphertext_AndOfInvalidPadding()
        OnForm(Sub(form)
                   form.txtKey.Text = FipsKey
                   form.cmdSetKey.PerformClick()
                   ' The ciphertext box is still empty, as no encryption has run yet.
                   Assert.Equal("Invalid data: ERROR: No ciphertext to decrypt!", AnswerBox(AddressOf form.cmdDecrypt.PerformClick))
                   form.txtPlain.Text = "Hello"
                   ' Under the starting padding, "Hello" becomes one padded 16-byte block, 32 hex
                   ' digits.
                   form.cmdEncrypt.PerformClick()
                   ' The last block changed: it decrypts to bytes that are not PKCS5 padding.
                   form.txtCipherHex.Text = form.txtCipherHex.Text.Substring(0, 30) & "00"
                   Assert.Equal("Invalid data: Decryption error - invalid padding bytes found", AnswerBox(AddressOf form.cmdDecrypt.PerformClick))
                   ' No plain text is shown when the padding check fails.
                   Assert.Equal("", form.txtDecryptHex.Text)
               End Sub)
    End Sub
End Class
