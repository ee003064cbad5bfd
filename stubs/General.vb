' Stand-in for the cipher library that the form imports (the real one is a Windows DLL that
' can't be had here): its error codes and messages, and what the library tells of itself.

Public NotInheritable Class General
    Friend Const BadHex As Integer = 1
    Friend Const NoData As Integer = 2
    Friend Const BadKeyLength As Integer = 3
    Friend Const BadIVLength As Integer = 4
    Friend Const NotWholeBlocks As Integer = 5

    Private Shared lastError As Integer

    ''' <summary>The code of the last failure.</summary>
    Public Shared Function ErrorCode() As Integer
        Return lastError
    End Function

    Public Shared Function ErrorLookup(code As Integer) As String
        Select Case code
            Case 0 : Return "No error"
            Case BadHex : Return "Invalid hexadecimal data"
            Case NoData : Return "No data to process"
            Case BadKeyLength : Return "Invalid key length for this algorithm"
            Case BadIVLength : Return "Invalid IV length: the IV must be one block"
            Case NotWholeBlocks : Return "Data is not a whole number of blocks, as this mode needs"
            Case Else : Return "Unknown error"
        End Select
    End Function

    ''' <summary>Records the failure and returns the empty string that tells the caller of it.</summary>
    Friend Shared Function Fail(code As Integer) As String
        lastError = code
        Return ""
    End Function

    Public Shared Function Version() As String
        Return GetType(General).Assembly.GetName().Version.ToString()
    End Function

    Public Shared Function Platform() As String
        Return If(Environment.Is64BitProcess, "X64", "X86")
    End Function

    ''' <summary>When the library was built: the time its assembly was written.</summary>
    Public Shared Function CompileTime() As String
        Return IO.File.GetLastWriteTime(GetType(General).Assembly.Location).ToString("yyyy-MM-dd HH:mm:ss")
    End Function
End Class
