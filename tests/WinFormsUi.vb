Imports System.Globalization
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Test helper: runs test bodies on one thread under a Windows Forms synchronization context,
''' pumps its messages and answers the message boxes that the code under test opens.
''' </summary>
Friend Module WinFormsUi

    ''' <summary>
    ''' Texts of the message boxes answered, in order.
    ''' </summary>
    Friend ReadOnly Answered As New List(Of String)

    Private ReadOnly pending As New Concurrent.BlockingCollection(Of Action)()
    Private uiThread As Thread

    ''' <summary>
    ''' Runs body on the one thread that all the tests share: Mono's Windows Forms posts to the
    ''' thread of the first synchronization context, so a second UI thread would never be called.
    ''' </summary>
    Friend Sub Run(ByVal body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
                                      ' libgdiplus opens and closes a display just before Windows Forms opens its own; Xvfb
                                      ' now and then drops a connection accepted in the same poll as a close, so they are spaced.
                                      Call New Drawing.Bitmap(1, 1).Dispose()
                                      Thread.Sleep(200)
                                      SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                      For Each work As Action In pending.GetConsumingEnumerable()
                                          work()
                                      Next
                                  End Sub) With {.IsBackground = True}
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim finished As New ManualResetEventSlim()
        pending.Add(Sub()
                        Try
                            body()
                        Catch ex As Exception
                            failure = ex
                        Finally
                            finished.Set()
                        End Try
                    End Sub)
        If Not finished.Wait(180000) Then Throw New TimeoutException("the test body did not end")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Answers each message box that opens on this thread with what answer gives for its text,
    ''' until the returned timer is disposed.
    ''' </summary>
    Friend Function AnswerMessageBoxes(ByVal answer As Func(Of String, DialogResult)) As Windows.Forms.Timer
        Dim seen As New HashSet(Of Form)
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                       If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible AndAlso seen.Add(box) Then
                                           Dim text As String = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                           Answered.Add(text)
                                           box.DialogResult = answer(text)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>
    ''' Calls action once, from the message loop, as soon as ready is true.
    ''' </summary>
    Friend Function WhenReady(ByVal ready As Func(Of Boolean), ByVal action As Action) As Windows.Forms.Timer
        Dim timer As New Windows.Forms.Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   If ready() Then
                                       timer.Stop()
                                       action()
                                   End If
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>
    ''' Answers the next open or save dialog on this thread with fileName.
    ''' </summary>
    Friend Function AnswerFileDialog(ByVal fileName As String) As Windows.Forms.Timer
        Return WhenReady(Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible),
                         Sub()
                             Dim dialog As Form = Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = "DialogForm")
                             dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                             dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                         End Sub)
    End Function

    Friend Sub PumpUntil(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 60)
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        While Not done()
            If Date.Now > limit Then Throw New TimeoutException("the expected state did not arrive")
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

End Module
