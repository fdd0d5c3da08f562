/*
 * Drives a caller device over a serial port through the native QQSCaller.dll functions declared
 * below. Start Scan opens the port with QscInit and keeps the returned handle in Hwnd. A
 * BackgroundWorker then loops: it polls with QscScan, reads the device state with QscGetState,
 * copies fields into read-only boxes, and answers with QscRespond built from the form's inputs.
 * Every read of a control from the worker thread goes through OnUiThread. When the loop exits for
 * any reason, the completion handler calls QscUnInit and restores the buttons, and the LCD, LED
 * and beep buttons reuse the same Hwnd while the parameters group is enabled.
 */
using System;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using Microsoft.Win32;
using System.Text;
using System.Threading;

namespace QQSCallerDemo
{
    /// <summary>
    /// 电子叫号器演示Demo
    /// </summary>

    public partial class FrmMain : Form
    {
        /// <summary>
        /// Filled by QscInit and passed to every later native call. It is meaningful only between a
        /// successful Start Scan and QscUnInit in the completion handler, which is also the span
        /// during which gbActions is enabled.
        /// </summary>
        private int Hwnd;

        // ================== DLL 接口调用 ==================
        public enum CALLER_RET_CODE
        {
            /// <summary>
            /// Values run from 0 upward in declaration order, so they must line up one for one with
            /// the codes the DLL returns. string.Format prints the member name, e.g.
            /// RET_PARAM_WRONG, and a value not listed here prints as its number.
            /// </summary>
            RET_SUCCESS = 0,			// 成功
            RET_ERROR_UNKNOW,			// 未知错误
            RET_PARAM_WRONG,			// 输入参数错误
            RET_SERIAL_PORT_INITED,		// 串口已被连接
            RET_SERIAL_PORT_ERROR,		// 串口操作失败
            RET_HWND_ERROR,				// Hwnd不是指定的值
        };

        /// <summary>
        /// Declarations without a CharSet marshal strings as ANSI, so text passed to QscInit,
        /// QscRespond, QscShowText and QscLedSendText is converted from UTF-16 using the system
        /// code page.
        /// </summary>
        [DllImport("QQSCaller.dll")]
        public static extern CALLER_RET_CODE QscInit(string COM, UInt32 Baudrate, out Int32 Hwnd);

        [DllImport("QQSCaller.dll")]
        public static extern CALLER_RET_CODE QscUnInit(Int32 Hwnd);

        [DllImport("QQSCaller.dll")]
        public static extern CALLER_RET_CODE QscScan(Int32 Hwnd, UInt16 Address, UInt16 WaitingNum, bool NeedLogin, bool Logged, bool Paused, UInt16 Timeout, UInt32 Reserved); //Timeout 单位为 ms

        /// <summary>
        /// The four StringBuilder arguments are output buffers that the native side writes into,
        /// and the capacity set by the caller bounds how many characters come back.
        /// </summary>
        [DllImport("QQSCaller.dll")]
        public static extern CALLER_RET_CODE QscGetState(Int32 Hwnd, out byte State, StringBuilder StaffID, StringBuilder Password,
                            StringBuilder SvcGroup, StringBuilder Ticket, out byte EvalResult, out UInt16 NewCounter, UInt32 Reserved);

        [DllImport("QQSCaller.dll")]
        public static extern CALLER_RET_CODE QscRespond(Int32 Hwnd, bool ExecResult, string Ticket, UInt16 WaitingNum, byte Star, UInt32 Reserved);

        [DllImport("QQSCaller.dll")]
        public static extern CALLER_RET_CODE QscShowText(Int32 Hwnd, UInt16 Address, string TextEN);

        [DllImport("QQSCaller.dll")]
        public static extern CALLER_RET_CODE QscBeep(Int32 Hwnd, UInt16 Address, byte VoiceType, byte BeepTimes, UInt16 Interval);

        [DllImport("QQSCaller.dll")]
        public static extern CALLER_RET_CODE QscLedSendText(Int32 Hwnd, UInt32 Address, UInt32 RegionNo,
                                                            string Text, UInt32 FontNo, UInt32 Color, UInt32 EnterAnimation, UInt32 ExitAnimation,
                                                            UInt32 EnterSpeed, UInt32 ExitSpeed, UInt32 EnterRepeat, UInt32 ExitRepeat, UInt32 StayTime,
                                                            UInt32 Reserved);

