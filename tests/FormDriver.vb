Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

' Mono's Windows Forms wants its forms made and driven on one thread: the tests take turns.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's form as a user would, on one thread of its own with a message loop, and
''' answers the modal boxes that the form puts up.
''' </summary>
Friend Module FormDriver
    Private ReadOnly formThread As Control = StartFormThread()

    Private Function StartFormThread() As Control
        Dim ready As New ManualResetEventSlim()
        Dim marshal As Control = Nothing
        Dim loopThread As New Thread(Sub()
                                         marshal = New Control()
                                         marshal.CreateControl()
                                         ready.Set()
                                         Application.Run()
                                     End Sub)
        loopThread.IsBackground = True
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.Start()
        ready.Wait()
        Return marshal
    End Function

    ''' <summary>Opens the form as the program does, runs the test on the form's thread, then closes it.</summary>
    Friend Sub OnForm(test As Action(Of frmCryptoSys))
        Dim failure As ExceptionDispatchInfo = Nothing
        formThread.Invoke(New MethodInvoker(
            Sub()
                Dim form As frmCryptoSys = Global.CryptoSys5.My.MyProject.Forms.frmCryptoSys
                Try
                    form.Show()
                    test(form)
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    form.Close()
                End Try
            End Sub))
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Clicks the named options, as a user picks algorithm, mode, padding and formats.</summary>
    Friend Sub Choose(form As frmCryptoSys, ParamArray options As String())
        For Each name As String In options
            DirectCast(form.Controls.Find(name, True)(0), RadioButton).PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Presses a button that may put up a modal box, and answers the box as a user would: types the
    ''' answer, where given, into its text box and presses OK. Returns the box's title and message, or
    ''' Nothing where no box came.
    ''' </summary>
    Friend Function AnswerBox(press As Action, Optional answer As String = Nothing) As String
        Dim seen As String = Nothing
        Using watch As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler watch.Tick,
                Sub()
                    Dim box As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.Modal)
                    If box Is Nothing Then Return
                    watch.Stop()
                    ' Mono's message box draws its text itself and keeps it in this field.
                    Dim message As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    seen = box.Text & ": " & If(message Is Nothing, "", CStr(message.GetValue(box)))
                    If answer IsNot Nothing Then box.Controls.OfType(Of TextBox)().First().Text = answer
                    box.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                End Sub
            watch.Start()
            press()
        End Using
        Return seen
    End Function
End Module
