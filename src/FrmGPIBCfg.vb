' A dialog that builds a VISA resource string for reaching an instrument over USB or RS-232 serial
' (ASRL), a TCP/IP socket, or GPIB. The caller can pass an existing string to the constructor, and
' on Shown that string is split on "::" to fill the port, IP octet or GPIB address controls. OK
' rebuilds sResourceString from whichever radio button is checked. For RS-232 it also fills
' sComSetting with the serial settings. Each numeric control's AfterChangeValue handler checks its
' own radio button, so editing a value also selects that connection type.
Imports NationalInstruments.VisaNS
Public Class FrmGPIBCfg
    ''' <summary>
    ''' Serves as both input (read on Shown) and output (written on OK); Cancel leaves it unchanged.
    ''' </summary>
    Public sResourceString As String = ""
    Private sBaudrate As String = ""
    Private sStopbits As String = ""
    Private sParity As String = ""
    Private sDatabits As String = ""
    ''' <summary>
    ''' On load, an empty value marks an ASRL string as USB and a non-empty one marks it as RS-232;
    ''' OK clears it unless RS-232 is chosen.
    ''' </summary>
    Public sComSetting As String = ""
    ''' <summary>
    ''' Runs when the dialog is first shown, not on a later activation, so the controls are loaded
    ''' from sResourceString without undoing the user's edits. Setting the numeric values fires
    ''' their AfterChangeValue handlers, which also pick the radio button.
    ''' </summary>
    Private Sub FrmGPIBCfg_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If sResourceString <> "" Then
            Dim aResource() As String, sTemp As String
            Dim aIPAddr() As String, iFind As Integer
            aResource = Split(sResourceString, "::")
            If aResource.Count > 0 Then
                iFind = InStr(aResource(0), "ASRL")
                If iFind > 0 Then
                    ' Mid from position 5 drops the first four characters, so "ASRL3::INSTR" gives
                    ' segment "ASRL3", then "3", and Val gives 3.
                    sTemp = Mid(aResource(0), 5)
                    numUsbCommNo.Value = Val(sTemp)
                    ' USB and RS-232 share the ASRL form, so only sComSetting tells them apart.
                    ' Assigning numUsbCommNo above has already checked rdoUSB through its handler,
                    ' and this line overrides it for RS-232.
                    If sComSetting = "" Then rdoUSB.Checked = True Else rdoRs232.Checked = True
                Else
                    If InStr(aResource(0), "TCPIP") > 0 Then
                        aIPAddr = Split(aResource(1), ".")
                        numIP1.Value = aIPAddr(0)
                        numIP2.Value = aIPAddr(1)
                        numIP3.Value = aIPAddr(2)
                        numIP4.Value = aIPAddr(3)
                        rdoIP.Checked = True
                    Else
                        ' Any first segment without ASRL or TCPIP is treated as GPIB, e.g.
                        ' "GPIB::5::INSTR" gives address 5; Val returns 0 for non-numeric text.
                        rangeGPIBAddr.Value = Val(aResource(1))
                        rdoGPIB.Checked = True
                    End If
                End If

            End If
        End If
    End Sub

    Private Sub FrmGPIBCfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Sub New()
        ' This call is required by the Windows Form Designer.
        MyBase.New()
        InitializeComponent()
    End Sub
    Sub New(ByVal sConnStr As String)
        ' This call is required by the Windows Form Designer.
        MyBase.New()
        ' Stored here and only parsed once the form is shown, after the controls exist.
        sResourceString = sConnStr
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The combo texts are read again here, so the private fields match what is on screen even
        ' if no selection was committed.
        sStopbits = cboStopbits.Text
        sParity = cboParity.Text
        sDatabits = cboDatabits.Text
        sBaudrate = cboBaudrate.Text
        sComSetting = ""
        If rdoUSB.Checked = True Or rdoRs232.Checked = True Then
            ' Port 4 gives "ASRL4::INSTR" for both USB and RS-232.
            Me.sResourceString = (Replace("ASRLXX::INSTR", "XX", numUsbCommNo.Value.ToString))
            If rdoRs232.Checked Then
                ' Order is baud, parity, stop bits, data bits, e.g. "9600,None,1,8".
                Me.sComSetting = sBaudrate + "," + sParity + "," + sStopbits + "," + sDatabits

            End If
        ElseIf rdoIP.Checked = True Then

            Dim sIPAddr As String = numIP1.Value & "." & numIP2.Value & "." & numIP3.Value & "." & numIP4.Value
            sResourceString = Replace("TCPIP0::XX::2268::SOCKET", "XX", sIPAddr)

        Else
            ' Address 5 gives "GPIB::5::INSTR".
            Me.sResourceString = (Replace("GPIB::XX::INSTR", "XX", rangeGPIBAddr.Value.ToString))
        End If
        ' Hide rather than Close, so the caller can still read sResourceString and sComSetting
        ' afterwards.
        ' Under Mono only DialogResult (or Close) ends ShowDialog with the other windows enabled.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Typing in any of the four octet boxes selects the IP connection type.
    ''' </summary>
    Private Sub numIP1_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles numIP1.AfterChangeValue
        rdoIP.Checked = True
    End Sub

    Private Sub numIP2_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles numIP2.AfterChangeValue
        rdoIP.Checked = True
    End Sub

    Private Sub numIP3_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles numIP3.AfterChangeValue
        rdoIP.Checked = True
    End Sub

    Private Sub numIP4_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles numIP4.AfterChangeValue
        rdoIP.Checked = True
    End Sub

    Private Sub numUsbCommNo_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles numUsbCommNo.AfterChangeValue
        rdoUSB.Checked = True
    End Sub

    Private Sub rangeGPIBAddr_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeGPIBAddr.AfterChangeValue
        rdoGPIB.Checked = True
    End Sub

    ''' <summary>
    ''' Selecting the whole current text lets a typed octet replace the old value instead of being
    ''' inserted into it.
    ''' </summary>
    Private Sub numIP1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numIP1.GotFocus
        Dim sValue As String = CStr(numIP1.Value)
        numIP1.Select(0, sValue.Length)
    End Sub

    Private Sub numIP2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numIP2.GotFocus
        Dim sValue As String = CStr(numIP2.Value)
        numIP2.Select(0, sValue.Length)
    End Sub

    Private Sub numIP3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numIP3.GotFocus
        Dim sValue As String = CStr(numIP3.Value)
        numIP3.Select(0, sValue.Length)
    End Sub

    Private Sub numIP4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numIP4.GotFocus
        Dim sValue As String = CStr(numIP4.Value)
        numIP4.Select(0, sValue.Length)
    End Sub

    Private Sub rdoGPIB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoGPIB.CheckedChanged

    End Sub

    Private Sub rdoUSB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoUSB.CheckedChanged
        ' The serial line settings do not apply to USB, so the combos are disabled; this handler
        ' runs on every change of the button's state.
        cboBaudrate.Enabled = False
        cboDatabits.Enabled = False
        cboParity.Enabled = False
        cboParity.Enabled = False
        cboStopbits.Enabled = False
    End Sub

    Private Sub rdoRs232_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRs232.CheckedChanged
        ' Re-enables the serial settings for RS-232, which are then joined into sComSetting on OK.
        cboBaudrate.Enabled = True
        cboDatabits.Enabled = True
        cboParity.Enabled = True
        cboParity.Enabled = True
        cboStopbits.Enabled = True
    End Sub

    Private Sub cboStopbits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStopbits.SelectedIndexChanged

    End Sub

    Private Sub cboStopbits_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStopbits.SelectionChangeCommitted
        ' Keeps the private copy in step with the selection, though OK reads the combo text again
        ' regardless.
        sStopbits = cboStopbits.Text
    End Sub

    Private Sub cboParity_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboParity.SelectionChangeCommitted
        sParity = cboParity.Text
    End Sub

    Private Sub cboDatabits_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDatabits.SelectionChangeCommitted
        sDatabits = cboDatabits.Text
    End Sub

    Private Sub cboBaudrate_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBaudrate.SelectionChangeCommitted
        sBaudrate = cboBaudrate.Text
    End Sub
End Class
