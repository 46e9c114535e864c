<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rangeOnDelay = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.txtSendBuffer = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDispCurr = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDispVolt = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ledISR = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledDLY = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledCC = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledCV = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledVSR = New NationalInstruments.UI.WindowsForms.Led()
        Me.rangeVoltage = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.rangeLabelVoltage = New System.Windows.Forms.Label()
        Me.rangeCurrent = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.rangeLabelCurrent = New System.Windows.Forms.Label()
        Me.rangeOVP = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rangeOCP = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rangeResistance = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnPwrOnCfg = New System.Windows.Forms.Button()
        Me.swBleeder = New NationalInstruments.UI.WindowsForms.Switch()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.swBuzzer = New NationalInstruments.UI.WindowsForms.Switch()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnLANCfg = New System.Windows.Forms.Button()
        Me.btnIVCfg = New System.Windows.Forms.Button()
        Me.btnSysInfo = New System.Windows.Forms.Button()
        Me.btnConnCfg = New System.Windows.Forms.Button()
        Me.btnOutputDelayCfg = New System.Windows.Forms.Button()
        Me.TimerQuery = New System.Windows.Forms.Timer(Me.components)
        Me.swOutput = New NationalInstruments.UI.WindowsForms.Switch()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.btnDataLog = New System.Windows.Forms.Button()
        Me.btnScriptEditor = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnTest = New System.Windows.Forms.Button()
        Me.chkQuery = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.rangeOnDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledISR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledDLY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledCV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledVSR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeVoltage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeOVP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeOCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeResistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swBleeder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swBuzzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.rangeOnDelay)
        Me.GroupBox1.Controls.Add(Me.txtSendBuffer)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtDispCurr)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtDispVolt)
        Me.GroupBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(136, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(485, 136)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Measurement"
        '
        'rangeOnDelay
        '
        Me.rangeOnDelay.CoercionInterval = 0.01R
        Me.rangeOnDelay.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.rangeOnDelay.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rangeOnDelay.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(2)
        Me.rangeOnDelay.Location = New System.Drawing.Point(375, 48)
        Me.rangeOnDelay.Name = "rangeOnDelay"
        Me.rangeOnDelay.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeOnDelay.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rangeOnDelay.Size = New System.Drawing.Size(100, 25)
        Me.rangeOnDelay.TabIndex = 31
        Me.rangeOnDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.rangeOnDelay.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.rangeOnDelay.Visible = False
        '
        'txtSendBuffer
        '
        Me.txtSendBuffer.Location = New System.Drawing.Point(338, 15)
        Me.txtSendBuffer.Name = "txtSendBuffer"
        Me.txtSendBuffer.Size = New System.Drawing.Size(100, 27)
        Me.txtSendBuffer.TabIndex = 29
        Me.txtSendBuffer.Visible = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label15.Location = New System.Drawing.Point(384, 95)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 19)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "A"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label16.Location = New System.Drawing.Point(256, 33)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(116, 27)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "Current"
        '
        'txtDispCurr
        '
        Me.txtDispCurr.Font = New System.Drawing.Font("細明體", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDispCurr.Location = New System.Drawing.Point(223, 66)
        Me.txtDispCurr.Name = "txtDispCurr"
        Me.txtDispCurr.Size = New System.Drawing.Size(155, 49)
        Me.txtDispCurr.TabIndex = 26
        Me.txtDispCurr.Text = "0.000"
        Me.txtDispCurr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label14.Location = New System.Drawing.Point(182, 95)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 16)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "V"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label13.Location = New System.Drawing.Point(55, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 30)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Voltage"
        '
        'txtDispVolt
        '
        Me.txtDispVolt.Font = New System.Drawing.Font("細明體", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDispVolt.Location = New System.Drawing.Point(15, 66)
        Me.txtDispVolt.Name = "txtDispVolt"
        Me.txtDispVolt.Size = New System.Drawing.Size(161, 49)
        Me.txtDispVolt.TabIndex = 23
        Me.txtDispVolt.Text = "0.000"
        Me.txtDispVolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 110)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 16)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "ISR"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 90)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 19)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "CC"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 24)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "DLY"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "CV"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "VSR"
        '
        'ledISR
        '
        Me.ledISR.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.ledISR.Location = New System.Drawing.Point(61, 106)
        Me.ledISR.Name = "ledISR"
        Me.ledISR.Size = New System.Drawing.Size(45, 25)
        Me.ledISR.TabIndex = 4
        '
        'ledDLY
        '
        Me.ledDLY.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.ledDLY.Location = New System.Drawing.Point(61, 60)
        Me.ledDLY.Name = "ledDLY"
        Me.ledDLY.Size = New System.Drawing.Size(45, 25)
        Me.ledDLY.TabIndex = 3
        '
        'ledCC
        '
        Me.ledCC.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.ledCC.Location = New System.Drawing.Point(61, 81)
        Me.ledCC.Name = "ledCC"
        Me.ledCC.OffColor = System.Drawing.Color.DarkRed
        Me.ledCC.OnColor = System.Drawing.Color.Red
        Me.ledCC.Size = New System.Drawing.Size(45, 25)
        Me.ledCC.TabIndex = 2
        '
        'ledCV
        '
        Me.ledCV.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.ledCV.Location = New System.Drawing.Point(61, 39)
        Me.ledCV.Name = "ledCV"
        Me.ledCV.Size = New System.Drawing.Size(45, 25)
        Me.ledCV.TabIndex = 1
        '
        'ledVSR
        '
        Me.ledVSR.LedStyle = NationalInstruments.UI.LedStyle.Square3D
        Me.ledVSR.Location = New System.Drawing.Point(61, 19)
        Me.ledVSR.Name = "ledVSR"
        Me.ledVSR.Size = New System.Drawing.Size(45, 25)
        Me.ledVSR.TabIndex = 0
        '
        'rangeVoltage
        '
        Me.rangeVoltage.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rangeVoltage.Location = New System.Drawing.Point(12, 173)
        Me.rangeVoltage.Name = "rangeVoltage"
        Me.rangeVoltage.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeVoltage.Size = New System.Drawing.Size(100, 27)
        Me.rangeVoltage.TabIndex = 2
        Me.rangeVoltage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rangeLabelVoltage
        '
        Me.rangeLabelVoltage.AutoSize = True
        Me.rangeLabelVoltage.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rangeLabelVoltage.Location = New System.Drawing.Point(5, 154)
        Me.rangeLabelVoltage.Name = "rangeLabelVoltage"
        Me.rangeLabelVoltage.Size = New System.Drawing.Size(51, 15)
        Me.rangeLabelVoltage.TabIndex = 1
        Me.rangeLabelVoltage.Text = "Voltage"
        '
        'rangeCurrent
        '
        Me.rangeCurrent.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rangeCurrent.Location = New System.Drawing.Point(136, 173)
        Me.rangeCurrent.Name = "rangeCurrent"
        Me.rangeCurrent.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeCurrent.Size = New System.Drawing.Size(100, 27)
        Me.rangeCurrent.TabIndex = 4
        Me.rangeCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rangeLabelCurrent
        '
        Me.rangeLabelCurrent.AutoSize = True
        Me.rangeLabelCurrent.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rangeLabelCurrent.Location = New System.Drawing.Point(148, 154)
        Me.rangeLabelCurrent.Name = "rangeLabelCurrent"
        Me.rangeLabelCurrent.Size = New System.Drawing.Size(50, 15)
        Me.rangeLabelCurrent.TabIndex = 3
        Me.rangeLabelCurrent.Text = "Current"
        '
        'rangeOVP
        '
        Me.rangeOVP.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rangeOVP.Location = New System.Drawing.Point(273, 173)
        Me.rangeOVP.Name = "rangeOVP"
        Me.rangeOVP.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeOVP.Size = New System.Drawing.Size(100, 27)
        Me.rangeOVP.TabIndex = 6
        Me.rangeOVP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(299, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "OVP"
        '
        'rangeOCP
        '
        Me.rangeOCP.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rangeOCP.Location = New System.Drawing.Point(407, 173)
        Me.rangeOCP.Name = "rangeOCP"
        Me.rangeOCP.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeOCP.Size = New System.Drawing.Size(100, 27)
        Me.rangeOCP.TabIndex = 8
        Me.rangeOCP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(407, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "OCP"
        '
        'rangeResistance
        '
        Me.rangeResistance.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rangeResistance.Location = New System.Drawing.Point(521, 173)
        Me.rangeResistance.Name = "rangeResistance"
        Me.rangeResistance.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeResistance.Size = New System.Drawing.Size(100, 27)
        Me.rangeResistance.TabIndex = 10
        Me.rangeResistance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(521, 154)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Resister"
        '
        'btnPwrOnCfg
        '
        Me.btnPwrOnCfg.FlatAppearance.BorderSize = 2
        Me.btnPwrOnCfg.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnPwrOnCfg.Location = New System.Drawing.Point(7, 19)
        Me.btnPwrOnCfg.Name = "btnPwrOnCfg"
        Me.btnPwrOnCfg.Size = New System.Drawing.Size(80, 48)
        Me.btnPwrOnCfg.TabIndex = 11
        Me.btnPwrOnCfg.Text = "Power On Config"
        Me.btnPwrOnCfg.UseVisualStyleBackColor = True
        '
        'swBleeder
        '
        Me.swBleeder.BackColor = System.Drawing.Color.Gray
        Me.swBleeder.Location = New System.Drawing.Point(457, 244)
        Me.swBleeder.Name = "swBleeder"
        Me.swBleeder.OffColor = System.Drawing.SystemColors.ControlDark
        Me.swBleeder.OnColor = System.Drawing.Color.Lime
        Me.swBleeder.Size = New System.Drawing.Size(50, 52)
        Me.swBleeder.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swBleeder.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.Location = New System.Drawing.Point(454, 225)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Bleeder"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.Location = New System.Drawing.Point(454, 299)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 20)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Buzzer"
        '
        'swBuzzer
        '
        Me.swBuzzer.BackColor = System.Drawing.Color.Gray
        Me.swBuzzer.Location = New System.Drawing.Point(457, 322)
        Me.swBuzzer.Name = "swBuzzer"
        Me.swBuzzer.OffColor = System.Drawing.SystemColors.ControlDarkDark
        Me.swBuzzer.OnColor = System.Drawing.Color.Lime
        Me.swBuzzer.Size = New System.Drawing.Size(50, 50)
        Me.swBuzzer.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton
        Me.swBuzzer.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.Location = New System.Drawing.Point(531, 225)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Output"
        '
        'btnLANCfg
        '
        Me.btnLANCfg.FlatAppearance.BorderSize = 2
        Me.btnLANCfg.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnLANCfg.Location = New System.Drawing.Point(93, 19)
        Me.btnLANCfg.Name = "btnLANCfg"
        Me.btnLANCfg.Size = New System.Drawing.Size(80, 48)
        Me.btnLANCfg.TabIndex = 18
        Me.btnLANCfg.Text = "LAN Config"
        Me.btnLANCfg.UseVisualStyleBackColor = True
        '
        'btnIVCfg
        '
        Me.btnIVCfg.FlatAppearance.BorderSize = 2
        Me.btnIVCfg.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnIVCfg.Location = New System.Drawing.Point(179, 19)
        Me.btnIVCfg.Name = "btnIVCfg"
        Me.btnIVCfg.Size = New System.Drawing.Size(80, 48)
        Me.btnIVCfg.TabIndex = 19
        Me.btnIVCfg.Text = " I-V  Config"
        Me.btnIVCfg.UseVisualStyleBackColor = True
        '
        'btnSysInfo
        '
        Me.btnSysInfo.FlatAppearance.BorderSize = 2
        Me.btnSysInfo.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnSysInfo.Location = New System.Drawing.Point(7, 84)
        Me.btnSysInfo.Name = "btnSysInfo"
        Me.btnSysInfo.Size = New System.Drawing.Size(80, 48)
        Me.btnSysInfo.TabIndex = 20
        Me.btnSysInfo.Text = "System Infomation"
        Me.btnSysInfo.UseVisualStyleBackColor = True
        '
        'btnConnCfg
        '
        Me.btnConnCfg.FlatAppearance.BorderSize = 2
        Me.btnConnCfg.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnConnCfg.Location = New System.Drawing.Point(93, 84)
        Me.btnConnCfg.Name = "btnConnCfg"
        Me.btnConnCfg.Size = New System.Drawing.Size(80, 48)
        Me.btnConnCfg.TabIndex = 21
        Me.btnConnCfg.Text = "Connect Config"
        Me.btnConnCfg.UseVisualStyleBackColor = True
        '
        'btnOutputDelayCfg
        '
        Me.btnOutputDelayCfg.FlatAppearance.BorderSize = 2
        Me.btnOutputDelayCfg.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnOutputDelayCfg.Location = New System.Drawing.Point(179, 84)
        Me.btnOutputDelayCfg.Name = "btnOutputDelayCfg"
        Me.btnOutputDelayCfg.Size = New System.Drawing.Size(80, 48)
        Me.btnOutputDelayCfg.TabIndex = 22
        Me.btnOutputDelayCfg.Text = "Output Delay Config"
        Me.btnOutputDelayCfg.UseVisualStyleBackColor = True
        '
        'TimerQuery
        '
        Me.TimerQuery.Interval = 80
        '
        'swOutput
        '
        Me.swOutput.BackColor = System.Drawing.Color.Gray
        Me.swOutput.Location = New System.Drawing.Point(534, 244)
        Me.swOutput.Name = "swOutput"
        Me.swOutput.OffColor = System.Drawing.SystemColors.ControlDarkDark
        Me.swOutput.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.swOutput.Size = New System.Drawing.Size(87, 110)
        Me.swOutput.SwitchStyle = NationalInstruments.UI.SwitchStyle.VerticalSlide
        Me.swOutput.TabIndex = 16
        '
        'btnAbout
        '
        Me.btnAbout.FlatAppearance.BorderSize = 2
        Me.btnAbout.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnAbout.Location = New System.Drawing.Point(352, 21)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(58, 48)
        Me.btnAbout.TabIndex = 24
        Me.btnAbout.Text = "About"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'btnDataLog
        '
        Me.btnDataLog.FlatAppearance.BorderSize = 2
        Me.btnDataLog.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnDataLog.Location = New System.Drawing.Point(265, 19)
        Me.btnDataLog.Name = "btnDataLog"
        Me.btnDataLog.Size = New System.Drawing.Size(76, 48)
        Me.btnDataLog.TabIndex = 26
        Me.btnDataLog.Text = "Data Log"
        Me.btnDataLog.UseVisualStyleBackColor = True
        '
        'btnScriptEditor
        '
        Me.btnScriptEditor.AllowDrop = True
        Me.btnScriptEditor.FlatAppearance.BorderSize = 2
        Me.btnScriptEditor.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnScriptEditor.Location = New System.Drawing.Point(265, 84)
        Me.btnScriptEditor.Name = "btnScriptEditor"
        Me.btnScriptEditor.Size = New System.Drawing.Size(76, 48)
        Me.btnScriptEditor.TabIndex = 25
        Me.btnScriptEditor.Text = "Sequence Editor"
        Me.btnScriptEditor.UseVisualStyleBackColor = True
        Me.btnScriptEditor.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.ledVSR)
        Me.GroupBox2.Controls.Add(Me.ledCV)
        Me.GroupBox2.Controls.Add(Me.ledCC)
        Me.GroupBox2.Controls.Add(Me.ledDLY)
        Me.GroupBox2.Controls.Add(Me.ledISR)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(117, 138)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Status"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnTest)
        Me.GroupBox3.Controls.Add(Me.chkQuery)
        Me.GroupBox3.Controls.Add(Me.btnDataLog)
        Me.GroupBox3.Controls.Add(Me.btnScriptEditor)
        Me.GroupBox3.Controls.Add(Me.btnAbout)
        Me.GroupBox3.Controls.Add(Me.btnOutputDelayCfg)
        Me.GroupBox3.Controls.Add(Me.btnConnCfg)
        Me.GroupBox3.Controls.Add(Me.btnSysInfo)
        Me.GroupBox3.Controls.Add(Me.btnIVCfg)
        Me.GroupBox3.Controls.Add(Me.btnLANCfg)
        Me.GroupBox3.Controls.Add(Me.btnPwrOnCfg)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 214)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(429, 158)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        '
        'btnTest
        '
        Me.btnTest.FlatAppearance.BorderSize = 2
        Me.btnTest.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnTest.Location = New System.Drawing.Point(351, 75)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(58, 23)
        Me.btnTest.TabIndex = 28
        Me.btnTest.Text = "Test"
        Me.btnTest.UseVisualStyleBackColor = True
        Me.btnTest.Visible = False
        '
        'chkQuery
        '
        Me.chkQuery.AutoSize = True
        Me.chkQuery.Checked = True
        Me.chkQuery.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkQuery.Location = New System.Drawing.Point(362, 104)
        Me.chkQuery.Name = "chkQuery"
        Me.chkQuery.Size = New System.Drawing.Size(53, 16)
        Me.chkQuery.TabIndex = 27
        Me.chkQuery.Text = "Query"
        Me.chkQuery.UseVisualStyleBackColor = True
        '
        'MainForm1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 386)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.swOutput)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.swBuzzer)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.swBleeder)
        Me.Controls.Add(Me.rangeResistance)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.rangeOCP)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.rangeOVP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.rangeCurrent)
        Me.Controls.Add(Me.rangeLabelCurrent)
        Me.Controls.Add(Me.rangeVoltage)
        Me.Controls.Add(Me.rangeLabelVoltage)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm1"
        Me.Text = "CYDAREL PSU Application"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.rangeOnDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledISR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledDLY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledCV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledVSR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeVoltage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeOVP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeOCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeResistance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swBleeder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swBuzzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ledVSR As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents rangeVoltage As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents rangeLabelVoltage As System.Windows.Forms.Label
    Friend WithEvents rangeCurrent As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents rangeLabelCurrent As System.Windows.Forms.Label
    Friend WithEvents rangeOVP As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rangeOCP As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rangeResistance As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnPwrOnCfg As System.Windows.Forms.Button
    Friend WithEvents swBleeder As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents swBuzzer As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtDispCurr As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDispVolt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ledISR As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledDLY As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledCC As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledCV As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents btnLANCfg As System.Windows.Forms.Button
    Friend WithEvents btnIVCfg As System.Windows.Forms.Button
    Friend WithEvents btnSysInfo As System.Windows.Forms.Button
    Friend WithEvents btnConnCfg As System.Windows.Forms.Button
    Friend WithEvents btnOutputDelayCfg As System.Windows.Forms.Button
    Friend WithEvents TimerQuery As System.Windows.Forms.Timer
    Friend WithEvents txtSendBuffer As System.Windows.Forms.TextBox
    Friend WithEvents swOutput As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents btnDataLog As System.Windows.Forms.Button
    Friend WithEvents btnScriptEditor As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkQuery As System.Windows.Forms.CheckBox
    Friend WithEvents rangeOnDelay As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents btnTest As System.Windows.Forms.Button

End Class
