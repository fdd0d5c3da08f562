Namespace QQSCallerDemo.Tests
''' <summary>
''' Each test builds a new form and new temporary events and log files through FormDriver, so no
''' test depends on what another wrote or clicked.
''' </summary>
Public Class Form1Tests
    Inherits FormDriver

    ''' <summary>
    ''' The answer carries no ticket, a zero waiting count and a zero star. In the state test,
    ''' requests 7, 17, 2 and 5 each get exactly this answer.
    ''' </summary>
    Private Const Bare As String = "respond result=1 ticket= waiting=0 star=0"

    <Fact>
    Public Sub OpensWithTheSerialPortsOfTheRegistry()
        ' Assert.Equal compares the two sequences element by element, so the combo box must list
        ' exactly these two ports, in this order.
        Assert.Equal(New Object() {"COM1", "COM3"}, [Get](Of ComboBox)("cboSerialPort").Items.Cast(Of Object)())
    End Sub

    <Fact>
    Public Sub StartScanInitializesAndStartsTheWorker()
        ' StartScan returns only once a line beginning with "scan " is logged, so Log(0) and
        ' Log(1) both exist by the time they are read.
        StartScan("COM3")

        Assert.Equal("init port=COM3 baud=38400", Log(0))
        ' None of these scan parameters depend on the chosen port; only the init line names COM3.
        Assert.Equal("scan address=1 waiting=5 login=1 logged=0 paused=0 timeout=50", Log(1))
        Assert.False([Get](Of Button)("btnStartScan").Enabled)
        Assert.False([Get](Of ComboBox)("cboSerialPort").Enabled)
        Assert.True([Get](Of Button)("btnStopScan").Enabled)
        Assert.True([Get](Of GroupBox)("gbActions").Enabled)
    End Sub

    <Fact>
    Public Sub NoPortChosenIsMarkedPleaseSelect()
        ' No port is selected, so the click marks the combo box and stops before the library is
        ' initialised. That is why the log stays empty.
        Click("btnStartScan")

        Assert.Equal("Please select", [Get](Of ErrorProvider)("errorProvider").GetError([Get](Of ComboBox)("cboSerialPort")))
        Assert.Empty(Log)
        Assert.False([Get](Of Button)("btnStopScan").Enabled)
    End Sub

    <Fact>
    Public Sub FailedInitShowsItsCodeAndStartsNothing()
        ' Without the events file, initialisation fails. Message clicks, waits for the resulting
        ' message box, closes it and returns its text.
        File.Delete(Events)
        [Get](Of ComboBox)("cboSerialPort").SelectedItem = "COM1"

        Assert.Equal("QQS caller sdk initialize failed, ErrorCode: RET_SERIAL_PORT_ERROR", Message(Sub() Click("btnStartScan")))
        Assert.True([Get](Of Button)("btnStartScan").Enabled)
        Assert.False([Get](Of GroupBox)("gbActions").Enabled)
    End Sub

    <Fact>
    Public Sub LoginIsShownAndAnsweredWithTheLoginTicket()
        [Get](Of NumericUpDown)("nudHandleResult").Value = 0
        [Get](Of NumericUpDown)("nudRespondDelay").Value = 300
        StartScan()
        File.AppendAllLines(Events, {"3 staff=S01 password=PW"})
        ' The state box showing 3 proves the login request was read before its answer is checked.
        ' Answers(1) then only waits for that single answer.
        WaitFor(Function() [Get](Of TextBox)("tbState").Text = "3")

        ' The answer's result of 0 is the handle result set at the start of this test.
        Assert.Equal({"respond result=0 ticket=A001 waiting=13 star=3"}, Answers(1))
        Assert.Equal("S01", [Get](Of TextBox)("tbStaffID").Text)
        Assert.Equal("PW", [Get](Of TextBox)("tbPassword").Text)
    End Sub

    <Fact>
    Public Sub EachStateIsAnsweredWithItsFieldsAndStateTwoIsNotIdle()
        StartScan()

        ' Answers waits for eight answers, then sleeps 100 ms, so any extra answer would also be
        ' returned and make the next assertion fail.
        Dim received As String() = Answers(8, "7 group=G1", "8 ticket=A007", "9", "13 eval=5", "17 counter=12", "18", "2", "5")

        Assert.Equal({
            Bare,
            "respond result=1 ticket=B002 waiting=125 star=0",
            "respond result=1 ticket=B002 waiting=125 star=0",
            "respond result=1 ticket= waiting=0 star=4",
            Bare,
            "respond result=1 ticket= waiting=125 star=0",
            Bare,
            Bare
        }, received)
        Assert.Equal("G1", [Get](Of TextBox)("tbSvcGroup").Text)
        Assert.Equal("A007", [Get](Of TextBox)("tbOtherTicket").Text)
        Assert.Equal("5", [Get](Of TextBox)("tbEvaluation").Text)
        Assert.Equal("12", [Get](Of TextBox)("tbNewCounter").Text)
    End Sub

    <Fact>
    Public Sub StopScanEndsTheWorkerAndReleasesTheLibrary()
        StartScan()
        Click("btnStopScan")
        ' WaitFor pumps messages, which lets the worker's end, posted back through the WinForms
        ' context that Click set, run on this thread and re-enable the start button.
        WaitFor(Function() [Get](Of Button)("btnStartScan").Enabled)

        Assert.Equal("uninit", Log.Last())
        Assert.False([Get](Of Button)("btnStopScan").Enabled)
        Assert.True([Get](Of ComboBox)("cboSerialPort").Enabled)
        Assert.False([Get](Of GroupBox)("gbActions").Enabled)
    End Sub

    <Fact>
    Public Sub FailedScanShowsItsCodeThenReleasesTheLibrary()
        StartScan()

        ' Removing the events file while the scan runs makes the scan fail, which shows the box
        ' that Message closes.
        Assert.Equal("Scan caller failed, ErrorCode: RET_SERIAL_PORT_ERROR", Message(Sub() File.Delete(Events)))
        WaitFor(Function() [Get](Of Button)("btnStartScan").Enabled)
        Assert.Equal("uninit", Log.Last())
        Assert.False([Get](Of GroupBox)("gbActions").Enabled)
    End Sub

    <Fact>
    Public Sub SendTextToCaller()
        StartScan()
        [Get](Of NumericUpDown)("nudAddress").Value = 2
        [Get](Of TextBox)("tbLcdShow").Text = "HELLO"
        Click("btnSendToLcd")

        Assert.Equal("lcd address=2 text=HELLO", Log.Last())
    End Sub

    <Fact>
    Public Sub SendTextToLedWithAndWithoutTheFontLib()
        StartScan()
        [Get](Of NumericUpDown)("nudLedAddress").Value = 9
        [Get](Of TextBox)("tbLedText").Text = "A001"
        Click("btnSendToLed")
        Assert.Equal("led address=9 region=0 size=128x16 font=宋体 12 color=0 text=A001", Log.Last())

        [Get](Of CheckBox)("cbUseFontLib").Checked = True
        Click("btnSendToLed")
        ' With the font library checked, the size and font name are replaced by font=1, while the
        ' address, region, colour and text stay the same.
        Assert.Equal("led address=9 region=0 font=1 color=0 text=A001", Log.Last())
    End Sub

    <Fact>
    Public Sub ClosingTheWindowStopsTheScan()
        StartScan()
        Form.Close()

        ' Closing the form must stop the scan by itself. The wait passes only once the library has
        ' been released.
        WaitFor(Function() Log.Last() = "uninit")
    End Sub

End Class
End Namespace
