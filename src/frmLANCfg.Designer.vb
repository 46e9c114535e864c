<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLANCfg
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtHostName = New System.Windows.Forms.TextBox()
        Me.txtMACAddr = New System.Windows.Forms.MaskedTextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdoDHCPDisable = New System.Windows.Forms.RadioButton()
        Me.rdoDHCPEnable = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoLanDisable = New System.Windows.Forms.RadioButton()
        Me.rdoLanEnable = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtDNS = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtGateway = New System.Windows.Forms.MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSubnetMask = New System.Windows.Forms.MaskedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtIPAddr = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rdoPasswordDisable = New System.Windows.Forms.RadioButton()
        Me.rdoPasswordEnable = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rdoWebDisable = New System.Windows.Forms.RadioButton()
        Me.rdoWebEnable = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdoSocketDisable = New System.Windows.Forms.RadioButton()
        Me.rdoSocketEnable = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 29)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(327, 301)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtHostName)
        Me.TabPage1.Controls.Add(Me.txtMACAddr)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.ShapeContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(319, 272)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "State"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtHostName
        '
        Me.txtHostName.Location = New System.Drawing.Point(109, 69)
        Me.txtHostName.Name = "txtHostName"
        Me.txtHostName.Size = New System.Drawing.Size(149, 25)
        Me.txtHostName.TabIndex = 36
        '
        'txtMACAddr
        '
        Me.txtMACAddr.Location = New System.Drawing.Point(109, 17)
        Me.txtMACAddr.Name = "txtMACAddr"
        Me.txtMACAddr.Size = New System.Drawing.Size(149, 25)
        Me.txtMACAddr.TabIndex = 35
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoDHCPDisable)
        Me.GroupBox2.Controls.Add(Me.rdoDHCPEnable)
        Me.GroupBox2.Location = New System.Drawing.Point(149, 157)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(98, 74)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        '
        'rdoDHCPDisable
        '
        Me.rdoDHCPDisable.AutoSize = True
        Me.rdoDHCPDisable.Location = New System.Drawing.Point(11, 49)
        Me.rdoDHCPDisable.Name = "rdoDHCPDisable"
        Me.rdoDHCPDisable.Size = New System.Drawing.Size(67, 19)
        Me.rdoDHCPDisable.TabIndex = 1
        Me.rdoDHCPDisable.TabStop = True
        Me.rdoDHCPDisable.Text = "Disable"
        Me.rdoDHCPDisable.UseVisualStyleBackColor = True
        '
        'rdoDHCPEnable
        '
        Me.rdoDHCPEnable.AutoSize = True
        Me.rdoDHCPEnable.Checked = True
        Me.rdoDHCPEnable.Location = New System.Drawing.Point(13, 21)
        Me.rdoDHCPEnable.Name = "rdoDHCPEnable"
        Me.rdoDHCPEnable.Size = New System.Drawing.Size(64, 19)
        Me.rdoDHCPEnable.TabIndex = 0
        Me.rdoDHCPEnable.TabStop = True
        Me.rdoDHCPEnable.Text = "Enable"
        Me.rdoDHCPEnable.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoLanDisable)
        Me.GroupBox1.Controls.Add(Me.rdoLanEnable)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 157)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(98, 74)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        '
        'rdoLanDisable
        '
        Me.rdoLanDisable.AutoSize = True
        Me.rdoLanDisable.Location = New System.Drawing.Point(11, 49)
        Me.rdoLanDisable.Name = "rdoLanDisable"
        Me.rdoLanDisable.Size = New System.Drawing.Size(67, 19)
        Me.rdoLanDisable.TabIndex = 1
        Me.rdoLanDisable.TabStop = True
        Me.rdoLanDisable.Text = "Disable"
        Me.rdoLanDisable.UseVisualStyleBackColor = True
        '
        'rdoLanEnable
        '
        Me.rdoLanEnable.AutoSize = True
        Me.rdoLanEnable.Checked = True
        Me.rdoLanEnable.Location = New System.Drawing.Point(13, 21)
        Me.rdoLanEnable.Name = "rdoLanEnable"
        Me.rdoLanEnable.Size = New System.Drawing.Size(64, 19)
        Me.rdoLanEnable.TabIndex = 0
        Me.rdoLanEnable.TabStop = True
        Me.rdoLanEnable.Text = "Enable"
        Me.rdoLanEnable.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(156, 135)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 19)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "DHCP"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(38, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 19)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "LAN"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 19)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Hostname"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.Location = New System.Drawing.Point(21, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 19)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "MAC Address"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(313, 266)
        Me.ShapeContainer1.TabIndex = 34
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 22
        Me.LineShape1.X2 = 266
        Me.LineShape1.Y1 = 119
        Me.LineShape1.Y2 = 119
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtDNS)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.txtGateway)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.txtSubnetMask)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtIPAddr)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.ShapeContainer2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(319, 272)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "IP Address"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtDNS
        '
        Me.txtDNS.Font = New System.Drawing.Font("新細明體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtDNS.Location = New System.Drawing.Point(104, 175)
        Me.txtDNS.Name = "txtDNS"
        Me.txtDNS.Size = New System.Drawing.Size(149, 30)
        Me.txtDNS.TabIndex = 43
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 19)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "DNS"
        '
        'txtGateway
        '
        Me.txtGateway.Font = New System.Drawing.Font("新細明體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtGateway.Location = New System.Drawing.Point(104, 106)
        Me.txtGateway.Name = "txtGateway"
        Me.txtGateway.Size = New System.Drawing.Size(149, 30)
        Me.txtGateway.TabIndex = 41
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 20)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Gateway"
        '
        'txtSubnetMask
        '
        Me.txtSubnetMask.Font = New System.Drawing.Font("新細明體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtSubnetMask.Location = New System.Drawing.Point(104, 66)
        Me.txtSubnetMask.Name = "txtSubnetMask"
        Me.txtSubnetMask.Size = New System.Drawing.Size(149, 30)
        Me.txtSubnetMask.TabIndex = 39
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 19)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Subnet Mask"
        '
        'txtIPAddr
        '
        Me.txtIPAddr.Font = New System.Drawing.Font("新細明體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.txtIPAddr.Location = New System.Drawing.Point(104, 22)
        Me.txtIPAddr.Name = "txtIPAddr"
        Me.txtIPAddr.Size = New System.Drawing.Size(149, 30)
        Me.txtIPAddr.TabIndex = 37
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 19)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "IP Address"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(313, 266)
        Me.ShapeContainer2.TabIndex = 44
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 16
        Me.LineShape2.X2 = 279
        Me.LineShape2.Y1 = 152
        Me.LineShape2.Y2 = 152
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtPassword)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(319, 272)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Server"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(201, 241)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(95, 25)
        Me.txtPassword.TabIndex = 40
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label12.Location = New System.Drawing.Point(196, 222)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 19)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Password"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rdoPasswordDisable)
        Me.GroupBox5.Controls.Add(Me.rdoPasswordEnable)
        Me.GroupBox5.Location = New System.Drawing.Point(188, 145)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(98, 74)
        Me.GroupBox5.TabIndex = 38
        Me.GroupBox5.TabStop = False
        '
        'rdoPasswordDisable
        '
        Me.rdoPasswordDisable.AutoSize = True
        Me.rdoPasswordDisable.Location = New System.Drawing.Point(11, 49)
        Me.rdoPasswordDisable.Name = "rdoPasswordDisable"
        Me.rdoPasswordDisable.Size = New System.Drawing.Size(67, 19)
        Me.rdoPasswordDisable.TabIndex = 1
        Me.rdoPasswordDisable.TabStop = True
        Me.rdoPasswordDisable.Text = "Disable"
        Me.rdoPasswordDisable.UseVisualStyleBackColor = True
        '
        'rdoPasswordEnable
        '
        Me.rdoPasswordEnable.AutoSize = True
        Me.rdoPasswordEnable.Checked = True
        Me.rdoPasswordEnable.Location = New System.Drawing.Point(13, 21)
        Me.rdoPasswordEnable.Name = "rdoPasswordEnable"
        Me.rdoPasswordEnable.Size = New System.Drawing.Size(64, 19)
        Me.rdoPasswordEnable.TabIndex = 0
        Me.rdoPasswordEnable.TabStop = True
        Me.rdoPasswordEnable.Text = "Enable"
        Me.rdoPasswordEnable.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.Location = New System.Drawing.Point(185, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 19)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Password Active"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rdoWebDisable)
        Me.GroupBox4.Controls.Add(Me.rdoWebEnable)
        Me.GroupBox4.Location = New System.Drawing.Point(26, 145)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(98, 74)
        Me.GroupBox4.TabIndex = 36
        Me.GroupBox4.TabStop = False
        '
        'rdoWebDisable
        '
        Me.rdoWebDisable.AutoSize = True
        Me.rdoWebDisable.Location = New System.Drawing.Point(11, 49)
        Me.rdoWebDisable.Name = "rdoWebDisable"
        Me.rdoWebDisable.Size = New System.Drawing.Size(67, 19)
        Me.rdoWebDisable.TabIndex = 1
        Me.rdoWebDisable.TabStop = True
        Me.rdoWebDisable.Text = "Disable"
        Me.rdoWebDisable.UseVisualStyleBackColor = True
        '
        'rdoWebEnable
        '
        Me.rdoWebEnable.AutoSize = True
        Me.rdoWebEnable.Checked = True
        Me.rdoWebEnable.Location = New System.Drawing.Point(13, 21)
        Me.rdoWebEnable.Name = "rdoWebEnable"
        Me.rdoWebEnable.Size = New System.Drawing.Size(64, 19)
        Me.rdoWebEnable.TabIndex = 0
        Me.rdoWebEnable.TabStop = True
        Me.rdoWebEnable.Text = "Enable"
        Me.rdoWebEnable.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label9.Location = New System.Drawing.Point(40, 123)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 19)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Web Server"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdoSocketDisable)
        Me.GroupBox3.Controls.Add(Me.rdoSocketEnable)
        Me.GroupBox3.Location = New System.Drawing.Point(23, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(98, 74)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        '
        'rdoSocketDisable
        '
        Me.rdoSocketDisable.AutoSize = True
        Me.rdoSocketDisable.Location = New System.Drawing.Point(11, 49)
        Me.rdoSocketDisable.Name = "rdoSocketDisable"
        Me.rdoSocketDisable.Size = New System.Drawing.Size(67, 19)
        Me.rdoSocketDisable.TabIndex = 1
        Me.rdoSocketDisable.TabStop = True
        Me.rdoSocketDisable.Text = "Disable"
        Me.rdoSocketDisable.UseVisualStyleBackColor = True
        '
        'rdoSocketEnable
        '
        Me.rdoSocketEnable.AutoSize = True
        Me.rdoSocketEnable.Checked = True
        Me.rdoSocketEnable.Location = New System.Drawing.Point(13, 21)
        Me.rdoSocketEnable.Name = "rdoSocketEnable"
        Me.rdoSocketEnable.Size = New System.Drawing.Size(64, 19)
        Me.rdoSocketEnable.TabIndex = 0
        Me.rdoSocketEnable.TabStop = True
        Me.rdoSocketEnable.Text = "Enable"
        Me.rdoSocketEnable.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.Location = New System.Drawing.Point(37, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 19)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Socket Server"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label13.Location = New System.Drawing.Point(133, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 16)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "LAN Config"
        '
        'btnOK
        '
        Me.btnOK.FlatAppearance.BorderSize = 2
        Me.btnOK.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnOK.Location = New System.Drawing.Point(195, 336)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(140, 40)
        Me.btnOK.TabIndex = 30
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.FlatAppearance.BorderSize = 2
        Me.btnRefresh.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(57, 336)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(132, 40)
        Me.btnRefresh.TabIndex = 48
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmLANCfg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(359, 377)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.Name = "frmLANCfg"
        Me.Text = "CYDAREL PSU LAN Config"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoLanDisable As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLanEnable As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDHCPDisable As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDHCPEnable As System.Windows.Forms.RadioButton
    Friend WithEvents txtHostName As System.Windows.Forms.TextBox
    Friend WithEvents txtMACAddr As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents txtDNS As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtGateway As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSubnetMask As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIPAddr As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoPasswordDisable As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPasswordEnable As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoWebDisable As System.Windows.Forms.RadioButton
    Friend WithEvents rdoWebEnable As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoSocketDisable As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSocketEnable As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
