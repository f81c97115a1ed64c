Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region "Designer"
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LBLselectComPort = New System.Windows.Forms.Label()
        Me.CBXcomport = New System.Windows.Forms.ComboBox()
        Me.CMDConnect = New System.Windows.Forms.Button()
        Me.CMDdisconnect = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.LBLsetMaxRange = New System.Windows.Forms.Label()
        Me.NUDsetpoint = New System.Windows.Forms.NumericUpDown()
        Me.LBLsetpoint = New System.Windows.Forms.Label()
        Me.LBLhysterese = New System.Windows.Forms.Label()
        Me.NUDhysterese = New System.Windows.Forms.NumericUpDown()
        Me.NUDdamp = New System.Windows.Forms.NumericUpDown()
        Me.LBLdamp = New System.Windows.Forms.Label()
        Me.LBLoffset = New System.Windows.Forms.Label()
        Me.NUDoffset = New System.Windows.Forms.NumericUpDown()
        Me.LBLgain = New System.Windows.Forms.Label()
        Me.NUDgain = New System.Windows.Forms.NumericUpDown()
        Me.TBXfactoryAccessCode = New System.Windows.Forms.TextBox()
        Me.LBLaccessCode = New System.Windows.Forms.Label()
        Me.CMDfactoryAccess = New System.Windows.Forms.Button()
        Me.CMDreadSample4 = New System.Windows.Forms.Button()
        Me.CMDreadSample3 = New System.Windows.Forms.Button()
        Me.CMDreadSample2 = New System.Windows.Forms.Button()
        Me.CMDreadSample1 = New System.Windows.Forms.Button()
        Me.LBLenterUnit = New System.Windows.Forms.Label()
        Me.LBLlampVoltage = New System.Windows.Forms.Label()
        Me.NUDsample1 = New System.Windows.Forms.NumericUpDown()
        Me.NUDsample2 = New System.Windows.Forms.NumericUpDown()
        Me.NUDsample3 = New System.Windows.Forms.NumericUpDown()
        Me.NUDsample4 = New System.Windows.Forms.NumericUpDown()
        Me.LBLadjustMeasSignal = New System.Windows.Forms.Label()
        Me.LBLrawReading = New System.Windows.Forms.Label()
        Me.NUDlampVoltage = New System.Windows.Forms.NumericUpDown()
        Me.NUDadjustMeasChSignal = New System.Windows.Forms.NumericUpDown()
        Me.LBLadjustRefSignal = New System.Windows.Forms.Label()
        Me.LBLmeasuringValue = New System.Windows.Forms.Label()
        Me.NUDadjustRefChSignal = New System.Windows.Forms.NumericUpDown()
        Me.CMDsafeToFile = New System.Windows.Forms.Button()
        Me.CMDreadFromFile = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.LBLlamp_Led_Volt = New System.Windows.Forms.Label()
        Me.TBXmeasuringUnit = New System.Windows.Forms.TextBox()
        Me.LBLselectAOsignal = New System.Windows.Forms.Label()
        Me.NUDsetMaxRange = New System.Windows.Forms.NumericUpDown()
        Me.CMDsystemSet = New System.Windows.Forms.Button()
        Me.RDBSingleWavelenght = New System.Windows.Forms.RadioButton()
        Me.RDBdualWavelength = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CBXsetAO_4mA = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.CBXsetAO_20mA = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.CHBXmeasureAU = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.RDB_AOonError2mA = New System.Windows.Forms.RadioButton()
        Me.RDB_AOonError22mA = New System.Windows.Forms.RadioButton()
        Me.RDB_AOonError20mA = New System.Windows.Forms.RadioButton()
        Me.NUD_AOspan = New System.Windows.Forms.NumericUpDown()
        Me.NUD_AOzero = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.RDB_IrLed = New System.Windows.Forms.RadioButton()
        Me.RDB_VisLamp = New System.Windows.Forms.RadioButton()
        Me.CMDhardwareTest = New System.Windows.Forms.Button()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.CHBXmeasureTransmission = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.LBLdarkCurrentCh1 = New System.Windows.Forms.Label()
        Me.LBLrefSignalMeasCh = New System.Windows.Forms.Label()
        Me.LBLdarkCurrentCh2 = New System.Windows.Forms.Label()
        Me.LBLrefSignalRefsCh = New System.Windows.Forms.Label()
        Me.LBLselectErrorSignal = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.RDBscatteredLight = New System.Windows.Forms.RadioButton()
        Me.LBLlampVoltage1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.RDB_0to20 = New System.Windows.Forms.RadioButton()
        Me.RDB_4to20 = New System.Windows.Forms.RadioButton()
        Me.LBLsignalCh2 = New System.Windows.Forms.Label()
        Me.LBLsignalCh1 = New System.Windows.Forms.Label()
        Me.TLP8 = New System.Windows.Forms.TableLayoutPanel()
        Me.RDBSysFail = New System.Windows.Forms.RadioButton()
        Me.RDBcleaning = New System.Windows.Forms.RadioButton()
        Me.TLPl9 = New System.Windows.Forms.TableLayoutPanel()
        Me.LBLrel4function = New System.Windows.Forms.Label()
        Me.CMDeraseEEprom = New System.Windows.Forms.Button()
        Me.ChBX_AOtest = New System.Windows.Forms.CheckBox()
        Me.NUD_AOtestValue = New System.Windows.Forms.NumericUpDown()
        Me.LBLmeasuringResult1 = New System.Windows.Forms.Label()
        Me.LBLmeasuringResult2AU = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LBLzeroing = New System.Windows.Forms.Label()
        Me.LBL_Concentrations = New System.Windows.Forms.Label()
        Me.LBL_Unit4 = New System.Windows.Forms.Label()
        Me.LBL_Unit3 = New System.Windows.Forms.Label()
        Me.LBL_Unit2 = New System.Windows.Forms.Label()
        Me.LBL_Unit1 = New System.Windows.Forms.Label()
        Me.NUDconcentr4 = New System.Windows.Forms.NumericUpDown()
        Me.NUDconcentr3 = New System.Windows.Forms.NumericUpDown()
        Me.NUDconcentr2 = New System.Windows.Forms.NumericUpDown()
        Me.NUDconcentr1 = New System.Windows.Forms.NumericUpDown()
        Me.LBLch2Signal = New System.Windows.Forms.Label()
        Me.LBLch1Signal = New System.Windows.Forms.Label()
        Me.LBLmaxRangeAU = New System.Windows.Forms.Label()
        Me.LBLmaxRangeInAU = New System.Windows.Forms.Label()
        Me.LBLrawReadingDisplay = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TBXsettings = New System.Windows.Forms.TextBox()
        Me.TLPcleaningParameter = New System.Windows.Forms.TableLayoutPanel()
        Me.LBLcleaningInterval = New System.Windows.Forms.Label()
        Me.LBLcleaningDuration = New System.Windows.Forms.Label()
        Me.NUDcleaningIntervall = New System.Windows.Forms.NumericUpDown()
        Me.NUDcleaningDuration = New System.Windows.Forms.NumericUpDown()
        Me.LBLdelayTime = New System.Windows.Forms.Label()
        Me.NUDcleaningDelay = New System.Windows.Forms.NumericUpDown()
        Me.CMDapplySettings = New System.Windows.Forms.Button()
        Me.NUDsetRange = New System.Windows.Forms.NumericUpDown()
        Me.LBLsetRange = New System.Windows.Forms.Label()
        Me.CMDaccessMesuringScreen = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LBL_DataTransfer = New System.Windows.Forms.Label()
        Me.CMDhardwareSettings = New System.Windows.Forms.Button()
        Me.CMDcalMenu = New System.Windows.Forms.Button()
        Me.CMDbasicSettings = New System.Windows.Forms.Button()
        Me.CMDgetTransmitterSettings = New System.Windows.Forms.Button()
        Me.LBLUnitDisplay = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LBLphotometry = New System.Windows.Forms.Label()
        Me.LBLalarmStatus = New System.Windows.Forms.Label()
        Me.LBLsystemFail = New System.Windows.Forms.Label()
        Me.LBLHyst3 = New System.Windows.Forms.Label()
        Me.LBLSetpt3 = New System.Windows.Forms.Label()
        Me.LBLDamp3 = New System.Windows.Forms.Label()
        Me.LBLunit3 = New System.Windows.Forms.Label()
        Me.LBLRange3 = New System.Windows.Forms.Label()
        Me.LBLRange2 = New System.Windows.Forms.Label()
        Me.LBLUnit2 = New System.Windows.Forms.Label()
        Me.LBLHyst2 = New System.Windows.Forms.Label()
        Me.LBLSetpt2 = New System.Windows.Forms.Label()
        Me.LBLDamp2 = New System.Windows.Forms.Label()
        Me.LBLcylenix = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LBL_ErrorLevelMeasAU = New System.Windows.Forms.Label()
        Me.NUD_SetErrorMeasAU = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChBX_Rel_2_on = New System.Windows.Forms.CheckBox()
        Me.ChBX_Rel_2_off = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChBX_Rel_1_on = New System.Windows.Forms.CheckBox()
        Me.ChBX_Rel_1_off = New System.Windows.Forms.CheckBox()
        Me.CMDreturnHardwareSettings = New System.Windows.Forms.Button()
        CType(Me.NUDsetpoint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDhysterese, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDdamp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDoffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDgain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsample1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsample2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsample3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsample4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDlampVoltage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDadjustMeasChSignal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDadjustRefChSignal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsetMaxRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.NUD_AOspan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_AOzero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TLP8.SuspendLayout()
        Me.TLPl9.SuspendLayout()
        CType(Me.NUD_AOtestValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NUDconcentr4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDconcentr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDconcentr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDconcentr1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TLPcleaningParameter.SuspendLayout()
        CType(Me.NUDcleaningIntervall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDcleaningDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDcleaningDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsetRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NUD_SetErrorMeasAU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'LBLselectComPort
        '
        Me.LBLselectComPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLselectComPort.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.LBLselectComPort.Location = New System.Drawing.Point(150, 0)
        Me.LBLselectComPort.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBLselectComPort.Name = "LBLselectComPort"
        Me.LBLselectComPort.Size = New System.Drawing.Size(200, 18)
        Me.LBLselectComPort.TabIndex = 0
        Me.LBLselectComPort.Text = "Select COM Port"
        Me.LBLselectComPort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CBXcomport
        '
        Me.CBXcomport.FormattingEnabled = True
        Me.CBXcomport.Location = New System.Drawing.Point(165, 19)
        Me.CBXcomport.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CBXcomport.Name = "CBXcomport"
        Me.CBXcomport.Size = New System.Drawing.Size(168, 21)
        Me.CBXcomport.TabIndex = 1
        '
        'CMDConnect
        '
        Me.CMDConnect.BackColor = System.Drawing.Color.Crimson
        Me.CMDConnect.Location = New System.Drawing.Point(12, 18)
        Me.CMDConnect.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CMDConnect.Name = "CMDConnect"
        Me.CMDConnect.Size = New System.Drawing.Size(145, 25)
        Me.CMDConnect.TabIndex = 2
        Me.CMDConnect.Text = "Connect"
        Me.CMDConnect.UseVisualStyleBackColor = False
        '
        'CMDdisconnect
        '
        Me.CMDdisconnect.BackColor = System.Drawing.Color.Crimson
        Me.CMDdisconnect.Location = New System.Drawing.Point(341, 18)
        Me.CMDdisconnect.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CMDdisconnect.Name = "CMDdisconnect"
        Me.CMDdisconnect.Size = New System.Drawing.Size(145, 25)
        Me.CMDdisconnect.TabIndex = 3
        Me.CMDdisconnect.Text = "Disconnect"
        Me.CMDdisconnect.UseVisualStyleBackColor = False
        '
        'LBLsetMaxRange
        '
        Me.LBLsetMaxRange.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLsetMaxRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLsetMaxRange.ForeColor = System.Drawing.SystemColors.Window
        Me.LBLsetMaxRange.Location = New System.Drawing.Point(12, 20)
        Me.LBLsetMaxRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBLsetMaxRange.Name = "LBLsetMaxRange"
        Me.LBLsetMaxRange.Size = New System.Drawing.Size(344, 20)
        Me.LBLsetMaxRange.TabIndex = 6
        Me.LBLsetMaxRange.Text = "Set maximum Range >"
        Me.LBLsetMaxRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NUDsetpoint
        '
        Me.NUDsetpoint.DecimalPlaces = 1
        Me.NUDsetpoint.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDsetpoint.Location = New System.Drawing.Point(270, 171)
        Me.NUDsetpoint.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.NUDsetpoint.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NUDsetpoint.Name = "NUDsetpoint"
        Me.NUDsetpoint.Size = New System.Drawing.Size(100, 20)
        Me.NUDsetpoint.TabIndex = 9
        '
        'LBLsetpoint
        '
        Me.LBLsetpoint.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LBLsetpoint.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLsetpoint.Location = New System.Drawing.Point(18, 171)
        Me.LBLsetpoint.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBLsetpoint.Name = "LBLsetpoint"
        Me.LBLsetpoint.Size = New System.Drawing.Size(250, 25)
        Me.LBLsetpoint.TabIndex = 10
        Me.LBLsetpoint.Text = "Set Relay Setpoint"
        Me.LBLsetpoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLhysterese
        '
        Me.LBLhysterese.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLhysterese.Location = New System.Drawing.Point(12, 201)
        Me.LBLhysterese.Name = "LBLhysterese"
        Me.LBLhysterese.Size = New System.Drawing.Size(250, 25)
        Me.LBLhysterese.TabIndex = 11
        Me.LBLhysterese.Text = "Set Relay Hysterese"
        Me.LBLhysterese.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDhysterese
        '
        Me.NUDhysterese.DecimalPlaces = 2
        Me.NUDhysterese.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUDhysterese.Location = New System.Drawing.Point(270, 201)
        Me.NUDhysterese.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.NUDhysterese.Name = "NUDhysterese"
        Me.NUDhysterese.Size = New System.Drawing.Size(100, 20)
        Me.NUDhysterese.TabIndex = 12
        '
        'NUDdamp
        '
        Me.NUDdamp.Location = New System.Drawing.Point(270, 81)
        Me.NUDdamp.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NUDdamp.Name = "NUDdamp"
        Me.NUDdamp.Size = New System.Drawing.Size(100, 20)
        Me.NUDdamp.TabIndex = 13
        '
        'LBLdamp
        '
        Me.LBLdamp.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLdamp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLdamp.Location = New System.Drawing.Point(12, 81)
        Me.LBLdamp.Name = "LBLdamp"
        Me.LBLdamp.Size = New System.Drawing.Size(250, 25)
        Me.LBLdamp.TabIndex = 14
        Me.LBLdamp.Text = "Set Damping"
        Me.LBLdamp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLoffset
        '
        Me.LBLoffset.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLoffset.Location = New System.Drawing.Point(12, 111)
        Me.LBLoffset.Name = "LBLoffset"
        Me.LBLoffset.Size = New System.Drawing.Size(250, 25)
        Me.LBLoffset.TabIndex = 17
        Me.LBLoffset.Text = "Adjust Zero Offset"
        Me.LBLoffset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDoffset
        '
        Me.NUDoffset.DecimalPlaces = 2
        Me.NUDoffset.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUDoffset.Location = New System.Drawing.Point(270, 111)
        Me.NUDoffset.Maximum = New Decimal(New Integer() {51, 0, 0, 0})
        Me.NUDoffset.Minimum = New Decimal(New Integer() {51, 0, 0, -2147483648})
        Me.NUDoffset.Name = "NUDoffset"
        Me.NUDoffset.Size = New System.Drawing.Size(100, 20)
        Me.NUDoffset.TabIndex = 18
        '
        'LBLgain
        '
        Me.LBLgain.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLgain.Location = New System.Drawing.Point(12, 141)
        Me.LBLgain.Name = "LBLgain"
        Me.LBLgain.Size = New System.Drawing.Size(250, 25)
        Me.LBLgain.TabIndex = 24
        Me.LBLgain.Text = "Adjust Gain"
        Me.LBLgain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDgain
        '
        Me.NUDgain.DecimalPlaces = 3
        Me.NUDgain.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NUDgain.Location = New System.Drawing.Point(270, 141)
        Me.NUDgain.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUDgain.Name = "NUDgain"
        Me.NUDgain.Size = New System.Drawing.Size(100, 20)
        Me.NUDgain.TabIndex = 25
        '
        'TBXfactoryAccessCode
        '
        Me.TBXfactoryAccessCode.Location = New System.Drawing.Point(578, 50)
        Me.TBXfactoryAccessCode.Name = "TBXfactoryAccessCode"
        Me.TBXfactoryAccessCode.Size = New System.Drawing.Size(170, 20)
        Me.TBXfactoryAccessCode.TabIndex = 26
        Me.TBXfactoryAccessCode.UseSystemPasswordChar = True
        '
        'LBLaccessCode
        '
        Me.LBLaccessCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLaccessCode.Location = New System.Drawing.Point(578, 35)
        Me.LBLaccessCode.Name = "LBLaccessCode"
        Me.LBLaccessCode.Size = New System.Drawing.Size(170, 13)
        Me.LBLaccessCode.TabIndex = 27
        Me.LBLaccessCode.Text = "Enter  Access Code"
        Me.LBLaccessCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMDfactoryAccess
        '
        Me.CMDfactoryAccess.BackColor = System.Drawing.Color.Crimson
        Me.CMDfactoryAccess.Location = New System.Drawing.Point(578, 8)
        Me.CMDfactoryAccess.Name = "CMDfactoryAccess"
        Me.CMDfactoryAccess.Size = New System.Drawing.Size(170, 25)
        Me.CMDfactoryAccess.TabIndex = 28
        Me.CMDfactoryAccess.Text = "Access Expert Level"
        Me.CMDfactoryAccess.UseVisualStyleBackColor = False
        '
        'CMDreadSample4
        '
        Me.CMDreadSample4.BackColor = System.Drawing.Color.Crimson
        Me.CMDreadSample4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDreadSample4.ForeColor = System.Drawing.SystemColors.Window
        Me.CMDreadSample4.Location = New System.Drawing.Point(12, 230)
        Me.CMDreadSample4.Name = "CMDreadSample4"
        Me.CMDreadSample4.Size = New System.Drawing.Size(160, 25)
        Me.CMDreadSample4.TabIndex = 32
        Me.CMDreadSample4.Text = "Read Sample 4"
        Me.CMDreadSample4.UseVisualStyleBackColor = False
        '
        'CMDreadSample3
        '
        Me.CMDreadSample3.BackColor = System.Drawing.Color.Crimson
        Me.CMDreadSample3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDreadSample3.ForeColor = System.Drawing.SystemColors.Window
        Me.CMDreadSample3.Location = New System.Drawing.Point(12, 200)
        Me.CMDreadSample3.Name = "CMDreadSample3"
        Me.CMDreadSample3.Size = New System.Drawing.Size(160, 25)
        Me.CMDreadSample3.TabIndex = 31
        Me.CMDreadSample3.Text = "Read Sample 3"
        Me.CMDreadSample3.UseVisualStyleBackColor = False
        '
        'CMDreadSample2
        '
        Me.CMDreadSample2.BackColor = System.Drawing.Color.Crimson
        Me.CMDreadSample2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDreadSample2.ForeColor = System.Drawing.SystemColors.Window
        Me.CMDreadSample2.Location = New System.Drawing.Point(12, 170)
        Me.CMDreadSample2.Name = "CMDreadSample2"
        Me.CMDreadSample2.Size = New System.Drawing.Size(160, 25)
        Me.CMDreadSample2.TabIndex = 30
        Me.CMDreadSample2.Text = "Read Sample 2"
        Me.CMDreadSample2.UseVisualStyleBackColor = False
        '
        'CMDreadSample1
        '
        Me.CMDreadSample1.BackColor = System.Drawing.Color.Crimson
        Me.CMDreadSample1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDreadSample1.ForeColor = System.Drawing.SystemColors.Window
        Me.CMDreadSample1.Location = New System.Drawing.Point(12, 140)
        Me.CMDreadSample1.Name = "CMDreadSample1"
        Me.CMDreadSample1.Size = New System.Drawing.Size(160, 25)
        Me.CMDreadSample1.TabIndex = 29
        Me.CMDreadSample1.Text = "Read Sample 1"
        Me.CMDreadSample1.UseVisualStyleBackColor = False
        '
        'LBLenterUnit
        '
        Me.LBLenterUnit.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLenterUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLenterUnit.ForeColor = System.Drawing.SystemColors.Window
        Me.LBLenterUnit.Location = New System.Drawing.Point(12, 51)
        Me.LBLenterUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBLenterUnit.Name = "LBLenterUnit"
        Me.LBLenterUnit.Size = New System.Drawing.Size(250, 25)
        Me.LBLenterUnit.TabIndex = 44
        Me.LBLenterUnit.Text = "Enter Unit"
        Me.LBLenterUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLlampVoltage
        '
        Me.LBLlampVoltage.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLlampVoltage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLlampVoltage.ForeColor = System.Drawing.SystemColors.Window
        Me.LBLlampVoltage.Location = New System.Drawing.Point(12, 112)
        Me.LBLlampVoltage.Name = "LBLlampVoltage"
        Me.LBLlampVoltage.Size = New System.Drawing.Size(225, 25)
        Me.LBLlampVoltage.TabIndex = 42
        Me.LBLlampVoltage.Text = "Adjust Lamp Intensity"
        Me.LBLlampVoltage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDsample1
        '
        Me.NUDsample1.DecimalPlaces = 2
        Me.NUDsample1.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUDsample1.Location = New System.Drawing.Point(175, 142)
        Me.NUDsample1.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NUDsample1.Name = "NUDsample1"
        Me.NUDsample1.Size = New System.Drawing.Size(100, 20)
        Me.NUDsample1.TabIndex = 49
        '
        'NUDsample2
        '
        Me.NUDsample2.DecimalPlaces = 2
        Me.NUDsample2.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUDsample2.Location = New System.Drawing.Point(175, 172)
        Me.NUDsample2.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NUDsample2.Name = "NUDsample2"
        Me.NUDsample2.Size = New System.Drawing.Size(100, 20)
        Me.NUDsample2.TabIndex = 50
        '
        'NUDsample3
        '
        Me.NUDsample3.DecimalPlaces = 2
        Me.NUDsample3.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUDsample3.Location = New System.Drawing.Point(175, 202)
        Me.NUDsample3.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NUDsample3.Name = "NUDsample3"
        Me.NUDsample3.Size = New System.Drawing.Size(100, 20)
        Me.NUDsample3.TabIndex = 51
        '
        'NUDsample4
        '
        Me.NUDsample4.DecimalPlaces = 2
        Me.NUDsample4.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUDsample4.Location = New System.Drawing.Point(175, 232)
        Me.NUDsample4.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NUDsample4.Name = "NUDsample4"
        Me.NUDsample4.Size = New System.Drawing.Size(100, 20)
        Me.NUDsample4.TabIndex = 52
        '
        'LBLadjustMeasSignal
        '
        Me.LBLadjustMeasSignal.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLadjustMeasSignal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLadjustMeasSignal.Location = New System.Drawing.Point(12, 50)
        Me.LBLadjustMeasSignal.Name = "LBLadjustMeasSignal"
        Me.LBLadjustMeasSignal.Size = New System.Drawing.Size(225, 25)
        Me.LBLadjustMeasSignal.TabIndex = 53
        Me.LBLadjustMeasSignal.Text = "Adjust Gain Channel 1"
        Me.LBLadjustMeasSignal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLrawReading
        '
        Me.LBLrawReading.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLrawReading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLrawReading.Location = New System.Drawing.Point(12, 80)
        Me.LBLrawReading.Name = "LBLrawReading"
        Me.LBLrawReading.Size = New System.Drawing.Size(344, 20)
        Me.LBLrawReading.TabIndex = 57
        Me.LBLrawReading.Text = "Raw Readings >"
        Me.LBLrawReading.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NUDlampVoltage
        '
        Me.NUDlampVoltage.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.NUDlampVoltage.Location = New System.Drawing.Point(240, 114)
        Me.NUDlampVoltage.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDlampVoltage.Name = "NUDlampVoltage"
        Me.NUDlampVoltage.Size = New System.Drawing.Size(100, 20)
        Me.NUDlampVoltage.TabIndex = 63
        '
        'NUDadjustMeasChSignal
        '
        Me.NUDadjustMeasChSignal.Location = New System.Drawing.Point(240, 51)
        Me.NUDadjustMeasChSignal.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDadjustMeasChSignal.Name = "NUDadjustMeasChSignal"
        Me.NUDadjustMeasChSignal.Size = New System.Drawing.Size(100, 20)
        Me.NUDadjustMeasChSignal.TabIndex = 64
        '
        'LBLadjustRefSignal
        '
        Me.LBLadjustRefSignal.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLadjustRefSignal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLadjustRefSignal.Location = New System.Drawing.Point(14, 81)
        Me.LBLadjustRefSignal.Name = "LBLadjustRefSignal"
        Me.LBLadjustRefSignal.Size = New System.Drawing.Size(225, 25)
        Me.LBLadjustRefSignal.TabIndex = 54
        Me.LBLadjustRefSignal.Text = "Adjust Gain Channel 2"
        Me.LBLadjustRefSignal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLmeasuringValue
        '
        Me.LBLmeasuringValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLmeasuringValue.Location = New System.Drawing.Point(510, 3)
        Me.LBLmeasuringValue.Name = "LBLmeasuringValue"
        Me.LBLmeasuringValue.Size = New System.Drawing.Size(255, 15)
        Me.LBLmeasuringValue.TabIndex = 65
        Me.LBLmeasuringValue.Text = "Measuring Values"
        Me.LBLmeasuringValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDadjustRefChSignal
        '
        Me.NUDadjustRefChSignal.Location = New System.Drawing.Point(240, 82)
        Me.NUDadjustRefChSignal.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUDadjustRefChSignal.Name = "NUDadjustRefChSignal"
        Me.NUDadjustRefChSignal.Size = New System.Drawing.Size(100, 20)
        Me.NUDadjustRefChSignal.TabIndex = 66
        '
        'CMDsafeToFile
        '
        Me.CMDsafeToFile.BackColor = System.Drawing.Color.Crimson
        Me.CMDsafeToFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDsafeToFile.ForeColor = System.Drawing.SystemColors.Window
        Me.CMDsafeToFile.Location = New System.Drawing.Point(6, 257)
        Me.CMDsafeToFile.Name = "CMDsafeToFile"
        Me.CMDsafeToFile.Size = New System.Drawing.Size(364, 25)
        Me.CMDsafeToFile.TabIndex = 67
        Me.CMDsafeToFile.Text = "Safe Setting to File"
        Me.CMDsafeToFile.UseVisualStyleBackColor = False
        '
        'CMDreadFromFile
        '
        Me.CMDreadFromFile.BackColor = System.Drawing.Color.Crimson
        Me.CMDreadFromFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDreadFromFile.ForeColor = System.Drawing.SystemColors.Window
        Me.CMDreadFromFile.Location = New System.Drawing.Point(6, 285)
        Me.CMDreadFromFile.Name = "CMDreadFromFile"
        Me.CMDreadFromFile.Size = New System.Drawing.Size(364, 25)
        Me.CMDreadFromFile.TabIndex = 68
        Me.CMDreadFromFile.Text = "Read Settings from File"
        Me.CMDreadFromFile.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'LBLlamp_Led_Volt
        '
        Me.LBLlamp_Led_Volt.AutoSize = True
        Me.LBLlamp_Led_Volt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLlamp_Led_Volt.Location = New System.Drawing.Point(315, 108)
        Me.LBLlamp_Led_Volt.Name = "LBLlamp_Led_Volt"
        Me.LBLlamp_Led_Volt.Size = New System.Drawing.Size(0, 12)
        Me.LBLlamp_Led_Volt.TabIndex = 72
        '
        'TBXmeasuringUnit
        '
        Me.TBXmeasuringUnit.Location = New System.Drawing.Point(270, 51)
        Me.TBXmeasuringUnit.MaxLength = 4
        Me.TBXmeasuringUnit.Name = "TBXmeasuringUnit"
        Me.TBXmeasuringUnit.Size = New System.Drawing.Size(100, 20)
        Me.TBXmeasuringUnit.TabIndex = 73
        '
        'LBLselectAOsignal
        '
        Me.LBLselectAOsignal.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLselectAOsignal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLselectAOsignal.ForeColor = System.Drawing.SystemColors.Window
        Me.LBLselectAOsignal.Location = New System.Drawing.Point(12, 233)
        Me.LBLselectAOsignal.Name = "LBLselectAOsignal"
        Me.LBLselectAOsignal.Size = New System.Drawing.Size(225, 25)
        Me.LBLselectAOsignal.TabIndex = 75
        Me.LBLselectAOsignal.Text = "Select Analog Out Signal"
        Me.LBLselectAOsignal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDsetMaxRange
        '
        Me.NUDsetMaxRange.Location = New System.Drawing.Point(365, 20)
        Me.NUDsetMaxRange.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NUDsetMaxRange.Name = "NUDsetMaxRange"
        Me.NUDsetMaxRange.Size = New System.Drawing.Size(100, 20)
        Me.NUDsetMaxRange.TabIndex = 80
        '
        'CMDsystemSet
        '
        Me.CMDsystemSet.BackColor = System.Drawing.Color.Crimson
        Me.CMDsystemSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDsystemSet.ForeColor = System.Drawing.SystemColors.Window
        Me.CMDsystemSet.Location = New System.Drawing.Point(11, 111)
        Me.CMDsystemSet.Name = "CMDsystemSet"
        Me.CMDsystemSet.Size = New System.Drawing.Size(264, 25)
        Me.CMDsystemSet.TabIndex = 81
        Me.CMDsystemSet.Text = "Read Zero Sample"
        Me.CMDsystemSet.UseVisualStyleBackColor = False
        '
        'RDBSingleWavelenght
        '
        Me.RDBSingleWavelenght.AutoSize = True
        Me.RDBSingleWavelenght.Location = New System.Drawing.Point(3, 3)
        Me.RDBSingleWavelenght.Name = "RDBSingleWavelenght"
        Me.RDBSingleWavelenght.Size = New System.Drawing.Size(174, 17)
        Me.RDBSingleWavelenght.TabIndex = 82
        Me.RDBSingleWavelenght.Text = "Single Channel Absorption"
        Me.RDBSingleWavelenght.UseVisualStyleBackColor = True
        '
        'RDBdualWavelength
        '
        Me.RDBdualWavelength.AutoSize = True
        Me.RDBdualWavelength.Location = New System.Drawing.Point(214, 3)
        Me.RDBdualWavelength.Name = "RDBdualWavelength"
        Me.RDBdualWavelength.Size = New System.Drawing.Size(165, 17)
        Me.RDBdualWavelength.TabIndex = 83
        Me.RDBdualWavelength.Text = "Dual Channel Absorption"
        Me.RDBdualWavelength.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.LightSlateGray
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CBXsetAO_4mA, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 142)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(225, 25)
        Me.TableLayoutPanel1.TabIndex = 85
        '
        'CBXsetAO_4mA
        '
        Me.CBXsetAO_4mA.AutoSize = True
        Me.CBXsetAO_4mA.Location = New System.Drawing.Point(3, 3)
        Me.CBXsetAO_4mA.Name = "CBXsetAO_4mA"
        Me.CBXsetAO_4mA.Size = New System.Drawing.Size(164, 17)
        Me.CBXsetAO_4mA.TabIndex = 0
        Me.CBXsetAO_4mA.Text = "Calibrate AO Signal 4mA"
        Me.CBXsetAO_4mA.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.LightSlateGray
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.CBXsetAO_20mA, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(12, 172)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(225, 25)
        Me.TableLayoutPanel2.TabIndex = 86
        '
        'CBXsetAO_20mA
        '
        Me.CBXsetAO_20mA.AutoSize = True
        Me.CBXsetAO_20mA.Location = New System.Drawing.Point(3, 3)
        Me.CBXsetAO_20mA.Name = "CBXsetAO_20mA"
        Me.CBXsetAO_20mA.Size = New System.Drawing.Size(171, 17)
        Me.CBXsetAO_20mA.TabIndex = 0
        Me.CBXsetAO_20mA.Text = "Calibrate AO Signal 20mA"
        Me.CBXsetAO_20mA.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Crimson
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.CHBXmeasureAU, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(348, 141)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(299, 25)
        Me.TableLayoutPanel3.TabIndex = 87
        '
        'CHBXmeasureAU
        '
        Me.CHBXmeasureAU.AutoSize = True
        Me.CHBXmeasureAU.Location = New System.Drawing.Point(3, 3)
        Me.CHBXmeasureAU.Name = "CHBXmeasureAU"
        Me.CHBXmeasureAU.Size = New System.Drawing.Size(167, 17)
        Me.CHBXmeasureAU.TabIndex = 0
        Me.CHBXmeasureAU.Text = "Measure Absorption (AU)"
        Me.CHBXmeasureAU.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.93141!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.06859!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.RDB_AOonError2mA, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.RDB_AOonError22mA, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.RDB_AOonError20mA, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(240, 201)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(407, 25)
        Me.TableLayoutPanel4.TabIndex = 88
        '
        'RDB_AOonError2mA
        '
        Me.RDB_AOonError2mA.AutoSize = True
        Me.RDB_AOonError2mA.BackColor = System.Drawing.Color.White
        Me.RDB_AOonError2mA.ForeColor = System.Drawing.Color.Black
        Me.RDB_AOonError2mA.Location = New System.Drawing.Point(3, 3)
        Me.RDB_AOonError2mA.Name = "RDB_AOonError2mA"
        Me.RDB_AOonError2mA.Size = New System.Drawing.Size(114, 17)
        Me.RDB_AOonError2mA.TabIndex = 0
        Me.RDB_AOonError2mA.Text = "AO at Error 2mA"
        Me.RDB_AOonError2mA.UseVisualStyleBackColor = False
        '
        'RDB_AOonError22mA
        '
        Me.RDB_AOonError22mA.AutoSize = True
        Me.RDB_AOonError22mA.BackColor = System.Drawing.Color.White
        Me.RDB_AOonError22mA.ForeColor = System.Drawing.Color.Black
        Me.RDB_AOonError22mA.Location = New System.Drawing.Point(258, 3)
        Me.RDB_AOonError22mA.Name = "RDB_AOonError22mA"
        Me.RDB_AOonError22mA.Size = New System.Drawing.Size(123, 17)
        Me.RDB_AOonError22mA.TabIndex = 1
        Me.RDB_AOonError22mA.Text = "AO at Error 22mA"
        Me.RDB_AOonError22mA.UseVisualStyleBackColor = False
        '
        'RDB_AOonError20mA
        '
        Me.RDB_AOonError20mA.AutoSize = True
        Me.RDB_AOonError20mA.ForeColor = System.Drawing.Color.Black
        Me.RDB_AOonError20mA.Location = New System.Drawing.Point(123, 3)
        Me.RDB_AOonError20mA.Name = "RDB_AOonError20mA"
        Me.RDB_AOonError20mA.Size = New System.Drawing.Size(123, 17)
        Me.RDB_AOonError20mA.TabIndex = 2
        Me.RDB_AOonError20mA.TabStop = True
        Me.RDB_AOonError20mA.Text = "AO at Error 20mA"
        Me.RDB_AOonError20mA.UseVisualStyleBackColor = True
        '
        'NUD_AOspan
        '
        Me.NUD_AOspan.DecimalPlaces = 3
        Me.NUD_AOspan.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NUD_AOspan.Location = New System.Drawing.Point(240, 173)
        Me.NUD_AOspan.Maximum = New Decimal(New Integer() {15, 0, 0, 65536})
        Me.NUD_AOspan.Name = "NUD_AOspan"
        Me.NUD_AOspan.Size = New System.Drawing.Size(100, 20)
        Me.NUD_AOspan.TabIndex = 91
        Me.NUD_AOspan.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUD_AOzero
        '
        Me.NUD_AOzero.Location = New System.Drawing.Point(240, 143)
        Me.NUD_AOzero.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.NUD_AOzero.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.NUD_AOzero.Name = "NUD_AOzero"
        Me.NUD_AOzero.Size = New System.Drawing.Size(100, 20)
        Me.NUD_AOzero.TabIndex = 92
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel11)
        Me.GroupBox1.Controls.Add(Me.CMDhardwareTest)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel8)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel7)
        Me.GroupBox1.Controls.Add(Me.LBLselectErrorSignal)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox1.Controls.Add(Me.LBLlampVoltage1)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox1.Controls.Add(Me.LBLsignalCh2)
        Me.GroupBox1.Controls.Add(Me.LBLsignalCh1)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox1.Controls.Add(Me.NUD_AOspan)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox1.Controls.Add(Me.NUD_AOzero)
        Me.GroupBox1.Controls.Add(Me.LBLadjustMeasSignal)
        Me.GroupBox1.Controls.Add(Me.LBLlampVoltage)
        Me.GroupBox1.Controls.Add(Me.LBLadjustRefSignal)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Controls.Add(Me.LBLselectAOsignal)
        Me.GroupBox1.Controls.Add(Me.NUDlampVoltage)
        Me.GroupBox1.Controls.Add(Me.NUDadjustMeasChSignal)
        Me.GroupBox1.Controls.Add(Me.NUDadjustRefChSignal)
        Me.GroupBox1.Controls.Add(Me.LBLlamp_Led_Volt)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(653, 326)
        Me.GroupBox1.TabIndex = 93
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Hardware Settings"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.65839!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.34161!))
        Me.TableLayoutPanel11.Controls.Add(Me.RDB_IrLed, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.RDB_VisLamp, 0, 0)
        Me.TableLayoutPanel11.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(483, 111)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(164, 25)
        Me.TableLayoutPanel11.TabIndex = 109
        '
        'RDB_IrLed
        '
        Me.RDB_IrLed.AutoSize = True
        Me.RDB_IrLed.Location = New System.Drawing.Point(92, 3)
        Me.RDB_IrLed.Name = "RDB_IrLed"
        Me.RDB_IrLed.Size = New System.Drawing.Size(67, 17)
        Me.RDB_IrLed.TabIndex = 1
        Me.RDB_IrLed.TabStop = True
        Me.RDB_IrLed.Text = "IR- Led"
        Me.RDB_IrLed.UseVisualStyleBackColor = True
        '
        'RDB_VisLamp
        '
        Me.RDB_VisLamp.AutoSize = True
        Me.RDB_VisLamp.Location = New System.Drawing.Point(3, 3)
        Me.RDB_VisLamp.Name = "RDB_VisLamp"
        Me.RDB_VisLamp.Size = New System.Drawing.Size(83, 17)
        Me.RDB_VisLamp.TabIndex = 0
        Me.RDB_VisLamp.TabStop = True
        Me.RDB_VisLamp.Text = "VIS- Lamp"
        Me.RDB_VisLamp.UseVisualStyleBackColor = True
        '
        'CMDhardwareTest
        '
        Me.CMDhardwareTest.BackColor = System.Drawing.Color.Blue
        Me.CMDhardwareTest.Location = New System.Drawing.Point(451, 287)
        Me.CMDhardwareTest.Name = "CMDhardwareTest"
        Me.CMDhardwareTest.Size = New System.Drawing.Size(196, 25)
        Me.CMDhardwareTest.TabIndex = 108
        Me.CMDhardwareTest.Text = "Access Hardware Test"
        Me.CMDhardwareTest.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.Crimson
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.CHBXmeasureTransmission, 0, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(348, 171)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(299, 25)
        Me.TableLayoutPanel8.TabIndex = 105
        '
        'CHBXmeasureTransmission
        '
        Me.CHBXmeasureTransmission.AutoSize = True
        Me.CHBXmeasureTransmission.Location = New System.Drawing.Point(3, 3)
        Me.CHBXmeasureTransmission.Name = "CHBXmeasureTransmission"
        Me.CHBXmeasureTransmission.Size = New System.Drawing.Size(172, 17)
        Me.CHBXmeasureTransmission.TabIndex = 0
        Me.CHBXmeasureTransmission.Text = "Measure Transmission (%)"
        Me.CHBXmeasureTransmission.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.Yellow
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.LBLdarkCurrentCh1, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.LBLrefSignalMeasCh, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.LBLdarkCurrentCh2, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.LBLrefSignalRefsCh, 0, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(12, 266)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(433, 50)
        Me.TableLayoutPanel7.TabIndex = 104
        '
        'LBLdarkCurrentCh1
        '
        Me.LBLdarkCurrentCh1.AutoSize = True
        Me.LBLdarkCurrentCh1.BackColor = System.Drawing.Color.Yellow
        Me.LBLdarkCurrentCh1.ForeColor = System.Drawing.Color.Black
        Me.LBLdarkCurrentCh1.Location = New System.Drawing.Point(219, 25)
        Me.LBLdarkCurrentCh1.Name = "LBLdarkCurrentCh1"
        Me.LBLdarkCurrentCh1.Size = New System.Drawing.Size(175, 13)
        Me.LBLdarkCurrentCh1.TabIndex = 93
        Me.LBLdarkCurrentCh1.Text = "Dark Current Measuring Ch1.:"
        '
        'LBLrefSignalMeasCh
        '
        Me.LBLrefSignalMeasCh.AutoSize = True
        Me.LBLrefSignalMeasCh.BackColor = System.Drawing.Color.Yellow
        Me.LBLrefSignalMeasCh.ForeColor = System.Drawing.Color.Black
        Me.LBLrefSignalMeasCh.Location = New System.Drawing.Point(3, 25)
        Me.LBLrefSignalMeasCh.Name = "LBLrefSignalMeasCh"
        Me.LBLrefSignalMeasCh.Size = New System.Drawing.Size(162, 13)
        Me.LBLrefSignalMeasCh.TabIndex = 94
        Me.LBLrefSignalMeasCh.Text = "Ref. Signal Measuring Ch1."
        '
        'LBLdarkCurrentCh2
        '
        Me.LBLdarkCurrentCh2.AutoSize = True
        Me.LBLdarkCurrentCh2.BackColor = System.Drawing.Color.Yellow
        Me.LBLdarkCurrentCh2.ForeColor = System.Drawing.Color.Black
        Me.LBLdarkCurrentCh2.Location = New System.Drawing.Point(219, 0)
        Me.LBLdarkCurrentCh2.Name = "LBLdarkCurrentCh2"
        Me.LBLdarkCurrentCh2.Size = New System.Drawing.Size(172, 13)
        Me.LBLdarkCurrentCh2.TabIndex = 95
        Me.LBLdarkCurrentCh2.Text = "Dark Current Reference Ch2."
        '
        'LBLrefSignalRefsCh
        '
        Me.LBLrefSignalRefsCh.AutoSize = True
        Me.LBLrefSignalRefsCh.BackColor = System.Drawing.Color.Yellow
        Me.LBLrefSignalRefsCh.ForeColor = System.Drawing.Color.Black
        Me.LBLrefSignalRefsCh.Location = New System.Drawing.Point(3, 0)
        Me.LBLrefSignalRefsCh.Name = "LBLrefSignalRefsCh"
        Me.LBLrefSignalRefsCh.Size = New System.Drawing.Size(167, 13)
        Me.LBLrefSignalRefsCh.TabIndex = 96
        Me.LBLrefSignalRefsCh.Text = "Ref. Signal Reference Ch2.:"
        Me.LBLrefSignalRefsCh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLselectErrorSignal
        '
        Me.LBLselectErrorSignal.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLselectErrorSignal.ForeColor = System.Drawing.Color.White
        Me.LBLselectErrorSignal.Location = New System.Drawing.Point(12, 202)
        Me.LBLselectErrorSignal.Name = "LBLselectErrorSignal"
        Me.LBLselectErrorSignal.Size = New System.Drawing.Size(225, 25)
        Me.LBLselectErrorSignal.TabIndex = 103
        Me.LBLselectErrorSignal.Text = "Select AO Error Signal"
        Me.LBLselectErrorSignal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.LightSlateGray
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel6.Controls.Add(Me.RDBSingleWavelenght, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.RDBdualWavelength, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.RDBscatteredLight, 2, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(12, 20)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(635, 25)
        Me.TableLayoutPanel6.TabIndex = 102
        '
        'RDBscatteredLight
        '
        Me.RDBscatteredLight.AutoSize = True
        Me.RDBscatteredLight.Location = New System.Drawing.Point(425, 3)
        Me.RDBscatteredLight.Name = "RDBscatteredLight"
        Me.RDBscatteredLight.Size = New System.Drawing.Size(112, 17)
        Me.RDBscatteredLight.TabIndex = 98
        Me.RDBscatteredLight.TabStop = True
        Me.RDBscatteredLight.Text = "Scattered Light"
        Me.RDBscatteredLight.UseVisualStyleBackColor = True
        '
        'LBLlampVoltage1
        '
        Me.LBLlampVoltage1.BackColor = System.Drawing.Color.White
        Me.LBLlampVoltage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBLlampVoltage1.ForeColor = System.Drawing.Color.Black
        Me.LBLlampVoltage1.Location = New System.Drawing.Point(348, 111)
        Me.LBLlampVoltage1.Name = "LBLlampVoltage1"
        Me.LBLlampVoltage1.Size = New System.Drawing.Size(119, 25)
        Me.LBLlampVoltage1.TabIndex = 101
        Me.LBLlampVoltage1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.0099!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.9901!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.RDB_0to20, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.RDB_4to20, 1, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(240, 233)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(202, 25)
        Me.TableLayoutPanel5.TabIndex = 97
        '
        'RDB_0to20
        '
        Me.RDB_0to20.AutoSize = True
        Me.RDB_0to20.BackColor = System.Drawing.Color.White
        Me.RDB_0to20.ForeColor = System.Drawing.Color.Black
        Me.RDB_0to20.Location = New System.Drawing.Point(3, 3)
        Me.RDB_0to20.Name = "RDB_0to20"
        Me.RDB_0to20.Size = New System.Drawing.Size(67, 17)
        Me.RDB_0to20.TabIndex = 0
        Me.RDB_0to20.TabStop = True
        Me.RDB_0to20.Text = "0-20mA"
        Me.RDB_0to20.UseVisualStyleBackColor = False
        '
        'RDB_4to20
        '
        Me.RDB_4to20.AutoSize = True
        Me.RDB_4to20.BackColor = System.Drawing.Color.White
        Me.RDB_4to20.ForeColor = System.Drawing.Color.Black
        Me.RDB_4to20.Location = New System.Drawing.Point(102, 3)
        Me.RDB_4to20.Name = "RDB_4to20"
        Me.RDB_4to20.Size = New System.Drawing.Size(67, 17)
        Me.RDB_4to20.TabIndex = 1
        Me.RDB_4to20.TabStop = True
        Me.RDB_4to20.Text = "4-20mA"
        Me.RDB_4to20.UseVisualStyleBackColor = False
        '
        'LBLsignalCh2
        '
        Me.LBLsignalCh2.BackColor = System.Drawing.Color.White
        Me.LBLsignalCh2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBLsignalCh2.ForeColor = System.Drawing.Color.Black
        Me.LBLsignalCh2.Location = New System.Drawing.Point(348, 81)
        Me.LBLsignalCh2.Name = "LBLsignalCh2"
        Me.LBLsignalCh2.Size = New System.Drawing.Size(299, 25)
        Me.LBLsignalCh2.TabIndex = 100
        Me.LBLsignalCh2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLsignalCh1
        '
        Me.LBLsignalCh1.BackColor = System.Drawing.Color.White
        Me.LBLsignalCh1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLsignalCh1.ForeColor = System.Drawing.Color.Black
        Me.LBLsignalCh1.Location = New System.Drawing.Point(348, 50)
        Me.LBLsignalCh1.Name = "LBLsignalCh1"
        Me.LBLsignalCh1.Size = New System.Drawing.Size(299, 25)
        Me.LBLsignalCh1.TabIndex = 99
        Me.LBLsignalCh1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TLP8
        '
        Me.TLP8.BackColor = System.Drawing.Color.Orange
        Me.TLP8.ColumnCount = 2
        Me.TLP8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLP8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 113.0!))
        Me.TLP8.Controls.Add(Me.RDBSysFail, 0, 0)
        Me.TLP8.Controls.Add(Me.RDBcleaning, 1, 0)
        Me.TLP8.Location = New System.Drawing.Point(6, 200)
        Me.TLP8.Name = "TLP8"
        Me.TLP8.RowCount = 1
        Me.TLP8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLP8.Size = New System.Drawing.Size(227, 27)
        Me.TLP8.TabIndex = 107
        '
        'RDBSysFail
        '
        Me.RDBSysFail.AutoSize = True
        Me.RDBSysFail.Location = New System.Drawing.Point(3, 3)
        Me.RDBSysFail.Name = "RDBSysFail"
        Me.RDBSysFail.Size = New System.Drawing.Size(86, 17)
        Me.RDBSysFail.TabIndex = 0
        Me.RDBSysFail.TabStop = True
        Me.RDBSysFail.Text = "System fail"
        Me.RDBSysFail.UseVisualStyleBackColor = True
        '
        'RDBcleaning
        '
        Me.RDBcleaning.AutoSize = True
        Me.RDBcleaning.Location = New System.Drawing.Point(117, 3)
        Me.RDBcleaning.Name = "RDBcleaning"
        Me.RDBcleaning.Size = New System.Drawing.Size(74, 17)
        Me.RDBcleaning.TabIndex = 1
        Me.RDBcleaning.TabStop = True
        Me.RDBcleaning.Text = "Cleaning"
        Me.RDBcleaning.UseVisualStyleBackColor = True
        '
        'TLPl9
        '
        Me.TLPl9.BackColor = System.Drawing.Color.Orange
        Me.TLPl9.ColumnCount = 1
        Me.TLPl9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPl9.Controls.Add(Me.LBLrel4function, 0, 0)
        Me.TLPl9.Location = New System.Drawing.Point(6, 170)
        Me.TLPl9.Name = "TLPl9"
        Me.TLPl9.RowCount = 1
        Me.TLPl9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPl9.Size = New System.Drawing.Size(227, 26)
        Me.TLPl9.TabIndex = 106
        '
        'LBLrel4function
        '
        Me.LBLrel4function.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LBLrel4function.AutoSize = True
        Me.LBLrel4function.Location = New System.Drawing.Point(44, 6)
        Me.LBLrel4function.Name = "LBLrel4function"
        Me.LBLrel4function.Size = New System.Drawing.Size(138, 13)
        Me.LBLrel4function.TabIndex = 0
        Me.LBLrel4function.Text = "Specify Relay Function"
        Me.LBLrel4function.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMDeraseEEprom
        '
        Me.CMDeraseEEprom.BackColor = System.Drawing.Color.Crimson
        Me.CMDeraseEEprom.Location = New System.Drawing.Point(7, 242)
        Me.CMDeraseEEprom.Name = "CMDeraseEEprom"
        Me.CMDeraseEEprom.Size = New System.Drawing.Size(227, 27)
        Me.CMDeraseEEprom.TabIndex = 108
        Me.CMDeraseEEprom.Text = "Erase   EEprom"
        Me.CMDeraseEEprom.UseVisualStyleBackColor = False
        '
        'ChBX_AOtest
        '
        Me.ChBX_AOtest.AutoSize = True
        Me.ChBX_AOtest.ForeColor = System.Drawing.Color.Black
        Me.ChBX_AOtest.Location = New System.Drawing.Point(10, 19)
        Me.ChBX_AOtest.Name = "ChBX_AOtest"
        Me.ChBX_AOtest.Size = New System.Drawing.Size(72, 17)
        Me.ChBX_AOtest.TabIndex = 2
        Me.ChBX_AOtest.Text = "AO Test"
        Me.ChBX_AOtest.UseVisualStyleBackColor = True
        '
        'NUD_AOtestValue
        '
        Me.NUD_AOtestValue.Location = New System.Drawing.Point(168, 16)
        Me.NUD_AOtestValue.Maximum = New Decimal(New Integer() {4095, 0, 0, 0})
        Me.NUD_AOtestValue.Name = "NUD_AOtestValue"
        Me.NUD_AOtestValue.Size = New System.Drawing.Size(65, 20)
        Me.NUD_AOtestValue.TabIndex = 3
        '
        'LBLmeasuringResult1
        '
        Me.LBLmeasuringResult1.BackColor = System.Drawing.Color.White
        Me.LBLmeasuringResult1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBLmeasuringResult1.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLmeasuringResult1.ForeColor = System.Drawing.Color.Black
        Me.LBLmeasuringResult1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBLmeasuringResult1.Location = New System.Drawing.Point(492, 21)
        Me.LBLmeasuringResult1.Name = "LBLmeasuringResult1"
        Me.LBLmeasuringResult1.Size = New System.Drawing.Size(285, 51)
        Me.LBLmeasuringResult1.TabIndex = 94
        Me.LBLmeasuringResult1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLmeasuringResult2AU
        '
        Me.LBLmeasuringResult2AU.BackColor = System.Drawing.Color.White
        Me.LBLmeasuringResult2AU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBLmeasuringResult2AU.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLmeasuringResult2AU.ForeColor = System.Drawing.Color.Black
        Me.LBLmeasuringResult2AU.Location = New System.Drawing.Point(492, 21)
        Me.LBLmeasuringResult2AU.Name = "LBLmeasuringResult2AU"
        Me.LBLmeasuringResult2AU.Size = New System.Drawing.Size(285, 51)
        Me.LBLmeasuringResult2AU.TabIndex = 95
        Me.LBLmeasuringResult2AU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LBLzeroing)
        Me.GroupBox2.Controls.Add(Me.LBL_Concentrations)
        Me.GroupBox2.Controls.Add(Me.LBL_Unit4)
        Me.GroupBox2.Controls.Add(Me.LBL_Unit3)
        Me.GroupBox2.Controls.Add(Me.LBL_Unit2)
        Me.GroupBox2.Controls.Add(Me.LBL_Unit1)
        Me.GroupBox2.Controls.Add(Me.NUDconcentr4)
        Me.GroupBox2.Controls.Add(Me.NUDconcentr3)
        Me.GroupBox2.Controls.Add(Me.NUDconcentr2)
        Me.GroupBox2.Controls.Add(Me.NUDconcentr1)
        Me.GroupBox2.Controls.Add(Me.LBLch2Signal)
        Me.GroupBox2.Controls.Add(Me.LBLch1Signal)
        Me.GroupBox2.Controls.Add(Me.LBLmaxRangeAU)
        Me.GroupBox2.Controls.Add(Me.LBLmaxRangeInAU)
        Me.GroupBox2.Controls.Add(Me.LBLrawReadingDisplay)
        Me.GroupBox2.Controls.Add(Me.NUDsetMaxRange)
        Me.GroupBox2.Controls.Add(Me.LBLsetMaxRange)
        Me.GroupBox2.Controls.Add(Me.CMDsystemSet)
        Me.GroupBox2.Controls.Add(Me.CMDreadSample1)
        Me.GroupBox2.Controls.Add(Me.CMDreadSample2)
        Me.GroupBox2.Controls.Add(Me.CMDreadSample3)
        Me.GroupBox2.Controls.Add(Me.CMDreadSample4)
        Me.GroupBox2.Controls.Add(Me.NUDsample1)
        Me.GroupBox2.Controls.Add(Me.LBLrawReading)
        Me.GroupBox2.Controls.Add(Me.NUDsample2)
        Me.GroupBox2.Controls.Add(Me.NUDsample3)
        Me.GroupBox2.Controls.Add(Me.NUDsample4)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 70)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(549, 300)
        Me.GroupBox2.TabIndex = 96
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Calibration"
        '
        'LBLzeroing
        '
        Me.LBLzeroing.BackColor = System.Drawing.Color.White
        Me.LBLzeroing.ForeColor = System.Drawing.Color.Black
        Me.LBLzeroing.Location = New System.Drawing.Point(12, 111)
        Me.LBLzeroing.Name = "LBLzeroing"
        Me.LBLzeroing.Size = New System.Drawing.Size(263, 25)
        Me.LBLzeroing.TabIndex = 102
        Me.LBLzeroing.Text = "ZEROING PLEASE WAIT!"
        Me.LBLzeroing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBL_Concentrations
        '
        Me.LBL_Concentrations.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBL_Concentrations.ForeColor = System.Drawing.Color.White
        Me.LBL_Concentrations.Location = New System.Drawing.Point(365, 115)
        Me.LBL_Concentrations.Name = "LBL_Concentrations"
        Me.LBL_Concentrations.Size = New System.Drawing.Size(173, 20)
        Me.LBL_Concentrations.TabIndex = 101
        Me.LBL_Concentrations.Text = "Sample Concentations"
        Me.LBL_Concentrations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL_Unit4
        '
        Me.LBL_Unit4.BackColor = System.Drawing.Color.White
        Me.LBL_Unit4.ForeColor = System.Drawing.Color.Black
        Me.LBL_Unit4.Location = New System.Drawing.Point(471, 232)
        Me.LBL_Unit4.Name = "LBL_Unit4"
        Me.LBL_Unit4.Size = New System.Drawing.Size(62, 20)
        Me.LBL_Unit4.TabIndex = 100
        Me.LBL_Unit4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL_Unit3
        '
        Me.LBL_Unit3.BackColor = System.Drawing.Color.White
        Me.LBL_Unit3.ForeColor = System.Drawing.Color.Black
        Me.LBL_Unit3.Location = New System.Drawing.Point(471, 202)
        Me.LBL_Unit3.Name = "LBL_Unit3"
        Me.LBL_Unit3.Size = New System.Drawing.Size(62, 20)
        Me.LBL_Unit3.TabIndex = 99
        Me.LBL_Unit3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL_Unit2
        '
        Me.LBL_Unit2.BackColor = System.Drawing.Color.White
        Me.LBL_Unit2.ForeColor = System.Drawing.Color.Black
        Me.LBL_Unit2.Location = New System.Drawing.Point(471, 172)
        Me.LBL_Unit2.Name = "LBL_Unit2"
        Me.LBL_Unit2.Size = New System.Drawing.Size(62, 20)
        Me.LBL_Unit2.TabIndex = 98
        Me.LBL_Unit2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL_Unit1
        '
        Me.LBL_Unit1.BackColor = System.Drawing.Color.White
        Me.LBL_Unit1.ForeColor = System.Drawing.Color.Black
        Me.LBL_Unit1.Location = New System.Drawing.Point(471, 142)
        Me.LBL_Unit1.Name = "LBL_Unit1"
        Me.LBL_Unit1.Size = New System.Drawing.Size(62, 20)
        Me.LBL_Unit1.TabIndex = 97
        Me.LBL_Unit1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NUDconcentr4
        '
        Me.NUDconcentr4.DecimalPlaces = 1
        Me.NUDconcentr4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDconcentr4.Location = New System.Drawing.Point(365, 232)
        Me.NUDconcentr4.Maximum = New Decimal(New Integer() {6500, 0, 0, 0})
        Me.NUDconcentr4.Name = "NUDconcentr4"
        Me.NUDconcentr4.Size = New System.Drawing.Size(100, 20)
        Me.NUDconcentr4.TabIndex = 96
        '
        'NUDconcentr3
        '
        Me.NUDconcentr3.DecimalPlaces = 1
        Me.NUDconcentr3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDconcentr3.Location = New System.Drawing.Point(365, 202)
        Me.NUDconcentr3.Maximum = New Decimal(New Integer() {6500, 0, 0, 0})
        Me.NUDconcentr3.Name = "NUDconcentr3"
        Me.NUDconcentr3.Size = New System.Drawing.Size(100, 20)
        Me.NUDconcentr3.TabIndex = 95
        '
        'NUDconcentr2
        '
        Me.NUDconcentr2.DecimalPlaces = 1
        Me.NUDconcentr2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDconcentr2.Location = New System.Drawing.Point(365, 172)
        Me.NUDconcentr2.Maximum = New Decimal(New Integer() {6500, 0, 0, 0})
        Me.NUDconcentr2.Name = "NUDconcentr2"
        Me.NUDconcentr2.Size = New System.Drawing.Size(100, 20)
        Me.NUDconcentr2.TabIndex = 94
        Me.NUDconcentr2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUDconcentr1
        '
        Me.NUDconcentr1.DecimalPlaces = 1
        Me.NUDconcentr1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDconcentr1.Location = New System.Drawing.Point(365, 142)
        Me.NUDconcentr1.Maximum = New Decimal(New Integer() {6500, 0, 0, 0})
        Me.NUDconcentr1.Name = "NUDconcentr1"
        Me.NUDconcentr1.Size = New System.Drawing.Size(100, 20)
        Me.NUDconcentr1.TabIndex = 93
        Me.NUDconcentr1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LBLch2Signal
        '
        Me.LBLch2Signal.BackColor = System.Drawing.Color.White
        Me.LBLch2Signal.ForeColor = System.Drawing.Color.Black
        Me.LBLch2Signal.Location = New System.Drawing.Point(150, 266)
        Me.LBLch2Signal.Name = "LBLch2Signal"
        Me.LBLch2Signal.Size = New System.Drawing.Size(125, 13)
        Me.LBLch2Signal.TabIndex = 92
        '
        'LBLch1Signal
        '
        Me.LBLch1Signal.BackColor = System.Drawing.Color.White
        Me.LBLch1Signal.ForeColor = System.Drawing.Color.Black
        Me.LBLch1Signal.Location = New System.Drawing.Point(12, 265)
        Me.LBLch1Signal.Name = "LBLch1Signal"
        Me.LBLch1Signal.Size = New System.Drawing.Size(125, 13)
        Me.LBLch1Signal.TabIndex = 91
        '
        'LBLmaxRangeAU
        '
        Me.LBLmaxRangeAU.BackColor = System.Drawing.Color.White
        Me.LBLmaxRangeAU.ForeColor = System.Drawing.Color.Black
        Me.LBLmaxRangeAU.Location = New System.Drawing.Point(365, 50)
        Me.LBLmaxRangeAU.Name = "LBLmaxRangeAU"
        Me.LBLmaxRangeAU.Size = New System.Drawing.Size(100, 20)
        Me.LBLmaxRangeAU.TabIndex = 90
        Me.LBLmaxRangeAU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLmaxRangeInAU
        '
        Me.LBLmaxRangeInAU.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLmaxRangeInAU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLmaxRangeInAU.Location = New System.Drawing.Point(12, 50)
        Me.LBLmaxRangeInAU.Name = "LBLmaxRangeInAU"
        Me.LBLmaxRangeInAU.Size = New System.Drawing.Size(344, 20)
        Me.LBLmaxRangeInAU.TabIndex = 89
        Me.LBLmaxRangeInAU.Text = "Maximum physical Range >"
        Me.LBLmaxRangeInAU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLrawReadingDisplay
        '
        Me.LBLrawReadingDisplay.BackColor = System.Drawing.Color.White
        Me.LBLrawReadingDisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBLrawReadingDisplay.ForeColor = System.Drawing.Color.Black
        Me.LBLrawReadingDisplay.Location = New System.Drawing.Point(365, 80)
        Me.LBLrawReadingDisplay.Name = "LBLrawReadingDisplay"
        Me.LBLrawReadingDisplay.Size = New System.Drawing.Size(100, 20)
        Me.LBLrawReadingDisplay.TabIndex = 88
        Me.LBLrawReadingDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox3.Controls.Add(Me.TBXsettings)
        Me.GroupBox3.Controls.Add(Me.TLPcleaningParameter)
        Me.GroupBox3.Controls.Add(Me.CMDapplySettings)
        Me.GroupBox3.Controls.Add(Me.NUDsetRange)
        Me.GroupBox3.Controls.Add(Me.LBLsetRange)
        Me.GroupBox3.Controls.Add(Me.LBLenterUnit)
        Me.GroupBox3.Controls.Add(Me.LBLhysterese)
        Me.GroupBox3.Controls.Add(Me.CMDsafeToFile)
        Me.GroupBox3.Controls.Add(Me.CMDreadFromFile)
        Me.GroupBox3.Controls.Add(Me.LBLsetpoint)
        Me.GroupBox3.Controls.Add(Me.NUDhysterese)
        Me.GroupBox3.Controls.Add(Me.LBLdamp)
        Me.GroupBox3.Controls.Add(Me.NUDsetpoint)
        Me.GroupBox3.Controls.Add(Me.LBLoffset)
        Me.GroupBox3.Controls.Add(Me.NUDgain)
        Me.GroupBox3.Controls.Add(Me.TBXmeasuringUnit)
        Me.GroupBox3.Controls.Add(Me.LBLgain)
        Me.GroupBox3.Controls.Add(Me.NUDdamp)
        Me.GroupBox3.Controls.Add(Me.NUDoffset)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 70)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(767, 311)
        Me.GroupBox3.TabIndex = 97
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Basic Settings"
        '
        'TBXsettings
        '
        Me.TBXsettings.Location = New System.Drawing.Point(388, 144)
        Me.TBXsettings.Name = "TBXsettings"
        Me.TBXsettings.Size = New System.Drawing.Size(346, 20)
        Me.TBXsettings.TabIndex = 78
        '
        'TLPcleaningParameter
        '
        Me.TLPcleaningParameter.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TLPcleaningParameter.BackColor = System.Drawing.Color.Gold
        Me.TLPcleaningParameter.ColumnCount = 2
        Me.TLPcleaningParameter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.55556!))
        Me.TLPcleaningParameter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.44444!))
        Me.TLPcleaningParameter.Controls.Add(Me.LBLcleaningInterval, 0, 0)
        Me.TLPcleaningParameter.Controls.Add(Me.LBLcleaningDuration, 0, 1)
        Me.TLPcleaningParameter.Controls.Add(Me.NUDcleaningIntervall, 1, 0)
        Me.TLPcleaningParameter.Controls.Add(Me.NUDcleaningDuration, 1, 1)
        Me.TLPcleaningParameter.Controls.Add(Me.LBLdelayTime, 0, 2)
        Me.TLPcleaningParameter.Controls.Add(Me.NUDcleaningDelay, 1, 2)
        Me.TLPcleaningParameter.Location = New System.Drawing.Point(394, 22)
        Me.TLPcleaningParameter.Name = "TLPcleaningParameter"
        Me.TLPcleaningParameter.RowCount = 3
        Me.TLPcleaningParameter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TLPcleaningParameter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TLPcleaningParameter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TLPcleaningParameter.Size = New System.Drawing.Size(360, 93)
        Me.TLPcleaningParameter.TabIndex = 77
        '
        'LBLcleaningInterval
        '
        Me.LBLcleaningInterval.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LBLcleaningInterval.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLcleaningInterval.Location = New System.Drawing.Point(3, 3)
        Me.LBLcleaningInterval.Name = "LBLcleaningInterval"
        Me.LBLcleaningInterval.Size = New System.Drawing.Size(248, 25)
        Me.LBLcleaningInterval.TabIndex = 0
        Me.LBLcleaningInterval.Text = "Set Cleaning Interval (Minutes)"
        Me.LBLcleaningInterval.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLcleaningDuration
        '
        Me.LBLcleaningDuration.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LBLcleaningDuration.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLcleaningDuration.Location = New System.Drawing.Point(3, 34)
        Me.LBLcleaningDuration.Name = "LBLcleaningDuration"
        Me.LBLcleaningDuration.Size = New System.Drawing.Size(248, 25)
        Me.LBLcleaningDuration.TabIndex = 1
        Me.LBLcleaningDuration.Text = "Set Cleaning Duration (Sec.)"
        Me.LBLcleaningDuration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDcleaningIntervall
        '
        Me.NUDcleaningIntervall.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.NUDcleaningIntervall.Location = New System.Drawing.Point(257, 5)
        Me.NUDcleaningIntervall.Maximum = New Decimal(New Integer() {2880, 0, 0, 0})
        Me.NUDcleaningIntervall.Name = "NUDcleaningIntervall"
        Me.NUDcleaningIntervall.Size = New System.Drawing.Size(100, 20)
        Me.NUDcleaningIntervall.TabIndex = 3
        Me.NUDcleaningIntervall.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUDcleaningDuration
        '
        Me.NUDcleaningDuration.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.NUDcleaningDuration.Location = New System.Drawing.Point(257, 36)
        Me.NUDcleaningDuration.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.NUDcleaningDuration.Name = "NUDcleaningDuration"
        Me.NUDcleaningDuration.Size = New System.Drawing.Size(100, 20)
        Me.NUDcleaningDuration.TabIndex = 4
        Me.NUDcleaningDuration.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'LBLdelayTime
        '
        Me.LBLdelayTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LBLdelayTime.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLdelayTime.Location = New System.Drawing.Point(3, 65)
        Me.LBLdelayTime.Name = "LBLdelayTime"
        Me.LBLdelayTime.Size = New System.Drawing.Size(248, 25)
        Me.LBLdelayTime.TabIndex = 2
        Me.LBLdelayTime.Text = "Set Measuring delay after Cleaning (Sec.)"
        Me.LBLdelayTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NUDcleaningDelay
        '
        Me.NUDcleaningDelay.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.NUDcleaningDelay.Location = New System.Drawing.Point(257, 67)
        Me.NUDcleaningDelay.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.NUDcleaningDelay.Name = "NUDcleaningDelay"
        Me.NUDcleaningDelay.Size = New System.Drawing.Size(100, 20)
        Me.NUDcleaningDelay.TabIndex = 5
        '
        'CMDapplySettings
        '
        Me.CMDapplySettings.BackColor = System.Drawing.Color.Crimson
        Me.CMDapplySettings.Location = New System.Drawing.Point(6, 230)
        Me.CMDapplySettings.Name = "CMDapplySettings"
        Me.CMDapplySettings.Size = New System.Drawing.Size(364, 25)
        Me.CMDapplySettings.TabIndex = 76
        Me.CMDapplySettings.Text = "Apply Settings to Transmitter"
        Me.CMDapplySettings.UseVisualStyleBackColor = False
        '
        'NUDsetRange
        '
        Me.NUDsetRange.DecimalPlaces = 1
        Me.NUDsetRange.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDsetRange.Location = New System.Drawing.Point(270, 22)
        Me.NUDsetRange.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NUDsetRange.Name = "NUDsetRange"
        Me.NUDsetRange.Size = New System.Drawing.Size(100, 20)
        Me.NUDsetRange.TabIndex = 75
        '
        'LBLsetRange
        '
        Me.LBLsetRange.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLsetRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLsetRange.ForeColor = System.Drawing.SystemColors.Window
        Me.LBLsetRange.Location = New System.Drawing.Point(12, 21)
        Me.LBLsetRange.Name = "LBLsetRange"
        Me.LBLsetRange.Size = New System.Drawing.Size(250, 25)
        Me.LBLsetRange.TabIndex = 74
        Me.LBLsetRange.Text = "Set Range"
        Me.LBLsetRange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMDaccessMesuringScreen
        '
        Me.CMDaccessMesuringScreen.BackColor = System.Drawing.Color.Green
        Me.CMDaccessMesuringScreen.Location = New System.Drawing.Point(6, 10)
        Me.CMDaccessMesuringScreen.Name = "CMDaccessMesuringScreen"
        Me.CMDaccessMesuringScreen.Size = New System.Drawing.Size(364, 25)
        Me.CMDaccessMesuringScreen.TabIndex = 78
        Me.CMDaccessMesuringScreen.Text = "Access Measuring Screen"
        Me.CMDaccessMesuringScreen.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LBL_DataTransfer)
        Me.GroupBox4.Controls.Add(Me.CMDaccessMesuringScreen)
        Me.GroupBox4.Controls.Add(Me.CMDhardwareSettings)
        Me.GroupBox4.Controls.Add(Me.CMDcalMenu)
        Me.GroupBox4.Controls.Add(Me.CMDbasicSettings)
        Me.GroupBox4.Controls.Add(Me.LBLaccessCode)
        Me.GroupBox4.Controls.Add(Me.CMDfactoryAccess)
        Me.GroupBox4.Controls.Add(Me.TBXfactoryAccessCode)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 380)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(754, 73)
        Me.GroupBox4.TabIndex = 98
        Me.GroupBox4.TabStop = False
        '
        'LBL_DataTransfer
        '
        Me.LBL_DataTransfer.BackColor = System.Drawing.Color.White
        Me.LBL_DataTransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_DataTransfer.ForeColor = System.Drawing.Color.Red
        Me.LBL_DataTransfer.Location = New System.Drawing.Point(388, 5)
        Me.LBL_DataTransfer.Name = "LBL_DataTransfer"
        Me.LBL_DataTransfer.Size = New System.Drawing.Size(379, 67)
        Me.LBL_DataTransfer.TabIndex = 79
        Me.LBL_DataTransfer.Text = "Data Transfer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please Wait!"
        Me.LBL_DataTransfer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMDhardwareSettings
        '
        Me.CMDhardwareSettings.BackColor = System.Drawing.Color.Blue
        Me.CMDhardwareSettings.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CMDhardwareSettings.FlatAppearance.BorderSize = 0
        Me.CMDhardwareSettings.Location = New System.Drawing.Point(388, 37)
        Me.CMDhardwareSettings.Name = "CMDhardwareSettings"
        Me.CMDhardwareSettings.Size = New System.Drawing.Size(185, 25)
        Me.CMDhardwareSettings.TabIndex = 71
        Me.CMDhardwareSettings.Text = "Hardware Settings"
        Me.CMDhardwareSettings.UseVisualStyleBackColor = False
        '
        'CMDcalMenu
        '
        Me.CMDcalMenu.BackColor = System.Drawing.Color.Blue
        Me.CMDcalMenu.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CMDcalMenu.FlatAppearance.BorderSize = 0
        Me.CMDcalMenu.Location = New System.Drawing.Point(197, 37)
        Me.CMDcalMenu.Name = "CMDcalMenu"
        Me.CMDcalMenu.Size = New System.Drawing.Size(185, 25)
        Me.CMDcalMenu.TabIndex = 70
        Me.CMDcalMenu.Text = "Calibration"
        Me.CMDcalMenu.UseVisualStyleBackColor = False
        '
        'CMDbasicSettings
        '
        Me.CMDbasicSettings.BackColor = System.Drawing.Color.Blue
        Me.CMDbasicSettings.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CMDbasicSettings.FlatAppearance.BorderSize = 0
        Me.CMDbasicSettings.Location = New System.Drawing.Point(6, 37)
        Me.CMDbasicSettings.Name = "CMDbasicSettings"
        Me.CMDbasicSettings.Size = New System.Drawing.Size(185, 25)
        Me.CMDbasicSettings.TabIndex = 69
        Me.CMDbasicSettings.Text = "Basic Settings"
        Me.CMDbasicSettings.UseVisualStyleBackColor = False
        '
        'CMDgetTransmitterSettings
        '
        Me.CMDgetTransmitterSettings.BackColor = System.Drawing.Color.Crimson
        Me.CMDgetTransmitterSettings.Location = New System.Drawing.Point(12, 45)
        Me.CMDgetTransmitterSettings.Name = "CMDgetTransmitterSettings"
        Me.CMDgetTransmitterSettings.Size = New System.Drawing.Size(474, 25)
        Me.CMDgetTransmitterSettings.TabIndex = 99
        Me.CMDgetTransmitterSettings.Text = " Get measuring Transmitter Settings"
        Me.CMDgetTransmitterSettings.UseVisualStyleBackColor = False
        '
        'LBLUnitDisplay
        '
        Me.LBLUnitDisplay.BackColor = System.Drawing.Color.White
        Me.LBLUnitDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLUnitDisplay.ForeColor = System.Drawing.Color.Black
        Me.LBLUnitDisplay.Location = New System.Drawing.Point(658, 24)
        Me.LBLUnitDisplay.Name = "LBLUnitDisplay"
        Me.LBLUnitDisplay.Size = New System.Drawing.Size(119, 46)
        Me.LBLUnitDisplay.TabIndex = 101
        Me.LBLUnitDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 15000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LBLphotometry)
        Me.GroupBox5.Controls.Add(Me.LBLalarmStatus)
        Me.GroupBox5.Controls.Add(Me.LBLsystemFail)
        Me.GroupBox5.Controls.Add(Me.LBLHyst3)
        Me.GroupBox5.Controls.Add(Me.LBLSetpt3)
        Me.GroupBox5.Controls.Add(Me.LBLDamp3)
        Me.GroupBox5.Controls.Add(Me.LBLunit3)
        Me.GroupBox5.Controls.Add(Me.LBLRange3)
        Me.GroupBox5.Controls.Add(Me.LBLRange2)
        Me.GroupBox5.Controls.Add(Me.LBLUnit2)
        Me.GroupBox5.Controls.Add(Me.LBLHyst2)
        Me.GroupBox5.Controls.Add(Me.LBLSetpt2)
        Me.GroupBox5.Controls.Add(Me.LBLDamp2)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 70)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(754, 311)
        Me.GroupBox5.TabIndex = 102
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Settings"
        '
        'LBLphotometry
        '
        Me.LBLphotometry.AutoSize = True
        Me.LBLphotometry.BackColor = System.Drawing.Color.Gray
        Me.LBLphotometry.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLphotometry.Location = New System.Drawing.Point(289, 180)
        Me.LBLphotometry.Name = "LBLphotometry"
        Me.LBLphotometry.Size = New System.Drawing.Size(186, 80)
        Me.LBLphotometry.TabIndex = 104
        Me.LBLphotometry.Text = "- UV Photometer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- NIR Photometer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Color Photometer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Turbidity Photom" &
    "eter"
        '
        'LBLalarmStatus
        '
        Me.LBLalarmStatus.BackColor = System.Drawing.Color.Green
        Me.LBLalarmStatus.Location = New System.Drawing.Point(12, 233)
        Me.LBLalarmStatus.Name = "LBLalarmStatus"
        Me.LBLalarmStatus.Size = New System.Drawing.Size(250, 25)
        Me.LBLalarmStatus.TabIndex = 81
        Me.LBLalarmStatus.Text = "Setpoint Relay:  Alarm off!"
        Me.LBLalarmStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLsystemFail
        '
        Me.LBLsystemFail.BackColor = System.Drawing.Color.Green
        Me.LBLsystemFail.Location = New System.Drawing.Point(12, 203)
        Me.LBLsystemFail.Name = "LBLsystemFail"
        Me.LBLsystemFail.Size = New System.Drawing.Size(250, 25)
        Me.LBLsystemFail.TabIndex = 80
        Me.LBLsystemFail.Text = "System Health OK!"
        Me.LBLsystemFail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLHyst3
        '
        Me.LBLHyst3.BackColor = System.Drawing.Color.White
        Me.LBLHyst3.ForeColor = System.Drawing.Color.Black
        Me.LBLHyst3.Location = New System.Drawing.Point(290, 145)
        Me.LBLHyst3.Name = "LBLHyst3"
        Me.LBLHyst3.Size = New System.Drawing.Size(125, 21)
        Me.LBLHyst3.TabIndex = 79
        Me.LBLHyst3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLSetpt3
        '
        Me.LBLSetpt3.BackColor = System.Drawing.Color.White
        Me.LBLSetpt3.ForeColor = System.Drawing.Color.Black
        Me.LBLSetpt3.Location = New System.Drawing.Point(290, 115)
        Me.LBLSetpt3.Name = "LBLSetpt3"
        Me.LBLSetpt3.Size = New System.Drawing.Size(125, 21)
        Me.LBLSetpt3.TabIndex = 78
        Me.LBLSetpt3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLDamp3
        '
        Me.LBLDamp3.BackColor = System.Drawing.Color.White
        Me.LBLDamp3.ForeColor = System.Drawing.Color.Black
        Me.LBLDamp3.Location = New System.Drawing.Point(290, 85)
        Me.LBLDamp3.Name = "LBLDamp3"
        Me.LBLDamp3.Size = New System.Drawing.Size(125, 21)
        Me.LBLDamp3.TabIndex = 77
        Me.LBLDamp3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLunit3
        '
        Me.LBLunit3.BackColor = System.Drawing.Color.White
        Me.LBLunit3.ForeColor = System.Drawing.Color.Black
        Me.LBLunit3.Location = New System.Drawing.Point(290, 55)
        Me.LBLunit3.Name = "LBLunit3"
        Me.LBLunit3.Size = New System.Drawing.Size(125, 21)
        Me.LBLunit3.TabIndex = 76
        Me.LBLunit3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLRange3
        '
        Me.LBLRange3.BackColor = System.Drawing.Color.White
        Me.LBLRange3.ForeColor = System.Drawing.Color.Black
        Me.LBLRange3.Location = New System.Drawing.Point(290, 25)
        Me.LBLRange3.Name = "LBLRange3"
        Me.LBLRange3.Size = New System.Drawing.Size(125, 21)
        Me.LBLRange3.TabIndex = 75
        Me.LBLRange3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLRange2
        '
        Me.LBLRange2.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLRange2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLRange2.ForeColor = System.Drawing.SystemColors.Window
        Me.LBLRange2.Location = New System.Drawing.Point(12, 23)
        Me.LBLRange2.Name = "LBLRange2"
        Me.LBLRange2.Size = New System.Drawing.Size(250, 25)
        Me.LBLRange2.TabIndex = 74
        Me.LBLRange2.Text = "Measuring Range"
        Me.LBLRange2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLUnit2
        '
        Me.LBLUnit2.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLUnit2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLUnit2.ForeColor = System.Drawing.SystemColors.Window
        Me.LBLUnit2.Location = New System.Drawing.Point(12, 53)
        Me.LBLUnit2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBLUnit2.Name = "LBLUnit2"
        Me.LBLUnit2.Size = New System.Drawing.Size(250, 25)
        Me.LBLUnit2.TabIndex = 44
        Me.LBLUnit2.Text = "Measuring Unit"
        Me.LBLUnit2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLHyst2
        '
        Me.LBLHyst2.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLHyst2.Location = New System.Drawing.Point(12, 143)
        Me.LBLHyst2.Name = "LBLHyst2"
        Me.LBLHyst2.Size = New System.Drawing.Size(250, 25)
        Me.LBLHyst2.TabIndex = 11
        Me.LBLHyst2.Text = "Relay Hysterese"
        Me.LBLHyst2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLSetpt2
        '
        Me.LBLSetpt2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LBLSetpt2.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLSetpt2.Location = New System.Drawing.Point(12, 113)
        Me.LBLSetpt2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBLSetpt2.Name = "LBLSetpt2"
        Me.LBLSetpt2.Size = New System.Drawing.Size(250, 25)
        Me.LBLSetpt2.TabIndex = 10
        Me.LBLSetpt2.Text = "Relay Setpoint"
        Me.LBLSetpt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLDamp2
        '
        Me.LBLDamp2.BackColor = System.Drawing.Color.LightSlateGray
        Me.LBLDamp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLDamp2.Location = New System.Drawing.Point(12, 83)
        Me.LBLDamp2.Name = "LBLDamp2"
        Me.LBLDamp2.Size = New System.Drawing.Size(250, 25)
        Me.LBLDamp2.TabIndex = 14
        Me.LBLDamp2.Text = "Damping"
        Me.LBLDamp2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLcylenix
        '
        Me.LBLcylenix.AutoSize = True
        Me.LBLcylenix.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLcylenix.Location = New System.Drawing.Point(12, 13)
        Me.LBLcylenix.Name = "LBLcylenix"
        Me.LBLcylenix.Size = New System.Drawing.Size(326, 25)
        Me.LBLcylenix.TabIndex = 103
        Me.LBLcylenix.Text = "Cylenix Norvelix GmbH"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LBL_ErrorLevelMeasAU)
        Me.GroupBox6.Controls.Add(Me.NUD_SetErrorMeasAU)
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel10)
        Me.GroupBox6.Controls.Add(Me.TLP8)
        Me.GroupBox6.Controls.Add(Me.TLPl9)
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel9)
        Me.GroupBox6.Controls.Add(Me.CMDreturnHardwareSettings)
        Me.GroupBox6.Controls.Add(Me.CMDeraseEEprom)
        Me.GroupBox6.Controls.Add(Me.ChBX_AOtest)
        Me.GroupBox6.Controls.Add(Me.NUD_AOtestValue)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 70)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(711, 304)
        Me.GroupBox6.TabIndex = 104
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Hardware Test"
        '
        'LBL_ErrorLevelMeasAU
        '
        Me.LBL_ErrorLevelMeasAU.AutoSize = True
        Me.LBL_ErrorLevelMeasAU.Location = New System.Drawing.Point(339, 25)
        Me.LBL_ErrorLevelMeasAU.Name = "LBL_ErrorLevelMeasAU"
        Me.LBL_ErrorLevelMeasAU.Size = New System.Drawing.Size(192, 13)
        Me.LBL_ErrorLevelMeasAU.TabIndex = 114
        Me.LBL_ErrorLevelMeasAU.Text = "Set Critical Absorption Limit (AU)"
        '
        'NUD_SetErrorMeasAU
        '
        Me.NUD_SetErrorMeasAU.DecimalPlaces = 1
        Me.NUD_SetErrorMeasAU.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_SetErrorMeasAU.Location = New System.Drawing.Point(555, 23)
        Me.NUD_SetErrorMeasAU.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NUD_SetErrorMeasAU.Name = "NUD_SetErrorMeasAU"
        Me.NUD_SetErrorMeasAU.Size = New System.Drawing.Size(59, 20)
        Me.NUD_SetErrorMeasAU.TabIndex = 112
        Me.NUD_SetErrorMeasAU.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.ChBX_Rel_2_on, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.ChBX_Rel_2_off, 0, 1)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(6, 113)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 2
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(227, 51)
        Me.TableLayoutPanel10.TabIndex = 111
        '
        'ChBX_Rel_2_on
        '
        Me.ChBX_Rel_2_on.AutoSize = True
        Me.ChBX_Rel_2_on.Location = New System.Drawing.Point(3, 3)
        Me.ChBX_Rel_2_on.Name = "ChBX_Rel_2_on"
        Me.ChBX_Rel_2_on.Size = New System.Drawing.Size(87, 17)
        Me.ChBX_Rel_2_on.TabIndex = 0
        Me.ChBX_Rel_2_on.Text = "Relay 2 on"
        Me.ChBX_Rel_2_on.UseVisualStyleBackColor = True
        '
        'ChBX_Rel_2_off
        '
        Me.ChBX_Rel_2_off.AutoSize = True
        Me.ChBX_Rel_2_off.Location = New System.Drawing.Point(3, 28)
        Me.ChBX_Rel_2_off.Name = "ChBX_Rel_2_off"
        Me.ChBX_Rel_2_off.Size = New System.Drawing.Size(88, 17)
        Me.ChBX_Rel_2_off.TabIndex = 1
        Me.ChBX_Rel_2_off.Text = "Relay 2 off"
        Me.ChBX_Rel_2_off.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.ChBX_Rel_1_on, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.ChBX_Rel_1_off, 0, 1)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(7, 55)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(226, 54)
        Me.TableLayoutPanel9.TabIndex = 110
        '
        'ChBX_Rel_1_on
        '
        Me.ChBX_Rel_1_on.AutoSize = True
        Me.ChBX_Rel_1_on.Location = New System.Drawing.Point(3, 3)
        Me.ChBX_Rel_1_on.Name = "ChBX_Rel_1_on"
        Me.ChBX_Rel_1_on.Size = New System.Drawing.Size(87, 17)
        Me.ChBX_Rel_1_on.TabIndex = 0
        Me.ChBX_Rel_1_on.Text = "Relay 1 on"
        Me.ChBX_Rel_1_on.UseVisualStyleBackColor = True
        '
        'ChBX_Rel_1_off
        '
        Me.ChBX_Rel_1_off.AutoSize = True
        Me.ChBX_Rel_1_off.Location = New System.Drawing.Point(3, 30)
        Me.ChBX_Rel_1_off.Name = "ChBX_Rel_1_off"
        Me.ChBX_Rel_1_off.Size = New System.Drawing.Size(88, 17)
        Me.ChBX_Rel_1_off.TabIndex = 1
        Me.ChBX_Rel_1_off.Text = "Relay 1 off"
        Me.ChBX_Rel_1_off.UseVisualStyleBackColor = True
        '
        'CMDreturnHardwareSettings
        '
        Me.CMDreturnHardwareSettings.BackColor = System.Drawing.Color.Blue
        Me.CMDreturnHardwareSettings.Location = New System.Drawing.Point(6, 273)
        Me.CMDreturnHardwareSettings.Name = "CMDreturnHardwareSettings"
        Me.CMDreturnHardwareSettings.Size = New System.Drawing.Size(227, 25)
        Me.CMDreturnHardwareSettings.TabIndex = 109
        Me.CMDreturnHardwareSettings.Text = "Return to Hardware Settings"
        Me.CMDreturnHardwareSettings.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.LBLUnitDisplay)
        Me.Controls.Add(Me.CMDgetTransmitterSettings)
        Me.Controls.Add(Me.LBLmeasuringResult2AU)
        Me.Controls.Add(Me.LBLmeasuringResult1)
        Me.Controls.Add(Me.LBLmeasuringValue)
        Me.Controls.Add(Me.CMDdisconnect)
        Me.Controls.Add(Me.CMDConnect)
        Me.Controls.Add(Me.CBXcomport)
        Me.Controls.Add(Me.LBLselectComPort)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.LBLcylenix)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.Window
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximumSize = New System.Drawing.Size(800, 500)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration Software Transmitter Model C1  - Version 3.10"
        CType(Me.NUDsetpoint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDhysterese, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDdamp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDoffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDgain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsample1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsample2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsample3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsample4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDlampVoltage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDadjustMeasChSignal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDadjustRefChSignal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsetMaxRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.NUD_AOspan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_AOzero, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TLP8.ResumeLayout(False)
        Me.TLP8.PerformLayout()
        Me.TLPl9.ResumeLayout(False)
        Me.TLPl9.PerformLayout()
        CType(Me.NUD_AOtestValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.NUDconcentr4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDconcentr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDconcentr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDconcentr1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TLPcleaningParameter.ResumeLayout(False)
        CType(Me.NUDcleaningIntervall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDcleaningDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDcleaningDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsetRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NUD_SetErrorMeasAU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
