' Windows Forms demo that drives caller devices on a serial port through a native DLL. The user
' picks a port that the registry lists, and Start calls QscInit and launches a background worker.
' The worker loops: it scans, reads the device state, shows it, responds when the state is not 0,
' then sleeps. The worker reads every control through Invoke, so values changed on the form apply
' on the next pass. The Hwnd field ties the calls together: QscInit sets it, every later call uses
' it, and RunWorkerCompleted releases it with QscUnInit.
Imports System.Text

Namespace QQSCallerDemo
Public Class Form1

    ''' <summary>
    ''' Handle that QscInit fills through its ByRef argument. The UI thread and the scan worker
    ''' share it, and it stays zero until Start succeeds.
    ''' </summary>
    Private Hwnd As Integer = 0

#Region "Declare"

    ''' <summary>
    ''' Result of every native call. Any value other than RET_SUCCESS ends the current action with a
    ''' message box. String.Format prints the member name, such as RET_PARAM_WRONG, or the bare
    ''' number if the DLL returns a value outside this list.
    ''' </summary>
    Public Enum RET_CODE
        RET_SUCCESS = 0
        RET_ERROR_UNKNOW = 1
        RET_PARAM_WRONG = 2
        RET_SERIAL_PORT_INITED = 3
        RET_SERIAL_PORT_ERROR = 4
        RET_HWND_ERROR = 5
    End Enum

    '初始化窗口服务
    '@COM 要初始化的COM号
    '@Baudrate 串口波特率
    '@hWnd 要初始化的窗口或解释服务句柄 初始化后可能会发生改变
    Public Declare Function QscInit Lib "QQSCaller.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal COM As String, ByVal Baudrate As UInt32, ByRef Hwnd As Int32) As RET_CODE

    '销毁窗口服务
    '@hWnd 要销毁的窗口或服务句柄
    Public Declare Function QscUnInit Lib "QQSCaller.dll" (ByVal Hwnd As Int32) As RET_CODE

    '扫描座位
    '@hWnd 要扫描的窗口或服务句柄
    '@Address 扫描起始地址
    '@WaitingNum 正在等待的人数
    '@NeedLogin 登录操作use时使用，呼叫时使用设置为0
    '@Logged 是否已经登录
    '@Paused 是否暂停
    '@Timeout 超时时间
    '@Reserved 保留
    Public Declare Function QscScan Lib "QQSCaller.dll" (ByVal Hwnd As Int32, ByVal Address As UInt16, ByVal WaitingNum As UInt16, ByVal NeedLogin As Boolean, _
                            ByVal Logged As Boolean, ByVal Paused As Boolean, ByVal Timeout As UInt16, ByVal Reserved As UInt32) As RET_CODE

    '获取窗口状态, HandleCall时应重复调用最少10次以增加创建Object成功率
    '@hWnd 要获取状态的窗口或服务句柄
    '@State 状态值
    '@StaffID 登录后员工号
    '@Password 登录后密码
    '@SvcGroup 可服务的服务组合
    '@Ticket 呼叫的Ticket号
    '@Eval 满意度号
    '@NewCounter 新的柜台号(使用后生成)
    '@Reserved 保留
    Public Declare Function QscGetState Lib "QQSCaller.dll" (ByVal Hwnd As Int32, ByRef State As Byte, StaffID As StringBuilder, Password As StringBuilder, SvcGroup As StringBuilder, Ticket As StringBuilder, _
                                    ByRef EvalResult As Byte, ByRef NewCounter As UInt16, _
                                     ByVal Reserved As UInt32) As RET_CODE

    '回复呼叫请求
    '@hWnd 要回复呼叫的窗口或服务句柄
    '@ExecResult 操作结果
    '@Ticket 登录卡前缀 呼叫使用Ticket
    '@WaitingNum 呼叫等待人数（Use使用）
    '@Star （Use使用）
    '@Reserved 保留
    Public Declare Function QscRespond Lib "QQSCaller.dll" (ByVal Hwnd As Int32, ByVal ExecResult As Boolean, <MarshalAs(UnmanagedType.LPStr)> ByVal Ticket As String, _
                                      ByVal WaitingNum As UInt16, ByVal Star As Byte, ByVal Reserved As UInt32) As RET_CODE

    'LCD上显示文字
    '@hWnd 窗口或服务句柄
    '@Address LCD的地址
    '@English 英文
    Public Declare Function QscShowText Lib "QQSCaller.dll" (ByVal Hwnd As Int32, ByVal Address As UInt16, <MarshalAs(UnmanagedType.LPStr)> ByVal TextEN As String) As RET_CODE

    'LED上显示文字 使用系统字体 需要初始化配置文件
    '@hWnd 窗口或服务句柄
    '@Address 要显示文字的LED的地址
    '@RegionNo LED的区域
    '@Text 要显示的文字
    '@FontNo 字库编号(需要初始化配置文件)
    '@Color 颜色红-黑-橙-绿-红
    '@EnterAnimation 进入的动画效果
    '@ExitAnimation 退出的动画效果
    '@EnterSpeed 进入的动画速度
    '@ExitSpeed 退出的动画速度
    '@EnterRepeat 进入的动画停留
    '@ExitRepeat 退出的动画停留
    '@StayTime 停留时间
    '@Reserved 保留
    Public Declare Function QscLedSendText Lib "QQSCaller.dll" (ByVal Hwnd As Int32, ByVal Address As UInt32, ByVal RegionNo As UInt32, <MarshalAs(UnmanagedType.LPStr)> ByVal Text As String, ByVal FontNo As UInt32, ByVal Color As UInt32, _
                            ByVal EnterAnimation As UInt32, ByVal ExitAnimation As UInt32, ByVal EnterSpeed As UInt32, ByVal ExitSpeed As UInt32, _
                            ByVal EnterRepeat As UInt32, ByVal ExitRepeat As UInt32, _
                            ByVal StayTime As UInt32, ByVal Reserved As UInt32) As RET_CODE

    '扩展版本:LED上显示文字
    '@hWnd 窗口或服务句柄
    '@Address 要显示文字的LED的地址
    '@RegionNo LED的区域
    '@RegionWidth LED区域的宽度
    '@RegionHeight LED区域的高度
    '@Text 要显示的文字
    '@FontName 字库名称 宋体/黑体
    '@FontSize 字库大小
    '@Color 颜色红-黑-橙-绿-红
    '@EnterAnimation 进入的动画效果
    '@ExitAnimation 退出的动画效果
    '@EnterSpeed 进入的动画速度
    '@ExitSpeed 退出的动画速度
    '@EnterRepeat 进入的动画停留
    '@ExitRepeat 退出的动画停留
    '@StayTime 停留时间
    '@Align 水平方向对齐方式 0居左/1居中/2居右
    '@LineSpacing 行间距
    '@Reserved 保留
    Public Declare Unicode Function QscLedSendTextEx Lib "QQSCaller.dll" (ByVal Hwnd As Int32, ByVal Address As UInt32, _
                            ByVal RegionNo As UInt32, _
                            ByVal RegionWidth As UInt32, ByVal RegionHeight As UInt32, _
                            <MarshalAs(UnmanagedType.LPWStr)> ByVal Text As String, <MarshalAs(UnmanagedType.LPWStr)> ByVal FontName As String, ByVal FontSize As UInt32, _
                            ByVal Color As UInt32, _
                            ByVal EnterAnimation As UInt32, ByVal ExitAnimation As UInt32, _
                            ByVal EnterSpeed As UInt32, ByVal ExitSpeed As UInt32, _
                            ByVal EnterRepeat As UInt32, ByVal ExitRepeat As UInt32, _
                            ByVal StayTime As UInt32, _
                            ByVal Align As UInt32, ByVal LineSpacing As UInt32, _
                            ByVal Reserved As UInt32) As RET_CODE

#End Region

#Region "Form"

    '获取可用串口
    Private Sub LoadSerialPort(ByVal comboBox As ComboBox)
        ' Clearing first keeps a reload from adding the same ports twice.
        comboBox.Items.Clear()
        ' Each value under this key maps a device name to a port name such as COM3. The loop adds
        ' the value data, not the value name, because the data is the port name that QscInit
        ' receives.
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Hardware\\DeviceMap\\SerialComm")
        ' With no ports the key can be absent, so the list stays empty and Start stops at the
        ' "Please select" error.
        If key IsNot Nothing Then
            For Each valueName As String In key.GetValueNames
                comboBox.Items.Add(key.GetValue(valueName).ToString())
            Next
            key.Close()
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Ports are listed only once, when the form loads, so a port plugged in later does not
        ' appear until the form is reopened.
        Call LoadSerialPort(cboSerialPort)
    End Sub

    ''' <summary>
    ''' A running scan must end before the form goes away, so the native handle is still released.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Stop Bgworker
        If btnStopScan.Enabled = True Then
            ' This only requests cancellation. The form waits until RunWorkerCompleted has called
            ' QscUnInit and reset the buttons.
            btnStopScan.PerformClick()
            ' DoEvents keeps the message loop running. The worker blocks in Invoke until the UI
            ' thread serves it, and RunWorkerCompleted is raised on the UI thread. A plain
            ' blocking wait here would stall both and never end.
            Do While bgwScan.IsBusy
                Application.DoEvents()
            Loop
        End If
    End Sub

#End Region

#Region "Action"

    Private Sub btnStartScan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStartScan.Click
        ' Earlier validation marks are cleared so a corrected choice does not keep its old error
        ' icon.
        errorProvider.Clear()
        If cboSerialPort.SelectedIndex = -1 Then
            errorProvider.SetError(cboSerialPort, "Please select")
            Exit Sub
        End If
        Dim retCode As RET_CODE
        ' The baud rate is fixed at 38400, and the combo box text is the port name read from the
        ' registry. Hwnd goes ByRef because the DLL may replace the handle during initialization.
        retCode = QscInit(cboSerialPort.Text, 38400, Hwnd)
        If retCode <> RET_CODE.RET_SUCCESS Then
            MessageBox.Show(String.Format("QQS caller sdk initialize failed, ErrorCode: {0}", retCode))
            ' Nothing has been started yet, so on failure the buttons stay as they were and no
            ' QscUnInit is needed.
            Exit Sub
        End If
        If bgwScan.IsBusy = False Then
            bgwScan.RunWorkerAsync()
        End If
        ' Disabling Start and the port list prevents a second QscInit while the worker owns the
        ' handle. gbActions is enabled only while a handle exists.
        btnStartScan.Enabled = False
        btnStopScan.Enabled = True
        cboSerialPort.Enabled = False
        gbActions.Enabled = True
    End Sub

    Private Sub btnStopScan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStopScan.Click
        ' This only sets CancellationPending. The worker checks it after the next successful
        ' QscScan, so stopping can take one scan plus any sleep already under way.
        bgwScan.CancelAsync()
    End Sub

    ''' <summary>
    ''' Reads a control, or shows a message box, for the scan worker on the thread that owns the
    ''' form.
    ''' </summary>
    Private Function OnUIThread(Of T)(ByVal read As Func(Of T)) As T
        ' Invoke blocks the worker until the UI thread has run the delegate, then hands back its
        ' result. When a message box is passed in, the worker waits until the user closes it.
        Return Invoke(read)
    End Function

    ''' <summary>
    ''' Every exit from this loop comes from an error, a cancellation or an exception, and each
    ''' leads to RunWorkerCompleted.
    ''' </summary>
    Private Sub bgwScan_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwScan.DoWork
        Dim retCode As RET_CODE
        Dim state As Byte
        Dim staffID As StringBuilder
        Dim password As StringBuilder
        Dim svcGroup As StringBuilder
        Dim ticket As StringBuilder
        Dim eval As Byte
        Dim newCounter As UInt16
        Dim reserved As UInt32
        Do
            ' Each OnUIThread call is a separate Invoke, so the address, waiting count and flags
            ' are read fresh on every pass. The scan timeout is 50 and the reserved value is 0.
            retCode = QscScan(Hwnd, OnUIThread(Function() nudAddress.Value), OnUIThread(Function() nudWaitingNum.Value), OnUIThread(Function() cbNeedLogin.Checked), _
                              OnUIThread(Function() cbLogged.Checked), OnUIThread(Function() cbPaused.Checked), 50, 0)
            ' A failed scan ends the worker. RunWorkerCompleted then releases the handle and
            ' resets the buttons.
            If retCode <> RET_CODE.RET_SUCCESS Then
                OnUIThread(Function() MessageBox.Show(String.Format("Scan caller failed, ErrorCode: {0}", retCode)))
                Exit Sub
            End If

            '检查取消状态
            If bgwScan.CancellationPending = True Then
                ' Cancellation is checked only here, after a scan and before the state is read. A
                ' stop therefore never lands between reading a state and responding to it.
                Exit Sub
            End If

            ' New 16-character buffers each pass keep text from the previous state from carrying
            ' over. Capacity 16 is the space offered to the DLL for each string.
            staffID = New StringBuilder(16)
            password = New StringBuilder(16)
            svcGroup = New StringBuilder(16)
            ticket = New StringBuilder(16)

            ' State, evaluation and new counter come back ByRef. The reserved value is still 0
            ' because it is never assigned.
            retCode = QscGetState(Hwnd, state, staffID, password, svcGroup, ticket, eval, newCounter, reserved)
            If retCode <> RET_CODE.RET_SUCCESS Then
                OnUIThread(Function() MessageBox.Show(String.Format("Get caller state failed, ErrorCode: {0}", retCode)))
                Exit Sub
            End If

            ' The raw state byte is shown as its decimal number, for example 13 for &HD.
            Invoke(New MethodInvoker(Sub() tbState.Text = state))

            ' State 0 only waits for the poll interval. Any other state is shown, answered after a
            ' delay, and followed by the same interval.
            Select Case state
                '未使用
                Case 0
                    Threading.Thread.Sleep(OnUIThread(Function() nudInterval.Value))
                Case Else
                    '需要处理的状态
                    Invoke(New MethodInvoker(Sub()
                        '登录
                        If state = &H3 Then
                            ' Text boxes are filled only for their own state and never cleared.
                            ' Example: after state 3 shows a staff ID, a later state 7 leaves that
                            ' ID in place.
                            tbStaffID.Text = staffID.ToString
                            tbPassword.Text = password.ToString
                        End If
                        '服务
                        If state = &H7 Then
                            tbSvcGroup.Text = svcGroup.ToString
                        End If
                        '非固定状态
                        If ticket.ToString <> "" Then
                            ' A non-empty ticket is shown whatever the state is.
                            tbOtherTicket.Text = ticket.ToString
                        End If
                        '满意度
                        If state = &HD Then
                            ' State &HD, 13, carries the evaluation byte.
                            tbEvaluation.Text = eval.ToString
                        End If
                        '柜台设置
                        If state = &H11 Then
                            ' State &H11, 17, carries the new counter number.
                            tbNewCounter.Text = newCounter.ToString
                        End If
                    End Sub))

                    '延迟
                    Threading.Thread.Sleep(OnUIThread(Function() nudRespondDelay.Value))

                    '回复请求
                    '若是登录，结果读取登录票根
                    Select Case state
                        ' A login, state 3, is answered with the login ticket, waiting count and
                        ' star value. The handle-result number becomes a Boolean, so any nonzero
                        ' value means True.
                        Case &H3
                            retCode = QscRespond(Hwnd, OnUIThread(Function() nudHandleResult.Value), OnUIThread(Function() tbLoginTicket.Text), _
                                                 OnUIThread(Function() nudLoginWaitNum.Value), OnUIThread(Function() nudLoginStar.Value), Nothing)
                        ' States 8 and 9 are answered with the call ticket and the call waiting
                        ' count.
                        Case &H8 To &H9
                            retCode = QscRespond(Hwnd, OnUIThread(Function() nudHandleResult.Value), OnUIThread(Function() tbCallTicket.Text), _
                                                 OnUIThread(Function() nudCallWaitingNum.Value), Nothing, Nothing)
                        ' State 13 sends back only a star value, taken from nudOtherStar.
                        Case &HD
                            retCode = QscRespond(Hwnd, OnUIThread(Function() nudHandleResult.Value), Nothing, Nothing, OnUIThread(Function() nudOtherStar.Value), Nothing)
                        Case &H12
                            ' State &H12, 18, reuses the call waiting count and sends no ticket.
                            retCode = QscRespond(Hwnd, OnUIThread(Function() nudHandleResult.Value), Nothing, OnUIThread(Function() nudCallWaitingNum.Value), Nothing, Nothing)
                        Case Else
                            ' Every other nonzero state sends only the result flag.
                            retCode = QscRespond(Hwnd, OnUIThread(Function() nudHandleResult.Value), Nothing, Nothing, Nothing, Nothing)
                    End Select
                    ' A failed response ends the worker the same way a failed scan does.
                    If retCode <> RET_CODE.RET_SUCCESS Then
                        OnUIThread(Function() MessageBox.Show(String.Format("Respond caller failed, ErrorCode: {0}", retCode)))
                        Exit Sub
                    End If

                    Threading.Thread.Sleep(OnUIThread(Function() nudInterval.Value))
            End Select
        Loop
    End Sub

    Private Sub bgwScan_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwScan.RunWorkerCompleted
        ' This runs on the UI thread after every worker exit, whether from cancellation, a native
        ' error or an exception. QscUnInit therefore pairs with each successful Start.
        Dim retCode As RET_CODE = QscUnInit(Hwnd)
        If retCode <> RET_CODE.RET_SUCCESS Then
            MessageBox.Show(String.Format("QQS caller sdk uninitialize failed, ErrorCode: {0}", retCode))
        End If
        ' The buttons are reset even when QscUnInit fails, so the user can start again.
        btnStartScan.Enabled = True
        btnStopScan.Enabled = False
        cboSerialPort.Enabled = True
        gbActions.Enabled = False

    End Sub

    Private Sub btnSendToLcd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSendToLcd.Click
        Dim retCode As RET_CODE
        ' The LCD address is the same one the scan loop uses, and Hwnd must come from a successful
        ' QscInit.
        retCode = QscShowText(Hwnd, nudAddress.Value, tbLcdShow.Text)
        If retCode <> RET_CODE.RET_SUCCESS Then
            MessageBox.Show(String.Format("QQS send text to caller LCD failed, ErrorCode: {0}", retCode))
            Exit Sub
        End If
    End Sub

    Private Sub btnSendToLed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSendToLed.Click
        Dim retCode As RET_CODE = RET_CODE.RET_SUCCESS

        ' Checked means the device's own font table (FontNo 1) with ANSI text. Unchecked means the
        ' Unicode call with a 128x16 region, the system font 宋体 at size 12, and left alignment
        ' (Align 0). Both use region 0, color 0, and animation and speed values of 1.
        If cbUseFontLib.Checked Then
            '使用字库
            retCode = QscLedSendText(Hwnd, nudLedAddress.Value, 0, _
                         tbLedText.Text, 1, 0, _
                         1, 1, _
                         1, 1, _
                         0, 0, _
                         0, 0)
        Else
            '不使用字库
            retCode = QscLedSendTextEx(Hwnd, nudLedAddress.Value, 0, _
                                                        128, 16, tbLedText.Text, "宋体", 12, 0, _
                                                        1, 1, _
                                                        1, 1, _
                                                        0, 0, _
                                                        0, _
                                                        0, 0, _
                                                        0)
        End If

        ' A failed send only reports the error. The scan worker and the handle are left as they
        ' are.
        If retCode <> RET_CODE.RET_SUCCESS Then
            MessageBox.Show(String.Format("QQS send text to LED failed, ErrorCode: {0}", retCode))
            Exit Sub
        End If
    End Sub

#End Region

End Class
End Namespace