        /// <summary>
        /// Unlike the other imports, this one marshals strings as UTF-16, so Text and FontName
        /// reach the DLL as wide strings.
        /// </summary>
        [DllImport("QQSCaller.dll", CharSet = CharSet.Unicode)]
        public static extern CALLER_RET_CODE QscLedSendTextEx(Int32 Hwnd, UInt32 Address, UInt32 RegionNo, UInt32 RegionWidth, UInt32 RegionHeight, string Text,
                                                              string FontName, UInt32 FontSize, UInt32 Color, UInt32 EnterAnimation, UInt32 ExitAnimation,
                                                              UInt32 EnterSpeed, UInt32 ExitSpeed, UInt32 EnterRepeat, UInt32 ExitRepeat, UInt32 StayTime,
                                                              UInt32 Align, UInt32 LineSpacing, UInt32 Reserved);
        // ==================================================

        public FrmMain()
        {
            InitializeComponent();
            // Must follow InitializeComponent, because that call creates cboSerialPort, which this
            // fills.
            LoadSerialPort(cboSerialPort);
        }

        public static void LoadSerialPort(ComboBox comboBox)
        {
            comboBox.Items.Clear(); //清空下拉列表
            // The port names are stored as value data, not value names, so the data is what gets
            // added. When the key is missing, the list stays empty and Start Scan refuses to run.
            // The combo is sorted as text, so COM10 lists before COM2.
            RegistryKey subKey = Registry.LocalMachine.OpenSubKey("Hardware\\DeviceMap\\SerialComm");
            if (null != subKey)
            {
                foreach (string valueName in subKey.GetValueNames())
                {
                    comboBox.Items.Add(subKey.GetValue(valueName).ToString()); //添加下拉列表选项
                }
                subKey.Close();
            }
        }

        private void FrmMain_FormClosed(object sender, FormClosedEventArgs e)
        {
            // btnStopScan is enabled only while a scan session is active, so only that case needs
            // the worker stopped before closing.
            if (btnStopScan.Enabled)
            {
                btnStopScan.PerformClick();
                while (bgwScan.IsBusy) //等扫描线程结束并 QscUnInit 后再关闭
                {
                    // Pumping messages is required here. The worker blocks in Invoke for every
                    // control read, and the completion callback is delivered on this thread, so a
                    // plain wait would stall both.
                    Application.DoEvents();
                }
            }
            Properties.Settings.Default.SerialPort = cboSerialPort.Text; //Mono 的下拉列表选择时不触发 TextChanged，绑定收不到所选串口
            // This also persists CallerAddress, ScanInterval and RespondDelay, which the designer
            // bindings push into the settings on each change.
            Properties.Settings.Default.Save(); //保存配置
        }

        private void btnStartScan_Click(object sender, EventArgs e)
        {
            errorProvider.Clear();
            // The combo is a DropDownList, so -1 means no port is chosen, including when the list
            // is empty.
            if (cboSerialPort.SelectedIndex == -1)
            {
                errorProvider.SetError(cboSerialPort, "Please select");
                return;
            }

            // Opens the chosen port at 38400 baud. On failure nothing has started, and the buttons
            // are left as they were.
            CALLER_RET_CODE ret = QscInit(cboSerialPort.Text, 38400, out Hwnd);
            if (CALLER_RET_CODE.RET_SUCCESS != ret)
            {
                MessageBox.Show(string.Format("QQS caller sdk initialize failed, ErrorCode: {0}", ret));
                return;
            }

            if (!bgwScan.IsBusy)
            {
                bgwScan.RunWorkerAsync(); //开启线程  
            }

            // Disabling Start and the port list keeps a second QscInit from running during a
            // session. Enabling gbActions exposes the send and beep buttons that reuse Hwnd.
            btnStartScan.Enabled = false;
            btnStopScan.Enabled = true;
            cboSerialPort.Enabled = false;
            gbActions.Enabled = true;
        }

        private void btnStopScan_Click(object sender, EventArgs e)
        {
            // Only raises a flag. The worker sees it after the next successful QscScan, so
            // stopping can lag by one response delay plus one interval.
            bgwScan.CancelAsync();
        }

        /// <summary>
        /// 扫描线程在窗口所属的线程上读取控件或弹出消息框
        /// </summary>
        private T OnUiThread<T>(Func<T> read)
        {
            // Invoke runs the delegate on the UI thread and blocks the worker until it returns,
            // then the boxed result is cast back to T. Each call is a separate round trip, so the
            // arguments of one native call are read one after another rather than as a single
            // snapshot.
            return (T)Invoke(read);
        }

