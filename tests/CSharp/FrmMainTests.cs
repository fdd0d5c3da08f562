/*
 * Runs FrmMain end to end through FormDriver. Each test sets controls, clicks buttons, appends
 * caller requests to the events file, then checks the log lines written for each library call
 * (init, scan, respond, lcd, led, beep, uninit) and which controls are enabled. When the events
 * file is deleted, init and scan fail with RET_SERIAL_PORT_ERROR. Tests never run in parallel, and
 * each one gets a new form with reset settings.
 */
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace QQSCallerDemo.Tests
{
    public class FrmMainTests : FormDriver
    {
        /// <summary>
        /// An answer with an empty ticket and zero waiting and stars, with the default handle
        /// result of 1.
        /// </summary>
        private const string Bare = "respond result=1 ticket= waiting=0 star=0";

        [Fact]
        public void OpensWithTheSerialPortsOfTheRegistry()
        {
            // Both the names and their order must match, because the items are compared as a
            // sequence.
            Assert.Equal(new object[] { "COM1", "COM3" }, Get<ComboBox>("cboSerialPort").Items.Cast<object>());
        }

        [Fact]
        public void StartScanInitializesAndStartsTheWorker()
        {
            StartScan("COM3");

            Assert.Equal("init port=COM3 baud=38400", Log[0]);
            // The address of 1 is the CallerAddress default, since the test has not changed
            // nudAddress.
            Assert.Equal("scan address=1 waiting=5 login=1 logged=0 paused=0 timeout=50", Log[1]);
            Assert.False(Get<Button>("btnStartScan").Enabled);
            Assert.False(Get<ComboBox>("cboSerialPort").Enabled);
            Assert.True(Get<Button>("btnStopScan").Enabled);
            Assert.True(Get<GroupBox>("gbActions").Enabled);
        }

        [Fact]
        public void NoPortOrVoiceTypeChosenIsMarkedPleaseSelect()
        {
            var errors = Get<ErrorProvider>("errorProvider");
            // With no port chosen, only the error provider is set and no library call is made, so
            // the log stays empty.
            Click("btnStartScan");
            Assert.Equal("Please select", errors.GetError(Get<ComboBox>("cboSerialPort")));
            Assert.Empty(Log);

            StartScan();
            Click("btnStartBeep");
            Assert.Equal("Please select", errors.GetError(Get<ComboBox>("cboVoiceType")));
            Assert.DoesNotContain(Log, line => line.StartsWith("beep"));
        }

        [Fact]
        public void FailedInitShowsItsCodeAndStartsNothing()
        {
            // Without the events file, init fails; Message closes the box and returns its text.
            File.Delete(Events);
            Get<ComboBox>("cboSerialPort").SelectedItem = "COM1";

            Assert.Equal("QQS caller sdk initialize failed, ErrorCode: RET_SERIAL_PORT_ERROR", Message(() => Click("btnStartScan")));
            // After a failed init the form stays in its idle state.
            Assert.True(Get<Button>("btnStartScan").Enabled);
            Assert.False(Get<GroupBox>("gbActions").Enabled);
        }

        [Fact]
        public void LoginIsShownAndAnsweredWithTheLoginTicket()
        {
            Get<NumericUpDown>("nudHandleResult").Value = 0;
            // A handle result of 0 shows up as result=0 in the answer, and the delay holds the
            // answer back.
            Get<NumericUpDown>("nudRespondDelay").Value = 300;
            StartScan();
            File.AppendAllLines(Events, new[] { "3 staff=S01 password=PW" });
            // Waiting for the state to appear first checks that the request is shown before it is
            // answered.
            WaitFor(() => Get<TextBox>("tbState").Text == "3");

            Assert.Equal(new[] { "respond result=0 ticket=A001 waiting=13 star=3" }, Answers(1));
            Assert.Equal("S01", Get<TextBox>("tbStaffID").Text);
            Assert.Equal("PW", Get<TextBox>("tbPassword").Text);
        }

        [Fact]
        public void EachStateIsAnsweredWithItsFieldsAndStateTwoIsIdle()
        {
            StartScan();

            // Eight requests get seven answers because state 2 gets none. Traced in order: 7 is
            // bare; 8 and 9 both answer B002 with 125 waiting; 13 answers 4 stars; 17 is bare; 18
            // answers 125 waiting; 2 answers nothing; 5 is bare. Answers sleeps after the count is
            // reached, so any extra answer would still show up in the array.
            var answers = Answers(7, "7 group=G1", "8 ticket=A007", "9", "13 eval=5", "17 counter=12", "18", "2", "5");

            Assert.Equal(new[]
            {
                Bare,
                "respond result=1 ticket=B002 waiting=125 star=0",
                "respond result=1 ticket=B002 waiting=125 star=0",
                "respond result=1 ticket= waiting=0 star=4",
                Bare,
                "respond result=1 ticket= waiting=125 star=0",
                Bare,
            }, answers);
            // Fields carried by the requests are copied into their text boxes.
            Assert.Equal("G1", Get<TextBox>("tbSvcGroup").Text);
            Assert.Equal("A007", Get<TextBox>("tbOtherTicket").Text);
            Assert.Equal("5", Get<TextBox>("tbEvaluation").Text);
            Assert.Equal("12", Get<TextBox>("tbNewCounter").Text);
        }

        [Fact]
        public void StopScanEndsTheWorkerAndReleasesTheLibrary()
        {
            StartScan();
            Click("btnStopScan");
            // Stopping finishes on the worker, so the test waits for the start button to come back
            // before it checks the log.
            WaitFor(() => Get<Button>("btnStartScan").Enabled);

            Assert.Equal("uninit", Log.Last());
            Assert.False(Get<Button>("btnStopScan").Enabled);
            Assert.True(Get<ComboBox>("cboSerialPort").Enabled);
            Assert.False(Get<GroupBox>("gbActions").Enabled);
        }

        [Fact]
        public void FailedScanShowsItsCodeThenReleasesTheLibrary()
        {
            StartScan();

            // Deleting the events file while the worker runs makes the next scan fail.
            Assert.Equal("Scan caller failed, ErrorCode: RET_SERIAL_PORT_ERROR", Message(() => File.Delete(Events)));
            WaitFor(() => Get<Button>("btnStartScan").Enabled);
            Assert.Equal("uninit", Log.Last());
            Assert.False(Get<GroupBox>("gbActions").Enabled);
        }

        [Fact]
        public void SendTextToCaller()
        {
            StartScan();
            // The LCD call takes its address from nudAddress at click time, not from the address
            // used when the scan started.
            Get<NumericUpDown>("nudAddress").Value = 2;
            Get<TextBox>("tbLcdShow").Text = "HELLO";
            Click("btnSendToLcd");

            Assert.Equal("lcd address=2 text=HELLO", Log.Last());
        }

        [Fact]
        public void SendTextToLedWithAndWithoutTheFontLib()
        {
            StartScan();
            Get<TextBox>("tbLedText").Text = "A001";
            Click("btnSendToLed");
            Assert.Equal("led address=1 region=0 size=64x16 font=宋体 12 color=0 text=A001", Log.Last());

            // With the font library on, a font index replaces the size and font name in the LED
            // call.
            Get<CheckBox>("cbUseFontLib").Checked = true;
            Click("btnSendToLed");
            Assert.Equal("led address=1 region=0 font=1 color=0 text=A001", Log.Last());
        }

        [Fact]
        public void Beep()
        {
            StartScan();
            Get<ComboBox>("cboVoiceType").SelectedIndex = 2;
            Get<NumericUpDown>("nudBeepTimes").Value = 3;
            Click("btnStartBeep");

            // SelectedIndex 2 is sent as voice=3, so the voice number is the index plus one.
            Assert.Equal("beep address=1 voice=3 times=3 interval=1000", Log.Last());
        }

        [Fact]
        public void ClosingTheWindowStopsTheScan()
        {
            StartScan();
            Form.Close();

            // Closing the window stops the scan the same way the stop button does; the wait is
            // needed because that stop finishes on the worker.
            WaitFor(() => Log.Last() == "uninit");
        }

        [Fact]
        public void SettingsComeBackAtTheNextStart()
        {
            Get<ComboBox>("cboSerialPort").SelectedItem = "COM3";
            Get<NumericUpDown>("nudAddress").Value = 7;
            Get<NumericUpDown>("nudInterval").Value = 20;
            Get<NumericUpDown>("nudRespondDelay").Value = 5;
            // Closing the form saves the changed values.
            Form.Close();
            // Reload rereads the saved store, so the next form cannot get its values from a cached
            // copy.
            Settings.Reload();

            // The second form is disposed here; FormDriver's Dispose only handles the first one.
            using (var next = Open())
            {
                Assert.Equal("COM3", Get<ComboBox>("cboSerialPort", next).Text);
                Assert.Equal(7, Get<NumericUpDown>("nudAddress", next).Value);
                Assert.Equal(20, Get<NumericUpDown>("nudInterval", next).Value);
                Assert.Equal(5, Get<NumericUpDown>("nudRespondDelay", next).Value);
            }
        }
    }
}
