' Shows a dialog describing a power supply fault selected by a numeric code, and lets the user
' clear protection trips. The three-argument constructor stores the parent form, the connection
' and the code, and the Load handler then turns the code into label text. The clear button sends a
' command through the connection, and the exit button returns focus to the parent.
Imports NationalInstruments
Imports NationalInstruments.VisaNS
Imports System.Math
Public Class frmError

    ' Local version of our PSU Connection Manager
    Public oConn As frmVISAConn
    ' Reference to the parent in case of disconnect
    Public oParent As MainForm1
    ' Error message
    Private iMessage As Long = 0


    Private Sub frmError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Codes 1 to 5 get specific text; any other value falls to the software error case,
        ' including the default 0 left by the parameterless constructor.
        Select Case iMessage
            Case 1
                'OVP
                lblErrType.Text = "OVP ERROR!"
                lblErrMsg.Text = "Overvoltage protection has been activated."
            Case 2
                'OCP
                lblErrType.Text = "OCP ERROR!"
                lblErrMsg.Text = "Overcurrent protection has been activated."
            Case 3
                'OTP
                lblErrType.Text = "OTP ERROR!"
                lblErrMsg.Text = "Overvheat protection has been activated."
            Case 4
                'Shutdown
                lblErrType.Text = "Shutdown!"
                lblErrMsg.Text = "The POWER switch was turned off."
            Case 5
                'AC Power OFF
                lblErrType.Text = "AC Power OFF!"
                lblErrMsg.Text = "The POWER switch is off."

            Case Else
                'Software Error
                lblErrType.Text = "Software ERROR!"
                lblErrMsg.Text = "The program happened error."
        End Select

    End Sub

    Public Sub New()
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Load reads iMessage, and the click handlers use oConn and oParent, so all three must be set
    ''' here.
    ''' </summary>
    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn, ByVal iErrorType As Long)
        MyBase.New()
        ' Set Conn VISA Manager
        Me.oParent = oForm
        Me.oConn = oConnection
        Me.iMessage = iErrorType
        InitializeComponent()

    End Sub

    Private Sub btnProtectClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProtectClean.Click
        Select Case iMessage
            ' Only the three protection trips are cleared by command; for codes 4, 5 or any other
            ' the button does nothing.
            Case 1, 2, 3

                '1    OVP ERROR!
                '2    OCP ERROR!
                '3    OTP ERROR!
                oConn.sendCmd("OUTP:PROT:CLE")
        End Select
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' The parent is activated after closing so focus returns to the main form.
        Me.Close()
        oParent.Activate()
    End Sub
End Class
