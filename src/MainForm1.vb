' Main control window for a power supply. It reaches the instrument only through oConn, using
' getCmd for queries and sendCmd for writes. When the window is reactivated after the connection
' form, DoQryInit loads limits, precisions and states into the controls. TimerQuery then drives
' DoQryTimer, which on each tick either sends the one pending command in txtSendBuffer or runs one
' of eight rotating queries chosen by iCount. The switch and setpoint handlers only fill
' txtSendBuffer, and each ShowDialog call runs with the timer paused and its earlier state
' restored afterwards.
Imports NationalInstruments
Imports NationalInstruments.UI

Public Class MainForm1
    ''' <summary>
    ''' Mirror of oConn.bDevConnected as of the last Activated event. Comparing the two there is how
    ''' a fresh connection is detected.
    ''' </summary>
    Public bConnected As Boolean = False
    ''' <summary>
    ''' Tracks swOutput's value. btnPwrOnCfg reads it to decide whether output must be turned off
    ''' before the power-on dialog opens.
    ''' </summary>
    Public bOutputMode As Boolean = False
    ''' <summary>
    ''' Holds the last raw reply to the questionable-status query from slot 0 of DoQryTimer.
    ''' </summary>
    Public sErrMsg As String = ""
    Public FirmwareVer As String = ""
    Public ApplicationVer As String = "1.2.5.8"
    ''' <summary>
    ''' Poll slot counter. DoQryTimer uses iCount Mod 8 to pick the query, and a tick that sends a
    ''' buffered command leaves it unchanged.
    ''' </summary>
    Dim iCount As Integer = 0
    ''' <summary>
    ''' Created with the form and shared with every dialog. Its bDevConnected flag is the source of
    ''' truth for connection state.
    ''' </summary>
    Public oConn As New frmVISAConn
    Private oPwrConfig As frmPowerCfg
    Private oLanConfig As frmLANCfg
    Private oIVConfig As frmIVCfg
    Private oOutputDelayCfg As frmOutputDelayCfg
    Private oSysInfo As frmSysInfo
    Public oScriptEd As frmScriptEd2
    Public oDataLog As frmDataLog
    ''' <summary>
    ''' Decimal digits derived from each MAX reply in DoQryInit. Editors show one more digit than
    ''' this, and ShowMeasure truncates readings to it. The default of 2 holds until the first
    ''' DoQryInit.
    ''' </summary>
    Dim iVolDigi As Integer = 2, iCurrDigi As Integer = 2, iResDigi As Integer = 2
    ''' <summary>
    ''' False while DoQryInit found an external control source; the setpoint editors then stay
    ''' disabled whenever the controls are enabled again.
    ''' </summary>
    Dim bModeEnable As Boolean = True

    Private Sub initForm()
        ' Each range is built from the device's MIN and MAX replies. Val turns a non-numeric reply
        ' into 0.
        Dim setupRange As New NationalInstruments.UI.Range(Val(oConn.getCmd("VOLT? MIN")), Val(oConn.getCmd("VOLT? MAX")))
        rangeVoltage.Range = setupRange
        setupRange = New NationalInstruments.UI.Range(Val(oConn.getCmd("CURR? MIN")), Val(oConn.getCmd("CURR? MAX")))
        rangeCurrent.Range = setupRange
        setupRange = New NationalInstruments.UI.Range(Val(oConn.getCmd("VOLT:PROT? MIN")), Val(oConn.getCmd("VOLT:PROT? MAX")))
        rangeOVP.Range = setupRange
        setupRange = New NationalInstruments.UI.Range(Val(oConn.getCmd("CURR:PROT? MIN")), Val(oConn.getCmd("CURR:PROT? MAX")))
        rangeOCP.Range = setupRange
        setupRange = New NationalInstruments.UI.Range(Val(oConn.getCmd("RES? MIN")), Val(oConn.getCmd("RES? MAX")))
        rangeResistance.Range = setupRange
        ' Hands the connection to frmIVCfg's default instance before asking it to initialise.
        frmIVCfg.oConn = oConn
        frmIVCfg.InitForm()
    End Sub
    Public Sub menuConnect()
        ' Polling stops while the connection form is open. MainForm1_Activated turns it back on
        ' once the device is connected.
        TimerQuery.Enabled = False
        oConn.oParent = Me
        oConn.Show()
    End Sub
    Private Sub btnConnCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnCfg.Click
        menuConnect()
    End Sub
    Private Sub MainForm1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim bReconnect As Boolean = False
        ' A reconnect is a change in connection state, and DoQryInit only runs on a change to
        ' connected. Reactivating while already connected does not reload limits.
        If bConnected <> oConn.bDevConnected Then
            bReconnect = True
        End If
        bConnected = oConn.bDevConnected
        SetupControlState(bConnected)
        If bConnected And bReconnect Then
            Text = "CYDAREL PSU Application Version:" & ApplicationVer & " Connected"
            DoQryInit()
        End If
        If (bConnected = False) Then
            Text = "CYDAREL PSU Application Version:" & ApplicationVer & " Disconnected"
        End If
        ' Polling runs only while connected, so DoQryTimer is never ticking against a closed
        ' device from here.
        TimerQuery.Enabled = bConnected
    End Sub

    Private Sub MainForm1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The device is closed on both FormClosing and Disposed when bConnected is set. Disposed
        ' then ends the whole application, so secondary windows close too.
        If bConnected Then
            oConn.DevClose()
        End If
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub MainForm1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If bConnected Then
            oConn.DevClose()
        End If
    End Sub

    Private Sub MainForm1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' InitPsuCmd runs first so the command string fields used by the handlers are set before
        ' any control event can fire.
        InitPsuCmd()
        bConnected = False
        SetupControlState(bConnected)
        ' The on-delay editor is set locally: range 0 to 99.99, three decimals, snapped to 0.001
        ' steps.
        Dim setupRange As New NationalInstruments.UI.Range(0, 99.99)
        rangeOnDelay.Range = setupRange
        rangeOnDelay.Value = 99.4
        rangeOnDelay.CoercionMode = NumericCoercionMode.ToInterval
        rangeOnDelay.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(3)
        rangeOnDelay.CoercionInterval = 0.001
        rangeOnDelay.Select(2, 1)
    End Sub

    ''' <summary>
    ''' The controls are enabled only while the device is connected and the data-log window is not
    ''' visible. LAN config is additionally disabled when iConnedMode is 2, and the setpoint editors
    ''' while a control source is external.
    ''' </summary>
    Private Sub SetupControlState(ByVal bConnected As Boolean)
        ' Despite its name, bDataLogVisible is True when there is no data-log window or it is
        ' hidden. This is what allows the controls to be enabled.
        Dim bDataLogVisible As Boolean = True
        If Not (oDataLog Is Nothing) Then
            bDataLogVisible = Not (oDataLog.Visible)
        End If

        btnPwrOnCfg.Enabled = bConnected And bDataLogVisible
        btnLANCfg.Enabled = bConnected And bDataLogVisible
        If bConnected Then
            ' With iConnedMode 2, LAN config stays disabled even when everything else is enabled.
            If oConn.iConnedMode = 2 Then
                btnLANCfg.Enabled = False
            End If
        End If
        btnIVCfg.Enabled = bConnected And bDataLogVisible
        btnSysInfo.Enabled = bConnected And bDataLogVisible
        btnOutputDelayCfg.Enabled = bConnected And bDataLogVisible
        rangeVoltage.Enabled = bConnected And bDataLogVisible And bModeEnable
        rangeCurrent.Enabled = bConnected And bDataLogVisible And bModeEnable
        rangeOVP.Enabled = bConnected And bDataLogVisible And bModeEnable
        rangeOCP.Enabled = bConnected And bDataLogVisible And bModeEnable
        rangeResistance.Enabled = bConnected And bDataLogVisible And bModeEnable
        swOutput.Enabled = bConnected And bDataLogVisible
        swBleeder.Enabled = bConnected And bDataLogVisible
        swBuzzer.Enabled = bConnected And bDataLogVisible
        ' Script editor visibility comes from a user setting, apart from connection state.
        btnScriptEditor.Visible = My.Settings.SeqAcive
        btnScriptEditor.Enabled = bConnected And bDataLogVisible
    End Sub

    ''' <summary>
    ''' Turns a limit string into a decimal digit count. The result is 4 minus the dot position,
    ''' plus 1 if the first character is not a digit, such as a sign. Examples: "+13.125" has its
    ''' dot at index 3 and a leading "+", giving 4-3+1 = 2. "5.1000" gives 3. A string with no dot,
    ''' or a dot at index 0, gives 1.
    ''' </summary>
    Private Function GetPrecision(ByVal s As String, Optional ByVal iType As Integer = 1) As Integer
        Dim vp As String
        Dim iDot As Integer
        Dim iDigit As Integer = 1
        s = s.Trim
        iDot = s.IndexOf(".")
        vp = s.Substring(0, 1)
        If iDot > 0 Then
            iDigit = 4 - iDot + IIf(IsNumeric(vp), 0, 1)
        End If
        Return iDigit
    End Function

    Private Sub DoQryInit()
        Dim tmpsetupRange As NationalInstruments.UI.Range
        Dim sTemp As String
        ' MAX is read into sTemp first because it serves both as the range bound and as the source
        ' of the precision.
        sTemp = oConn.getCmd("VOLT? MAX")
        tmpsetupRange = New NationalInstruments.UI.Range(Val(oConn.getCmd("VOLT? MIN")), Val(sTemp))
        rangeVoltage.Range = tmpsetupRange
        iVolDigi = GetPrecision(sTemp, 1)
        ' Editors show one digit more than GetPrecision returns, with a matching step. With
        ' iVolDigi 2 the format has 3 decimals and the CoercionInterval is 1/10^3 = 0.001.
        rangeVoltage.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(iVolDigi + 1)
        rangeVoltage.CoercionInterval = 1 / Math.Pow(10, iVolDigi + 1)

        sTemp = oConn.getCmd("CURR? MAX")
        tmpsetupRange = New NationalInstruments.UI.Range(Val(oConn.getCmd("CURR? MIN")), Val(sTemp))
        iCurrDigi = GetPrecision(sTemp, 2)
        rangeCurrent.Range = tmpsetupRange
        rangeCurrent.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(iCurrDigi + 1)
        rangeCurrent.CoercionInterval = 1 / Math.Pow(10, iCurrDigi + 1)

        sTemp = oConn.getCmd("VOLT:PROT? MAX")
        tmpsetupRange = New NationalInstruments.UI.Range(Val(oConn.getCmd("VOLT:PROT? MIN")), Val(sTemp))
        rangeOVP.Range = tmpsetupRange
        ' OVP shares the voltage precision, and OCP below shares the current precision, so they
        ' take no precision of their own.
        rangeOVP.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(iVolDigi + 1)
        rangeOVP.CoercionInterval = 1 / Math.Pow(10, iVolDigi + 1)
        ' Protection levels and resistance get their current values here. Voltage and current
        ' setpoints are filled later by timer slots 5 and 6.
        rangeOVP.Value = Val(oConn.getCmd("VOLT:PROT?"))

        sTemp = oConn.getCmd("CURR:PROT? MAX")
        tmpsetupRange = New NationalInstruments.UI.Range(Val(oConn.getCmd("CURR:PROT? MIN")), Val(sTemp))
        rangeOCP.Range = tmpsetupRange
        rangeOCP.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(iCurrDigi + 1)
        rangeOCP.CoercionInterval = 1 / Math.Pow(10, iCurrDigi + 1)
        rangeOCP.Value = Val(oConn.getCmd("CURR:PROT?"))

        sTemp = oConn.getCmd("RES? MAX")
        tmpsetupRange = New NationalInstruments.UI.Range(Val(oConn.getCmd("RES? MIN")), Val(sTemp))
        iResDigi = GetPrecision(sTemp, 2)
        rangeResistance.Range = tmpsetupRange
        rangeResistance.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(iResDigi + 1)
        rangeResistance.CoercionInterval = 1 / Math.Pow(10, iResDigi + 1)
        rangeResistance.Value = oConn.getCmd("RES?")

        ' Switch states count as on only when the reply is exactly "1".
        swOutput.Value = (oConn.getCmd(cmdQryOutp) = "1")
        swBleeder.Value = (oConn.getCmd(cmdQryConfBleederStat) = "1")
        swBuzzer.Value = (oConn.getCmd(cmdQryConfBeepStat) = "1")

        ' Both control-source replies are converted to Integer. A non-zero source means an
        ' external source is in control.
        Dim iCtrlVolt As Integer = oConn.getCmd(cmdQryConfVoltCtrl)
        Dim iCtrlCurr As Integer = oConn.getCmd(cmdQryConfCurrCtrl)
        bModeEnable = True

        If 0 <> iCtrlVolt Then
            bModeEnable = False
        End If
        ' The second check is skipped once the voltage source has already cleared bModeEnable.
        ' Either source being non-zero is enough.
        If bModeEnable Then
            If 0 <> iCtrlCurr Then
                bModeEnable = False
            End If
        End If
        ' Labels name the source per code. A code outside 0 to 3 leaves the previous label text.
        Select Case iCtrlVolt
            Case 0
                rangeLabelVoltage.Text = "Voltage"
            Case 1
                rangeLabelVoltage.Text = "Voltage(Ext-V)"
            Case 2
                rangeLabelVoltage.Text = "Voltage(Ext-R-rising)"
            Case 3
                rangeLabelVoltage.Text = "Voltage(Ext-R-falling)"
        End Select
        iCtrlCurr = oConn.getCmd(cmdQryConfCurrCtrl)
        Select Case iCtrlCurr
            Case 0
                rangeLabelCurrent.Text = "Current"
            Case 1
                rangeLabelCurrent.Text = "Current(Ext-V)"
            Case 2
                rangeLabelCurrent.Text = "Current(Ext-R-rising)"
            Case 3
                rangeLabelCurrent.Text = "Current(Ext-R-falling)"
        End Select
        ' The editors are set here directly. bModeEnable also gates them on later calls to
        ' SetupControlState and DataLogDisable.
        rangeVoltage.Enabled = bModeEnable
        rangeCurrent.Enabled = bModeEnable
        rangeOVP.Enabled = bModeEnable
        rangeOCP.Enabled = bModeEnable
        rangeResistance.Enabled = bModeEnable

    End Sub
    Private Sub DoQryTimer()
        Dim i As Integer
        Dim j As Integer
        Dim iCase As Integer
        Dim sTemp As String
        ' A pending command takes the whole tick. Queries only run when the buffer is empty and
        ' the device is connected.
        If (txtSendBuffer.Text = String.Empty) And (oConn.bDevConnected = True) Then
            iCase = iCount Mod 8
            ' With chkQuery cleared nothing is queried and iCount does not move, so polling
            ' resumes at the same slot.
            If (chkQuery.Checked = True) Then
                Select Case iCase
                    Case 0
                        sErrMsg = oConn.getCmd("STAT:QUES:COND?")
                        ' iCount advances from slot 0 unless a bit that opens the error form is
                        ' set (bits 0, 1, 3, 4, 8, 9, 11 and 12: &H1B1B). Such a bit keeps the
                        ' next tick on slot 0, so the status is re-read after each error dialog
                        ' closes; other bits or a non-numeric reply do not stop the readings.
                        ' Wrapping at 10000 keeps the counter bounded. 10000 is itself slot 0, so
                        ' slot 0 runs twice on the wrap.
                        If Not IsNumeric(sErrMsg) OrElse (CInt(sErrMsg) And &H1B1B) = 0 Then
                            iCount = iCount + 1
                            If (iCount > 10000) Then
                                iCount = 0
                            End If
                        Else
                            ' The status word is decoded bit by bit. Each step takes j Mod 2 as
                            ' the current bit and then shifts. Subtracting the bit first makes the
                            ' division exact, and "\ 4" or "\ 16" skips the bits with no dialog.
                            ' Example: a reply of 9 (bits 0 and 3) opens CallCleanErrForm(1) and
                            ' then CallCleanErrForm(5).
                            j = CInt(sErrMsg)
                            i = j Mod 2
                            If (i = 1) Then
                                CallCleanErrForm(1)
                            End If
                            ' After this step j is the value shifted right 1, so the next bit
                            ' tested is bit 1.
                            j = (j - i) / 2
                            i = j Mod 2
                            If (i = 1) Then
                                CallCleanErrForm(2)
                            End If
                            ' Shifts by 3 bits in total, so bit 2 is skipped and bit 3 is tested.
                            j = (j - i) \ 4
                            i = j Mod 2
                            If (i = 1) Then
                                CallCleanErrForm(5)
                            End If
                            j = (j - i) / 2
                            i = j Mod 2
                            If (i = 1) Then
                                CallCleanErrForm(3)
                            End If
                            ' Steps from bit 4 to bit 8, skipping bits 5 to 7.
                            j = (j - i) \ 16
                            i = j Mod 2
                            If (i = 1) Then
                                CallCleanErrForm(1)
                            End If
                            j = (j - i) / 2
                            i = j Mod 2
                            If (i = 1) Then
                                CallCleanErrForm(2)
                            End If
                            ' Steps from bit 9 to bit 11, skipping bit 10. The final halving then
                            ' tests bit 12.
                            j = (j - i) \ 4
                            i = j Mod 2
                            If (i = 1) Then
                                CallCleanErrForm(4)
                            End If
                            j = (j - i) / 2
                            i = j Mod 2
                            If (i = 1) Then
                                CallCleanErrForm(5)
                            End If
                        End If
                    Case 1
                        ' Measured values are truncated, not rounded, to the precision from
                        ' DoQryInit. Type 1 uses iVolDigi and type 2 uses iCurrDigi.
                        txtDispVolt.Text = ShowMeasure(oConn.getCmd("MEAS:VOLT?"), 1)
                        iCount = iCount + 1
                    Case 2
                        txtDispCurr.Text = ShowMeasure(oConn.getCmd("MEAS:CURR?"), 2)
                        iCount = iCount + 1
                    Case 3
                        ledCV.Value = False
                        ledCC.Value = False
                        sTemp = oConn.getCmd("STAT:OPER:COND?")
                        ' The reply is compared as exact text. 256 lights CV, 1024 lights CC and
                        ' 1280 (both bits) lights both. Any other text, including other bit
                        ' combinations, leaves both off.
                        Select Case sTemp
                            Case "256"
                                ledCV.Value = True
                            Case "1024"
                                ledCC.Value = True
                            Case "1280"
                                ledCV.Value = True
                                ledCC.Value = True
                        End Select
                        iCount = iCount + 1
                    Case 4
                        ' The output switch is resynced from the device, so bOutputMode follows
                        ' changes made on the instrument.
                        swOutput.Value = (oConn.getCmd(cmdQryOutp) = "1")
                        bOutputMode = swOutput.Value
                        iCount = iCount + 1
                    Case 5
                        ' The setpoint editors are overwritten from the device every cycle. A
                        ' local edit stands only until the next pass through slot 5 or 6.
                        rangeVoltage.Value = oConn.getCmd("VOLT?")
                        iCount = iCount + 1
                    Case 6
                        rangeCurrent.Value = oConn.getCmd("CURR?")
                        iCount = iCount + 1
                    Case 7
                        ' ledDLY is lit when either the on delay or the off delay is non-zero.
                        If Val(oConn.getCmd(cmdQryDelOn)) <> 0 Or Val(oConn.getCmd(cmdQryDelOff)) <> 0 Then
                            ledDLY.Value = True
                        Else
                            ledDLY.Value = False
                        End If
                        sTemp = oConn.getCmd(cmdQryOutpMode)
                        ' ledVSR shows output mode 2 and ledISR shows output mode 3. Any other mode
                        ' leaves both off.
                        If Val(sTemp) = "2" Then
                            ledVSR.Value = True
                        Else
                            ledVSR.Value = False
                        End If
                        If Val(sTemp) = "3" Then
                            ledISR.Value = True
                        Else
                            ledISR.Value = False
                        End If
                        iCount = iCount + 1
                End Select
            End If
        Else
            oConn.sendCmd(txtSendBuffer.Text)
            txtSendBuffer.Text = String.Empty
        End If
    End Sub

    Private Sub TimerQuery_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerQuery.Tick
        DoQryTimer()
    End Sub

    Private Sub btnPwrOnCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPwrOnCfg.Click
        Dim bTimerEnb As Boolean = False
        ' The timer's state is saved and restored so a dialog opened while disconnected or not
        ' polling does not start polling on close.
        If TimerQuery.Enabled Then
            bTimerEnb = True
            TimerQuery.Enabled = False
        End If
        ' The dialog form is created on first use and kept, so its state carries across openings.
        ' The LAN, IV, delay and system-info dialogs below follow the same pattern.
        If oPwrConfig Is Nothing Then
            oPwrConfig = New frmPowerCfg(Me, oConn)
        End If
        ' While output is on, the power-on dialog opens only after the user agrees to turn output
        ' off. Answering No skips the dialog.
        If bOutputMode Then
            If MsgBoxResult.Yes = MsgBox("PSU Output mode will Turn OFF!", MsgBoxStyle.YesNo) Then
                swOutput.Value = False
                ' The timer is paused, so the OUTP command that swOutput queued is never polled out
                ' (the menu command replaces it): send it here.
                oConn.sendCmd(cmdSetOutp + "0")
                oPwrConfig.ShowDialog()
            End If
        Else
            oPwrConfig.ShowDialog()
        End If
        TimerQuery.Enabled = bTimerEnb
    End Sub

    Private Sub btnLANCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLANCfg.Click
        Dim bTimerEnb As Boolean = False
        If TimerQuery.Enabled Then
            bTimerEnb = True
            TimerQuery.Enabled = False
        End If
        If oLanConfig Is Nothing Then
            oLanConfig = New frmLANCfg(Me, oConn)
        End If
        oLanConfig.ShowDialog()
        TimerQuery.Enabled = bTimerEnb
    End Sub

    Private Sub btnIVCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIVCfg.Click
        Dim bTimerEnb As Boolean = False
        If TimerQuery.Enabled Then
            bTimerEnb = True
            TimerQuery.Enabled = False
        End If
        If oIVConfig Is Nothing Then
            oIVConfig = New frmIVCfg(Me, oConn)
        End If
        oIVConfig.ShowDialog()
        TimerQuery.Enabled = bTimerEnb
    End Sub

    Private Sub btnOutputDelayCfg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOutputDelayCfg.Click
        Dim bTimerEnb As Boolean = False
        If TimerQuery.Enabled Then
            bTimerEnb = True
            TimerQuery.Enabled = False
        End If
        If oOutputDelayCfg Is Nothing Then
            oOutputDelayCfg = New frmOutputDelayCfg(Me, oConn)
        End If
        oOutputDelayCfg.ShowDialog()
        TimerQuery.Enabled = bTimerEnb
    End Sub

    Private Sub btnSysInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSysInfo.Click
        Dim bTimerEnb As Boolean = False
        If TimerQuery.Enabled Then
            bTimerEnb = True
            TimerQuery.Enabled = False
        End If
        If oSysInfo Is Nothing Then
            oSysInfo = New frmSysInfo(Me, oConn)
        End If
        oSysInfo.ShowDialog()
        TimerQuery.Enabled = bTimerEnb
    End Sub

    ''' <summary>
    ''' A fresh error form is built and disposed for each reported bit, with iMode selecting its
    ''' kind. The modal wait here is why several set bits open one after another in a single tick.
    ''' </summary>
    Private Sub CallCleanErrForm(ByVal iMode As Integer)
        Dim oErrFrm As frmError
        Dim bTimerEnb As Boolean = False
        If TimerQuery.Enabled Then
            bTimerEnb = True
            TimerQuery.Enabled = False
        End If
        oErrFrm = New frmError(Me, oConn, iMode)
        oErrFrm.ShowDialog()
        oErrFrm.Dispose()
        TimerQuery.Enabled = bTimerEnb
    End Sub

    Private Sub swBleeder_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swBleeder.StateChanged
        ' Waits briefly and pumps messages so a due timer tick can send the command already in the
        ' buffer before it is overwritten.
        If txtSendBuffer.Text <> String.Empty Then
            Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
        End If
        txtSendBuffer.Text = cmdSetConfBleederStat + IIf(swBleeder.Value, "1", "0")
    End Sub

    Private Sub swBuzzer_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swBuzzer.StateChanged
        If txtSendBuffer.Text <> String.Empty Then
            Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
        End If
        txtSendBuffer.Text = cmdSetConfBeepStat + IIf(swBuzzer.Value, "1", "0")
    End Sub

    Private Sub swOutput_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swOutput.StateChanged
        If txtSendBuffer.Text <> String.Empty Then
            Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
        End If
        ' This handler queues two commands in a row. The 500 ms sleep plus DoEvents lets a timer
        ' tick send the OUTP command before the display-menu command replaces it in the buffer.
        txtSendBuffer.Text = cmdSetOutp + IIf(swOutput.Value, "1", "0")
        bOutputMode = swOutput.Value
        Threading.Thread.Sleep(500)
        System.Windows.Forms.Application.DoEvents()
        ' The Boolean value is compared against "0", so output off selects menu 3 and output on
        ' selects menu 0.
        If swOutput.Value = "0" Then
            txtSendBuffer.Text = "DISP:MENU:NAME 3"
        Else
            txtSendBuffer.Text = "DISP:MENU:NAME 0"
        End If

    End Sub

    ''' <summary>
    ''' txtSendBuffer is a single-slot outgoing command, and the next timer tick sends it. A command
    ''' still waiting is let out first: after the sleep, DoEvents runs the timer tick that is due.
    ''' </summary>
    Private Sub rangeVoltage_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeVoltage.AfterChangeValue
        If txtSendBuffer.Text <> String.Empty Then
            Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
        End If
        ' The command carries the editor's value in Double.ToString form. The CoercionInterval set
        ' in DoQryInit limits how many decimals it has.
        txtSendBuffer.Text = cmdSetVolt + rangeVoltage.Value.ToString
    End Sub

    Private Sub rangeCurrent_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeCurrent.AfterChangeValue
        If txtSendBuffer.Text <> String.Empty Then
            Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
        End If
        txtSendBuffer.Text = cmdSetCurr + rangeCurrent.Value.ToString
    End Sub

    Private Sub rangeOVP_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeOVP.AfterChangeValue
        If txtSendBuffer.Text <> String.Empty Then
            Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
        End If
        txtSendBuffer.Text = cmdSetVoltProt + rangeOVP.Value.ToString
    End Sub

    Private Sub rangeOCP_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeOCP.AfterChangeValue
        If txtSendBuffer.Text <> String.Empty Then
            Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
        End If
        txtSendBuffer.Text = cmdSetCurrProt + rangeOCP.Value.ToString
    End Sub

    Private Sub rangeResistance_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeResistance.AfterChangeValue
        If txtSendBuffer.Text <> String.Empty Then
            Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
        End If
        txtSendBuffer.Text = cmdSetRes + rangeResistance.Value.ToString
    End Sub

    ''' <summary>
    ''' The About box gets this form as oParent. Like the other dialogs, it runs with polling
    ''' paused.
    ''' </summary>
    Public Sub menuAbout()
        Dim oAbout As New AboutBoxPSU
        Dim bTimerEnb As Boolean = False
        If TimerQuery.Enabled Then
            bTimerEnb = True
            TimerQuery.Enabled = False
        End If
        oAbout.oParent = Me
        oAbout.ShowDialog()
        TimerQuery.Enabled = bTimerEnb
    End Sub
    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        menuAbout()
    End Sub

    Private Sub btnScriptEditor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScriptEditor.Click
        Dim bTimerEnb As Boolean = False
        If TimerQuery.Enabled Then
            bTimerEnb = True
            TimerQuery.Enabled = False
        End If
        If oScriptEd Is Nothing Then
            oScriptEd = New frmScriptEd2(Me, oConn)
        Else
            ' An existing script editor is reused but given the current oConn each time, so it
            ' follows a new connection.
            oScriptEd.oConn = oConn
        End If
        oScriptEd.ShowDialog()
        TimerQuery.Enabled = bTimerEnb
    End Sub

    ''' <summary>
    ''' bFlag = False disables every control. bFlag = True re-enables them only if the device is
    ''' connected, and the setpoint editors only if no control source is external.
    ''' </summary>
    Public Sub DataLogDisable(ByVal bFlag As Boolean)
        ' Unlike SetupControlState, this leaves LAN config enabled even when iConnedMode is 2.
        btnPwrOnCfg.Enabled = bFlag And bConnected
        btnLANCfg.Enabled = bFlag And bConnected
        btnIVCfg.Enabled = bFlag And bConnected
        btnSysInfo.Enabled = bFlag And bConnected
        btnOutputDelayCfg.Enabled = bFlag And bConnected
        btnScriptEditor.Enabled = bFlag And bConnected
        rangeVoltage.Enabled = bFlag And bConnected And bModeEnable
        rangeCurrent.Enabled = bFlag And bConnected And bModeEnable
        rangeOVP.Enabled = bFlag And bConnected And bModeEnable
        rangeOCP.Enabled = bFlag And bConnected And bModeEnable
        rangeResistance.Enabled = bFlag And bConnected And bModeEnable
        swBleeder.Enabled = bFlag And bConnected
        swBuzzer.Enabled = bFlag And bConnected
        swOutput.Enabled = bFlag And bConnected
    End Sub

    Private Sub btnDataLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDataLog.Click
        ' Controls are locked before the data-log window appears. The window is created once and
        ' afterwards only made visible again.
        DataLogDisable(False)
        If oDataLog Is Nothing Then
            oDataLog = New frmDataLog(Me, oConn)
            oDataLog.Show()
        Else
            oDataLog.Visible = True
        End If
    End Sub
    Public Sub New()

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub

    Private Sub rangeVoltage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rangeVoltage.KeyDown, rangeOnDelay.KeyDown
    End Sub

    Private Sub rangeOnDelay_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeOnDelay.AfterChangeValue
    End Sub

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        rangeOnDelay.Visible = True
        Dim sTemp As String
        Dim tmpsetupRange As NationalInstruments.UI.Range
        ' A fixed limit string feeds the on-delay editor. GetPrecision("+13.125") is 2, giving 3
        ' decimals, a 0.001 step and a range of 0 to 13.125.
        sTemp = "+13.125"
        tmpsetupRange = New NationalInstruments.UI.Range(0, Val(sTemp))
        rangeOnDelay.Range = tmpsetupRange
        rangeOnDelay.FormatMode = NationalInstruments.UI.NumericFormatMode.CreateSimpleDoubleMode(GetPrecision(sTemp, 1) + 1)
        rangeOnDelay.CoercionInterval = 1 / Math.Pow(10, GetPrecision(sTemp, 1) + 1)
        ' With the default iVolDigi of 2, this yields "+13.12".
        Dim sTempOut As String = ShowMeasure(sTemp, 1)

    End Sub

    ''' <summary>
    ''' Splits off the first character as the sign and pads the rest with "0000" so there are enough
    ''' digits to cut from. FormatNumber only gives the target length, and the original digits are
    ''' then cut to that length. Example: "+12.3456" with 2 digits becomes sNum "12.34560000" and
    ''' sHead "12.35" (5 characters), so the result is "+12.34". An empty reply is returned
    ''' unchanged.
    ''' </summary>
    Private Function ShowMeasure(ByVal sVal As String, ByVal iType As Integer) As String
        Dim iTemp As Double
        Dim iDigit As Integer
        Dim sSign As String
        Dim sHead As String
        Dim sNum As String

        ShowMeasure = sVal
        If sVal.Length > 0 Then
            iDigit = 1
            sSign = sVal.Substring(0, 1)
            sNum = Mid(sVal, 2) & "0000"
            iTemp = Val(sNum)
            If iType = 1 Then
                iDigit = iVolDigi
            Else
                iDigit = iCurrDigi
            End If
            sHead = FormatNumber(iTemp, iDigit)
            ShowMeasure = sSign & sNum.Substring(0, sHead.Length)
        End If
    End Function

    Private Sub rangeOnDelay_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rangeOnDelay.MouseUp

    End Sub

    Private Sub rangeOnDelay_DownButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles rangeOnDelay.DownButtonClicked, rangeOnDelay.UpButtonClicked

    End Sub
End Class
