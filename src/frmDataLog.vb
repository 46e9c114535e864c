Imports System.IO
''' <summary>
''' Data Log: from Start until Stop, reads the measured voltage and current at the interval set
''' and adds each timed row to the list and to the CSV file named. MainForm1 keeps its controls
''' disabled while this window is visible.
''' </summary>
Public Class frmDataLog
    Public oConn As frmVISAConn
    Public oParent As MainForm1

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim oDlg As New SaveFileDialog
        oDlg.Filter = "CSV files (*.csv)|*.csv|All files (*.*)|*.*"
        oDlg.OverwritePrompt = False
        If oDlg.ShowDialog() = DialogResult.OK Then
            txtFile.Text = oDlg.FileName
        End If
    End Sub

    ''' <summary>
    ''' Logs nothing without a connection or a file, and says why. A new file starts with its
    ''' header row.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If Not oParent.bConnected Then
            lblStatus.Text = "No PSU connected: nothing to log."
            Exit Sub
        End If
        If txtFile.Text.Trim = "" Then
            lblStatus.Text = "Name a CSV file first."
            Exit Sub
        End If
        If Not File.Exists(txtFile.Text) Then
            File.WriteAllText(txtFile.Text, "Time,Voltage(V),Current(A)" & vbCrLf)
        End If
        tmrLog.Interval = CInt(numInterval.Value * 1000)
        tmrLog.Enabled = True
        btnStart.Enabled = False
        btnStop.Enabled = True
        lblStatus.Text = "Logging"
    End Sub

    Private Sub tmrLog_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLog.Tick
        Dim sRow As String = Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & "," & oConn.getCmd("MEAS:VOLT?") & "," & oConn.getCmd("MEAS:CURR?")
        lstLog.Items.Add(sRow)
        File.AppendAllText(txtFile.Text, sRow & vbCrLf)
    End Sub

    Private Sub StopLog()
        tmrLog.Enabled = False
        btnStart.Enabled = True
        btnStop.Enabled = False
        lblStatus.Text = "Stopped"
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        StopLog()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The user's close stops logging and only hides the window, since MainForm1 shows the same
    ''' instance again, and hands the main window's controls back.
    ''' </summary>
    Private Sub frmDataLog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            StopLog()
            Me.Hide()
            oParent.DataLogDisable(True)
        End If
    End Sub

    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)
        oParent = oForm
        oConn = oConnection
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
End Class
