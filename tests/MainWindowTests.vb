Imports PsuSim

''' <summary>The main window's jobs, run from the program's start against the simulated PSU.</summary>
Public Class MainWindowTests
    <Fact>
    Public Sub StartsDisconnectedWithEditorsAndConfigDisabled()
        ' No simulator is started: the window comes up disconnected, with only the connection
        ' button enabled among those checked.
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Assert.EndsWith(" Disconnected", oMain.Text)
                   Assert.False(oMain.rangeVoltage.Enabled)
                   Assert.False(oMain.rangeOVP.Enabled)
                   Assert.False(oMain.btnPwrOnCfg.Enabled)
                   Assert.False(oMain.btnLANCfg.Enabled)
                   Assert.False(oMain.swOutput.Enabled)
                   Assert.True(oMain.btnConnCfg.Enabled)
                   Assert.True(oMain.btnScriptEditor.Visible)
                   oMain.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ConnectLoadsLimitsAndControlSources()
        Dim oSim As Simulator = StartPsu()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   ' Mode 0 is the connection Connect makes here, against mode 2 for the TCPIP
                   ' resource in the LAN test.
                   Assert.Equal(0, oMain.oConn.iConnedMode)
                   Assert.Equal("1.00", oMain.FirmwareVer)
                   ' 33 and 5.5 are each 1.1 times 30 and 5, the voltage maximum here and the
                   ' figures in the model name PSU30-5 that the system information test reads.
                   Assert.Equal(30.0, oMain.rangeVoltage.Range.Maximum)
                   Assert.Equal(33.0, oMain.rangeOVP.Value)
                   Assert.Equal(5.5, oMain.rangeOCP.Value)
                   Assert.Equal("Voltage", oMain.rangeLabelVoltage.Text)
                   Assert.Equal("Current", oMain.rangeLabelCurrent.Text)
                   Assert.True(oMain.rangeVoltage.Enabled)
                   Assert.True(oMain.btnLANCfg.Enabled)
                   Assert.True(oMain.swBleeder.Value)
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub

    <Fact>
    Public Sub ConnectWhereNothingAnswersShowsTheVisaErrorAndStaysDisconnected()
        Environment.SetEnvironmentVariable("PSU_VISA_BUS", Nothing)
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   oMain.btnConnCfg.PerformClick()
                   oMain.oConn.btnConnect.PerformClick()
                   Assert.Contains("VI_ERROR_RSRC_NFOUND", oMain.oConn.lblStatus.Text)
                   oMain.oConn.btnOK.PerformClick()
                   Activated(oMain)
                   ' OK and Activated hand control back to the main window, which must still show
                   ' no session.
                   Assert.False(oMain.oConn.bDevConnected)
                   Assert.EndsWith(" Disconnected", oMain.Text)
                   Assert.False(oMain.rangeVoltage.Enabled)
                   oMain.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ConfigOverLanConnectsAndDisablesLanConfig()
        ' The simulator listens on 2268, the port carried by the resource string the dialog
        ' builds.
        Dim oSim As New Simulator(10)
        oSim.Start(2268)
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   oMain.btnConnCfg.PerformClick()
                   OnDialog(Of FrmGPIBCfg)(Sub(oCfg)
                                               ' Only the first and last octets are set; the
                                               ' asserted resource string shows the middle two at
                                               ' 0, giving 127.0.0.1.
                                               oCfg.numIP1.Value = 127
                                               oCfg.numIP4.Value = 1
                                               oCfg.btnOK.PerformClick()
                                           End Sub)
                   oMain.oConn.btnConfig.PerformClick()
                   ' The connection window takes input again once the dialog has gone.
                   Assert.True(WaitFor(Function() oMain.oConn.Enabled))
                   Assert.Equal("TCPIP0::127.0.0.1::2268::SOCKET", oMain.oConn.sResourceString)
                   Connect(oMain)
                   Assert.Equal(2, oMain.oConn.iConnedMode)
                   ' Over LAN the LAN configuration stays disabled while the I/V configuration is
                   ' enabled.
                   Assert.False(oMain.btnLANCfg.Enabled)
                   Assert.True(oMain.btnIVCfg.Enabled)
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub

    <Fact>
    Public Sub ConfigStartsFromTheResourceAndKeepsEditsWhenActivatedAgain()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   oMain.btnConnCfg.PerformClick()
                   ' The user switches to another window and back before OK.
                   OnDialog(Of FrmGPIBCfg)(Sub(oCfg)
                                               oCfg.numUsbCommNo.Value = 3
                                               ' Activated inside the handler stands for the user
                                               ' leaving and coming back; the com number 3 must
                                               ' survive it and give ASRL3::INSTR.
                                               Activated(oCfg)
                                               oCfg.btnOK.PerformClick()
                                           End Sub)
                   oMain.oConn.btnConfig.PerformClick()
                   Assert.Equal("ASRL3::INSTR", oMain.oConn.sResourceString)
                   OnDialog(Of FrmGPIBCfg)(Sub(oCfg)
                                               ' Setting GPIB address 5 switches the resource to
                                               ' GPIB::5::INSTR.
                                               oCfg.rangeGPIBAddr.Value = 5
                                               oCfg.btnOK.PerformClick()
                                           End Sub)
                   oMain.oConn.btnConfig.PerformClick()
                   ' Shown again, the dialog holds that address: OK alone keeps it.
                   OnDialog(Of FrmGPIBCfg)(Sub(oCfg) oCfg.btnOK.PerformClick())
                   oMain.oConn.btnConfig.PerformClick()
                   Assert.Equal("GPIB::5::INSTR", oMain.oConn.sResourceString)
                   ' No Connect follows, so no simulator is needed: only the resource string is
                   ' checked.
                   oMain.oConn.btnOK.PerformClick()
                   oMain.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SetpointsReachThePsuAndReadingsFollowIt()
        Dim oSim As Simulator = StartPsu()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   oMain.rangeVoltage.Value = 5
                   ' Sent is called after every single change, before the next one is made.
                   Sent(oMain)
                   oMain.rangeCurrent.Value = 2
                   Sent(oMain)
                   oMain.rangeOCP.Value = 4
                   Sent(oMain)
                   oMain.rangeResistance.Value = 0.5
                   Sent(oMain)
                   oMain.swOutput.Value = True
                   Sent(oMain)
                   AssertPsu(oSim, "VOLT?", "+5.00")
                   AssertPsu(oSim, "CURR?", "+2.000")
                   AssertPsu(oSim, "CURR:PROT?", "+4.000")
                   AssertPsu(oSim, "RES?", "+0.500")
                   AssertPsu(oSim, "OUTP?", "1")
                   ' 5 V through 0.5 ohm into the 10 ohm load: constant voltage.
                   Assert.True(WaitFor(Function() oMain.txtDispCurr.Text = "+0.476" And oMain.ledCV.Value), oMain.txtDispCurr.Text)
                   Assert.Equal("+4.76", oMain.txtDispVolt.Text)
                   Assert.False(oMain.ledCC.Value)
                   ' Above the current setpoint: constant current.
                   oSim.Handle("CURR 0.3")
                   Assert.True(WaitFor(Function() oMain.ledCC.Value And Not oMain.ledCV.Value))
                   ' The current editor follows a setpoint changed outside the window.
                   Assert.True(WaitFor(Function() oMain.rangeCurrent.Value = 0.3))
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub

    <Fact>
    Public Sub SwitchesReachThePsuAndFollowIt()
        Dim oSim As Simulator = StartPsu()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   oMain.swBleeder.Value = False
                   Sent(oMain)
                   AssertPsu(oSim, "CONF:BLE:STAT?", "0")
                   oMain.swBuzzer.Value = False
                   Sent(oMain)
                   AssertPsu(oSim, "CONF:BEEP:STAT?", "0")
                   oSim.Handle("OUTP 1")
                   Assert.True(WaitFor(Function() oMain.swOutput.Value And oMain.bOutputMode))
                   oMain.swOutput.Value = False
                   Sent(oMain)
                   AssertPsu(oSim, "OUTP?", "0")
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub

    <Fact>
    Public Sub OvpTripShowsTheAlarmAndProtectCleanClearsIt()
        Dim oSim As Simulator = StartPsu()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   Dim sType As String = ""
                   ' The alarm handler is set before the trip and both clears the protection and
                   ' exits; sType stays empty until the alarm has shown.
                   OnDialog(Of frmError)(Sub(oErr)
                                             sType = oErr.lblErrType.Text
                                             oErr.btnProtectClean.PerformClick()
                                             oErr.btnExit.PerformClick()
                                         End Sub)
                   ' VOLT 10 and OUTP 1 go straight to the simulator; lowering OVP to 5 V, below
                   ' the 10 V setpoint, then trips it.
                   oSim.Handle("VOLT 10")
                   oSim.Handle("OUTP 1")
                   oMain.rangeOVP.Value = 5
                   Assert.True(WaitFor(Function() sType <> ""))
                   Assert.Equal("OVP ERROR!", sType)
                   ' After Protect Clean the questionable condition register reads 0, and the trip
                   ' has switched the output off.
                   AssertPsu(oSim, "STAT:QUES:COND?", "0")
                   Assert.True(WaitFor(Function() Not oMain.swOutput.Value))
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub

    <Fact>
    Public Sub OcpAlarmComesBackUntilTheTripIsCleared()
        Dim oSim As Simulator = StartPsu()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   Dim aShown As New List(Of String)
                   ' First Exit alone: the trip stays latched and the alarm shows again.
                   OnDialog(Of frmError)(Sub(oErr)
                                             aShown.Add(oErr.lblErrType.Text)
                                             oErr.btnExit.PerformClick()
                                             ' The second handler is registered from inside the
                                             ' first, after Exit, so it handles only the alarm
                                             ' shown again.
                                             OnDialog(Of frmError)(Sub(oAgain)
                                                                       aShown.Add(oAgain.lblErrType.Text)
                                                                       oAgain.btnProtectClean.PerformClick()
                                                                       oAgain.btnExit.PerformClick()
                                                                   End Sub)
                                         End Sub)
                   oSim.Handle("VOLT 10")
                   oSim.Handle("OUTP 1")
                   ' 10 V into the 10 ohm load draws about 1 A, above the 0.5 A OCP.
                   oMain.rangeOCP.Value = 0.5
                   Assert.True(WaitFor(Function() aShown.Count = 2))
                   Assert.Equal({"OCP ERROR!", "OCP ERROR!"}, aShown)
                   AssertPsu(oSim, "STAT:QUES:COND?", "0")
                   ' A further second of pumping with no third alarm shows that the cleared trip
                   ' stays cleared.
                   Pump(1000)
                   Assert.Equal(2, aShown.Count)
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowClosesTheSession()
        Dim oSim As Simulator = StartPsu()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   oMain.Close()
                   ' Close alone ends the session: the connection reports disconnected and a query
                   ' afterwards returns an empty string.
                   Assert.False(oMain.oConn.bDevConnected)
                   Assert.Equal("", oMain.oConn.getCmd("*IDN?"))
               End Sub)
        oSim.Stop()
    End Sub
End Class
