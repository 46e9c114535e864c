Imports NationalInstruments.VisaNS
''' <summary>
''' The PSU connection: opens the VISA resource, and every dialog sends and queries through it.
''' MainForm1 shows it modeless each time Connect Config is pressed, so it hides rather than
''' closes.
''' </summary>
Public Class frmVISAConn
    Public oParent As MainForm1
    Public bDevConnected As Boolean = False
    ''' <summary>
    ''' 0 GPIB, 1 USB (ASRL), 2 LAN (TCPIP), the order of FrmGPIBCfg's buttons.
    ''' </summary>
    Public iConnedMode As Integer = 0
    Public sResourceString As String = "GPIB::1::INSTR"
    Private oSession As MessageBasedSession

    ''' <summary>
    ''' Queries the PSU and returns the reply without its line end; a failed query gives "".
    ''' </summary>
    Public Function getCmd(ByVal sCmd As String) As String
        Try
            Return oSession.Query(sCmd).TrimEnd(vbCr, vbLf)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Sub sendCmd(ByVal sCmd As String)
        Try
            oSession.Write(sCmd)
        Catch ex As Exception
            lblStatus.Text = ex.Message
        End Try
    End Sub

    Public Sub DevClose()
        If Not (oSession Is Nothing) Then
            oSession.Dispose()
            oSession = Nothing
        End If
        bDevConnected = False
        lblStatus.Text = "Disconnected"
    End Sub

    Private Sub btnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfig.Click
        Dim oCfg As New FrmGPIBCfg(sResourceString)
        oCfg.ShowDialog()
        sResourceString = oCfg.sResourceString
        lblResource.Text = sResourceString
        oCfg.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the resource and asks *IDN?; only an answer counts as connected. The fourth field of
    ''' the answer is the firmware version.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        Dim sIdn As String
        DevClose()
        Try
            oSession = ResourceManager.GetLocalManager().Open(sResourceString)
        Catch ex As VisaException
            lblStatus.Text = ex.Message
            Exit Sub
        End Try
        sIdn = getCmd("*IDN?")
        If sIdn = "" Then
            DevClose()
            lblStatus.Text = "No answer from " & sResourceString
            Exit Sub
        End If
        bDevConnected = True
        If sResourceString.StartsWith("ASRL") Then
            iConnedMode = 1
        ElseIf sResourceString.StartsWith("TCPIP") Then
            iConnedMode = 2
        Else
            iConnedMode = 0
        End If
        Dim aIdn() As String = Split(sIdn, ",")
        If aIdn.Length > 3 Then
            oParent.FirmwareVer = aIdn(3)
        End If
        lblStatus.Text = "Connected: " & sIdn
    End Sub

    Private Sub btnDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnect.Click
        DevClose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Hide()
        oParent.Activate()
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        lblResource.Text = sResourceString
    End Sub
End Class