        private void bgwScan_DoWork(object sender, System.ComponentModel.DoWorkEventArgs e)
        {
            while (true)
            {
                // Address (1 to 998) and waiting number (0 to 9999) fit their ushort casts. The
                // fixed 50 is the timeout argument.
                CALLER_RET_CODE ret = QscScan(Hwnd, OnUiThread(() => (ushort)nudAddress.Value), OnUiThread(() => (ushort)nudWaitingNum.Value), OnUiThread(() => cbNeedLogin.Checked),
                                              OnUiThread(() => cbLogged.Checked), OnUiThread(() => cbPaused.Checked), 50, 0);
                if (CALLER_RET_CODE.RET_SUCCESS != ret)
                {
                    // A failure ends the loop. Returning leads to RunWorkerCompleted, which calls
                    // QscUnInit and resets the form.
                    OnUiThread(() => MessageBox.Show(string.Format("Scan caller failed, ErrorCode: {0}", ret)));
                    return;
                }

                // Returning without setting e.Cancel still raises RunWorkerCompleted, so cancel
                // and error exits share the same cleanup.
                if (bgwScan.CancellationPending) //如果取消操作准备(暂未响应)
                {
                    return;
                }

                byte state;
                // Fresh 16-capacity buffers are made on each pass, so text from an earlier state
                // is not carried over.
                StringBuilder staffId = new StringBuilder(16);
                StringBuilder password = new StringBuilder(16);
                StringBuilder svcGroup = new StringBuilder(16);
                StringBuilder Ticket = new StringBuilder(16);
                byte evalResult;
                ushort newCounter;
                UInt32 Reserved = 0;

                ret = QscGetState(Hwnd, out state, staffId, password, svcGroup, Ticket, out evalResult, out newCounter, Reserved);
                if (CALLER_RET_CODE.RET_SUCCESS != ret)
                {
                    OnUiThread(() => MessageBox.Show(string.Format("Get caller state failed, ErrorCode: {0}", ret)));
                    return;
                }

                // Runs before the idle check, so the box also shows states 0 and 2.
                Invoke((MethodInvoker)(() => tbState.Text = state.ToString()));

                // These states get no QscRespond; the loop just waits one interval and polls
                // again.
                if (0 == state || 2 == state)    //0、2 无状态、就绪状态
                {
                    System.Threading.Thread.Sleep(OnUiThread(() => (int)nudInterval.Value));
                    continue;
                }

                // All field updates happen in one Invoke. Each box is written only for its
                // matching state, so values from earlier states stay visible until they are
                // replaced.
                Invoke((MethodInvoker)delegate
                {
                    if (3 == state)   //3 登录
                    {
                        tbStaffID.Text = staffId.ToString();
                        tbPassword.Text = password.ToString();
                    }

                    if (7 == state)   //7 登录成功，装载
                    {
                        tbSvcGroup.Text = svcGroup.ToString(); //业务组
                    }

                    // An empty ticket leaves the previous one shown.
                    if ("" != Ticket.ToString())
                    {
                        tbOtherTicket.Text = Ticket.ToString();
                    }
                
                    if (13 == state)   //13 输入评价
                    {
                        tbEvaluation.Text = evalResult.ToString();
                    }
                
                    if (17 == state)   //17 未停止服务
                    {
                        tbNewCounter.Text = newCounter.ToString();
                    }
                });

                // Read on every pass, so a change takes effect at once; the maximum of 99999 fits
                // the int cast.
                System.Threading.Thread.Sleep(OnUiThread(() => (int)nudRespondDelay.Value)); //模拟服务器响应延迟

                //回复调度机
                switch (state)
                {
                    case 3:
                        {
                            // nudHandleResult ranges from 0 to 1, so ToBoolean turns 0 into false
                            // and 1 into true for ExecResult. This state sends the login ticket,
                            // waiting number and star.
                            ret = QscRespond(Hwnd, OnUiThread(() => System.Convert.ToBoolean(nudHandleResult.Value)), OnUiThread(() => tbLoginTicket.Text),
                                             OnUiThread(() => (ushort)nudLoginWaitNum.Value), OnUiThread(() => (byte)nudLoginStar.Value), Reserved);
                            break;
                        }

                    case 8:
                    case 9:
                        {
                            // Uses the Call group's ticket and waiting number. State 18 reuses
                            // that waiting number but sends no ticket.
                            ret = QscRespond(Hwnd, OnUiThread(() => System.Convert.ToBoolean(nudHandleResult.Value)), OnUiThread(() => tbCallTicket.Text),
                                             OnUiThread(() => (ushort)nudCallWaitingNum.Value), 0, Reserved);
                            break;
                        }

                    case 13:
                        {
                            // No ticket or waiting number is sent here; nudOtherStar (0 to 5) fits
                            // the byte star argument.
                            ret = QscRespond(Hwnd, OnUiThread(() => System.Convert.ToBoolean(nudHandleResult.Value)), null, 0, OnUiThread(() => (byte)nudOtherStar.Value), Reserved);
                            break;
                        }

                    case 18:
                        {
                            ret = QscRespond(Hwnd, OnUiThread(() => System.Convert.ToBoolean(nudHandleResult.Value)), null, OnUiThread(() => (ushort)nudCallWaitingNum.Value), 0, Reserved);
                            break;
                        }

                    default:
                        {
                            // Every other non-idle state still gets a reply that carries only the
                            // handle result.
                            ret = QscRespond(Hwnd, OnUiThread(() => System.Convert.ToBoolean(nudHandleResult.Value)), null, 0, 0, Reserved);
                            break;
                        }
                }
                if (CALLER_RET_CODE.RET_SUCCESS != ret)
                {
                    OnUiThread(() => MessageBox.Show(string.Format("Respond caller failed, ErrorCode: {0}", ret)));
                    return;
                }

                System.Threading.Thread.Sleep(OnUiThread(() => (int)nudInterval.Value)); //扫描间隔
            }
        }

