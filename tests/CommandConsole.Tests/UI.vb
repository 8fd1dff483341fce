Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one thread, as the program runs on one UI thread: My.Forms keeps its
''' default instances per thread. The forms read Config.dat and Data.dat from the current folder,
''' so that is the output folder where both are copied.
''' </summary>
Module UI
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private Worker As Thread

    Sub Run(ByVal body As Action)
        Dim Failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim Done As New ManualResetEventSlim()
        SyncLock Work
            If Worker Is Nothing Then
                Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
                Worker = New Thread(Sub()
                                        For Each Item As Action In Work.GetConsumingEnumerable()
                                            Item()
                                        Next
                                    End Sub)
                Worker.IsBackground = True
                Worker.SetApartmentState(ApartmentState.STA)
                Worker.Start()
            End If
        End SyncLock
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         Failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                     Finally
                         Done.Set()
                     End Try
                 End Sub)
        Assert.True(Done.Wait(TimeSpan.FromSeconds(90)), "the test body did not end")
        If Failure IsNot Nothing Then Failure.Throw()
    End Sub

    ''' <summary>Form1, the main window, shown as the program shows it.</summary>
    Function Main() As Form1
        Dim Window As Form1 = Global.CommandConsole.My.MyProject.Forms.Form1
        If Not Window.Visible Then Window.Show()
        Return Window
    End Function

    ''' <summary>Types a command into Form1's command box and presses Enter.</summary>
    Sub Enter(ByVal command As String)
        Main().CommandText.Text = command
        Press(Main().CommandText, Keys.Enter)
    End Sub

    ''' <summary>Raises the KeyDown that a key press gives the control.</summary>
    Sub Press(ByVal target As Control, ByVal key As Keys)
        Call Raise(target, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    ''' <summary>Presses Esc on a form, which clicks its CancelButton.</summary>
    Sub Escape(ByVal target As Form)
        GetType(Form).GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Keys.Escape})
    End Sub

    ''' <summary>Calls a control's protected On... method, which raises the event.</summary>
    Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ''' <summary>Pumps the message loop until the condition holds, or fails after the timeout.</summary>
    Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10)
        Dim Until As Date = Now.AddSeconds(seconds)
        Do Until condition()
            Assert.True(Now < Until, "timed out")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Pumps the message loop for a while.</summary>
    Sub Pump(ByVal seconds As Double)
        Dim Until As Date = Now.AddSeconds(seconds)
        Do While Now < Until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' A modal form or MsgBox blocks its caller, so a timer started first hands the next one to
    ''' look at and then closes it.
    ''' </summary>
    Sub OnModal(ByVal look As Action(Of Form))
        Dim Watch As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Watch.Tick, Sub()
                                   For Each Open As Form In Application.OpenForms
                                       If Open.Modal And Open.Visible Then
                                           Watch.Dispose()
                                           look(Open)
                                           Open.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        Watch.Start()
    End Sub

    ''' <summary>The message of a MsgBox, which Mono keeps in its form's msgbox_text.</summary>
    Function MessageOf(ByVal box As Form) As String
        Return box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
    End Function
End Module
