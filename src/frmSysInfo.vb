''' <summary>
''' System Information: what the PSU says of itself in its *IDN? answer
''' (maker,model,serial,firmware), and the application's version.
''' </summary>
Public Class frmSysInfo
    Public oConn As frmVISAConn
    Public oParent As MainForm1

    Private Sub frmSysInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAppVer.Text = oParent.ApplicationVer
        If oParent.bConnected Then
            Dim aIdn() As String = Split(oConn.getCmd("*IDN?"), ",")
            Dim aLabel() As Label = {lblMaker, lblModel, lblSerial, lblFirmware}
            For i As Integer = 0 To Math.Min(aIdn.Length, aLabel.Length) - 1
                aLabel(i).Text = aIdn(i).Trim
            Next
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Under Mono only DialogResult (or Close) ends ShowDialog with the other windows enabled.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
        oParent.Activate()
    End Sub

    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)
        oParent = oForm
        oConn = oConnection
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
End Class
