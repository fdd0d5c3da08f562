<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Namespace QQSCallerDemo.Tests
''' <summary>
''' Runs the real Form1 against the stand-in library: plays the caller through its events file,
''' reads what reached the devices from its log and closes the message boxes shown.
''' </summary>
Public MustInherit Class FormDriver
    Implements IDisposable

    Protected ReadOnly Events As String = Path.GetTempFileName()
    Private ReadOnly logFile As String = Path.GetTempFileName()
    Protected ReadOnly Form As QQSCallerDemo.Form1

    Protected Sub New()
        Environment.SetEnvironmentVariable("QQSCALLER_EVENTS", Events)
        Environment.SetEnvironmentVariable("QQSCALLER_LOG", logFile)
        Dim runnerContext As SynchronizationContext = SynchronizationContext.Current
        Form = New QQSCallerDemo.Form1()
        Form.Show()
        SynchronizationContext.SetSynchronizationContext(runnerContext)
        ' As under a debugger: a control used from a thread other than the form's throws.
        Control.CheckForIllegalCrossThreadCalls = True
    End Sub

    ''' <summary>A control or component of the form, by the name the designer gave it.</summary>
    Protected Function [Get](Of T)(ByVal name As String) As T
        Return CType(Form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form), T)
    End Function

    Protected ReadOnly Property Log As String()
        Get
            Return File.ReadAllLines(logFile)
        End Get
    End Property

    ''' <summary>
    ''' Clicks with the WinForms context in place, as in the program, so that the worker's end
    ''' comes back to this thread; the runner's own context is put back after.
    ''' </summary>
    Protected Sub Click(ByVal button As String)
        Dim runnerContext As SynchronizationContext = SynchronizationContext.Current
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        [Get](Of Button)(button).PerformClick()
        SynchronizationContext.SetSynchronizationContext(runnerContext)
    End Sub

    Protected Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim until As DateTime = DateTime.Now.AddSeconds(10)
        While Not done() AndAlso DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(5)
        End While
        Assert.True(done())
    End Sub

    ''' <summary>Selects the port and starts the scan; returns once the first scan is logged.</summary>
    Protected Sub StartScan(Optional ByVal port As String = "COM1")
        [Get](Of ComboBox)("cboSerialPort").SelectedItem = port
        Click("btnStartScan")
        WaitFor(Function() Log.Any(Function(line) line.StartsWith("scan ")))
    End Sub

    ''' <summary>Writes the caller's requests and waits until the form has answered them all.</summary>
    Protected Function Answers(ByVal count As Integer, ByVal ParamArray requests As String()) As String()
        File.AppendAllLines(Events, requests)
        WaitFor(Function() Log.Count(Function(line) line.StartsWith("respond ")) >= count)
        Thread.Sleep(100)
        Return Log.Where(Function(line) line.StartsWith("respond ")).ToArray()
    End Function

    ''' <summary>Does what shows a message box, then closes the box and returns its text.</summary>
    Protected Function Message(ByVal action As Action) As String
        Dim text As String = Nothing
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub(sender, e)
                Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                If box Is Nothing OrElse text IsNot Nothing Then Return
                text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                box.BeginInvoke(New Action(AddressOf box.Close))
            End Sub
        timer.Start()
        action()
        WaitFor(Function() text IsNot Nothing)
        timer.Dispose()
        Return text
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If [Get](Of Button)("btnStopScan").Enabled Then
            Click("btnStopScan")
            WaitFor(Function() Not [Get](Of Button)("btnStopScan").Enabled)
        End If
        Form.Dispose()
        File.Delete(Events)
        File.Delete(logFile)
    End Sub

End Class
End Namespace
