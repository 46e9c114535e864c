<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmError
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmError))
        Me.lblErrType = New System.Windows.Forms.Label
        Me.lblErrMsg = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnProtectClean = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblErrType
        '
        Me.lblErrType.Font = New System.Drawing.Font("新細明體", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lblErrType.Location = New System.Drawing.Point(12, 25)
        Me.lblErrType.Name = "lblErrType"
        Me.lblErrType.Size = New System.Drawing.Size(419, 79)
        Me.lblErrType.TabIndex = 0
        Me.lblErrType.Text = "OVP ERROR!"
        Me.lblErrType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblErrMsg
        '
        Me.lblErrMsg.Font = New System.Drawing.Font("新細明體", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lblErrMsg.Location = New System.Drawing.Point(2, 91)
        Me.lblErrMsg.Name = "lblErrMsg"
        Me.lblErrMsg.Size = New System.Drawing.Size(439, 52)
        Me.lblErrMsg.TabIndex = 1
        Me.lblErrMsg.Text = "Overvoltage protection has been activated."
        Me.lblErrMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnExit.Location = New System.Drawing.Point(247, 180)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(160, 52)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnProtectClean
        '
        Me.btnProtectClean.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnProtectClean.Location = New System.Drawing.Point(33, 180)
        Me.btnProtectClean.Name = "btnProtectClean"
        Me.btnProtectClean.Size = New System.Drawing.Size(172, 52)
        Me.btnProtectClean.TabIndex = 3
        Me.btnProtectClean.Text = "Protect Clean"
        Me.btnProtectClean.UseVisualStyleBackColor = True
        '
        'frmError
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 257)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnProtectClean)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblErrMsg)
        Me.Controls.Add(Me.lblErrType)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmError"
        Me.Text = "PSU Error Message"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblErrType As System.Windows.Forms.Label
    Friend WithEvents lblErrMsg As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnProtectClean As System.Windows.Forms.Button
End Class