        private void bgwScan_RunWorkerCompleted(object sender, System.ComponentModel.RunWorkerCompletedEventArgs e)
        {
            // Raised on the UI thread after each worker exit, whether normal, error or cancel, so
            // this is where the port is released and the controls return to their pre-scan state.
            CALLER_RET_CODE ret = QscUnInit(Hwnd);
            if (CALLER_RET_CODE.RET_SUCCESS != ret)
            {
                MessageBox.Show(string.Format("QQS caller sdk uninitialize failed, ErrorCode: {0}", ret));
            }

            btnStartScan.Enabled = true;
            btnStopScan.Enabled = false;
            cboSerialPort.Enabled = true;
            gbActions.Enabled = false;
        }

        private void btnSendToLcd_Click(object sender, EventArgs e)
        {
            // Uses the same address as scanning; the designer upper-cases tbLcdShow and caps it at
            // 10 characters.
            CALLER_RET_CODE ret = QscShowText(Hwnd, (ushort)nudAddress.Value, tbLcdShow.Text);
            if (CALLER_RET_CODE.RET_SUCCESS != ret)
            {
                MessageBox.Show(string.Format("QQS send text to caller LCD failed, ErrorCode: {0}", ret));
            }
        }

        private void btnSendToLed_Click(object sender, EventArgs e)
        {
            CALLER_RET_CODE ret = CALLER_RET_CODE.RET_SUCCESS;

            // When checked, text goes through the ANSI QscLedSendText. When unchecked,
            // QscLedSendTextEx is used with a 64 by 16 region, a named font at size 12 and wide
            // strings. tbLedText is capped at 18 characters.
            if (cbUseFontLib.Checked)
            {
                ret = QscLedSendText(Hwnd, (ushort)nudAddress.Value, 0, tbLedText.Text, 1, 0, 1, 1, 1, 1, 0, 0, 0, 0); //use font lib
            }
            else
            {
                ret = QscLedSendTextEx(Hwnd, (ushort)nudAddress.Value, 0, 64, 16, tbLedText.Text, "宋体", 12, 0, 1, 1, 1, 1, 0, 0, 0, 0, 0, 0);
            }

            if (CALLER_RET_CODE.RET_SUCCESS != ret)
            {
                MessageBox.Show(string.Format("QQS send text to LED failed, ErrorCode: {0}", ret));
            }
        }

        private void btnStartBeep_Click(object sender, EventArgs e)
        {
            errorProvider.Clear();
            // The combo is a DropDownList, so -1 means no voice type is chosen.
            if (cboVoiceType.SelectedIndex == -1)
            {
                errorProvider.SetError(cboVoiceType, "Please select");
                return;
            }

            // The index is shifted by one: Short, Medium and Long at indexes 0, 1 and 2 go out as
            // 1, 2 and 3. The box limits for times (255) and interval (65535) match the byte and
            // ushort casts.
            CALLER_RET_CODE ret = QscBeep(Hwnd, (ushort)nudAddress.Value, (byte)(cboVoiceType.SelectedIndex + 1), (byte)nudBeepTimes.Value, (ushort)nudBeepInterval.Value);
            if (CALLER_RET_CODE.RET_SUCCESS != ret)
            {
                MessageBox.Show(string.Format("QQS control caller beeps failed, ErrorCode: {0}", ret));
            }
        }
    }
}
