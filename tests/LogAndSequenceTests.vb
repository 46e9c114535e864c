Imports System.IO
Imports PsuSim

''' <summary>The Data Log and Sequence Editor windows, opened from the main window.</summary>
Public Class LogAndSequenceTests
    <Fact>
    Public Sub DataLogWritesTimedReadingsAndHandsTheControlsBack()
        Dim oSim As Simulator = StartPsu()
        ' A Guid makes the log file name unique in the temp folder, so no earlier run's file can
        ' be read back; it is deleted only after the simulator stops.
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "psulog-" & Guid.NewGuid().ToString() & ".csv")
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   oSim.Handle("VOLT 5")
                   oSim.Handle("OUTP 1")
                   oMain.btnDataLog.PerformClick()
                   Dim oLog As frmDataLog = oMain.oDataLog
                   ' While the log window is open the main editors are disabled, and closing it
                   ' enables them again, as checked after btnClose.
                   Assert.False(oMain.rangeVoltage.Enabled)
                   ' A 0.1 s interval lets the three rows the wait needs arrive quickly.
                   oLog.numInterval.Value = 0.1
                   oLog.txtFile.Text = sFile
                   oLog.btnStart.PerformClick()
                   Assert.True(WaitFor(Function() oLog.lstLog.Items.Count >= 3))
                   oLog.btnStop.PerformClick()
                   Dim iRows As Integer = oLog.lstLog.Items.Count
                   ' After Stop, 300 ms of pumping with an unchanged row count shows that no timer
                   ' is still logging.
                   Pump(300)
                   Assert.Equal(iRows, oLog.lstLog.Items.Count)
                   ' 5 V into the simulator's 10 ohm load gives 5 / 10 = 0.5 A, shown as +0.500
                   ' after the voltage +5.00.
                   Assert.EndsWith(",+5.00,+0.500", CStr(oLog.lstLog.Items(0)))
                   oLog.btnClose.PerformClick()
                   Assert.False(oLog.Visible)
                   Assert.True(oMain.rangeVoltage.Enabled)
                   Dim aLines() As String = File.ReadAllLines(sFile)
                   Assert.Equal("Time,Voltage(V),Current(A)", aLines(0))
                   ' The file holds the header plus one line per listed row, so its length is
                   ' iRows + 1, and each row starts with a time that parses as a date.
                   Assert.Equal(iRows + 1, aLines.Length)
                   Assert.True(Date.TryParse(aLines(1).Split(","c)(0), Nothing))
                   ' The same window comes back on the next click.
                   oMain.btnDataLog.PerformClick()
                   Assert.Same(oLog, oMain.oDataLog)
                   Assert.True(oLog.Visible)
                   oLog.btnClose.PerformClick()
                   oMain.Close()
               End Sub)
        oSim.Stop()
        File.Delete(sFile)
    End Sub

    <Fact>
    Public Sub DataLogStartWhileDisconnectedLogsNothingAndSaysWhy()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   ' No simulator is started and Connect is never called, so Start must refuse and
                   ' leave its button enabled for another try.
                   oMain.btnDataLog.PerformClick()
                   Dim oLog As frmDataLog = oMain.oDataLog
                   oLog.txtFile.Text = Path.Combine(Path.GetTempPath(), "never.csv")
                   oLog.btnStart.PerformClick()
                   Assert.Contains("No PSU connected", oLog.lblStatus.Text)
                   Assert.True(oLog.btnStart.Enabled)
                   Pump(300)
                   Assert.Empty(oLog.lstLog.Items)
                   ' Refusing to start also means never.csv is not created.
                   Assert.False(File.Exists(oLog.txtFile.Text))
                   oLog.btnClose.PerformClick()
                   oMain.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SequenceEditorRunsTheLinesInOrder()
        Dim oSim As Simulator = StartPsu()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   Dim sOutput As String = ""
                   OnDialog(Of frmScriptEd2)(Sub(oEd)
                                                 ' The blank line between commands is dropped from
                                                 ' the output, set commands are echoed alone, and
                                                 ' each query is echoed with -> and its reply.
                                                 oEd.txtScript.Text = "VOLT 5" & vbCrLf & vbCrLf & "OUTP 1" & vbCrLf & "VOLT?" & vbCrLf & "MEAS:VOLT?"
                                                 oEd.btnRun.PerformClick()
                                                 sOutput = oEd.txtOutput.Text
                                                 oEd.btnClose.PerformClick()
                                             End Sub)
                   oMain.btnScriptEditor.PerformClick()
                   Assert.Equal("VOLT 5" & vbCrLf & "OUTP 1" & vbCrLf & "VOLT? -> +5.00" & vbCrLf & "MEAS:VOLT? -> +5.00" & vbCrLf, sOutput)
                   ' The main window shows the 5 V and the output on through its own polling after
                   ' the editor has closed.
                   Assert.True(WaitFor(Function() oMain.txtDispVolt.Text = "+5.00" And oMain.swOutput.Value))
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub

    <Fact>
    Public Sub SequenceEditorButtonIsHiddenWhenSwitchedOff()
        Ui.Run(Sub()
                   ' The setting name SeqAcive is used as the program spells it; the Finally puts
                   ' it back so later tests, such as the one expecting the editor button visible,
                   ' start from True.
                   Global.psuapp.My.MySettings.Default("SeqAcive") = False
                   Try
                       Dim oMain As MainForm1 = StartMain()
                       Assert.False(oMain.btnScriptEditor.Visible)
                       oMain.Close()
                   Finally
                       Global.psuapp.My.MySettings.Default("SeqAcive") = True
                   End Try
               End Sub)
    End Sub
End Class
