using System;
using System.Configuration;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace QQSCallerDemo.Tests
{
    /// <summary>
    /// Runs the real FrmMain against the stand-in library: plays the caller through its events
    /// file, reads what reached the devices from its log and closes the message boxes shown.
    /// </summary>
    public abstract class FormDriver : IDisposable
    {
        protected readonly string Events = Path.GetTempFileName();
        private readonly string log = Path.GetTempFileName();
        protected readonly FrmMain Form;

        protected FormDriver()
        {
            Environment.SetEnvironmentVariable("QQSCALLER_EVENTS", Events);
            Environment.SetEnvironmentVariable("QQSCALLER_LOG", log);
            Settings.Reset();
            Form = Open();
            // As under a debugger: a control used from a thread other than the form's throws.
            Control.CheckForIllegalCrossThreadCalls = true;
        }

        /// <summary>The program's saved settings, which every form binds to.</summary>
        protected static ApplicationSettingsBase Settings =>
            (ApplicationSettingsBase)typeof(FrmMain).Assembly.GetType("QQSCallerDemo.Properties.Settings").GetProperty("Default").GetValue(null);

        protected static FrmMain Open()
        {
            var runnerContext = SynchronizationContext.Current;
            var form = new FrmMain();
            form.Show();
            SynchronizationContext.SetSynchronizationContext(runnerContext);
            return form;
        }

        protected T Get<T>(string name, Form form = null)
        {
            form = form ?? Form;
            return (T)form.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);
        }

        protected string[] Log => File.ReadAllLines(log);

        /// <summary>
        /// Clicks with the WinForms context in place, as in the program, so that the worker's end
        /// comes back to this thread; the runner's own context is put back after.
        /// </summary>
        protected void Click(string button)
        {
            var runnerContext = SynchronizationContext.Current;
            SynchronizationContext.SetSynchronizationContext(new WindowsFormsSynchronizationContext());
            Get<Button>(button).PerformClick();
            SynchronizationContext.SetSynchronizationContext(runnerContext);
        }

        protected static void WaitFor(Func<bool> done)
        {
            var until = DateTime.Now.AddSeconds(10);
            while (!done() && DateTime.Now < until)
            {
                Application.DoEvents();
                Thread.Sleep(5);
            }
            Assert.True(done());
        }

        /// <summary>Selects the port and starts the scan; returns once the first scan is logged.</summary>
        protected void StartScan(string port = "COM1")
        {
            Get<ComboBox>("cboSerialPort").SelectedItem = port;
            Click("btnStartScan");
            WaitFor(() => Log.Any(line => line.StartsWith("scan ")));
        }

        /// <summary>Writes the caller's requests and waits until the form has answered them all.</summary>
        protected string[] Answers(int count, params string[] requests)
        {
            File.AppendAllLines(Events, requests);
            WaitFor(() => Log.Count(line => line.StartsWith("respond ")) >= count);
            Thread.Sleep(100);
            return Log.Where(line => line.StartsWith("respond ")).ToArray();
        }

        /// <summary>Does what shows a message box, then closes the box and returns its text.</summary>
        protected string Message(Action action)
        {
            string text = null;
            var timer = new System.Windows.Forms.Timer { Interval = 20 };
            timer.Tick += (sender, e) =>
            {
                var box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm");
                if (box == null || text != null)
                    return;
                text = (string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box);
                box.BeginInvoke(new Action(box.Close));
            };
            timer.Start();
            action();
            WaitFor(() => text != null);
            timer.Dispose();
            return text;
        }

        public void Dispose()
        {
            if (Get<Button>("btnStopScan").Enabled)
            {
                Click("btnStopScan");
                WaitFor(() => !Get<Button>("btnStopScan").Enabled);
            }
            Form.Dispose();
            File.Delete(Events);
            File.Delete(log);
        }
    }
}
