''' <summary>
''' The About box: the program's name, its version and the firmware version of the connected
''' PSU (empty before the first connect).
''' </summary>
Public Class AboutBoxPSU
    Public oParent As MainForm1

    Private Sub AboutBoxPSU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & oParent.ApplicationVer
        lblFirmware.Text = "Firmware " & oParent.FirmwareVer
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
