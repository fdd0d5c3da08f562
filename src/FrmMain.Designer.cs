namespace QQSCallerDemo
{
    partial class FrmMain
    {
        /// <summary>
        /// 必需的设计器变量。
        /// </summary>
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// 清理所有正在使用的资源。
        /// </summary>
        /// <param name="disposing">如果应释放托管资源，为 true；否则为 false。</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows 窗体设计器生成的代码

        /// <summary>
        /// 设计器支持所需的方法 - 不要修改
        /// 使用代码编辑器修改此方法的内容。
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.lblAddress = new System.Windows.Forms.Label();
            this.lblSerialPort = new System.Windows.Forms.Label();
            this.gbActions = new System.Windows.Forms.GroupBox();
            this.gbBeep = new System.Windows.Forms.GroupBox();
            this.nudBeepInterval = new System.Windows.Forms.NumericUpDown();
            this.lblBeepMs = new System.Windows.Forms.Label();
            this.btnStartBeep = new System.Windows.Forms.Button();
            this.lblBeepInterval = new System.Windows.Forms.Label();
            this.nudBeepTimes = new System.Windows.Forms.NumericUpDown();
            this.lblBeepTimes = new System.Windows.Forms.Label();
            this.cboVoiceType = new System.Windows.Forms.ComboBox();
            this.lblVoiceType = new System.Windows.Forms.Label();
            this.gbLedShow = new System.Windows.Forms.GroupBox();
            this.btnSendToLed = new System.Windows.Forms.Button();
            this.tbLedText = new System.Windows.Forms.TextBox();
            this.lblLedText = new System.Windows.Forms.Label();
            this.cbUseFontLib = new System.Windows.Forms.CheckBox();
            this.gbLcdShow = new System.Windows.Forms.GroupBox();
            this.btnSendToLcd = new System.Windows.Forms.Button();
            this.tbLcdShow = new System.Windows.Forms.TextBox();
            this.lblLcdShow = new System.Windows.Forms.Label();
            this.gbOther = new System.Windows.Forms.GroupBox();
            this.nudOtherStar = new System.Windows.Forms.NumericUpDown();
            this.lblOtherStar = new System.Windows.Forms.Label();
            this.tbEvaluation = new System.Windows.Forms.TextBox();
            this.lblEvaluation = new System.Windows.Forms.Label();
            this.tbNewCounter = new System.Windows.Forms.TextBox();
            this.lblNewCounter = new System.Windows.Forms.Label();
            this.tbOtherTicket = new System.Windows.Forms.TextBox();
            this.lblOtherTicket = new System.Windows.Forms.Label();
            this.gbSvcSet = new System.Windows.Forms.GroupBox();
            this.tbSvcGroup = new System.Windows.Forms.TextBox();
            this.lblSvcGroup = new System.Windows.Forms.Label();
            this.nudHandleResult = new System.Windows.Forms.NumericUpDown();
            this.lblHandleResult = new System.Windows.Forms.Label();
            this.gbLogin = new System.Windows.Forms.GroupBox();
            this.nudLoginWaitNum = new System.Windows.Forms.NumericUpDown();
            this.nudLoginStar = new System.Windows.Forms.NumericUpDown();
            this.lblStar = new System.Windows.Forms.Label();
            this.lblLoginWaitNum = new System.Windows.Forms.Label();
            this.tbLoginTicket = new System.Windows.Forms.TextBox();
            this.lblLoginTicket = new System.Windows.Forms.Label();
            this.tbStaffID = new System.Windows.Forms.TextBox();
            this.tbPassword = new System.Windows.Forms.TextBox();
            this.lblPassword = new System.Windows.Forms.Label();
            this.lblStaffID = new System.Windows.Forms.Label();
            this.gbCall = new System.Windows.Forms.GroupBox();
            this.nudCallWaitingNum = new System.Windows.Forms.NumericUpDown();
            this.lblCallWaitingNum = new System.Windows.Forms.Label();
            this.tbCallTicket = new System.Windows.Forms.TextBox();
            this.lblCallTicket = new System.Windows.Forms.Label();
            this.tbState = new System.Windows.Forms.TextBox();
            this.lblState = new System.Windows.Forms.Label();
            this.btnStartScan = new System.Windows.Forms.Button();
            this.errorProvider = new System.Windows.Forms.ErrorProvider(this.components);
            this.btnStopScan = new System.Windows.Forms.Button();
            this.bgwScan = new System.ComponentModel.BackgroundWorker();
            this.lblInterval = new System.Windows.Forms.Label();
            this.lblMs = new System.Windows.Forms.Label();
            this.cbNeedLogin = new System.Windows.Forms.CheckBox();
            this.cbLogged = new System.Windows.Forms.CheckBox();
            this.cbPaused = new System.Windows.Forms.CheckBox();
            this.nudWaitingNum = new System.Windows.Forms.NumericUpDown();
            this.lblWaitingNum = new System.Windows.Forms.Label();
            this.lblRespondDelayMs = new System.Windows.Forms.Label();
            this.lblRespondDelay = new System.Windows.Forms.Label();
            this.nudRespondDelay = new System.Windows.Forms.NumericUpDown();
            this.nudInterval = new System.Windows.Forms.NumericUpDown();
            this.nudAddress = new System.Windows.Forms.NumericUpDown();
            this.cboSerialPort = new System.Windows.Forms.ComboBox();
            this.gbActions.SuspendLayout();
            this.gbBeep.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudBeepInterval)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudBeepTimes)).BeginInit();
            this.gbLedShow.SuspendLayout();
            this.gbLcdShow.SuspendLayout();
            this.gbOther.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudOtherStar)).BeginInit();
            this.gbSvcSet.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudHandleResult)).BeginInit();
            this.gbLogin.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudLoginWaitNum)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudLoginStar)).BeginInit();
            this.gbCall.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudCallWaitingNum)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.errorProvider)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudWaitingNum)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudRespondDelay)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudInterval)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudAddress)).BeginInit();
            this.SuspendLayout();
            // 
            // lblAddress
            // 
            this.lblAddress.AutoSize = true;
            this.lblAddress.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lblAddress.Location = new System.Drawing.Point(162, 18);
            this.lblAddress.Name = "lblAddress";
            this.lblAddress.Size = new System.Drawing.Size(50, 13);
            this.lblAddress.TabIndex = 18;
            this.lblAddress.Text = "Address:";
            // 
            // lblSerialPort
            // 
            this.lblSerialPort.AutoSize = true;
            this.lblSerialPort.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lblSerialPort.Location = new System.Drawing.Point(15, 18);
            this.lblSerialPort.Name = "lblSerialPort";
            this.lblSerialPort.Size = new System.Drawing.Size(60, 13);
            this.lblSerialPort.TabIndex = 17;
            this.lblSerialPort.Text = "Serial Port:";
            // 
            // gbActions
            // 
            this.gbActions.Controls.Add(this.gbBeep);
            this.gbActions.Controls.Add(this.gbLedShow);
            this.gbActions.Controls.Add(this.gbLcdShow);
            this.gbActions.Controls.Add(this.gbOther);
            this.gbActions.Controls.Add(this.gbSvcSet);
            this.gbActions.Controls.Add(this.nudHandleResult);
            this.gbActions.Controls.Add(this.lblHandleResult);
            this.gbActions.Controls.Add(this.gbLogin);
            this.gbActions.Controls.Add(this.gbCall);
            this.gbActions.Controls.Add(this.tbState);
            this.gbActions.Controls.Add(this.lblState);
            this.gbActions.Enabled = false;
            this.gbActions.Location = new System.Drawing.Point(18, 74);
            this.gbActions.Name = "gbActions";
            this.gbActions.Size = new System.Drawing.Size(565, 472);
            this.gbActions.TabIndex = 10;
            this.gbActions.TabStop = false;
            this.gbActions.Text = "Parameters";
            // 
            // gbBeep
            // 
            this.gbBeep.Controls.Add(this.nudBeepInterval);
            this.gbBeep.Controls.Add(this.lblBeepMs);
            this.gbBeep.Controls.Add(this.btnStartBeep);
            this.gbBeep.Controls.Add(this.lblBeepInterval);
            this.gbBeep.Controls.Add(this.nudBeepTimes);
            this.gbBeep.Controls.Add(this.lblBeepTimes);
            this.gbBeep.Controls.Add(this.cboVoiceType);
            this.gbBeep.Controls.Add(this.lblVoiceType);
            this.gbBeep.Location = new System.Drawing.Point(23, 350);
            this.gbBeep.Name = "gbBeep";
            this.gbBeep.Size = new System.Drawing.Size(520, 51);
            this.gbBeep.TabIndex = 7;
            this.gbBeep.TabStop = false;
            this.gbBeep.Text = "Beep";
            // 
            // nudBeepInterval
            // 
            this.nudBeepInterval.Location = new System.Drawing.Point(338, 20);
            this.nudBeepInterval.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.nudBeepInterval.Name = "nudBeepInterval";
            this.nudBeepInterval.Size = new System.Drawing.Size(53, 20);
            this.nudBeepInterval.TabIndex = 2;
            this.nudBeepInterval.Value = new decimal(new int[] {
            1000,
            0,
            0,
            0});
            // 
            // lblBeepMs
            // 
            this.lblBeepMs.AutoSize = true;
            this.lblBeepMs.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lblBeepMs.Location = new System.Drawing.Point(391, 24);
            this.lblBeepMs.Name = "lblBeepMs";
            this.lblBeepMs.Size = new System.Drawing.Size(20, 13);
            this.lblBeepMs.TabIndex = 30;
            this.lblBeepMs.Text = "ms";
            // 
            // btnStartBeep
            // 
            this.btnStartBeep.Location = new System.Drawing.Point(433, 19);
            this.btnStartBeep.Name = "btnStartBeep";
            this.btnStartBeep.Size = new System.Drawing.Size(75, 23);
            this.btnStartBeep.TabIndex = 3;
            this.btnStartBeep.Text = "Beep";
            this.btnStartBeep.UseVisualStyleBackColor = true;
            this.btnStartBeep.Click += new System.EventHandler(this.btnStartBeep_Click);
            // 
            // lblBeepInterval
            // 
            this.lblBeepInterval.AutoSize = true;
            this.lblBeepInterval.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lblBeepInterval.Location = new System.Drawing.Point(286, 24);
            this.lblBeepInterval.Name = "lblBeepInterval";
            this.lblBeepInterval.Size = new System.Drawing.Size(49, 13);
            this.lblBeepInterval.TabIndex = 24;
            this.lblBeepInterval.Text = "Interval:";
            // 
            // nudBeepTimes
            // 
            this.nudBeepTimes.Location = new System.Drawing.Point(211, 20);
            this.nudBeepTimes.Maximum = new decimal(new int[] {
            255,
            0,
            0,
            0});
            this.nudBeepTimes.Name = "nudBeepTimes";
            this.nudBeepTimes.Size = new System.Drawing.Size(49, 20);
            this.nudBeepTimes.TabIndex = 1;
            this.nudBeepTimes.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            // 
            // lblBeepTimes
            // 
            this.lblBeepTimes.AutoSize = true;
            this.lblBeepTimes.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lblBeepTimes.Location = new System.Drawing.Point(170, 24);
            this.lblBeepTimes.Name = "lblBeepTimes";
            this.lblBeepTimes.Size = new System.Drawing.Size(38, 13);
            this.lblBeepTimes.TabIndex = 22;
            this.lblBeepTimes.Text = "Times:";
            // 
            // cboVoiceType
            // 
            this.cboVoiceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboVoiceType.FormattingEnabled = true;
            this.cboVoiceType.Items.AddRange(new object[] {
            "Short",
            "Medium",
            "Long"});
            this.cboVoiceType.Location = new System.Drawing.Point(73, 20);
            this.cboVoiceType.Name = "cboVoiceType";
            this.cboVoiceType.Size = new System.Drawing.Size(66, 21);
            this.cboVoiceType.TabIndex = 0;
            // 
            // lblVoiceType
            // 
            this.lblVoiceType.AutoSize = true;
            this.lblVoiceType.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lblVoiceType.Location = new System.Drawing.Point(10, 24);
            this.lblVoiceType.Name = "lblVoiceType";
            this.lblVoiceType.Size = new System.Drawing.Size(63, 13);
            this.lblVoiceType.TabIndex = 19;
            this.lblVoiceType.Text = "Voice Type:";
            // 
            // gbLedShow
            // 
            this.gbLedShow.Controls.Add(this.btnSendToLed);
            this.gbLedShow.Controls.Add(this.tbLedText);
            this.gbLedShow.Controls.Add(this.lblLedText);
            this.gbLedShow.Controls.Add(this.cbUseFontLib);
            this.gbLedShow.Location = new System.Drawing.Point(23, 408);
            this.gbLedShow.Name = "gbLedShow";
            this.gbLedShow.Size = new System.Drawing.Size(520, 54);
            this.gbLedShow.TabIndex = 8;
            this.gbLedShow.TabStop = false;
            this.gbLedShow.Text = "Send Text To LED Display";
            // 
            // btnSendToLed
            // 
            this.btnSendToLed.Location = new System.Drawing.Point(433, 21);
            this.btnSendToLed.Name = "btnSendToLed";
            this.btnSendToLed.Size = new System.Drawing.Size(75, 23);
            this.btnSendToLed.TabIndex = 2;
            this.btnSendToLed.Text = "Send";
            this.btnSendToLed.UseVisualStyleBackColor = true;
            this.btnSendToLed.Click += new System.EventHandler(this.btnSendToLed_Click);
            // 
            // tbLedText
            // 
            this.tbLedText.BackColor = System.Drawing.SystemColors.Window;
            this.tbLedText.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.tbLedText.Location = new System.Drawing.Point(61, 22);
            this.tbLedText.MaxLength = 18;
            this.tbLedText.Name = "tbLedText";
            this.tbLedText.Size = new System.Drawing.Size(155, 20);
            this.tbLedText.TabIndex = 0;
            this.tbLedText.Text = "NO. A001 GO TO  01";
            // 
            // lblLedText
            // 
            this.lblLedText.AutoSize = true;
            this.lblLedText.Location = new System.Drawing.Point(22, 26);
            this.lblLedText.Name = "lblLedText";
            this.lblLedText.Size = new System.Drawing.Size(33, 13);
            this.lblLedText.TabIndex = 22;
            this.lblLedText.Text = "Text:";
            // 
            // cbUseFontLib
            // 
            this.cbUseFontLib.AutoSize = true;
            this.cbUseFontLib.Location = new System.Drawing.Point(285, 24);
            this.cbUseFontLib.Name = "cbUseFontLib";
            this.cbUseFontLib.Size = new System.Drawing.Size(85, 17);
            this.cbUseFontLib.TabIndex = 1;
            this.cbUseFontLib.Text = "Use Font Lib";
            this.cbUseFontLib.UseVisualStyleBackColor = true;
            // 
            // gbLcdShow
            // 
            this.gbLcdShow.Controls.Add(this.btnSendToLcd);
            this.gbLcdShow.Controls.Add(this.tbLcdShow);
            this.gbLcdShow.Controls.Add(this.lblLcdShow);
            this.gbLcdShow.Location = new System.Drawing.Point(23, 287);
            this.gbLcdShow.Name = "gbLcdShow";
            this.gbLcdShow.Size = new System.Drawing.Size(520, 57);
            this.gbLcdShow.TabIndex = 6;
            this.gbLcdShow.TabStop = false;
            this.gbLcdShow.Text = "Send Text To Caller (Just English)";
            // 
            // btnSendToLcd
            // 
            this.btnSendToLcd.Location = new System.Drawing.Point(433, 24);
            this.btnSendToLcd.Name = "btnSendToLcd";
            this.btnSendToLcd.Size = new System.Drawing.Size(75, 23);
            this.btnSendToLcd.TabIndex = 1;
            this.btnSendToLcd.Text = "Send";
            this.btnSendToLcd.UseVisualStyleBackColor = true;
            this.btnSendToLcd.Click += new System.EventHandler(this.btnSendToLcd_Click);
            // 
            // tbLcdShow
            // 
            this.tbLcdShow.BackColor = System.Drawing.SystemColors.Window;
            this.tbLcdShow.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.tbLcdShow.Location = new System.Drawing.Point(60, 25);
            this.tbLcdShow.MaxLength = 10;
            this.tbLcdShow.Name = "tbLcdShow";
            this.tbLcdShow.Size = new System.Drawing.Size(352, 20);
            this.tbLcdShow.TabIndex = 0;
            this.tbLcdShow.Text = "LCD TEST";
            // 
            // lblLcdShow
            // 
            this.lblLcdShow.AutoSize = true;
            this.lblLcdShow.Location = new System.Drawing.Point(21, 29);
            this.lblLcdShow.Name = "lblLcdShow";
            this.lblLcdShow.Size = new System.Drawing.Size(33, 13);
            this.lblLcdShow.TabIndex = 4;
            this.lblLcdShow.Text = "Text:";
            // 
            // gbOther
            // 
            this.gbOther.Controls.Add(this.nudOtherStar);
            this.gbOther.Controls.Add(this.lblOtherStar);
            this.gbOther.Controls.Add(this.tbEvaluation);
            this.gbOther.Controls.Add(this.lblEvaluation);
            this.gbOther.Controls.Add(this.tbNewCounter);
            this.gbOther.Controls.Add(this.lblNewCounter);
            this.gbOther.Controls.Add(this.tbOtherTicket);
            this.gbOther.Controls.Add(this.lblOtherTicket);
            this.gbOther.Location = new System.Drawing.Point(23, 232);
            this.gbOther.Name = "gbOther";
            this.gbOther.Size = new System.Drawing.Size(520, 48);
            this.gbOther.TabIndex = 5;
            this.gbOther.TabStop = false;
            this.gbOther.Text = "Other";
            // 
            // nudOtherStar
            // 
            this.nudOtherStar.Location = new System.Drawing.Point(467, 18);
            this.nudOtherStar.Maximum = new decimal(new int[] {
            5,
            0,
            0,
            0});
            this.nudOtherStar.Name = "nudOtherStar";
            this.nudOtherStar.Size = new System.Drawing.Size(41, 20);
            this.nudOtherStar.TabIndex = 3;
            this.nudOtherStar.Value = new decimal(new int[] {
            4,
            0,
            0,
            0});
            // 
            // lblOtherStar
            // 
            this.lblOtherStar.AutoSize = true;
            this.lblOtherStar.Location = new System.Drawing.Point(430, 22);
            this.lblOtherStar.Name = "lblOtherStar";
            this.lblOtherStar.Size = new System.Drawing.Size(31, 13);
            this.lblOtherStar.TabIndex = 31;
            this.lblOtherStar.Text = "Star:";
            // 
            // tbEvaluation
            // 
            this.tbEvaluation.BackColor = System.Drawing.SystemColors.Control;
            this.tbEvaluation.Location = new System.Drawing.Point(362, 18);
            this.tbEvaluation.Name = "tbEvaluation";
            this.tbEvaluation.ReadOnly = true;
            this.tbEvaluation.Size = new System.Drawing.Size(50, 20);
            this.tbEvaluation.TabIndex = 2;
            // 
            // lblEvaluation
            // 
            this.lblEvaluation.AutoSize = true;
            this.lblEvaluation.Location = new System.Drawing.Point(302, 22);
            this.lblEvaluation.Name = "lblEvaluation";
            this.lblEvaluation.Size = new System.Drawing.Size(61, 13);
            this.lblEvaluation.TabIndex = 29;
            this.lblEvaluation.Text = "Evaluation:";
            // 
            // tbNewCounter
            // 
            this.tbNewCounter.BackColor = System.Drawing.SystemColors.Control;
            this.tbNewCounter.Location = new System.Drawing.Point(228, 18);
            this.tbNewCounter.Name = "tbNewCounter";
            this.tbNewCounter.ReadOnly = true;
            this.tbNewCounter.Size = new System.Drawing.Size(50, 20);
            this.tbNewCounter.TabIndex = 1;
            // 
            // lblNewCounter
            // 
            this.lblNewCounter.AutoSize = true;
            this.lblNewCounter.Location = new System.Drawing.Point(152, 22);
            this.lblNewCounter.Name = "lblNewCounter";
            this.lblNewCounter.Size = new System.Drawing.Size(74, 13);
            this.lblNewCounter.TabIndex = 27;
            this.lblNewCounter.Text = "New Counter:";
            // 
            // tbOtherTicket
            // 
            this.tbOtherTicket.BackColor = System.Drawing.SystemColors.Control;
            this.tbOtherTicket.Location = new System.Drawing.Point(52, 18);
            this.tbOtherTicket.Name = "tbOtherTicket";
            this.tbOtherTicket.ReadOnly = true;
            this.tbOtherTicket.Size = new System.Drawing.Size(81, 20);
            this.tbOtherTicket.TabIndex = 0;
            // 
            // lblOtherTicket
            // 
            this.lblOtherTicket.AutoSize = true;
            this.lblOtherTicket.Location = new System.Drawing.Point(12, 22);
            this.lblOtherTicket.Name = "lblOtherTicket";
            this.lblOtherTicket.Size = new System.Drawing.Size(39, 13);
            this.lblOtherTicket.TabIndex = 25;
            this.lblOtherTicket.Text = "Ticket:";
            // 
            // gbSvcSet
            // 
            this.gbSvcSet.Controls.Add(this.tbSvcGroup);
            this.gbSvcSet.Controls.Add(this.lblSvcGroup);
            this.gbSvcSet.Location = new System.Drawing.Point(23, 175);
            this.gbSvcSet.Name = "gbSvcSet";
            this.gbSvcSet.Size = new System.Drawing.Size(520, 49);
            this.gbSvcSet.TabIndex = 4;
            this.gbSvcSet.TabStop = false;
            this.gbSvcSet.Text = "Service Setting";
            // 
            // tbSvcGroup
            // 
            this.tbSvcGroup.BackColor = System.Drawing.SystemColors.Control;
            this.tbSvcGroup.Location = new System.Drawing.Point(105, 20);
            this.tbSvcGroup.Name = "tbSvcGroup";
            this.tbSvcGroup.ReadOnly = true;
            this.tbSvcGroup.Size = new System.Drawing.Size(291, 20);
            this.tbSvcGroup.TabIndex = 0;
            // 
            // lblSvcGroup
            // 
            this.lblSvcGroup.AutoSize = true;
            this.lblSvcGroup.Location = new System.Drawing.Point(21, 24);
            this.lblSvcGroup.Name = "lblSvcGroup";
            this.lblSvcGroup.Size = new System.Drawing.Size(78, 13);
            this.lblSvcGroup.TabIndex = 4;
            this.lblSvcGroup.Text = "Service Group:";
            // 
            // nudHandleResult
            // 
            this.nudHandleResult.Location = new System.Drawing.Point(505, 17);
            this.nudHandleResult.Maximum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.nudHandleResult.Name = "nudHandleResult";
            this.nudHandleResult.Size = new System.Drawing.Size(38, 20);
            this.nudHandleResult.TabIndex = 1;
            this.nudHandleResult.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            // 
            // lblHandleResult
            // 
            this.lblHandleResult.AutoSize = true;
            this.lblHandleResult.Location = new System.Drawing.Point(388, 21);
            this.lblHandleResult.Name = "lblHandleResult";
            this.lblHandleResult.Size = new System.Drawing.Size(112, 13);
            this.lblHandleResult.TabIndex = 26;
            this.lblHandleResult.Text = "Server Handle Result:";
            // 
            // gbLogin
            // 
            this.gbLogin.Controls.Add(this.nudLoginWaitNum);
            this.gbLogin.Controls.Add(this.nudLoginStar);
            this.gbLogin.Controls.Add(this.lblStar);
            this.gbLogin.Controls.Add(this.lblLoginWaitNum);
            this.gbLogin.Controls.Add(this.tbLoginTicket);
            this.gbLogin.Controls.Add(this.lblLoginTicket);
            this.gbLogin.Controls.Add(this.tbStaffID);
            this.gbLogin.Controls.Add(this.tbPassword);
            this.gbLogin.Controls.Add(this.lblPassword);
            this.gbLogin.Controls.Add(this.lblStaffID);
            this.gbLogin.Location = new System.Drawing.Point(23, 41);
            this.gbLogin.Name = "gbLogin";
            this.gbLogin.Size = new System.Drawing.Size(520, 71);
            this.gbLogin.TabIndex = 2;
            this.gbLogin.TabStop = false;
            this.gbLogin.Text = "Login";
            // 
            // nudLoginWaitNum
            // 
            this.nudLoginWaitNum.Location = new System.Drawing.Point(288, 41);
            this.nudLoginWaitNum.Maximum = new decimal(new int[] {
            9999,
            0,
            0,
            0});
            this.nudLoginWaitNum.Name = "nudLoginWaitNum";
            this.nudLoginWaitNum.Size = new System.Drawing.Size(58, 20);
            this.nudLoginWaitNum.TabIndex = 3;
            this.nudLoginWaitNum.Value = new decimal(new int[] {
            13,
            0,
            0,
            0});
            // 
            // nudLoginStar
            // 
            this.nudLoginStar.Location = new System.Drawing.Point(452, 41);
            this.nudLoginStar.Maximum = new decimal(new int[] {
            5,
            0,
            0,
            0});
            this.nudLoginStar.Name = "nudLoginStar";
            this.nudLoginStar.Size = new System.Drawing.Size(41, 20);
            this.nudLoginStar.TabIndex = 4;
            this.nudLoginStar.Value = new decimal(new int[] {
            3,
            0,
            0,
            0});
            // 
            // lblStar
            // 
            this.lblStar.AutoSize = true;
            this.lblStar.Location = new System.Drawing.Point(415, 45);
            this.lblStar.Name = "lblStar";
            this.lblStar.Size = new System.Drawing.Size(31, 13);
            this.lblStar.TabIndex = 11;
            this.lblStar.Text = "Star:";
            // 
            // lblLoginWaitNum
            // 
            this.lblLoginWaitNum.AutoSize = true;
            this.lblLoginWaitNum.Location = new System.Drawing.Point(198, 45);
            this.lblLoginWaitNum.Name = "lblLoginWaitNum";
            this.lblLoginWaitNum.Size = new System.Drawing.Size(87, 13);
            this.lblLoginWaitNum.TabIndex = 9;
            this.lblLoginWaitNum.Text = "Waiting Number:";
            // 
            // tbLoginTicket
            // 
            this.tbLoginTicket.BackColor = System.Drawing.SystemColors.Window;
            this.tbLoginTicket.Location = new System.Drawing.Point(66, 41);
            this.tbLoginTicket.Name = "tbLoginTicket";
            this.tbLoginTicket.Size = new System.Drawing.Size(81, 20);
            this.tbLoginTicket.TabIndex = 2;
            this.tbLoginTicket.Text = "A001";
            // 
            // lblLoginTicket
            // 
            this.lblLoginTicket.AutoSize = true;
            this.lblLoginTicket.Location = new System.Drawing.Point(24, 45);
            this.lblLoginTicket.Name = "lblLoginTicket";
            this.lblLoginTicket.Size = new System.Drawing.Size(39, 13);
            this.lblLoginTicket.TabIndex = 7;
            this.lblLoginTicket.Text = "Ticket:";
            // 
            // tbStaffID
            // 
            this.tbStaffID.Location = new System.Drawing.Point(66, 16);
            this.tbStaffID.Name = "tbStaffID";
            this.tbStaffID.ReadOnly = true;
            this.tbStaffID.Size = new System.Drawing.Size(81, 20);
            this.tbStaffID.TabIndex = 0;
            // 
            // tbPassword
            // 
            this.tbPassword.BackColor = System.Drawing.SystemColors.Control;
            this.tbPassword.Location = new System.Drawing.Point(264, 16);
            this.tbPassword.Name = "tbPassword";
            this.tbPassword.ReadOnly = true;
            this.tbPassword.Size = new System.Drawing.Size(81, 20);
            this.tbPassword.TabIndex = 1;
            // 
            // lblPassword
            // 
            this.lblPassword.AutoSize = true;
            this.lblPassword.Location = new System.Drawing.Point(201, 20);
            this.lblPassword.Name = "lblPassword";
            this.lblPassword.Size = new System.Drawing.Size(57, 13);
            this.lblPassword.TabIndex = 4;
            this.lblPassword.Text = "Password:";
            // 
            // lblStaffID
            // 
            this.lblStaffID.AutoSize = true;
            this.lblStaffID.Location = new System.Drawing.Point(14, 20);
            this.lblStaffID.Name = "lblStaffID";
            this.lblStaffID.Size = new System.Drawing.Size(49, 13);
            this.lblStaffID.TabIndex = 2;
            this.lblStaffID.Text = "Staff ID:";
            // 
            // gbCall
            // 
            this.gbCall.Controls.Add(this.nudCallWaitingNum);
            this.gbCall.Controls.Add(this.lblCallWaitingNum);
            this.gbCall.Controls.Add(this.tbCallTicket);
            this.gbCall.Controls.Add(this.lblCallTicket);
            this.gbCall.Location = new System.Drawing.Point(23, 119);
            this.gbCall.Name = "gbCall";
            this.gbCall.Size = new System.Drawing.Size(520, 49);
            this.gbCall.TabIndex = 3;
            this.gbCall.TabStop = false;
            this.gbCall.Text = "Call / Auto Call";
            // 
            // nudCallWaitingNum
            // 
            this.nudCallWaitingNum.Location = new System.Drawing.Point(287, 19);
            this.nudCallWaitingNum.Maximum = new decimal(new int[] {
            9999,
            0,
            0,
            0});
            this.nudCallWaitingNum.Name = "nudCallWaitingNum";
            this.nudCallWaitingNum.Size = new System.Drawing.Size(58, 20);
            this.nudCallWaitingNum.TabIndex = 1;
            this.nudCallWaitingNum.Value = new decimal(new int[] {
            125,
            0,
            0,
            0});
            // 
            // lblCallWaitingNum
            // 
            this.lblCallWaitingNum.AutoSize = true;
            this.lblCallWaitingNum.Location = new System.Drawing.Point(198, 23);
            this.lblCallWaitingNum.Name = "lblCallWaitingNum";
            this.lblCallWaitingNum.Size = new System.Drawing.Size(87, 13);
            this.lblCallWaitingNum.TabIndex = 4;
            this.lblCallWaitingNum.Text = "Waiting Number:";
            // 
            // tbCallTicket
            // 
            this.tbCallTicket.BackColor = System.Drawing.SystemColors.Window;
            this.tbCallTicket.Location = new System.Drawing.Point(66, 19);
            this.tbCallTicket.Name = "tbCallTicket";
            this.tbCallTicket.Size = new System.Drawing.Size(81, 20);
            this.tbCallTicket.TabIndex = 0;
            this.tbCallTicket.Text = "B002";
            // 
            // lblCallTicket
            // 
            this.lblCallTicket.AutoSize = true;
            this.lblCallTicket.Location = new System.Drawing.Point(21, 23);
            this.lblCallTicket.Name = "lblCallTicket";
            this.lblCallTicket.Size = new System.Drawing.Size(39, 13);
            this.lblCallTicket.TabIndex = 2;
            this.lblCallTicket.Text = "Ticket:";
            // 
            // tbState
            // 
            this.tbState.BackColor = System.Drawing.SystemColors.Control;
            this.tbState.Location = new System.Drawing.Point(102, 17);
            this.tbState.Name = "tbState";
            this.tbState.ReadOnly = true;
            this.tbState.Size = new System.Drawing.Size(71, 20);
            this.tbState.TabIndex = 0;
            // 
            // lblState
            // 
            this.lblState.AutoSize = true;
            this.lblState.Location = new System.Drawing.Point(29, 21);
            this.lblState.Name = "lblState";
            this.lblState.Size = new System.Drawing.Size(67, 13);
            this.lblState.TabIndex = 0;
            this.lblState.Text = "Caller State:";
            // 
            // btnStartScan
            // 
            this.btnStartScan.Location = new System.Drawing.Point(427, 44);
            this.btnStartScan.Name = "btnStartScan";
            this.btnStartScan.Size = new System.Drawing.Size(75, 23);
            this.btnStartScan.TabIndex = 8;
            this.btnStartScan.Text = "Start Scan";
            this.btnStartScan.UseVisualStyleBackColor = true;
            this.btnStartScan.Click += new System.EventHandler(this.btnStartScan_Click);
            // 
            // errorProvider
            // 
            this.errorProvider.ContainerControl = this;
            // 
            // btnStopScan
            // 
            this.btnStopScan.Enabled = false;
            this.btnStopScan.Location = new System.Drawing.Point(508, 44);
            this.btnStopScan.Name = "btnStopScan";
            this.btnStopScan.Size = new System.Drawing.Size(75, 23);
            this.btnStopScan.TabIndex = 9;
            this.btnStopScan.Text = "Stop Scan";
            this.btnStopScan.UseVisualStyleBackColor = true;
            this.btnStopScan.Click += new System.EventHandler(this.btnStopScan_Click);
            // 
            // bgwScan
            // 
            this.bgwScan.WorkerSupportsCancellation = true;
            this.bgwScan.DoWork += new System.ComponentModel.DoWorkEventHandler(this.bgwScan_DoWork);
            this.bgwScan.RunWorkerCompleted += new System.ComponentModel.RunWorkerCompletedEventHandler(this.bgwScan_RunWorkerCompleted);
            // 
            // lblInterval
            // 
            this.lblInterval.AutoSize = true;
            this.lblInterval.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lblInterval.Location = new System.Drawing.Point(275, 18);
            this.lblInterval.Name = "lblInterval";
            this.lblInterval.Size = new System.Drawing.Size(49, 13);
            this.lblInterval.TabIndex = 23;
            this.lblInterval.Text = "Interval:";
            // 
            // lblMs
            // 
            this.lblMs.AutoSize = true;
            this.lblMs.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lblMs.Location = new System.Drawing.Point(376, 18);
            this.lblMs.Name = "lblMs";
            this.lblMs.Size = new System.Drawing.Size(20, 13);
            this.lblMs.TabIndex = 24;
            this.lblMs.Text = "ms";
            // 
            // cbNeedLogin
            // 
            this.cbNeedLogin.AutoSize = true;
            this.cbNeedLogin.Checked = true;
            this.cbNeedLogin.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbNeedLogin.Location = new System.Drawing.Point(185, 47);
            this.cbNeedLogin.Name = "cbNeedLogin";
            this.cbNeedLogin.Size = new System.Drawing.Size(79, 17);
            this.cbNeedLogin.TabIndex = 5;
            this.cbNeedLogin.Text = "Need Login";
            this.cbNeedLogin.UseVisualStyleBackColor = true;
            // 
            // cbLogged
            // 
            this.cbLogged.AutoSize = true;
            this.cbLogged.Location = new System.Drawing.Point(274, 47);
            this.cbLogged.Name = "cbLogged";
            this.cbLogged.Size = new System.Drawing.Size(61, 17);
            this.cbLogged.TabIndex = 6;
            this.cbLogged.Text = "Logged";
            this.cbLogged.UseVisualStyleBackColor = true;
            // 
            // cbPaused
            // 
            this.cbPaused.AutoSize = true;
            this.cbPaused.Location = new System.Drawing.Point(352, 47);
            this.cbPaused.Name = "cbPaused";
            this.cbPaused.Size = new System.Drawing.Size(61, 17);
            this.cbPaused.TabIndex = 7;
            this.cbPaused.Text = "Paused";
            this.cbPaused.UseVisualStyleBackColor = true;
            // 
            // nudWaitingNum
            // 
            this.nudWaitingNum.Location = new System.Drawing.Point(106, 45);
            this.nudWaitingNum.Maximum = new decimal(new int[] {
            9999,
            0,
            0,
            0});
            this.nudWaitingNum.Name = "nudWaitingNum";
            this.nudWaitingNum.Size = new System.Drawing.Size(58, 20);
            this.nudWaitingNum.TabIndex = 4;
            this.nudWaitingNum.Value = new decimal(new int[] {
            5,
            0,
            0,
            0});
            // 
            // lblWaitingNum
            // 
            this.lblWaitingNum.AutoSize = true;
            this.lblWaitingNum.Location = new System.Drawing.Point(16, 49);
            this.lblWaitingNum.Name = "lblWaitingNum";
            this.lblWaitingNum.Size = new System.Drawing.Size(87, 13);
            this.lblWaitingNum.TabIndex = 26;
            this.lblWaitingNum.Text = "Waiting Number:";
            // 
            // lblRespondDelayMs
            // 
            this.lblRespondDelayMs.AutoSize = true;
            this.lblRespondDelayMs.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lblRespondDelayMs.Location = new System.Drawing.Point(565, 18);
            this.lblRespondDelayMs.Name = "lblRespondDelayMs";
            this.lblRespondDelayMs.Size = new System.Drawing.Size(20, 13);
            this.lblRespondDelayMs.TabIndex = 29;
            this.lblRespondDelayMs.Text = "ms";
            // 
            // lblRespondDelay
            // 
            this.lblRespondDelay.AutoSize = true;
            this.lblRespondDelay.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lblRespondDelay.Location = new System.Drawing.Point(427, 18);
            this.lblRespondDelay.Name = "lblRespondDelay";
            this.lblRespondDelay.Size = new System.Drawing.Size(91, 13);
            this.lblRespondDelay.TabIndex = 28;
            this.lblRespondDelay.Text = "Respond Delay：";
            // 
            // nudRespondDelay
            // 
            this.nudRespondDelay.DataBindings.Add(new System.Windows.Forms.Binding("Value", global::QQSCallerDemo.Properties.Settings.Default, "RespondDelay", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            this.nudRespondDelay.Location = new System.Drawing.Point(515, 14);
            this.nudRespondDelay.Maximum = new decimal(new int[] {
            99999,
            0,
            0,
            0});
            this.nudRespondDelay.Name = "nudRespondDelay";
            this.nudRespondDelay.Size = new System.Drawing.Size(49, 20);
            this.nudRespondDelay.TabIndex = 3;
            this.nudRespondDelay.Value = global::QQSCallerDemo.Properties.Settings.Default.RespondDelay;
            // 
            // nudInterval
            // 
            this.nudInterval.DataBindings.Add(new System.Windows.Forms.Binding("Value", global::QQSCallerDemo.Properties.Settings.Default, "ScanInterval", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            this.nudInterval.Location = new System.Drawing.Point(326, 14);
            this.nudInterval.Maximum = new decimal(new int[] {
            9999,
            0,
            0,
            0});
            this.nudInterval.Minimum = new decimal(new int[] {
            10,
            0,
            0,
            0});
            this.nudInterval.Name = "nudInterval";
            this.nudInterval.Size = new System.Drawing.Size(49, 20);
            this.nudInterval.TabIndex = 2;
            this.nudInterval.Value = global::QQSCallerDemo.Properties.Settings.Default.ScanInterval;
            // 
            // nudAddress
            // 
            this.nudAddress.DataBindings.Add(new System.Windows.Forms.Binding("Value", global::QQSCallerDemo.Properties.Settings.Default, "CallerAddress", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            this.nudAddress.Location = new System.Drawing.Point(213, 14);
            this.nudAddress.Maximum = new decimal(new int[] {
            998,
            0,
            0,
            0});
            this.nudAddress.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.nudAddress.Name = "nudAddress";
            this.nudAddress.Size = new System.Drawing.Size(49, 20);
            this.nudAddress.TabIndex = 1;
            this.nudAddress.Value = global::QQSCallerDemo.Properties.Settings.Default.CallerAddress;
            // 
            // cboSerialPort
            // 
            this.cboSerialPort.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::QQSCallerDemo.Properties.Settings.Default, "SerialPort", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            this.cboSerialPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboSerialPort.FormattingEnabled = true;
            this.cboSerialPort.Location = new System.Drawing.Point(78, 14);
            this.cboSerialPort.Name = "cboSerialPort";
            this.cboSerialPort.Size = new System.Drawing.Size(66, 21);
            this.cboSerialPort.Sorted = true;
            this.cboSerialPort.TabIndex = 0;
            this.cboSerialPort.Text = global::QQSCallerDemo.Properties.Settings.Default.SerialPort;
            // 
            // FrmMain
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(600, 554);
            this.Controls.Add(this.lblRespondDelayMs);
            this.Controls.Add(this.nudRespondDelay);
            this.Controls.Add(this.lblRespondDelay);
            this.Controls.Add(this.nudWaitingNum);
            this.Controls.Add(this.lblWaitingNum);
            this.Controls.Add(this.cbPaused);
            this.Controls.Add(this.lblMs);
            this.Controls.Add(this.cbLogged);
            this.Controls.Add(this.cbNeedLogin);
            this.Controls.Add(this.nudInterval);
            this.Controls.Add(this.lblInterval);
            this.Controls.Add(this.btnStopScan);
            this.Controls.Add(this.btnStartScan);
            this.Controls.Add(this.gbActions);
            this.Controls.Add(this.nudAddress);
            this.Controls.Add(this.cboSerialPort);
            this.Controls.Add(this.lblAddress);
            this.Controls.Add(this.lblSerialPort);
            this.DoubleBuffered = true;
            this.Font = new System.Drawing.Font("Tahoma", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(134)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.Name = "FrmMain";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "QQSCaller Demo V1.2";
            this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.FrmMain_FormClosed);
            this.gbActions.ResumeLayout(false);
            this.gbActions.PerformLayout();
            this.gbBeep.ResumeLayout(false);
            this.gbBeep.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudBeepInterval)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudBeepTimes)).EndInit();
            this.gbLedShow.ResumeLayout(false);
            this.gbLedShow.PerformLayout();
            this.gbLcdShow.ResumeLayout(false);
            this.gbLcdShow.PerformLayout();
            this.gbOther.ResumeLayout(false);
            this.gbOther.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudOtherStar)).EndInit();
            this.gbSvcSet.ResumeLayout(false);
            this.gbSvcSet.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudHandleResult)).EndInit();
            this.gbLogin.ResumeLayout(false);
            this.gbLogin.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudLoginWaitNum)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudLoginStar)).EndInit();
            this.gbCall.ResumeLayout(false);
            this.gbCall.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudCallWaitingNum)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.errorProvider)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudWaitingNum)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudRespondDelay)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudInterval)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.nudAddress)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.NumericUpDown nudAddress;
        private System.Windows.Forms.ComboBox cboSerialPort;
        private System.Windows.Forms.Label lblAddress;
        private System.Windows.Forms.Label lblSerialPort;
        private System.Windows.Forms.GroupBox gbActions;
        private System.Windows.Forms.Button btnStartScan;
        private System.Windows.Forms.TextBox tbState;
        private System.Windows.Forms.Label lblState;
        private System.Windows.Forms.ErrorProvider errorProvider;
        private System.Windows.Forms.Button btnStopScan;
        private System.ComponentModel.BackgroundWorker bgwScan;
        private System.Windows.Forms.Label lblMs;
        private System.Windows.Forms.NumericUpDown nudInterval;
        private System.Windows.Forms.Label lblInterval;
        private System.Windows.Forms.GroupBox gbCall;
        private System.Windows.Forms.Label lblCallWaitingNum;
        private System.Windows.Forms.TextBox tbCallTicket;
        private System.Windows.Forms.Label lblCallTicket;
        private System.Windows.Forms.GroupBox gbLogin;
        private System.Windows.Forms.NumericUpDown nudLoginStar;
        private System.Windows.Forms.Label lblStar;
        private System.Windows.Forms.Label lblLoginWaitNum;
        private System.Windows.Forms.TextBox tbLoginTicket;
        private System.Windows.Forms.Label lblLoginTicket;
        private System.Windows.Forms.TextBox tbStaffID;
        private System.Windows.Forms.TextBox tbPassword;
        private System.Windows.Forms.Label lblPassword;
        private System.Windows.Forms.Label lblStaffID;
        private System.Windows.Forms.NumericUpDown nudCallWaitingNum;
        private System.Windows.Forms.NumericUpDown nudLoginWaitNum;
        private System.Windows.Forms.NumericUpDown nudHandleResult;
        private System.Windows.Forms.Label lblHandleResult;
        private System.Windows.Forms.GroupBox gbSvcSet;
        private System.Windows.Forms.TextBox tbSvcGroup;
        private System.Windows.Forms.Label lblSvcGroup;
        private System.Windows.Forms.GroupBox gbOther;
        private System.Windows.Forms.TextBox tbEvaluation;
        private System.Windows.Forms.Label lblEvaluation;
        private System.Windows.Forms.TextBox tbNewCounter;
        private System.Windows.Forms.Label lblNewCounter;
        private System.Windows.Forms.TextBox tbOtherTicket;
        private System.Windows.Forms.Label lblOtherTicket;
        private System.Windows.Forms.CheckBox cbLogged;
        private System.Windows.Forms.CheckBox cbNeedLogin;
        private System.Windows.Forms.CheckBox cbPaused;
        private System.Windows.Forms.NumericUpDown nudWaitingNum;
        private System.Windows.Forms.Label lblWaitingNum;
        private System.Windows.Forms.NumericUpDown nudOtherStar;
        private System.Windows.Forms.Label lblOtherStar;
        private System.Windows.Forms.GroupBox gbLcdShow;
        private System.Windows.Forms.TextBox tbLcdShow;
        private System.Windows.Forms.Label lblLcdShow;
        private System.Windows.Forms.Button btnSendToLcd;
        private System.Windows.Forms.GroupBox gbLedShow;
        private System.Windows.Forms.TextBox tbLedText;
        private System.Windows.Forms.Label lblLedText;
        private System.Windows.Forms.Button btnSendToLed;
        private System.Windows.Forms.CheckBox cbUseFontLib;
        private System.Windows.Forms.Label lblRespondDelayMs;
        private System.Windows.Forms.NumericUpDown nudRespondDelay;
        private System.Windows.Forms.Label lblRespondDelay;
        private System.Windows.Forms.GroupBox gbBeep;
        private System.Windows.Forms.Button btnStartBeep;
        private System.Windows.Forms.NumericUpDown nudBeepInterval;
        private System.Windows.Forms.Label lblBeepInterval;
        private System.Windows.Forms.NumericUpDown nudBeepTimes;
        private System.Windows.Forms.Label lblBeepTimes;
        private System.Windows.Forms.ComboBox cboVoiceType;
        private System.Windows.Forms.Label lblVoiceType;
        private System.Windows.Forms.Label lblBeepMs;
    }
}
