<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGPIBCfg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGPIBCfg))
        Me.rangeGPIBAddr = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.rdoGPIB = New System.Windows.Forms.RadioButton
        Me.rdoUSB = New System.Windows.Forms.RadioButton
        Me.rdoIP = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.numUsbCommNo = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.numIP1 = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.numIP2 = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.numIP3 = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.numIP4 = New NationalInstruments.UI.WindowsForms.NumericEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboBaudrate = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboParity = New System.Windows.Forms.ComboBox
        Me.cboStopbits = New System.Windows.Forms.ComboBox
        Me.cboDatabits = New System.Windows.Forms.ComboBox
        Me.rdoRs232 = New System.Windows.Forms.RadioButton
        CType(Me.rangeGPIBAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUsbCommNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIP4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rangeGPIBAddr
        '
        Me.rangeGPIBAddr.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rangeGPIBAddr.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(0)
        Me.rangeGPIBAddr.Location = New System.Drawing.Point(169, 17)
        Me.rangeGPIBAddr.Name = "rangeGPIBAddr"
        Me.rangeGPIBAddr.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeGPIBAddr.Range = New NationalInstruments.UI.Range(0, 15)
        Me.rangeGPIBAddr.Size = New System.Drawing.Size(72, 25)
        Me.rangeGPIBAddr.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.Location = New System.Drawing.Point(111, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 19)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Address"
        '
        'btnCancel
        '
        Me.btnCancel.FlatAppearance.BorderSize = 2
        Me.btnCancel.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(352, 153)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(112, 40)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.FlatAppearance.BorderSize = 2
        Me.btnOK.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnOK.Location = New System.Drawing.Point(203, 153)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(112, 40)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'rdoGPIB
        '
        Me.rdoGPIB.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rdoGPIB.Location = New System.Drawing.Point(37, 14)
        Me.rdoGPIB.Name = "rdoGPIB"
        Me.rdoGPIB.Size = New System.Drawing.Size(68, 28)
        Me.rdoGPIB.TabIndex = 0
        Me.rdoGPIB.TabStop = True
        Me.rdoGPIB.Text = "GPIB"
        Me.rdoGPIB.UseVisualStyleBackColor = True
        '
        'rdoUSB
        '
        Me.rdoUSB.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rdoUSB.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rdoUSB.Location = New System.Drawing.Point(39, 60)
        Me.rdoUSB.Name = "rdoUSB"
        Me.rdoUSB.Size = New System.Drawing.Size(68, 20)
        Me.rdoUSB.TabIndex = 2
        Me.rdoUSB.TabStop = True
        Me.rdoUSB.Text = "USB"
        Me.rdoUSB.UseVisualStyleBackColor = True
        '
        'rdoIP
        '
        Me.rdoIP.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rdoIP.Location = New System.Drawing.Point(37, 118)
        Me.rdoIP.Name = "rdoIP"
        Me.rdoIP.Size = New System.Drawing.Size(66, 20)
        Me.rdoIP.TabIndex = 4
        Me.rdoIP.TabStop = True
        Me.rdoIP.Text = "IP"
        Me.rdoIP.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(111, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 19)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "COM"
        '
        'numUsbCommNo
        '
        Me.numUsbCommNo.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.numUsbCommNo.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(0)
        Me.numUsbCommNo.Location = New System.Drawing.Point(171, 60)
        Me.numUsbCommNo.Name = "numUsbCommNo"
        Me.numUsbCommNo.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.numUsbCommNo.Range = New NationalInstruments.UI.Range(1, 30)
        Me.numUsbCommNo.Size = New System.Drawing.Size(72, 25)
        Me.numUsbCommNo.TabIndex = 3
        Me.numUsbCommNo.Value = 1
        '
        'numIP1
        '
        Me.numIP1.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.numIP1.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(0)
        Me.numIP1.Location = New System.Drawing.Point(111, 116)
        Me.numIP1.Name = "numIP1"
        Me.numIP1.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.numIP1.Range = New NationalInstruments.UI.Range(0, 255)
        Me.numIP1.Size = New System.Drawing.Size(48, 25)
        Me.numIP1.TabIndex = 5
        '
        'numIP2
        '
        Me.numIP2.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.numIP2.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(0)
        Me.numIP2.Location = New System.Drawing.Point(178, 116)
        Me.numIP2.Name = "numIP2"
        Me.numIP2.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.numIP2.Range = New NationalInstruments.UI.Range(0, 255)
        Me.numIP2.Size = New System.Drawing.Size(48, 25)
        Me.numIP2.TabIndex = 6
        '
        'numIP3
        '
        Me.numIP3.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.numIP3.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(0)
        Me.numIP3.Location = New System.Drawing.Point(247, 116)
        Me.numIP3.Name = "numIP3"
        Me.numIP3.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.numIP3.Range = New NationalInstruments.UI.Range(0, 255)
        Me.numIP3.Size = New System.Drawing.Size(48, 25)
        Me.numIP3.TabIndex = 7
        '
        'numIP4
        '
        Me.numIP4.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.numIP4.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(0)
        Me.numIP4.Location = New System.Drawing.Point(315, 114)
        Me.numIP4.Name = "numIP4"
        Me.numIP4.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.numIP4.Range = New NationalInstruments.UI.Range(0, 255)
        Me.numIP4.Size = New System.Drawing.Size(48, 25)
        Me.numIP4.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(163, 118)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 19)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "."
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(228, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 19)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "."
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(298, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 19)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "."
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.Location = New System.Drawing.Point(110, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 19)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Baudrate"
        Me.Label5.Visible = False
        '
        'cboBaudrate
        '
        Me.cboBaudrate.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.cboBaudrate.FormattingEnabled = True
        Me.cboBaudrate.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "14400", "19200", "28800", "38400", "56000", "57600", "115200"})
        Me.cboBaudrate.Location = New System.Drawing.Point(169, 78)
        Me.cboBaudrate.Name = "cboBaudrate"
        Me.cboBaudrate.Size = New System.Drawing.Size(72, 23)
        Me.cboBaudrate.TabIndex = 45
        Me.cboBaudrate.Text = "9600"
        Me.cboBaudrate.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.Location = New System.Drawing.Point(257, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 19)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Stopbits"
        Me.Label6.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.Location = New System.Drawing.Point(259, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 19)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Parity"
        Me.Label7.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.Location = New System.Drawing.Point(366, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 19)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Databits"
        Me.Label8.Visible = False
        '
        'cboParity
        '
        Me.cboParity.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.cboParity.FormattingEnabled = True
        Me.cboParity.Items.AddRange(New Object() {"None", "Odd", "Even", "Mark", "Space"})
        Me.cboParity.Location = New System.Drawing.Point(300, 80)
        Me.cboParity.Name = "cboParity"
        Me.cboParity.Size = New System.Drawing.Size(63, 23)
        Me.cboParity.TabIndex = 49
        Me.cboParity.Text = "None"
        Me.cboParity.Visible = False
        '
        'cboStopbits
        '
        Me.cboStopbits.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.cboStopbits.FormattingEnabled = True
        Me.cboStopbits.Items.AddRange(New Object() {"1 bit", "2 bits"})
        Me.cboStopbits.Location = New System.Drawing.Point(312, 51)
        Me.cboStopbits.Name = "cboStopbits"
        Me.cboStopbits.Size = New System.Drawing.Size(48, 23)
        Me.cboStopbits.TabIndex = 52
        Me.cboStopbits.Text = "1 bit"
        Me.cboStopbits.Visible = False
        '
        'cboDatabits
        '
        Me.cboDatabits.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.cboDatabits.FormattingEnabled = True
        Me.cboDatabits.Items.AddRange(New Object() {"8 bits", "7 bits", "6 bits", "5 bits"})
        Me.cboDatabits.Location = New System.Drawing.Point(416, 51)
        Me.cboDatabits.Name = "cboDatabits"
        Me.cboDatabits.Size = New System.Drawing.Size(48, 23)
        Me.cboDatabits.TabIndex = 53
        Me.cboDatabits.Text = "8 bits"
        Me.cboDatabits.Visible = False
        '
        'rdoRs232
        '
        Me.rdoRs232.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rdoRs232.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rdoRs232.Location = New System.Drawing.Point(38, 81)
        Me.rdoRs232.Name = "rdoRs232"
        Me.rdoRs232.Size = New System.Drawing.Size(68, 20)
        Me.rdoRs232.TabIndex = 54
        Me.rdoRs232.TabStop = True
        Me.rdoRs232.Text = "RS232"
        Me.rdoRs232.UseVisualStyleBackColor = True
        Me.rdoRs232.Visible = False
        '
        'FrmGPIBCfg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 205)
        Me.ControlBox = False
        Me.Controls.Add(Me.rdoRs232)
        Me.Controls.Add(Me.cboDatabits)
        Me.Controls.Add(Me.cboStopbits)
        Me.Controls.Add(Me.cboParity)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboBaudrate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.numIP4)
        Me.Controls.Add(Me.numIP3)
        Me.Controls.Add(Me.numIP2)
        Me.Controls.Add(Me.numIP1)
        Me.Controls.Add(Me.numUsbCommNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rdoIP)
        Me.Controls.Add(Me.rdoUSB)
        Me.Controls.Add(Me.rdoGPIB)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.rangeGPIBAddr)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmGPIBCfg"
        Me.Text = "Config"
        CType(Me.rangeGPIBAddr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUsbCommNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIP4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rangeGPIBAddr As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents rdoGPIB As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUSB As System.Windows.Forms.RadioButton
    Friend WithEvents rdoIP As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numUsbCommNo As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents numIP1 As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents numIP2 As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents numIP3 As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents numIP4 As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboBaudrate As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboParity As System.Windows.Forms.ComboBox
    Friend WithEvents cboStopbits As System.Windows.Forms.ComboBox
    Friend WithEvents cboDatabits As System.Windows.Forms.ComboBox
    Friend WithEvents rdoRs232 As System.Windows.Forms.RadioButton
End Class
