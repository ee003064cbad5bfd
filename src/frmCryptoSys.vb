' Runs a test bench for block ciphers in which the user picks an algorithm, mode, padding, key and
' IV with option buttons and text boxes, then encrypts and decrypts through the CryptoSysAPI
' library. All data passes to the library as hex strings. Plaintext is turned into hex or checked
' as hex, padded in ECB and CBC modes, and encrypted by the class for the chosen algorithm; the
' result is shown as hex, text and base64. Decryption reads the hex ciphertext box back, decrypts
' it, then strips the padding. SetKey and SetIV run first in each operation to fit the key and IV
' to the chosen algorithm, and every helper re-reads the checked options when called, so the
' form's controls are the only shared state.
Option Strict On

Imports CR = CryptoSysAPI.Cnv
Imports CR_C = CryptoSysAPI.Cipher
Imports CR_A128 = CryptoSysAPI.Aes128
Imports CR_A192 = CryptoSysAPI.Aes192
Imports CR_A256 = CryptoSysAPI.Aes256
Imports CR_D = CryptoSysAPI.Des
Imports CR_T = CryptoSysAPI.Tdea
Imports CR_B = CryptoSysAPI.Blowfish
Imports CR_R = CryptoSysAPI.Rng
Imports CR_G = CryptoSysAPI.General
Imports CR_MODE = CryptoSysAPI.Mode
Imports CR_PAD = CryptoSysAPI.Padding
Imports CR_ALG = CryptoSysAPI.CipherAlgorithm

