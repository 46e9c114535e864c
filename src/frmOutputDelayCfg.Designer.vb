<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOutputDelayCfg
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
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rangeOnDelay = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rangeOffDelay = New NationalInstruments.UI.WindowsForms.NumericEdit()
        Me.btnRefresh = New System.Windows.Forms.Button()
        CType(Me.rangeOnDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangeOffDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.FlatAppearance.BorderSize = 2
        Me.btnOK.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnOK.Location = New System.Drawing.Point(161, 157)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(112, 40)
        Me.btnOK.TabIndex = 33
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 19)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "ON Delay"
        '
        'rangeOnDelay
        '
        Me.rangeOnDelay.CoercionInterval = 0.01R
        Me.rangeOnDelay.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.rangeOnDelay.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rangeOnDelay.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(2)
        Me.rangeOnDelay.Location = New System.Drawing.Point(19, 93)
        Me.rangeOnDelay.Name = "rangeOnDelay"
        Me.rangeOnDelay.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeOnDelay.Size = New System.Drawing.Size(100, 25)
        Me.rangeOnDelay.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label13.Location = New System.Drawing.Point(81, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 16)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Output Delay Config"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(158, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 19)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "OFF Delay"
        '
        'rangeOffDelay
        '
        Me.rangeOffDelay.CoercionInterval = 0.01R
        Me.rangeOffDelay.CoercionMode = NationalInstruments.UI.NumericCoercionMode.ToInterval
        Me.rangeOffDelay.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.rangeOffDelay.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(2)
        Me.rangeOffDelay.Location = New System.Drawing.Point(158, 93)
        Me.rangeOffDelay.Name = "rangeOffDelay"
        Me.rangeOffDelay.OutOfRangeMode = NationalInstruments.UI.NumericOutOfRangeMode.CoerceToRange
        Me.rangeOffDelay.Size = New System.Drawing.Size(100, 25)
        Me.rangeOffDelay.TabIndex = 35
        '
        'btnRefresh
        '
        Me.btnRefresh.FlatAppearance.BorderSize = 2
        Me.btnRefresh.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(20, 157)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(132, 40)
        Me.btnRefresh.TabIndex = 51
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmOutputDelayCfg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(308, 209)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rangeOffDelay)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.rangeOnDelay)
        Me.Controls.Add(Me.Label13)
        Me.MaximizeBox = False
        Me.Name = "frmOutputDelayCfg"
        Me.Text = "CYDAREL PSU  Output Delay Config"
        CType(Me.rangeOnDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangeOffDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rangeOnDelay As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rangeOffDelay As NationalInstruments.UI.WindowsForms.NumericEdit
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
End Class
