<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPowerCfg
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
        Me.grpVoltCtrl = New System.Windows.Forms.GroupBox()
        Me.optVolt0 = New System.Windows.Forms.RadioButton()
        Me.optVolt1 = New System.Windows.Forms.RadioButton()
        Me.optVolt2 = New System.Windows.Forms.RadioButton()
        Me.optVolt3 = New System.Windows.Forms.RadioButton()
        Me.grpCurrCtrl = New System.Windows.Forms.GroupBox()
        Me.optCurr0 = New System.Windows.Forms.RadioButton()
        Me.optCurr1 = New System.Windows.Forms.RadioButton()
        Me.optCurr2 = New System.Windows.Forms.RadioButton()
        Me.optCurr3 = New System.Windows.Forms.RadioButton()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.grpVoltCtrl.SuspendLayout()
        Me.grpCurrCtrl.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpVoltCtrl
        '
        Me.grpVoltCtrl.Controls.Add(Me.optVolt0)
        Me.grpVoltCtrl.Controls.Add(Me.optVolt1)
        Me.grpVoltCtrl.Controls.Add(Me.optVolt2)
        Me.grpVoltCtrl.Controls.Add(Me.optVolt3)
        Me.grpVoltCtrl.Location = New System.Drawing.Point(12, 12)
        Me.grpVoltCtrl.Name = "grpVoltCtrl"
        Me.grpVoltCtrl.Size = New System.Drawing.Size(200, 135)
        Me.grpVoltCtrl.TabIndex = 0
        Me.grpVoltCtrl.Text = "Voltage Control"
        '
        'optVolt0
        '
        Me.optVolt0.Location = New System.Drawing.Point(12, 22)
        Me.optVolt0.Name = "optVolt0"
        Me.optVolt0.Size = New System.Drawing.Size(180, 22)
        Me.optVolt0.TabIndex = 1
        Me.optVolt0.Tag = "0"
        Me.optVolt0.Text = "Voltage"
        '
        'optVolt1
        '
        Me.optVolt1.Location = New System.Drawing.Point(12, 49)
        Me.optVolt1.Name = "optVolt1"
        Me.optVolt1.Size = New System.Drawing.Size(180, 22)
        Me.optVolt1.TabIndex = 2
        Me.optVolt1.Tag = "1"
        Me.optVolt1.Text = "Voltage(Ext-V)"
        '
        'optVolt2
        '
        Me.optVolt2.Location = New System.Drawing.Point(12, 76)
        Me.optVolt2.Name = "optVolt2"
        Me.optVolt2.Size = New System.Drawing.Size(180, 22)
        Me.optVolt2.TabIndex = 3
        Me.optVolt2.Tag = "2"
        Me.optVolt2.Text = "Voltage(Ext-R-rising)"
        '
        'optVolt3
        '
        Me.optVolt3.Location = New System.Drawing.Point(12, 103)
        Me.optVolt3.Name = "optVolt3"
        Me.optVolt3.Size = New System.Drawing.Size(180, 22)
        Me.optVolt3.TabIndex = 4
        Me.optVolt3.Tag = "3"
        Me.optVolt3.Text = "Voltage(Ext-R-falling)"
        '
        'grpCurrCtrl
        '
        Me.grpCurrCtrl.Controls.Add(Me.optCurr0)
        Me.grpCurrCtrl.Controls.Add(Me.optCurr1)
        Me.grpCurrCtrl.Controls.Add(Me.optCurr2)
        Me.grpCurrCtrl.Controls.Add(Me.optCurr3)
        Me.grpCurrCtrl.Location = New System.Drawing.Point(222, 12)
        Me.grpCurrCtrl.Name = "grpCurrCtrl"
        Me.grpCurrCtrl.Size = New System.Drawing.Size(200, 135)
        Me.grpCurrCtrl.TabIndex = 5
        Me.grpCurrCtrl.Text = "Current Control"
        '
        'optCurr0
        '
        Me.optCurr0.Location = New System.Drawing.Point(12, 22)
        Me.optCurr0.Name = "optCurr0"
        Me.optCurr0.Size = New System.Drawing.Size(180, 22)
        Me.optCurr0.TabIndex = 6
        Me.optCurr0.Tag = "0"
        Me.optCurr0.Text = "Current"
        '
        'optCurr1
        '
        Me.optCurr1.Location = New System.Drawing.Point(12, 49)
        Me.optCurr1.Name = "optCurr1"
        Me.optCurr1.Size = New System.Drawing.Size(180, 22)
        Me.optCurr1.TabIndex = 7
        Me.optCurr1.Tag = "1"
        Me.optCurr1.Text = "Current(Ext-V)"
        '
        'optCurr2
        '
        Me.optCurr2.Location = New System.Drawing.Point(12, 76)
        Me.optCurr2.Name = "optCurr2"
        Me.optCurr2.Size = New System.Drawing.Size(180, 22)
        Me.optCurr2.TabIndex = 8
        Me.optCurr2.Tag = "2"
        Me.optCurr2.Text = "Current(Ext-R-rising)"
        '
        'optCurr3
        '
        Me.optCurr3.Location = New System.Drawing.Point(12, 103)
        Me.optCurr3.Name = "optCurr3"
        Me.optCurr3.Size = New System.Drawing.Size(180, 22)
        Me.optCurr3.TabIndex = 9
        Me.optCurr3.Tag = "3"
        Me.optCurr3.Text = "Current(Ext-R-falling)"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(12, 160)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(132, 40)
        Me.btnRefresh.TabIndex = 10
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(290, 160)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(132, 40)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmPowerCfg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 242)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Controls.Add(Me.grpVoltCtrl)
        Me.Controls.Add(Me.grpCurrCtrl)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "frmPowerCfg"
        Me.Text = "PSU Power On Config"
        Me.grpVoltCtrl.ResumeLayout(False)
        Me.grpCurrCtrl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpVoltCtrl As System.Windows.Forms.GroupBox
    Friend WithEvents optVolt0 As System.Windows.Forms.RadioButton
    Friend WithEvents optVolt1 As System.Windows.Forms.RadioButton
    Friend WithEvents optVolt2 As System.Windows.Forms.RadioButton
    Friend WithEvents optVolt3 As System.Windows.Forms.RadioButton
    Friend WithEvents grpCurrCtrl As System.Windows.Forms.GroupBox
    Friend WithEvents optCurr0 As System.Windows.Forms.RadioButton
    Friend WithEvents optCurr1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCurr2 As System.Windows.Forms.RadioButton
    Friend WithEvents optCurr3 As System.Windows.Forms.RadioButton
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