''' <summary>
''' The form class holds the entry point, so the process lives exactly as long as this form's
''' message loop.
''' </summary>
Friend Class frmCryptoSys
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Line break used to separate the error code from its description in the library error box.
    ''' </summary>
    Private NL As String = Environment.NewLine
    ''' <summary>
    ''' Address opened by the help button through the shell's default handler.
    ''' </summary>
    Private Const HELP_URL As String = "http://www.cryptosys.net/test-bed.html"

    <STAThread()> _
    Public Shared Sub Main()
        ' Runs the project's default instance of this form, which is the same instance the
        ' handlers refer to.
        Application.Run(My.Forms.frmCryptoSys)
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        End
    End Sub

    'Here we work bytewise - why? because we want to generate the raw ciphertext
    Private Sub cmdEncrypt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEncrypt.Click
        ' Any exception from the library or the conversions ends up in one message box instead of
        ' ending the program.
        Try
            ' Set key and IV

            Dim strActiveKey As String = SetKey()
            ' SetKey returns an empty string only after it has rejected the key and shown its own
            ' message, so nothing further is done.
            If strActiveKey.Length = 0 Then Exit Sub
            Dim strActiveIV As String = SetIV()

            ' Clear other text boxes
            txtInputBlock.Text = ""
            txtCipher.Text = ""
            txtCipherHex.Text = ""
            txtCipher64.Text = ""

            ' Get plain text as hex, and ensure it is valid

            Dim strInputHex As String
            ' The text option converts the typed characters to hex; otherwise the box must already
            ' hold hex digits.
            If optPTAlpha.Checked Then
                ' If Ascii then do simple conversion
                strInputHex = CR.ToHex(txtPlain.Text)
            Else
                If Not IsValidHex(txtPlain.Text) Then
                    DisplayInvalidError("Invalid hex in plain text")
                    Exit Sub
                End If
                strInputHex = txtPlain.Text
            End If

            ' Add padding if required
            If NeedPadding() Then
                ' Padding is applied here rather than by the library call, so the input block box
                ' shows exactly the bytes that are enciphered.
                strInputHex = AddPadding(strInputHex)
            End If

            ' Display input block
            txtInputBlock.Text = strInputHex

            ' Encrypt to get cipher
            Dim strCipherHex As String = ""

            ' Encrypt
            Dim enMode As CR_MODE = GetModeEnum()
            ' The option buttons are checked in order and the first checked one wins; if none is
            ' checked no branch runs and the empty result is reported below.
            If optDES.Checked Then
                strCipherHex = CR_D.Encrypt(strInputHex, strActiveKey, enMode, strActiveIV)
            ElseIf optTDEA.Checked Then
                strCipherHex = CR_T.Encrypt(strInputHex, strActiveKey, enMode, strActiveIV)
            ElseIf optAES128.Checked Then
                strCipherHex = CR_A128.Encrypt(strInputHex, strActiveKey, enMode, strActiveIV)
            ElseIf optAES192.Checked Then
                strCipherHex = CR_A192.Encrypt(strInputHex, strActiveKey, enMode, strActiveIV)
            ElseIf optAES256.Checked Then
                strCipherHex = CR_A256.Encrypt(strInputHex, strActiveKey, enMode, strActiveIV)
            ElseIf optBLF.Checked Then
                strCipherHex = CR_B.Encrypt(strInputHex, strActiveKey, enMode, strActiveIV)
            End If
            ' The library signals failure with an empty hex string, and the reason is then read
            ' from its last error code.
            If strCipherHex.Length = 0 Then
                DisplayCryptoSysError(CR_G.ErrorCode())
                Exit Sub
            End If

            ' Display
            txtCipherHex.Text = strCipherHex
            txtCipher.Text = CR.StringFromHex(strCipherHex)
            txtCipher64.Text = CR.Base64FromHex(strCipherHex)
            ' Decrypt is enabled only once there is ciphertext to work on.
            cmdDecrypt.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "System Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdDecrypt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDecrypt.Click

        Try
            Dim strKeyHex As String = SetKey()
            If strKeyHex.Length = 0 Then Exit Sub
            Dim strIVHex As String = SetIV()
            txtDecrypt.Text = ""
            txtDecryptHex.Text = ""
            txtOutputBlock.Text = ""
            ' Decryption starts from the hex ciphertext box, so any edits the user makes there are
            ' what is decrypted.
            Dim strCipher As String = txtCipherHex.Text
            If strCipher.Length = 0 Then
                DisplayInvalidError("ERROR: No ciphertext to decrypt!")
                Exit Sub
            End If

            ' Decrypt (bytewise)
            Dim strOutputHex As String = ""
            ' Mode, algorithm and padding are read again now, so they must match the choices made
            ' when encrypting or the output will differ.
            Dim enMode As CR_MODE = GetModeEnum()
            If optDES.Checked Then
                strOutputHex = CR_D.Decrypt(strCipher, strKeyHex, enMode, strIVHex)
            ElseIf optTDEA.Checked Then
                strOutputHex = CR_T.Decrypt(strCipher, strKeyHex, enMode, strIVHex)
            ElseIf optAES128.Checked Then
                strOutputHex = CR_A128.Decrypt(strCipher, strKeyHex, enMode, strIVHex)
            ElseIf optAES192.Checked Then
                strOutputHex = CR_A192.Decrypt(strCipher, strKeyHex, enMode, strIVHex)
            ElseIf optAES256.Checked Then
                strOutputHex = CR_A256.Decrypt(strCipher, strKeyHex, enMode, strIVHex)
            ElseIf optBLF.Checked Then
                strOutputHex = CR_B.Decrypt(strCipher, strKeyHex, enMode, strIVHex)
            End If
            If strOutputHex.Length = 0 Then
                DisplayCryptoSysError(CR_G.ErrorCode())
                Exit Sub
            End If

            ' Display output block
            txtOutputBlock.Text = strOutputHex
            ' Strip padding
            Dim strNoPadHex As String
            ' The padding check repeats the mode rule from encryption: only ECB and CBC with a
            ' padding option chosen are unpadded.
            If NeedPadding() Then
                strNoPadHex = StripPadding(strOutputHex)
                ' Fail if no padding found
                If strNoPadHex.Length = strOutputHex.Length Then
                    ' An unchanged length is taken as the library finding no valid padding, which
                    ' usually means a wrong key, IV, mode or padding choice.
                    DisplayInvalidError("Decryption error - invalid padding bytes found")
                    Exit Sub
                End If
            Else
                strNoPadHex = strOutputHex
            End If

            ' Display final decrypted text
            txtDecryptHex.Text = strNoPadHex
            txtDecrypt.Text = CR.StringFromHex(strNoPadHex)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "System Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdGenIV_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGenIV.Click
        GenerateIV()
    End Sub

    Private Sub cmdGenKey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGenKey.Click
        GenerateKey(False)
    End Sub

    Private Sub cmdGenKeyPrompt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGenKeyPrompt.Click
        GenerateKey(True)
    End Sub

    ''' <summary>
    ''' Generates a random key of the chosen algorithm's size; 8 bytes for DES, 24 for TDEA and
    ''' AES-192, 16 for AES-128, 32 for AES-256, and 16 otherwise, which includes Blowfish.
    ''' </summary>
    Private Sub GenerateKey(ByRef bPrompt As Boolean)
        Dim nBytes As Integer
        If optDES.Checked Then
            nBytes = 8
        ElseIf optTDEA.Checked Then
            nBytes = 24
        ElseIf optAES128.Checked Then
            nBytes = 16
        ElseIf optAES192.Checked Then
            nBytes = 24
        ElseIf optAES256.Checked Then
            nBytes = 32
        Else
            nBytes = 16
        End If
        Dim strKey As String
        If bPrompt Then
            strKey = CR_R.HexWithPrompt(nBytes)
        Else
            strKey = CR_R.KeyHex(nBytes, "")
        End If
        ' The key is hex, so the hex option is set to make SetKey read it as hex rather than
        ' convert the text again.
        optHexKey.Checked = True
        txtKey.Text = strKey
        txtKeyAsString.Text = strKey
        cmdEncrypt.Enabled = True
        cmdDecrypt.Enabled = True
        txtPlain.Focus()
    End Sub

    ''' <summary>
    ''' The nonce is exactly one block long, so SetIV later leaves it unchanged.
    ''' </summary>
    Private Sub GenerateIV()
        Dim nBlockLen As Integer
        nBlockLen = GetBlockLen()
        Dim strIV As String
        strIV = CR_R.NonceHex(nBlockLen)
        txtIV.Text = strIV
        txtIVAsString.Text = strIV
    End Sub

    ''' <summary>
    ''' Lets the user see the fitted key and IV in the display boxes without encrypting; the
    ''' returned strings are not used.
    ''' </summary>
    Private Sub cmdSetKey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetKey.Click
        SetKey()
        SetIV()
    End Sub

    ''' <summary>
    ''' Returns the key as hex sized for the algorithm, or an empty string after showing an error
    ''' when hex input is invalid.
    ''' </summary>
    Private Function SetKey() As String
        SetKey = ""
        ' Get key as a hex string
        Dim strKey As String
        If optHexKey.Checked Then
            If IsValidHex(txtKey.Text) Then
                strKey = txtKey.Text
            Else
                DisplayInvalidError("Key is not valid hex")
                txtKey.Focus()
                Exit Function
            End If
        Else
            strKey = CR.ToHex(txtKey.Text)
        End If
        ' Make the key the required number of bytes
        Dim nBytes As Integer
        If optDES.Checked Then
            nBytes = 8
        ElseIf optTDEA.Checked Then
            nBytes = 24
        ElseIf optAES128.Checked Then
            nBytes = 16
        ElseIf optAES192.Checked Then
            nBytes = 24
        ElseIf optAES256.Checked Then
            nBytes = 32
        Else
            ' For Blowfish the key keeps whatever whole number of bytes was entered, and an empty
            ' key falls back to 16 zero bytes below.
            nBytes = strKey.Length \ 2
        End If
        If nBytes = 0 Then
            nBytes = 16
        End If
        Dim nDiff As Integer
        ' Example: DES with hex key 0123456789ABCDEF0123 gives nDiff = 16 - 20 = -4, so the key is
        ' cut to its first 16 digits; a shorter key is filled with trailing zero digits instead.
        nDiff = nBytes * 2 - strKey.Length
        If nDiff > 0 Then
            strKey = strKey & New String("0"c, nDiff)
        ElseIf nDiff < 0 Then
            strKey = strKey.Substring(0, nBytes * 2)
        End If
        ' Display it in hex
        txtKeyAsString.Text = strKey
        cmdEncrypt.Enabled = True
        cmdDecrypt.Enabled = True
        txtPlain.Focus()
        Return (strKey)
    End Function

    ' If an IV required, fix length of input IV
    Private Function SetIV() As String
        SetIV = ""
        ' Get IV as a hex string
        Dim strIV As String
        If Not NeedIV() Then
            strIV = ""
            txtIVAsString.Text = strIV
            Exit Function
        End If
        strIV = txtIV.Text
        ' Make the IV the length of one block
        strIV = FixHexLength(strIV, GetBlockLen())
        ' Display it in hex
        txtIVAsString.Text = strIV
        SetIV = strIV
    End Function

    ''' <summary>
    ''' Example: an IV of ABCD for AES has nBytes = 16, so nDiff = 32 - 4 = 28 and 28 zero digits
    ''' are appended; longer input is truncated.
    ''' </summary>
    Private Function FixHexLength(ByRef strInputHex As String, ByRef nBytes As Integer) As String
        Dim nDiff As Integer
        nDiff = nBytes * 2 - strInputHex.Length
        If nDiff > 0 Then
            FixHexLength = strInputHex & New String("0"c, nDiff)
        ElseIf nDiff < 0 Then
            FixHexLength = strInputHex.Substring(0, nBytes * 2)
        Else
            FixHexLength = strInputHex
        End If
    End Function

    Private Function GetModeStr() As String
        GetModeStr = GetModeEnum.ToString
    End Function
    ''' <summary>
    ''' ECB is the fallback when no mode option is checked.
    ''' </summary>
    Private Function GetModeEnum() As CR_MODE
        If optModeCBC.Checked Then
            GetModeEnum = CR_MODE.CBC
        ElseIf optModeCTR.Checked Then
            GetModeEnum = CR_MODE.CTR
        ElseIf optModeCFB.Checked Then
            GetModeEnum = CR_MODE.CFB
        ElseIf optModeOFB.Checked Then
            GetModeEnum = CR_MODE.OFB
        Else
            GetModeEnum = CR_MODE.ECB
        End If
    End Function

    Private Function NeedIV() As Boolean
        ' Compares against the enum's name, so this depends on ECB's ToString text.
        NeedIV = (GetModeStr() <> "ECB")
    End Function

    Private Function NeedPadding() As Boolean
        Dim strMode As String = GetModeStr()
        ' Stream-like modes CTR, CFB and OFB are never padded, whatever padding option is chosen.
        NeedPadding = (Not (optNoPad.Checked) And (strMode = "ECB" Or strMode = "CBC"))
    End Function

    ''' <summary>
    ''' Maps the padding option to the library enum, with the library default used when no option is
    ''' checked.
    ''' </summary>
    Private Function GetPaddingEnum() As CR_PAD
        If optPad.Checked Then
            GetPaddingEnum = CR_PAD.Pkcs5
        ElseIf optPad1Zero.Checked Then
            GetPaddingEnum = CR_PAD.OneAndZeroes
        ElseIf optPadX923.Checked Then
            GetPaddingEnum = CR_PAD.AnsiX923
        ElseIf optPadW3C.Checked Then
            GetPaddingEnum = CR_PAD.W3CPadding
        ElseIf optNoPad.Checked Then
            GetPaddingEnum = CR_PAD.NoPad
        Else
            GetPaddingEnum = CR_PAD.[Default]
        End If
        Return GetPaddingEnum
    End Function

    ''' <summary>
    ''' Pads the hex block to a whole number of cipher blocks using the algorithm that matches the
    ''' chosen option.
    ''' </summary>
    Private Function AddPadding(ByVal strPlain As String) As String
        Dim enPad As CR_PAD
        enPad = GetPaddingEnum()
        If optAES128.Checked Then
            strPlain = CR_C.Pad(strPlain, CR_ALG.Aes128, enPad)
        ElseIf optAES192.Checked Then
            strPlain = CR_C.Pad(strPlain, CR_ALG.Aes192, enPad)
        ElseIf optAES256.Checked Then
            strPlain = CR_C.Pad(strPlain, CR_ALG.Aes256, enPad)
        ElseIf optTDEA.Checked Then
            strPlain = CR_C.Pad(strPlain, CR_ALG.Tdea, enPad)
        ElseIf optDES.Checked Then
            strPlain = CR_C.Pad(strPlain, CR_ALG.Tdea, enPad)
        ElseIf optBLF.Checked Then
            strPlain = CR_C.Pad(strPlain, CR_ALG.Tdea, enPad)
        End If
        Return strPlain
    End Function

    ''' <summary>
    ''' The input is returned as it is when no algorithm option is checked, which the caller then
    ''' reads as a padding failure.
    ''' </summary>
    Private Function StripPadding(ByVal strToStrip As String) As String
        Dim enPad As CR_PAD
        enPad = GetPaddingEnum()
        StripPadding = strToStrip
        If optAES128.Checked Then
            StripPadding = CR_C.Unpad(strToStrip, CR_ALG.Aes128, enPad)
        ElseIf optAES192.Checked Then
            StripPadding = CR_C.Unpad(strToStrip, CR_ALG.Aes192, enPad)
        ElseIf optAES256.Checked Then
            StripPadding = CR_C.Unpad(strToStrip, CR_ALG.Aes256, enPad)
        ElseIf optTDEA.Checked Then
            StripPadding = CR_C.Unpad(strToStrip, CR_ALG.Tdea, enPad)
        ElseIf optDES.Checked Then
            StripPadding = CR_C.Unpad(strToStrip, CR_ALG.Tdea, enPad)
        ElseIf optBLF.Checked Then
            StripPadding = CR_C.Unpad(strToStrip, CR_ALG.Tdea, enPad)
        End If
        Return StripPadding
    End Function

    ''' <summary>
    ''' Block size in bytes: 8 for the DES family and Blowfish, 16 for every AES key size.
    ''' </summary>
    Private Function GetBlockLen() As Integer
        If optDES.Checked Then
            GetBlockLen = 8
        ElseIf optTDEA.Checked Then
            GetBlockLen = 8
        ElseIf optBLF.Checked Then
            GetBlockLen = 8
        ElseIf optAES128.Checked Then
            GetBlockLen = 16
        ElseIf optAES192.Checked Then
            GetBlockLen = 16
        ElseIf optAES256.Checked Then
            GetBlockLen = 16
        Else
            GetBlockLen = 8
        End If
    End Function

    ''' <summary>
    ''' Accepts upper and lower case digits; an empty string passes, and an odd number of digits is
    ''' not rejected here.
    ''' </summary>
    Private Function IsValidHex(ByRef strToCheck As String) As Boolean
        IsValidHex = True
        For Each c As Char In strToCheck
            If "0123456789ABCDEFabcdef".IndexOf(c) < 0 Then
                IsValidHex = False
                Exit For
            End If
        Next
    End Function

    Private Sub DisplayInvalidError(ByVal strMessage As String)
        MessageBox.Show(strMessage, "Invalid data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Private Sub DisplayCryptoSysError(ByRef nRet As Integer)
        ' Shows both the numeric code and the library's own text for it.
        Dim strError As String = "CryptoSys error " & nRet & " has occurred: " & NL & NL & CR_G.ErrorLookup(nRet)
        MessageBox.Show(strError, "CryptoSys Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            ' The wait cursor is restored in Finally even when the shell cannot open the page.
            Cursor.Current = Cursors.WaitCursor
            System.Diagnostics.Process.Start(HELP_URL)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "System Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub frmCryptoSys_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the loaded library's version, platform and build time, which helps check which
        ' native library the program is running against.
        lblVersion.Text = "Core DLL Version: " & CR_G.Version() & " (" & CR_G.Platform() & ") [" & CR_G.CompileTime() & "]"
    End Sub
End Class
