Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs every test body on one thread with a message loop, since My.Forms default instances belong
''' to the thread that made them, and answers the modal dialogs that the program opens.
''' </summary>
Module Ui
    Private host As Control
    Private ReadOnly pending As New List(Of System.Windows.Forms.Timer)

    Sub Run(ByVal body As Action)
        If host Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    host = New Control()
                                    Dim h As IntPtr = host.Handle
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.IsBackground = True
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        Dim done As IAsyncResult = host.BeginInvoke(Sub()
                                                        Try
                                                            body()
                                                        Catch ex As Exception
                                                            failure = ex
                                                        Finally
                                                            Forget()
                                                        End Try
                                                    End Sub)
        If Not done.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("the UI thread did not finish; a dialog may be waiting")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Waits, while the program runs, for the next shown form of type T (with the given title, if
    ''' one is given) and hands it to answer.
    ''' </summary>
    Sub Answer(Of T As Form)(ByVal answer As Action(Of T), Optional ByVal title As String = Nothing)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        pending.Add(timer)
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If TypeOf f Is T AndAlso f.Visible AndAlso (title Is Nothing OrElse f.Text = title) Then
                                           timer.Dispose()
                                           pending.Remove(timer)
                                           answer(DirectCast(f, T))
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Drops the answers that no dialog has taken.
    ''' </summary>
    Sub Forget()
        For Each timer As System.Windows.Forms.Timer In pending
            timer.Dispose()
        Next
        pending.Clear()
    End Sub

    ''' <summary>
    ''' Answers the program's Open dialog with the given file.
    ''' </summary>
    Sub AnswerOpen(ByVal path As String)
        Answer(Of Form)(Sub(f)
                            Find(Of ComboBox)(f, Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                            Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                        End Sub, "Please Select a File")
    End Sub

    Function Find(Of C As Control)(ByVal root As Control, ByVal test As Func(Of C, Boolean)) As C
        For Each child As Control In root.Controls
            If TypeOf child Is C AndAlso test(DirectCast(child, C)) Then Return DirectCast(child, C)
            Dim found As C = Find(child, test)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Keeps the message loop running for the given time, so timers tick and windows paint.
    ''' </summary>
    Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' A new main window, with userstatus set as LicenceCheck sets it, shown as the program shows it.
    ''' </summary>
    Function Start(ByVal status As Short) As FlashCard
        Flash.IsExiting = True
        My.Forms.FlashCard = Nothing
        Flash.IsExiting = False
        Flash.userstatus = status
        My.Forms.FlashCard.Show()
        Return My.Forms.FlashCard
    End Function

    ''' <summary>
    ''' Load File, with the Open dialog answered with the given file.
    ''' </summary>
    Sub LoadFile(ByVal path As String)
        AnswerOpen(path)
        My.Forms.FlashCard.FileLoad.PerformClick()
    End Sub

    Function Data(ByVal name As String) As String
        Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", name)
    End Function

    ''' <summary>
    ''' Writes a flash card file with the given lines into the temporary folder.
    ''' </summary>
    Function CardFile(ByVal name As String, ByVal ParamArray lines As String()) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), name)
        IO.File.WriteAllLines(path, lines)
        Return path
    End Function

    Sub Key(ByVal k As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(My.Forms.FlashCard, New Object() {New KeyEventArgs(k)})
    End Sub

    Function CallPrivate(ByVal name As String, ByVal ParamArray args As Object()) As Object
        Return GetType(FlashCard).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(My.Forms.FlashCard, args)
    End Function
End Module
