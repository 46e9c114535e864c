''' <summary>
''' Power On Config: the control source of the voltage and of the current (0 local, 1 Ext-V,
''' 2 Ext-R rising, 3 Ext-R falling), read from the PSU and each change sent at once.
''' MainForm1 reads them back into its labels on the next connect.
''' </summary>
Public Class frmPowerCfg
    Public oConn As frmVISAConn
    Public oParent As MainForm1

    Private Sub frmPowerCfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnRefresh.Enabled = False
        If oParent.bConnected Then
            btnRefresh.Enabled = True
            DoQryInit()
        End If
    End Sub

    ''' <summary>
    ''' Checks the button whose Tag is the PSU's code; any other reply leaves both groups as
    ''' they are.
    ''' </summary>
    Private Sub DoQryInit()
        Dim sVolt As String = oConn.getCmd(cmdQryConfVoltCtrl)
        Dim sCurr As String = oConn.getCmd(cmdQryConfCurrCtrl)
        For Each opt As RadioButton In grpVoltCtrl.Controls
            If opt.Tag = sVolt Then opt.Checked = True
        Next
        For Each opt As RadioButton In grpCurrCtrl.Controls
            If opt.Tag = sCurr Then opt.Checked = True
        Next
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        DoQryInit()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Under Mono only DialogResult (or Close) ends ShowDialog with the other windows enabled.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
        oParent.Activate()
    End Sub

    ''' <summary>
    ''' Only a choice made while the form is visible is sent, as in frmIVCfg; the button that
    ''' unchecks sends nothing.
    ''' </summary>
    Private Sub optVolt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optVolt0.CheckedChanged, optVolt1.CheckedChanged, optVolt2.CheckedChanged, optVolt3.CheckedChanged
        If Me.Visible And sender.Checked Then
            oConn.sendCmd(cmdSetConfVoltCtrl & sender.Tag)
        End If
    End Sub

    Private Sub optCurr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCurr0.CheckedChanged, optCurr1.CheckedChanged, optCurr2.CheckedChanged, optCurr3.CheckedChanged
        If Me.Visible And sender.Checked Then
            oConn.sendCmd(cmdSetConfCurrCtrl & sender.Tag)
        End If
    End Sub

    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)
        oParent = oForm
        oConn = oConnection
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
End Class
