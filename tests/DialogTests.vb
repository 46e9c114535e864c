Imports PsuSim

''' <summary>The configuration dialogs, opened from the main window against the simulated PSU.</summary>
Public Class DialogTests
    ''' <summary>
    ''' OUTP:DEL:ON 1.5 is set on the simulator before the window opens, so the 1.5 read from the
    ''' on-delay editor can only have come from the PSU.
    ''' </summary>
    <Fact>
    Public Sub OutputDelayConfigReadsAndSendsTheDelays()
        Dim oSim As Simulator = StartPsu()
        oSim.Handle("OUTP:DEL:ON 1.5")
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   Dim dShown As Double
                   ' The dialog handler is set up before the button click that opens the dialog,
                   ' and the dShown it captures is checked only after that click has returned.
                   OnDialog(Of frmOutputDelayCfg)(Sub(oDlg)
                                                      dShown = oDlg.rangeOnDelay.Value
                                                      oDlg.rangeOffDelay.Value = 2.25
                                                      oDlg.btnOK.PerformClick()
                                                  End Sub)
                   oMain.btnOutputDelayCfg.PerformClick()
                   Assert.Equal(1.5, dShown)
                   ' The 2.25 typed into the off-delay editor reads back from the simulator as
                   ' +2.25 once OK has been clicked.
                   AssertPsu(oSim, "OUTP:DEL:OFF?", "+2.25")
                   ' Back from the dialog the main window polls again: a delay lights DLY.
                   Assert.True(oMain.Enabled)
                   Assert.True(WaitFor(Function() oMain.ledDLY.Value))
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub

    <Fact>
    Public Sub IVConfigReadsAndSendsModeAndSlewRates()
        Dim oSim As Simulator = StartPsu()
        ' CCHS is set on the simulator first, so optCCHS showing checked proves the dialog read
        ' the mode from the PSU.
        oSim.Handle("OUTP:MODE CCHS")
        ' The falling voltage slew rate gets an empty reply; the dialog opens all the same.
        CType(GetType(Simulator).GetField("oNum", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(oSim), System.Collections.IDictionary).Remove("VOLT:SLEW:FALL")
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   Dim bCCHS As Boolean
                   OnDialog(Of frmIVCfg)(Sub(oDlg)
                                             bCCHS = oDlg.optCCHS.Checked
                                             ' Choosing CVLS is expected to read back as mode 2
                                             ' below, and the 1.234 slew rate as +1.234, with
                                             ' three decimals.
                                             oDlg.optCVLS.Checked = True
                                             oDlg.rangeVolSlewUp.Value = 1.234
                                             oDlg.btnOK.PerformClick()
                                         End Sub)
                   oMain.btnIVCfg.PerformClick()
                   Assert.True(bCCHS)
                   AssertPsu(oSim, "OUTP:MODE?", "2")
                   AssertPsu(oSim, "VOLT:SLEW:RIS?", "+1.234")
                   ' Reading the PSU's limits into the editors sends none of their edges back.
                   AssertPsu(oSim, "CURR:SLEW:FALL?", "+9.999")
                   ' Mode 2 lights VSR.
                   Assert.True(WaitFor(Function() oMain.ledVSR.Value))
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub

    ''' <summary>
    ''' One dialog session checks three things: Enter sends a box's text, Escape brings back the
    ''' last value that box held, and the LAN Disable option sends only its own command.
    ''' </summary>
    <Fact>
    Public Sub LanConfigSendsWithEnterAndEscapeBringsBackEachBoxsOwnValue()
        Dim oSim As Simulator = StartPsu()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   Dim sRead, sIPAfterEscape, sHostAfterEscape As String, aSent() As String = Nothing
                   OnDialog(Of frmLANCfg)(Sub(oDlg)
                                              sRead = oDlg.txtIPAddr.Text
                                              oDlg.txtIPAddr.Text = "10.0.0.7"
                                              Key(oDlg.txtIPAddr, Keys.Enter)
                                              oDlg.txtIPAddr.Text = "10.0.0.99"
                                              Key(oDlg.txtIPAddr, Keys.Escape)
                                              sIPAfterEscape = oDlg.txtIPAddr.Text
                                              ' The host box is edited and escaped on its own; it
                                              ' must come back to its own read value, psu-sim, not
                                              ' to the IP box's.
                                              oDlg.txtHostName.Text = "other"
                                              Key(oDlg.txtHostName, Keys.Escape)
                                              sHostAfterEscape = oDlg.txtHostName.Text
                                              oDlg.rdoDHCPEnable.Checked = True
                                              ' Received is replaced just before the Disable
                                              ' click, so aSent holds only what reached the
                                              ' simulator from this point on, and an Enable
                                              ' command in it could only come from that click.
                                              oSim.Received = New List(Of String)
                                              oDlg.rdoLanDisable.Checked = True
                                              AssertPsu(oSim, "SYST:COMM:ENAB? LAN", "0")
                                              aSent = oSim.Received.ToArray()
                                              oDlg.btnOK.PerformClick()
                                          End Sub)
                   oMain.btnLANCfg.PerformClick()
                   Assert.Equal("127.0.0.1", sRead)
                   AssertPsu(oSim, "SYST:COMM:LAN:IPAD?", "10.0.0.7")
                   Assert.Equal("10.0.0.7", sIPAfterEscape)
                   Assert.Equal("psu-sim", sHostAfterEscape)
                   AssertPsu(oSim, "SYST:COMM:LAN:DHCP?", "1")
                   ' Disable sends its own command only, not Enable's as well.
                   Assert.DoesNotContain("SYST:COMM:ENAB 1,LAN", aSent)
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub

    <Fact>
    Public Sub PowerOnConfigTurnsTheOutputOffAndSetsTheControlSource()
        Dim oSim As Simulator = StartPsu()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   Connect(oMain)
                   ' The output is switched on in the simulator after connecting, and WaitFor
                   ' gives the main window time to see it through bOutputMode before the dialog
                   ' opens.
                   oSim.Handle("OUTP 1")
                   Assert.True(WaitFor(Function() oMain.bOutputMode))
                   Dim bLocal As Boolean
                   ' A Yes answer is queued for the message box before the click; the test then
                   ' expects the output to read back as off.
                   OnMessageBox("Yes")
                   OnDialog(Of frmPowerCfg)(Sub(oDlg)
                                                ' Both 0 options checked is what the dialog reads
                                                ' from the started simulator; choosing optVolt1 is
                                                ' expected to read back as control source 1.
                                                bLocal = oDlg.optVolt0.Checked And oDlg.optCurr0.Checked
                                                oDlg.optVolt1.Checked = True
                                                oDlg.btnOK.PerformClick()
                                            End Sub)
                   oMain.btnPwrOnCfg.PerformClick()
                   Assert.True(bLocal)
                   AssertPsu(oSim, "CONF:VOLT:CTRL?", "1")
                   AssertPsu(oSim, "OUTP?", "0")
                   ' Reconnected, the main window shows the source and locks the editors.
                   oMain.btnConnCfg.PerformClick()
                   ' The session is dropped through the connection window and the main window
                   ' activated, the same steps a user takes, before Connect opens a new session.
                   oMain.oConn.btnDisconnect.PerformClick()
                   oMain.oConn.btnOK.PerformClick()
                   Activated(oMain)
                   Connect(oMain)
                   ' Voltage(Ext-V) follows from control source 1 set above; with source 0 a
                   ' connect shows the plain label Voltage, as the connect test checks.
                   Assert.Equal("Voltage(Ext-V)", oMain.rangeLabelVoltage.Text)
                   Assert.False(oMain.rangeVoltage.Enabled)
                   ' Back from another window they stay locked.
                   Activated(oMain)
                   Assert.False(oMain.rangeVoltage.Enabled)
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub

    <Fact>
    Public Sub SystemInformationAndAboutShowThePsuAndTheProgram()
        Dim oSim As Simulator = StartPsu()
        Ui.Run(Sub()
                   Dim oMain As MainForm1 = StartMain()
                   ' sFirmwareBefore starts empty and is filled inside the handler; before any
                   ' connection the About box shows the word Firmware with nothing after it.
                   Dim sFirmwareBefore As String = ""
                   OnDialog(Of AboutBoxPSU)(Sub(oAbout)
                                                sFirmwareBefore = oAbout.lblFirmware.Text
                                                oAbout.btnOK.PerformClick()
                                            End Sub)
                   oMain.btnAbout.PerformClick()
                   Assert.Equal("Firmware ", sFirmwareBefore)
                   Connect(oMain)
                   Dim aInfo() As String = Nothing
                   OnDialog(Of frmSysInfo)(Sub(oDlg)
                                               aInfo = {oDlg.lblMaker.Text, oDlg.lblModel.Text, oDlg.lblSerial.Text, oDlg.lblFirmware.Text, oDlg.lblAppVer.Text}
                                               oDlg.btnOK.PerformClick()
                                           End Sub)
                   oMain.btnSysInfo.PerformClick()
                   Assert.Equal({"SIMULATED", "PSU30-5", "SN000001", "1.00", "1.2.5.8"}, aInfo)
                   Dim sVersion As String = "", sFirmware As String = ""
                   OnDialog(Of AboutBoxPSU)(Sub(oAbout)
                                                sVersion = oAbout.lblVersion.Text
                                                sFirmware = oAbout.lblFirmware.Text
                                                oAbout.btnOK.PerformClick()
                                            End Sub)
                   ' Opened again after connecting, the About box now carries the firmware read
                   ' from the PSU.
                   oMain.btnAbout.PerformClick()
                   Assert.Equal("Version 1.2.5.8", sVersion)
                   Assert.Equal("Firmware 1.00", sFirmware)
                   oMain.Close()
               End Sub)
        oSim.Stop()
    End Sub
End Class
