''' -----------------------------------------------------------------------------
''' Project	 : PSU
''' Class	 : frmLANCfg
''' 
''' -----------------------------------------------------------------------------
''' <summary>
'''   Class for setting LAN
''' </summary>
''' <remarks>
''' </remarks>
Public Class frmLANCfg

    ''' <summary>
    ''' The instance variable for PSU VISA COnnection
    ''' </summary>
    ''' <remarks></remarks>
    Public oConn As frmVISAConn

    ''' <summary>
    ''' The instance variable for parent form
    ''' </summary>
    ''' <remarks></remarks>
    Public oParent As Object

    ''' <summary>
    ''' The flag for loading in first place
    ''' </summary>
    ''' <remarks></remarks>
    Private bLoadFirst As Boolean = True

    ''' <summary>
    ''' Last values read from or sent to the instrument. Escape and the output-mode checks restore
    ''' the controls from these.
    ''' </summary>
    Dim sMACAddr As String 'cmdQryCommLanMac
    Dim sHostName As String 'cmdSetCommLanHost

    Dim iLanEnable As Integer     'cmdSetCommLanLaen
    Dim iLanDHCP As Integer
    Dim sIPAddr As String
    Dim sSubnetMask As String
    Dim sGateway As String
    Dim sDNS As String
    Dim iSocket As Integer
    Dim iWeb As Integer
    Dim iPassword As Integer
    Dim sPassword As String = ""

    ''' <summary>
    ''' Construction for the form for setting LAN
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Construction for the form for setting LAN
    ''' </summary>
    ''' <param name="oForm">The parent form</param>
    ''' <param name="oConnection">The PSU VISA Connection</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)

        ' These are set before InitializeComponent so they are in place before any designer-raised
        ' event.
        oParent = oForm
        oConn = oConnection
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Keeping all values in LAN settings
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DoKeepSetting()
        sMACAddr = txtMACAddr.Text   'cmdQryCommLanMac
        sHostName = txtHostName.Text 'cmdSetCommLanHost
        ' IIf returns Object, which is converted back to Integer: 1 for enabled, 0 for disabled.
        iLanEnable = IIf(rdoLanEnable.Checked = True, 1, 0) 'cmdSetCommLanLaen
        iLanDHCP = IIf(rdoDHCPEnable.Checked = True, 1, 0)
        sIPAddr = txtIPAddr.Text
        sSubnetMask = txtSubnetMask.Text
        sGateway = txtGateway.Text
        sDNS = txtDNS.Text
        iSocket = IIf(rdoSocketEnable.Checked = True, 1, 0)
        iWeb = IIf(rdoWebEnable.Checked = True, 1, 0)
        iPassword = IIf(rdoPasswordEnable.Checked = True, 1, 0)
        sPassword = txtPassword.Text

    End Sub

    ''' <summary>
    ''' Initialize all values in Form 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DoQryInit()
        ' Nothing is read without a connection, and the controls keep their designer defaults.
        If oParent.bConnected = True Then
            txtMACAddr.Text = oConn.getCmd(cmdQryCommLanMac)
            txtHostName.Text = oConn.getCmd(cmdQryCommLanHost)

            ' The reply is converted to Integer. Values other than 0 or 1 leave the radio buttons
            ' in their current state, which is Enable on first load.
            iLanEnable = oConn.getCmd(cmdQryCommEnableLan)
            Select Case iLanEnable
                Case 1
                    rdoLanEnable.Checked = True
                Case 0
                    rdoLanDisable.Checked = True
            End Select

            iLanDHCP = oConn.getCmd(cmdQryCommLanDhcp)
            Select Case iLanDHCP
                Case 1
                    rdoDHCPEnable.Checked = True
                Case 0
                    rdoDHCPDisable.Checked = True
            End Select

            ' The password itself is never read back, so its box starts empty.
            txtIPAddr.Text = oConn.getCmd(cmdQryCommLanIpad)
            txtSubnetMask.Text = oConn.getCmd(cmdQryCommLanSmas)
            txtGateway.Text = oConn.getCmd(cmdQryCommLanGate)
            txtDNS.Text = oConn.getCmd(cmdQryCommLanDns)

            iSocket = oConn.getCmd(cmdQryCommEnableSock)
            Select Case iSocket
                Case 1
                    rdoSocketEnable.Checked = True
                Case 0
                    rdoSocketDisable.Checked = True
            End Select

            iWeb = oConn.getCmd(cmdQryCommEnableWeb)
            Select Case iWeb
                Case 1
                    rdoWebEnable.Checked = True
                Case 0
                    rdoWebDisable.Checked = True
            End Select

            iPassword = oConn.getCmd(cmdQryCommLanWebPact)
            Select Case iPassword
                Case 1
                    rdoPasswordEnable.Checked = True
                Case 0
                    rdoPasswordDisable.Checked = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Load Form and doing the Initialization for all settings of LAN
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmLANCfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnRefresh.Enabled = False
        ' Refresh is only usable when a connection existed at load time.
        If oParent.bConnected = True Then
            btnRefresh.Enabled = True
            DoQryInit()
            ' Snapshot after reading, so Escape restores the instrument's values rather than the
            ' designer defaults.
            DoKeepSetting()
        End If

    End Sub

    ''' <summary>
    ''' Re-inital the setting value
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' No new snapshot is taken here, so Escape still restores the values kept at load.
        DoQryInit()
    End Sub

    ''' <summary>
    ''' For clicking OK.  Then closing form and backing to MainForm of PSUAPP
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Hiding keeps this instance and its connection. Load runs only on the first Show, so a
        ' later Show does not re-read the instrument unless Refresh is pressed.
        ' Under Mono only DialogResult (or Close) ends ShowDialog with the other windows enabled.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
        ' oParent is typed Object, so Activate, bConnected and bOutputMode are resolved at run
        ' time.
        oParent.Activate()
    End Sub

    ''' <summary>
    ''' Doing setting according the KeyCode detected by keyboard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtMACAddr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMACAddr.KeyDown
        doSetting(cmdSetCommLanMac, txtMACAddr, sMACAddr, e)
    End Sub

    ''' <summary>
    ''' Changing the variable when the value is changed.  
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoLanEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLanEnable.CheckedChanged
        ' Setting Checked from code (DoQryInit, or the reset below) also raises this event. This
        ' guard stops the values read during Load from being sent back, because the form is not
        ' yet visible then. A Refresh while shown does pass the guard.
        ' CheckedChanged fires both when this button is checked and when its partner unchecks it;
        ' only the checked one sends. In output mode both reset from the kept value. The same
        ' holds for every radio handler below.
        If Me.Visible = True And (rdoLanEnable.Checked Or oParent.bOutputMode) Then
            If Not oParent.bOutputMode Then
                oConn.sendCmd(cmdSetCommEnableLan & " 1,LAN")
                iLanEnable = 1
            Else
                ' In output mode nothing goes out. The button is reset from the kept value so the
                ' display keeps matching the instrument.
                rdoLanEnable.Checked = (iLanEnable = 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the variable when the value is changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoLanDisable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLanDisable.CheckedChanged
        If Me.Visible = True And (rdoLanDisable.Checked Or oParent.bOutputMode) Then
            If Not oParent.bOutputMode Then
                oConn.sendCmd(cmdSetCommEnableLan & " 0,LAN")
                iLanEnable = 0
            Else
                rdoLanDisable.Checked = (iLanEnable = 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the variable when the value is changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoDHCPEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDHCPEnable.CheckedChanged
        If Me.Visible = True And (rdoDHCPEnable.Checked Or oParent.bOutputMode) Then
            If Not oParent.bOutputMode Then
                oConn.sendCmd(cmdSetCommLanDhcp & " 1")
                iLanDHCP = 1
            Else
                rdoDHCPEnable.Checked = (iLanDHCP = 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the variable when the value is changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoDHCPDisable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDHCPDisable.CheckedChanged
        If Me.Visible = True And (rdoDHCPDisable.Checked Or oParent.bOutputMode) Then
            If Not oParent.bOutputMode Then
                oConn.sendCmd(cmdSetCommLanDhcp & " 0")
                iLanDHCP = 0
            Else
                rdoDHCPDisable.Checked = (iLanDHCP = 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Doing setting according the KeyCode detected by keyboard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtHostName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHostName.KeyDown
        doSetting(cmdSetCommLanHost, txtHostName, sHostName, e)
    End Sub

    ''' <summary>
    ''' Doing setting according the KeyCode detected by keyboard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtIPAddr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIPAddr.KeyDown
        doSetting(cmdSetCommLanIpad, txtIPAddr, sIPAddr, e)
    End Sub

    ''' <summary>
    ''' Doing setting according the KeyCode detected by keyboard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtSubnetMask_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubnetMask.KeyDown
        doSetting(cmdSetCommLanSmas, txtSubnetMask, sSubnetMask, e)
    End Sub

    ''' <summary>
    ''' Doing setting according the KeyCode detected by keyboard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtGateway_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGateway.KeyDown
        doSetting(cmdSetCommLanGate, txtGateway, sGateway, e)
    End Sub

    ''' <summary>
    ''' Doing setting according the KeyCode detected by keyboard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtDNS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDNS.KeyDown
        doSetting(cmdSetCommLanDns, txtDNS, sDNS, e)
    End Sub

    ''' <summary>
    ''' Changing the variable when the value is changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoSocketEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSocketEnable.CheckedChanged
        If Me.Visible = True And (rdoSocketEnable.Checked Or oParent.bOutputMode) Then
            If Not oParent.bOutputMode Then
                oConn.sendCmd(cmdSetCommEnableSock & " 1")
                iSocket = 1
            Else
                rdoSocketEnable.Checked = (iSocket = 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the variable when the value is changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoSocketDisable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSocketDisable.CheckedChanged
        If Me.Visible = True And (rdoSocketDisable.Checked Or oParent.bOutputMode) Then
            If Not oParent.bOutputMode Then
                oConn.sendCmd(cmdSetCommEnableSock & " 0")
                iSocket = 0
            Else
                rdoSocketDisable.Checked = (iSocket = 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the variable when the value is changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoWebEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoWebEnable.CheckedChanged
        If Me.Visible = True And (rdoWebEnable.Checked Or oParent.bOutputMode) Then
            If Not oParent.bOutputMode Then
                oConn.sendCmd(cmdSetCommEnableWeb & " 1")
                iWeb = 1
            Else
                rdoWebEnable.Checked = (iWeb = 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the variable when the value is changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoWebDisable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoWebDisable.CheckedChanged
        If Me.Visible = True And (rdoWebDisable.Checked Or oParent.bOutputMode) Then
            If Not oParent.bOutputMode Then
                oConn.sendCmd(cmdSetCommEnableWeb & " 0")
                iWeb = 0
            Else
                rdoWebDisable.Checked = (iWeb = 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the variable when the value is changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoPasswordEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPasswordEnable.CheckedChanged
        If Me.Visible = True And (rdoPasswordEnable.Checked Or oParent.bOutputMode) Then
            If Not oParent.bOutputMode Then
                oConn.sendCmd(cmdSetCommLanWebPact & " 1")
                iPassword = 1
            Else
                rdoPasswordEnable.Checked = (iPassword = 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the variable when the value is changed.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoPasswordDisable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPasswordDisable.CheckedChanged
        If Me.Visible = True And (rdoPasswordDisable.Checked Or oParent.bOutputMode) Then
            If Not oParent.bOutputMode Then
                oConn.sendCmd(cmdSetCommLanWebPact & " 0")
                iPassword = 0
            Else
                rdoPasswordDisable.Checked = (iPassword = 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Doing setting according the KeyCode detected by keyboard
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        doSetting(cmdSetCommLanWebPass, txtPassword, sPassword, e)
    End Sub

    ''' <summary>
    ''' Doing setting for according value when the Return Key is pressed. Then the value is changed immediately from PSU
    ''' </summary>
    ''' <param name="sCmd"></param>
    ''' <param name="txtBox"></param>
    ''' <param name="sOld"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub doSetting(ByVal sCmd As String, ByRef txtBox As Object, ByRef sOld As String, ByVal e As Windows.Forms.KeyEventArgs)
        ' txtBox is typed Object, so Text, Trim and BackColor are late-bound. The call works with
        ' both TextBox and MaskedTextBox.
        Dim bRtn As Boolean
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Return
                If Not oParent.bOutputMode Then
                    ' The address boxes (IP, mask, gateway, DNS) must pass the four-octet check
                    ' before they are sent; host name, MAC and password take any text.
                    If sCmd = cmdSetCommLanIpad Or sCmd = cmdSetCommLanSmas Or sCmd = cmdSetCommLanGate Or sCmd = cmdSetCommLanDns Then 'For valid IP address
                        bRtn = chkIPFmt(txtBox.Text)
                        If bRtn Then
                            ' Addresses go out trimmed and wrapped in double quotes. If the check
                            ' fails, nothing is sent and the box stays yellow.
                            oConn.sendCmd(sCmd + """" + txtBox.Text.trim + """") 'Use Trim function to remove the leading & trailing white space, tabs, carriage returns, etc.
                            sOld = txtBox.Text
                        Else
                            Exit Sub
                        End If
                    Else 'valid for non-IP address
                        ' Other text is sent as typed, with no quotes and no trimming, straight
                        ' after the command.
                        oConn.sendCmd(sCmd + txtBox.Text)
                        sOld = txtBox.Text
                    End If
                Else
                    ' While the output mode flag is set, Enter sends nothing and puts back the
                    ' kept value.
                    txtBox.Text = sOld
                End If
                ' White marks the box as settled. Yellow, set for any other key, marks an edit not
                ' yet sent.
                txtBox.BackColor = Color.White

            Case Keys.Escape
                ' Escape restores the value passed in as sOld. That is the one kept by
                ' DoKeepSetting, or by a later assignment to the same field.
                txtBox.Text = sOld
                txtBox.BackColor = Color.White
            Case Else
                txtBox.BackColor = Color.Yellow
        End Select
    End Sub

    ''' <summary>
    ''' Checked the format of IP address
    ''' </summary>
    ''' <param name="sAddr">the format string of IP address</param>
    ''' <returns>True for correct iP address.  False for incorrect IP address</returns>
    ''' <remarks></remarks>
    Private Function chkIPFmt(ByVal sAddr As String) As Boolean
        Dim vAddr() As String
        Dim iPos As Integer
        Dim iVal As Integer
        chkIPFmt = True
        vAddr = Split(sAddr, ".")
        If vAddr.Count = 4 Then
            For iPos = 0 To 3
                ' Each bad part shows its own message box, so one entry can raise up to four. An
                ' empty part, as in "10..0.1", is not numeric.
                If IsNumeric(vAddr(iPos)) Then
                    iVal = vAddr(iPos)
                    If iVal < 0 Or iVal > 255 Then
                        ' Once False, the result stays False for the remaining parts.
                        chkIPFmt = chkIPFmt And False
                        MsgBox("Each one of IP,Mask,Gateway,DNS value must be between 0 and 255!")
                    End If
                Else
                    chkIPFmt = chkIPFmt And False
                    MsgBox("IP,Mask,Gateway,DNS need numbers format")
                End If
            Next
        Else
            chkIPFmt = False
            MsgBox("IP,Mask,Gateway,DNS need 4 numbers. Each of value is between 0 and 255!")
        End If
    End Function

End Class
