Namespace QQSCallerDemo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tbState = New System.Windows.Forms.TextBox()
        Me.lblState = New System.Windows.Forms.Label()
        Me.btnStartScan = New System.Windows.Forms.Button()
        Me.errorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.nudCallWaitingNum = New System.Windows.Forms.NumericUpDown()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblCallWaitingNum = New System.Windows.Forms.Label()
        Me.tbCallTicket = New System.Windows.Forms.TextBox()
        Me.nudLoginWaitNum = New System.Windows.Forms.NumericUpDown()
        Me.nudLoginStar = New System.Windows.Forms.NumericUpDown()
        Me.lblStar = New System.Windows.Forms.Label()
        Me.gbCall = New System.Windows.Forms.GroupBox()
        Me.lblCallTicket = New System.Windows.Forms.Label()
        Me.btnStopScan = New System.Windows.Forms.Button()
        Me.bgwScan = New System.ComponentModel.BackgroundWorker()
        Me.lblRespondDelayMs = New System.Windows.Forms.Label()
        Me.nudRespondDelay = New System.Windows.Forms.NumericUpDown()
        Me.lblRespondDelay = New System.Windows.Forms.Label()
        Me.nudWaitingNum = New System.Windows.Forms.NumericUpDown()
        Me.lblWaitingNum = New System.Windows.Forms.Label()
        Me.cbPaused = New System.Windows.Forms.CheckBox()
        Me.lblMs = New System.Windows.Forms.Label()
        Me.cbLogged = New System.Windows.Forms.CheckBox()
        Me.gbLogin = New System.Windows.Forms.GroupBox()
        Me.lblLoginWaitNum = New System.Windows.Forms.Label()
        Me.tbLoginTicket = New System.Windows.Forms.TextBox()
        Me.lblLoginTicket = New System.Windows.Forms.Label()
        Me.tbStaffID = New System.Windows.Forms.TextBox()
        Me.tbPassword = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.lblStaffID = New System.Windows.Forms.Label()
        Me.cbNeedLogin = New System.Windows.Forms.CheckBox()
        Me.nudInterval = New System.Windows.Forms.NumericUpDown()
        Me.lblInterval = New System.Windows.Forms.Label()
        Me.nudAddress = New System.Windows.Forms.NumericUpDown()
        Me.lblHandleResult = New System.Windows.Forms.Label()
        Me.tbLcdShow = New System.Windows.Forms.TextBox()
        Me.btnSendToLed = New System.Windows.Forms.Button()
        Me.lblLcdShow = New System.Windows.Forms.Label()
        Me.gbOther = New System.Windows.Forms.GroupBox()
        Me.nudOtherStar = New System.Windows.Forms.NumericUpDown()
        Me.lblOtherStar = New System.Windows.Forms.Label()
        Me.tbEvaluation = New System.Windows.Forms.TextBox()
        Me.lblEvaluation = New System.Windows.Forms.Label()
        Me.tbNewCounter = New System.Windows.Forms.TextBox()
        Me.lblNewCounter = New System.Windows.Forms.Label()
        Me.tbOtherTicket = New System.Windows.Forms.TextBox()
        Me.lblOtherTicket = New System.Windows.Forms.Label()
        Me.tbLedText = New System.Windows.Forms.TextBox()
        Me.lblLedText = New System.Windows.Forms.Label()
        Me.nudLedAddress = New System.Windows.Forms.NumericUpDown()
        Me.btnSendToLcd = New System.Windows.Forms.Button()
        Me.gbLcdShow = New System.Windows.Forms.GroupBox()
        Me.cbUseFontLib = New System.Windows.Forms.CheckBox()
        Me.gbActions = New System.Windows.Forms.GroupBox()
        Me.gbLedShow = New System.Windows.Forms.GroupBox()
        Me.lblLedAddress = New System.Windows.Forms.Label()
        Me.gbSvcSet = New System.Windows.Forms.GroupBox()
        Me.tbSvcGroup = New System.Windows.Forms.TextBox()
        Me.lblSvcGroup = New System.Windows.Forms.Label()
        Me.nudHandleResult = New System.Windows.Forms.NumericUpDown()
        Me.lblSerialPort = New System.Windows.Forms.Label()
        Me.cboSerialPort = New System.Windows.Forms.ComboBox()
        CType(Me.errorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCallWaitingNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLoginWaitNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLoginStar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCall.SuspendLayout()
        CType(Me.nudRespondDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWaitingNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLogin.SuspendLayout()
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOther.SuspendLayout()
        CType(Me.nudOtherStar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLedAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLcdShow.SuspendLayout()
        Me.gbActions.SuspendLayout()
        Me.gbLedShow.SuspendLayout()
        Me.gbSvcSet.SuspendLayout()
        CType(Me.nudHandleResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbState
        '
        Me.tbState.BackColor = System.Drawing.SystemColors.Control
        Me.tbState.Location = New System.Drawing.Point(102, 23)
        Me.tbState.Name = "tbState"
        Me.tbState.ReadOnly = True
        Me.tbState.Size = New System.Drawing.Size(71, 20)
        Me.tbState.TabIndex = 0
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(29, 27)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(67, 13)
        Me.lblState.TabIndex = 0
        Me.lblState.Text = "Caller State:"
        '
        'btnStartScan
        '
        Me.btnStartScan.Location = New System.Drawing.Point(427, 51)
        Me.btnStartScan.Name = "btnStartScan"
        Me.btnStartScan.Size = New System.Drawing.Size(75, 23)
        Me.btnStartScan.TabIndex = 38
        Me.btnStartScan.Text = "Start Scan"
        Me.btnStartScan.UseVisualStyleBackColor = True
        '
        'errorProvider
        '
        Me.errorProvider.ContainerControl = Me
        '
        'nudCallWaitingNum
        '
        Me.nudCallWaitingNum.Location = New System.Drawing.Point(287, 25)
        Me.nudCallWaitingNum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudCallWaitingNum.Name = "nudCallWaitingNum"
        Me.nudCallWaitingNum.Size = New System.Drawing.Size(58, 20)
        Me.nudCallWaitingNum.TabIndex = 1
        Me.nudCallWaitingNum.Value = New Decimal(New Integer() {125, 0, 0, 0})
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAddress.Location = New System.Drawing.Point(162, 17)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(50, 13)
        Me.lblAddress.TabIndex = 42
        Me.lblAddress.Text = "Address:"
        '
        'lblCallWaitingNum
        '
        Me.lblCallWaitingNum.AutoSize = True
        Me.lblCallWaitingNum.Location = New System.Drawing.Point(198, 29)
        Me.lblCallWaitingNum.Name = "lblCallWaitingNum"
        Me.lblCallWaitingNum.Size = New System.Drawing.Size(87, 13)
        Me.lblCallWaitingNum.TabIndex = 4
        Me.lblCallWaitingNum.Text = "Waiting Number:"
        '
        'tbCallTicket
        '
        Me.tbCallTicket.BackColor = System.Drawing.SystemColors.Window
        Me.tbCallTicket.Location = New System.Drawing.Point(66, 25)
        Me.tbCallTicket.Name = "tbCallTicket"
        Me.tbCallTicket.Size = New System.Drawing.Size(81, 20)
        Me.tbCallTicket.TabIndex = 0
        Me.tbCallTicket.Text = "B002"
        '
        'nudLoginWaitNum
        '
        Me.nudLoginWaitNum.Location = New System.Drawing.Point(288, 55)
        Me.nudLoginWaitNum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudLoginWaitNum.Name = "nudLoginWaitNum"
        Me.nudLoginWaitNum.Size = New System.Drawing.Size(58, 20)
        Me.nudLoginWaitNum.TabIndex = 3
        Me.nudLoginWaitNum.Value = New Decimal(New Integer() {13, 0, 0, 0})
        '
        'nudLoginStar
        '
        Me.nudLoginStar.Location = New System.Drawing.Point(452, 55)
        Me.nudLoginStar.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudLoginStar.Name = "nudLoginStar"
        Me.nudLoginStar.Size = New System.Drawing.Size(41, 20)
        Me.nudLoginStar.TabIndex = 4
        Me.nudLoginStar.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblStar
        '
        Me.lblStar.AutoSize = True
        Me.lblStar.Location = New System.Drawing.Point(415, 59)
        Me.lblStar.Name = "lblStar"
        Me.lblStar.Size = New System.Drawing.Size(31, 13)
        Me.lblStar.TabIndex = 11
        Me.lblStar.Text = "Star:"
        '
        'gbCall
        '
        Me.gbCall.Controls.Add(Me.nudCallWaitingNum)
        Me.gbCall.Controls.Add(Me.lblCallWaitingNum)
        Me.gbCall.Controls.Add(Me.tbCallTicket)
        Me.gbCall.Controls.Add(Me.lblCallTicket)
        Me.gbCall.Location = New System.Drawing.Point(23, 143)
        Me.gbCall.Name = "gbCall"
        Me.gbCall.Size = New System.Drawing.Size(520, 58)
        Me.gbCall.TabIndex = 3
        Me.gbCall.TabStop = False
        Me.gbCall.Text = "Call / Auto Call"
        '
        'lblCallTicket
        '
        Me.lblCallTicket.AutoSize = True
        Me.lblCallTicket.Location = New System.Drawing.Point(21, 29)
        Me.lblCallTicket.Name = "lblCallTicket"
        Me.lblCallTicket.Size = New System.Drawing.Size(39, 13)
        Me.lblCallTicket.TabIndex = 2
        Me.lblCallTicket.Text = "Ticket:"
        '
        'btnStopScan
        '
        Me.btnStopScan.Enabled = False
        Me.btnStopScan.Location = New System.Drawing.Point(508, 51)
        Me.btnStopScan.Name = "btnStopScan"
        Me.btnStopScan.Size = New System.Drawing.Size(75, 23)
        Me.btnStopScan.TabIndex = 39
        Me.btnStopScan.Text = "Stop Scan"
        Me.btnStopScan.UseVisualStyleBackColor = True
        '
        'bgwScan
        '
        Me.bgwScan.WorkerSupportsCancellation = True
        '
        'lblRespondDelayMs
        '
        Me.lblRespondDelayMs.AutoSize = True
        Me.lblRespondDelayMs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRespondDelayMs.Location = New System.Drawing.Point(565, 17)
        Me.lblRespondDelayMs.Name = "lblRespondDelayMs"
        Me.lblRespondDelayMs.Size = New System.Drawing.Size(20, 13)
        Me.lblRespondDelayMs.TabIndex = 47
        Me.lblRespondDelayMs.Text = "ms"
        '
        'nudRespondDelay
        '
        Me.nudRespondDelay.Location = New System.Drawing.Point(515, 13)
        Me.nudRespondDelay.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nudRespondDelay.Name = "nudRespondDelay"
        Me.nudRespondDelay.Size = New System.Drawing.Size(49, 20)
        Me.nudRespondDelay.TabIndex = 33
        '
        'lblRespondDelay
        '
        Me.lblRespondDelay.AutoSize = True
        Me.lblRespondDelay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRespondDelay.Location = New System.Drawing.Point(427, 17)
        Me.lblRespondDelay.Name = "lblRespondDelay"
        Me.lblRespondDelay.Size = New System.Drawing.Size(91, 13)
        Me.lblRespondDelay.TabIndex = 46
        Me.lblRespondDelay.Text = "Respond Delay："
        '
        'nudWaitingNum
        '
        Me.nudWaitingNum.Location = New System.Drawing.Point(106, 52)
        Me.nudWaitingNum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudWaitingNum.Name = "nudWaitingNum"
        Me.nudWaitingNum.Size = New System.Drawing.Size(58, 20)
        Me.nudWaitingNum.TabIndex = 34
        Me.nudWaitingNum.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblWaitingNum
        '
        Me.lblWaitingNum.AutoSize = True
        Me.lblWaitingNum.Location = New System.Drawing.Point(16, 56)
        Me.lblWaitingNum.Name = "lblWaitingNum"
        Me.lblWaitingNum.Size = New System.Drawing.Size(87, 13)
        Me.lblWaitingNum.TabIndex = 45
        Me.lblWaitingNum.Text = "Waiting Number:"
        '
        'cbPaused
        '
        Me.cbPaused.AutoSize = True
        Me.cbPaused.Location = New System.Drawing.Point(352, 54)
        Me.cbPaused.Name = "cbPaused"
        Me.cbPaused.Size = New System.Drawing.Size(61, 17)
        Me.cbPaused.TabIndex = 37
        Me.cbPaused.Text = "Paused"
        Me.cbPaused.UseVisualStyleBackColor = True
        '
        'lblMs
        '
        Me.lblMs.AutoSize = True
        Me.lblMs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMs.Location = New System.Drawing.Point(376, 17)
        Me.lblMs.Name = "lblMs"
        Me.lblMs.Size = New System.Drawing.Size(20, 13)
        Me.lblMs.TabIndex = 44
        Me.lblMs.Text = "ms"
        '
        'cbLogged
        '
        Me.cbLogged.AutoSize = True
        Me.cbLogged.Location = New System.Drawing.Point(274, 54)
        Me.cbLogged.Name = "cbLogged"
        Me.cbLogged.Size = New System.Drawing.Size(61, 17)
        Me.cbLogged.TabIndex = 36
        Me.cbLogged.Text = "Logged"
        Me.cbLogged.UseVisualStyleBackColor = True
        '
        'gbLogin
        '
        Me.gbLogin.Controls.Add(Me.nudLoginWaitNum)
        Me.gbLogin.Controls.Add(Me.nudLoginStar)
        Me.gbLogin.Controls.Add(Me.lblStar)
        Me.gbLogin.Controls.Add(Me.lblLoginWaitNum)
        Me.gbLogin.Controls.Add(Me.tbLoginTicket)
        Me.gbLogin.Controls.Add(Me.lblLoginTicket)
        Me.gbLogin.Controls.Add(Me.tbStaffID)
        Me.gbLogin.Controls.Add(Me.tbPassword)
        Me.gbLogin.Controls.Add(Me.lblPassword)
        Me.gbLogin.Controls.Add(Me.lblStaffID)
        Me.gbLogin.Location = New System.Drawing.Point(23, 47)
        Me.gbLogin.Name = "gbLogin"
        Me.gbLogin.Size = New System.Drawing.Size(520, 90)
        Me.gbLogin.TabIndex = 2
        Me.gbLogin.TabStop = False
        Me.gbLogin.Text = "Login"
        '
        'lblLoginWaitNum
        '
        Me.lblLoginWaitNum.AutoSize = True
        Me.lblLoginWaitNum.Location = New System.Drawing.Point(198, 59)
        Me.lblLoginWaitNum.Name = "lblLoginWaitNum"
        Me.lblLoginWaitNum.Size = New System.Drawing.Size(87, 13)
        Me.lblLoginWaitNum.TabIndex = 9
        Me.lblLoginWaitNum.Text = "Waiting Number:"
        '
        'tbLoginTicket
        '
        Me.tbLoginTicket.BackColor = System.Drawing.SystemColors.Window
        Me.tbLoginTicket.Location = New System.Drawing.Point(66, 55)
        Me.tbLoginTicket.Name = "tbLoginTicket"
        Me.tbLoginTicket.Size = New System.Drawing.Size(81, 20)
        Me.tbLoginTicket.TabIndex = 2
        Me.tbLoginTicket.Text = "A001"
        '
        'lblLoginTicket
        '
        Me.lblLoginTicket.AutoSize = True
        Me.lblLoginTicket.Location = New System.Drawing.Point(21, 59)
        Me.lblLoginTicket.Name = "lblLoginTicket"
        Me.lblLoginTicket.Size = New System.Drawing.Size(39, 13)
        Me.lblLoginTicket.TabIndex = 7
        Me.lblLoginTicket.Text = "Ticket:"
        '
        'tbStaffID
        '
        Me.tbStaffID.Location = New System.Drawing.Point(66, 25)
        Me.tbStaffID.Name = "tbStaffID"
        Me.tbStaffID.ReadOnly = True
        Me.tbStaffID.Size = New System.Drawing.Size(81, 20)
        Me.tbStaffID.TabIndex = 0
        '
        'tbPassword
        '
        Me.tbPassword.BackColor = System.Drawing.SystemColors.Control
        Me.tbPassword.Location = New System.Drawing.Point(264, 25)
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.ReadOnly = True
        Me.tbPassword.Size = New System.Drawing.Size(81, 20)
        Me.tbPassword.TabIndex = 1
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(201, 29)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(57, 13)
        Me.lblPassword.TabIndex = 4
        Me.lblPassword.Text = "Password:"
        '
        'lblStaffID
        '
        Me.lblStaffID.AutoSize = True
        Me.lblStaffID.Location = New System.Drawing.Point(14, 29)
        Me.lblStaffID.Name = "lblStaffID"
        Me.lblStaffID.Size = New System.Drawing.Size(49, 13)
        Me.lblStaffID.TabIndex = 2
        Me.lblStaffID.Text = "Staff ID:"
        '
        'cbNeedLogin
        '
        Me.cbNeedLogin.AutoSize = True
        Me.cbNeedLogin.Checked = True
        Me.cbNeedLogin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNeedLogin.Location = New System.Drawing.Point(185, 54)
        Me.cbNeedLogin.Name = "cbNeedLogin"
        Me.cbNeedLogin.Size = New System.Drawing.Size(79, 17)
        Me.cbNeedLogin.TabIndex = 35
        Me.cbNeedLogin.Text = "Need Login"
        Me.cbNeedLogin.UseVisualStyleBackColor = True
        '
        'nudInterval
        '
        Me.nudInterval.Location = New System.Drawing.Point(326, 13)
        Me.nudInterval.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudInterval.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudInterval.Name = "nudInterval"
        Me.nudInterval.Size = New System.Drawing.Size(49, 20)
        Me.nudInterval.TabIndex = 32
        Me.nudInterval.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblInterval
        '
        Me.lblInterval.AutoSize = True
        Me.lblInterval.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblInterval.Location = New System.Drawing.Point(275, 17)
        Me.lblInterval.Name = "lblInterval"
        Me.lblInterval.Size = New System.Drawing.Size(49, 13)
        Me.lblInterval.TabIndex = 43
        Me.lblInterval.Text = "Interval:"
        '
        'nudAddress
        '
        Me.nudAddress.Location = New System.Drawing.Point(213, 13)
        Me.nudAddress.Maximum = New Decimal(New Integer() {998, 0, 0, 0})
        Me.nudAddress.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudAddress.Name = "nudAddress"
        Me.nudAddress.Size = New System.Drawing.Size(49, 20)
        Me.nudAddress.TabIndex = 31
        Me.nudAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblHandleResult
        '
        Me.lblHandleResult.AutoSize = True
        Me.lblHandleResult.Location = New System.Drawing.Point(388, 27)
        Me.lblHandleResult.Name = "lblHandleResult"
        Me.lblHandleResult.Size = New System.Drawing.Size(112, 13)
        Me.lblHandleResult.TabIndex = 26
        Me.lblHandleResult.Text = "Server Handle Result:"
        '
        'tbLcdShow
        '
        Me.tbLcdShow.BackColor = System.Drawing.SystemColors.Window
        Me.tbLcdShow.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbLcdShow.Location = New System.Drawing.Point(60, 27)
        Me.tbLcdShow.MaxLength = 10
        Me.tbLcdShow.Name = "tbLcdShow"
        Me.tbLcdShow.Size = New System.Drawing.Size(352, 20)
        Me.tbLcdShow.TabIndex = 0
        Me.tbLcdShow.Text = "LCD TEST"
        '
        'btnSendToLed
        '
        Me.btnSendToLed.Location = New System.Drawing.Point(433, 27)
        Me.btnSendToLed.Name = "btnSendToLed"
        Me.btnSendToLed.Size = New System.Drawing.Size(75, 23)
        Me.btnSendToLed.TabIndex = 3
        Me.btnSendToLed.Text = "Send"
        Me.btnSendToLed.UseVisualStyleBackColor = True
        '
        'lblLcdShow
        '
        Me.lblLcdShow.AutoSize = True
        Me.lblLcdShow.Location = New System.Drawing.Point(21, 31)
        Me.lblLcdShow.Name = "lblLcdShow"
        Me.lblLcdShow.Size = New System.Drawing.Size(33, 13)
        Me.lblLcdShow.TabIndex = 4
        Me.lblLcdShow.Text = "Text:"
        '
        'gbOther
        '
        Me.gbOther.Controls.Add(Me.nudOtherStar)
        Me.gbOther.Controls.Add(Me.lblOtherStar)
        Me.gbOther.Controls.Add(Me.tbEvaluation)
        Me.gbOther.Controls.Add(Me.lblEvaluation)
        Me.gbOther.Controls.Add(Me.tbNewCounter)
        Me.gbOther.Controls.Add(Me.lblNewCounter)
        Me.gbOther.Controls.Add(Me.tbOtherTicket)
        Me.gbOther.Controls.Add(Me.lblOtherTicket)
        Me.gbOther.Location = New System.Drawing.Point(23, 276)
        Me.gbOther.Name = "gbOther"
        Me.gbOther.Size = New System.Drawing.Size(520, 60)
        Me.gbOther.TabIndex = 5
        Me.gbOther.TabStop = False
        Me.gbOther.Text = "Other"
        '
        'nudOtherStar
        '
        Me.nudOtherStar.Location = New System.Drawing.Point(467, 26)
        Me.nudOtherStar.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudOtherStar.Name = "nudOtherStar"
        Me.nudOtherStar.Size = New System.Drawing.Size(41, 20)
        Me.nudOtherStar.TabIndex = 3
        Me.nudOtherStar.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'lblOtherStar
        '
        Me.lblOtherStar.AutoSize = True
        Me.lblOtherStar.Location = New System.Drawing.Point(430, 30)
        Me.lblOtherStar.Name = "lblOtherStar"
        Me.lblOtherStar.Size = New System.Drawing.Size(31, 13)
        Me.lblOtherStar.TabIndex = 31
        Me.lblOtherStar.Text = "Star:"
        '
        'tbEvaluation
        '
        Me.tbEvaluation.BackColor = System.Drawing.SystemColors.Control
        Me.tbEvaluation.Location = New System.Drawing.Point(362, 26)
        Me.tbEvaluation.Name = "tbEvaluation"
        Me.tbEvaluation.ReadOnly = True
        Me.tbEvaluation.Size = New System.Drawing.Size(50, 20)
        Me.tbEvaluation.TabIndex = 2
        '
        'lblEvaluation
        '
        Me.lblEvaluation.AutoSize = True
        Me.lblEvaluation.Location = New System.Drawing.Point(302, 30)
        Me.lblEvaluation.Name = "lblEvaluation"
        Me.lblEvaluation.Size = New System.Drawing.Size(61, 13)
        Me.lblEvaluation.TabIndex = 29
        Me.lblEvaluation.Text = "Evaluation:"
        '
        'tbNewCounter
        '
        Me.tbNewCounter.BackColor = System.Drawing.SystemColors.Control
        Me.tbNewCounter.Location = New System.Drawing.Point(228, 26)
        Me.tbNewCounter.Name = "tbNewCounter"
        Me.tbNewCounter.ReadOnly = True
        Me.tbNewCounter.Size = New System.Drawing.Size(50, 20)
        Me.tbNewCounter.TabIndex = 1
        '
        'lblNewCounter
        '
        Me.lblNewCounter.AutoSize = True
        Me.lblNewCounter.Location = New System.Drawing.Point(152, 30)
        Me.lblNewCounter.Name = "lblNewCounter"
        Me.lblNewCounter.Size = New System.Drawing.Size(74, 13)
        Me.lblNewCounter.TabIndex = 27
        Me.lblNewCounter.Text = "New Counter:"
        '
        'tbOtherTicket
        '
        Me.tbOtherTicket.BackColor = System.Drawing.SystemColors.Control
        Me.tbOtherTicket.Location = New System.Drawing.Point(52, 26)
        Me.tbOtherTicket.Name = "tbOtherTicket"
        Me.tbOtherTicket.ReadOnly = True
        Me.tbOtherTicket.Size = New System.Drawing.Size(81, 20)
        Me.tbOtherTicket.TabIndex = 0
        '
        'lblOtherTicket
        '
        Me.lblOtherTicket.AutoSize = True
        Me.lblOtherTicket.Location = New System.Drawing.Point(12, 30)
        Me.lblOtherTicket.Name = "lblOtherTicket"
        Me.lblOtherTicket.Size = New System.Drawing.Size(39, 13)
        Me.lblOtherTicket.TabIndex = 25
        Me.lblOtherTicket.Text = "Ticket:"
        '
        'tbLedText
        '
        Me.tbLedText.BackColor = System.Drawing.SystemColors.Window
        Me.tbLedText.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbLedText.Location = New System.Drawing.Point(165, 28)
        Me.tbLedText.MaxLength = 18
        Me.tbLedText.Name = "tbLedText"
        Me.tbLedText.Size = New System.Drawing.Size(155, 20)
        Me.tbLedText.TabIndex = 1
        Me.tbLedText.Text = "NO. A001 GO TO  01"
        '
        'lblLedText
        '
        Me.lblLedText.AutoSize = True
        Me.lblLedText.Location = New System.Drawing.Point(126, 32)
        Me.lblLedText.Name = "lblLedText"
        Me.lblLedText.Size = New System.Drawing.Size(33, 13)
        Me.lblLedText.TabIndex = 22
        Me.lblLedText.Text = "Text:"
        '
        'nudLedAddress
        '
        Me.nudLedAddress.Location = New System.Drawing.Point(60, 28)
        Me.nudLedAddress.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudLedAddress.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudLedAddress.Name = "nudLedAddress"
        Me.nudLedAddress.Size = New System.Drawing.Size(49, 20)
        Me.nudLedAddress.TabIndex = 0
        Me.nudLedAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnSendToLcd
        '
        Me.btnSendToLcd.Location = New System.Drawing.Point(433, 25)
        Me.btnSendToLcd.Name = "btnSendToLcd"
        Me.btnSendToLcd.Size = New System.Drawing.Size(75, 23)
        Me.btnSendToLcd.TabIndex = 5
        Me.btnSendToLcd.Text = "Send"
        Me.btnSendToLcd.UseVisualStyleBackColor = True
        '
        'gbLcdShow
        '
        Me.gbLcdShow.Controls.Add(Me.btnSendToLcd)
        Me.gbLcdShow.Controls.Add(Me.tbLcdShow)
        Me.gbLcdShow.Controls.Add(Me.lblLcdShow)
        Me.gbLcdShow.Location = New System.Drawing.Point(23, 342)
        Me.gbLcdShow.Name = "gbLcdShow"
        Me.gbLcdShow.Size = New System.Drawing.Size(520, 63)
        Me.gbLcdShow.TabIndex = 6
        Me.gbLcdShow.TabStop = False
        Me.gbLcdShow.Text = "Send Text To Caller (Just English)"
        '
        'cbUseFontLib
        '
        Me.cbUseFontLib.AutoSize = True
        Me.cbUseFontLib.Location = New System.Drawing.Point(340, 30)
        Me.cbUseFontLib.Name = "cbUseFontLib"
        Me.cbUseFontLib.Size = New System.Drawing.Size(85, 17)
        Me.cbUseFontLib.TabIndex = 2
        Me.cbUseFontLib.Text = "Use Font Lib"
        Me.cbUseFontLib.UseVisualStyleBackColor = True
        '
        'gbActions
        '
        Me.gbActions.Controls.Add(Me.gbLedShow)
        Me.gbActions.Controls.Add(Me.gbLcdShow)
        Me.gbActions.Controls.Add(Me.gbOther)
        Me.gbActions.Controls.Add(Me.gbSvcSet)
        Me.gbActions.Controls.Add(Me.nudHandleResult)
        Me.gbActions.Controls.Add(Me.lblHandleResult)
        Me.gbActions.Controls.Add(Me.gbLogin)
        Me.gbActions.Controls.Add(Me.gbCall)
        Me.gbActions.Controls.Add(Me.tbState)
        Me.gbActions.Controls.Add(Me.lblState)
        Me.gbActions.Enabled = False
        Me.gbActions.Location = New System.Drawing.Point(18, 86)
        Me.gbActions.Name = "gbActions"
        Me.gbActions.Size = New System.Drawing.Size(565, 482)
        Me.gbActions.TabIndex = 40
        Me.gbActions.TabStop = False
        Me.gbActions.Text = "Parameters"
        '
        'gbLedShow
        '
        Me.gbLedShow.Controls.Add(Me.btnSendToLed)
        Me.gbLedShow.Controls.Add(Me.tbLedText)
        Me.gbLedShow.Controls.Add(Me.lblLedText)
        Me.gbLedShow.Controls.Add(Me.nudLedAddress)
        Me.gbLedShow.Controls.Add(Me.lblLedAddress)
        Me.gbLedShow.Controls.Add(Me.cbUseFontLib)
        Me.gbLedShow.Location = New System.Drawing.Point(23, 411)
        Me.gbLedShow.Name = "gbLedShow"
        Me.gbLedShow.Size = New System.Drawing.Size(520, 63)
        Me.gbLedShow.TabIndex = 7
        Me.gbLedShow.TabStop = False
        Me.gbLedShow.Text = "Send Text To LED Display"
        '
        'lblLedAddress
        '
        Me.lblLedAddress.AutoSize = True
        Me.lblLedAddress.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLedAddress.Location = New System.Drawing.Point(9, 32)
        Me.lblLedAddress.Name = "lblLedAddress"
        Me.lblLedAddress.Size = New System.Drawing.Size(50, 13)
        Me.lblLedAddress.TabIndex = 20
        Me.lblLedAddress.Text = "Address:"
        '
        'gbSvcSet
        '
        Me.gbSvcSet.Controls.Add(Me.tbSvcGroup)
        Me.gbSvcSet.Controls.Add(Me.lblSvcGroup)
        Me.gbSvcSet.Location = New System.Drawing.Point(23, 207)
        Me.gbSvcSet.Name = "gbSvcSet"
        Me.gbSvcSet.Size = New System.Drawing.Size(520, 63)
        Me.gbSvcSet.TabIndex = 4
        Me.gbSvcSet.TabStop = False
        Me.gbSvcSet.Text = "Service Setting"
        '
        'tbSvcGroup
        '
        Me.tbSvcGroup.BackColor = System.Drawing.SystemColors.Control
        Me.tbSvcGroup.Location = New System.Drawing.Point(105, 27)
        Me.tbSvcGroup.Name = "tbSvcGroup"
        Me.tbSvcGroup.ReadOnly = True
        Me.tbSvcGroup.Size = New System.Drawing.Size(291, 20)
        Me.tbSvcGroup.TabIndex = 0
        '
        'lblSvcGroup
        '
        Me.lblSvcGroup.AutoSize = True
        Me.lblSvcGroup.Location = New System.Drawing.Point(21, 31)
        Me.lblSvcGroup.Name = "lblSvcGroup"
        Me.lblSvcGroup.Size = New System.Drawing.Size(78, 13)
        Me.lblSvcGroup.TabIndex = 4
        Me.lblSvcGroup.Text = "Service Group:"
        '
        'nudHandleResult
        '
        Me.nudHandleResult.Location = New System.Drawing.Point(505, 23)
        Me.nudHandleResult.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudHandleResult.Name = "nudHandleResult"
        Me.nudHandleResult.Size = New System.Drawing.Size(38, 20)
        Me.nudHandleResult.TabIndex = 1
        Me.nudHandleResult.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblSerialPort
        '
        Me.lblSerialPort.AutoSize = True
        Me.lblSerialPort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSerialPort.Location = New System.Drawing.Point(15, 17)
        Me.lblSerialPort.Name = "lblSerialPort"
        Me.lblSerialPort.Size = New System.Drawing.Size(60, 13)
        Me.lblSerialPort.TabIndex = 41
        Me.lblSerialPort.Text = "Serial Port:"
        '
        'cboSerialPort
        '
        Me.cboSerialPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSerialPort.FormattingEnabled = True
        Me.cboSerialPort.Location = New System.Drawing.Point(78, 13)
        Me.cboSerialPort.Name = "cboSerialPort"
        Me.cboSerialPort.Size = New System.Drawing.Size(66, 21)
        Me.cboSerialPort.Sorted = True
        Me.cboSerialPort.TabIndex = 30
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 581)
        Me.Controls.Add(Me.btnStartScan)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.btnStopScan)
        Me.Controls.Add(Me.lblRespondDelayMs)
        Me.Controls.Add(Me.nudRespondDelay)
        Me.Controls.Add(Me.lblRespondDelay)
        Me.Controls.Add(Me.nudWaitingNum)
        Me.Controls.Add(Me.lblWaitingNum)
        Me.Controls.Add(Me.cbPaused)
        Me.Controls.Add(Me.lblMs)
        Me.Controls.Add(Me.cbLogged)
        Me.Controls.Add(Me.cbNeedLogin)
        Me.Controls.Add(Me.nudInterval)
        Me.Controls.Add(Me.lblInterval)
        Me.Controls.Add(Me.nudAddress)
        Me.Controls.Add(Me.gbActions)
        Me.Controls.Add(Me.lblSerialPort)
        Me.Controls.Add(Me.cboSerialPort)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QQSCaller Demo"
        CType(Me.errorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCallWaitingNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLoginWaitNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLoginStar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCall.ResumeLayout(False)
        Me.gbCall.PerformLayout()
        CType(Me.nudRespondDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWaitingNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLogin.ResumeLayout(False)
        Me.gbLogin.PerformLayout()
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOther.ResumeLayout(False)
        Me.gbOther.PerformLayout()
        CType(Me.nudOtherStar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLedAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLcdShow.ResumeLayout(False)
        Me.gbLcdShow.PerformLayout()
        Me.gbActions.ResumeLayout(False)
        Me.gbActions.PerformLayout()
        Me.gbLedShow.ResumeLayout(False)
        Me.gbLedShow.PerformLayout()
        Me.gbSvcSet.ResumeLayout(False)
        Me.gbSvcSet.PerformLayout()
        CType(Me.nudHandleResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents tbState As System.Windows.Forms.TextBox
    Private WithEvents lblState As System.Windows.Forms.Label
    Private WithEvents btnStartScan As System.Windows.Forms.Button
    Private WithEvents errorProvider As System.Windows.Forms.ErrorProvider
    Private WithEvents lblAddress As System.Windows.Forms.Label
    Private WithEvents btnStopScan As System.Windows.Forms.Button
    Private WithEvents lblRespondDelayMs As System.Windows.Forms.Label
    Private WithEvents nudRespondDelay As System.Windows.Forms.NumericUpDown
    Private WithEvents lblRespondDelay As System.Windows.Forms.Label
    Private WithEvents nudWaitingNum As System.Windows.Forms.NumericUpDown
    Private WithEvents lblWaitingNum As System.Windows.Forms.Label
    Private WithEvents cbPaused As System.Windows.Forms.CheckBox
    Private WithEvents lblMs As System.Windows.Forms.Label
    Private WithEvents cbLogged As System.Windows.Forms.CheckBox
    Private WithEvents cbNeedLogin As System.Windows.Forms.CheckBox
    Private WithEvents nudInterval As System.Windows.Forms.NumericUpDown
    Private WithEvents lblInterval As System.Windows.Forms.Label
    Private WithEvents nudAddress As System.Windows.Forms.NumericUpDown
    Private WithEvents gbActions As System.Windows.Forms.GroupBox
    Private WithEvents gbLedShow As System.Windows.Forms.GroupBox
    Private WithEvents btnSendToLed As System.Windows.Forms.Button
    Private WithEvents tbLedText As System.Windows.Forms.TextBox
    Private WithEvents lblLedText As System.Windows.Forms.Label
    Private WithEvents nudLedAddress As System.Windows.Forms.NumericUpDown
    Private WithEvents lblLedAddress As System.Windows.Forms.Label
    Private WithEvents cbUseFontLib As System.Windows.Forms.CheckBox
    Private WithEvents gbLcdShow As System.Windows.Forms.GroupBox
    Private WithEvents btnSendToLcd As System.Windows.Forms.Button
    Private WithEvents tbLcdShow As System.Windows.Forms.TextBox
    Private WithEvents lblLcdShow As System.Windows.Forms.Label
    Private WithEvents gbOther As System.Windows.Forms.GroupBox
    Private WithEvents nudOtherStar As System.Windows.Forms.NumericUpDown
    Private WithEvents lblOtherStar As System.Windows.Forms.Label
    Private WithEvents tbEvaluation As System.Windows.Forms.TextBox
    Private WithEvents lblEvaluation As System.Windows.Forms.Label
    Private WithEvents tbNewCounter As System.Windows.Forms.TextBox
    Private WithEvents lblNewCounter As System.Windows.Forms.Label
    Private WithEvents tbOtherTicket As System.Windows.Forms.TextBox
    Private WithEvents lblOtherTicket As System.Windows.Forms.Label
    Private WithEvents gbSvcSet As System.Windows.Forms.GroupBox
    Private WithEvents tbSvcGroup As System.Windows.Forms.TextBox
    Private WithEvents lblSvcGroup As System.Windows.Forms.Label
    Private WithEvents nudHandleResult As System.Windows.Forms.NumericUpDown
    Private WithEvents lblHandleResult As System.Windows.Forms.Label
    Private WithEvents gbLogin As System.Windows.Forms.GroupBox
    Private WithEvents nudLoginWaitNum As System.Windows.Forms.NumericUpDown
    Private WithEvents nudLoginStar As System.Windows.Forms.NumericUpDown
    Private WithEvents lblStar As System.Windows.Forms.Label
    Private WithEvents lblLoginWaitNum As System.Windows.Forms.Label
    Private WithEvents tbLoginTicket As System.Windows.Forms.TextBox
    Private WithEvents lblLoginTicket As System.Windows.Forms.Label
    Private WithEvents tbStaffID As System.Windows.Forms.TextBox
    Private WithEvents tbPassword As System.Windows.Forms.TextBox
    Private WithEvents lblPassword As System.Windows.Forms.Label
    Private WithEvents lblStaffID As System.Windows.Forms.Label
    Private WithEvents gbCall As System.Windows.Forms.GroupBox
    Private WithEvents nudCallWaitingNum As System.Windows.Forms.NumericUpDown
    Private WithEvents lblCallWaitingNum As System.Windows.Forms.Label
    Private WithEvents tbCallTicket As System.Windows.Forms.TextBox
    Private WithEvents lblCallTicket As System.Windows.Forms.Label
    Private WithEvents lblSerialPort As System.Windows.Forms.Label
    Private WithEvents cboSerialPort As System.Windows.Forms.ComboBox
    Private WithEvents bgwScan As System.ComponentModel.BackgroundWorker
End Class
End Namespace
