Public Class frmOutputDelayCfg
    Public oConn As frmVISAConn
    Public oParent

    Private sOnDelay As String = "0"
    Private sOffDelay As String = "0"

    Public ReadOnly Property bDlyFlag() As Boolean
        Get
            ' This reflects the last queried values, or those kept when OK was pressed.
            ' Val turns a non-numeric reply into 0, which counts as no delay.
            If (Val(sOnDelay) <> 0) Or (Val(sOffDelay) <> 0) Then
                bDlyFlag = True
            Else
                bDlyFlag = False
            End If
        End Get
    End Property

    Private Sub frmOutputDelayCfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnRefresh.Enabled = False

        ' oParent is late-bound, so bConnected is resolved at run time.
        If oParent.bConnected Then
            btnRefresh.Enabled = True
            DoQryInit()
        End If

    End Sub

    Private Sub DoQryInit()
        Dim myRange As NationalInstruments.UI.Range

        'set Delayon values


        If oParent.bConnected Then


            ' Val reads the leading number of each MIN/MAX reply.
            myRange = New NationalInstruments.UI.Range(Val(oConn.getCmd(cmdQryDelOn & " MIN")), Val(oConn.getCmd(cmdQryDelOn & " MAX")))
            ' The range is set before the value. The box coerces out-of-range values to its range,
            ' so a reply outside the old range would otherwise be clipped.
            rangeOnDelay.Range = myRange
            sOnDelay = oConn.getCmd(cmdQryDelOn)
            rangeOnDelay.Value = sOnDelay


            myRange = New NationalInstruments.UI.Range(Val(oConn.getCmd(cmdQryDelOff & " MIN")), Val(oConn.getCmd(cmdQryDelOff & " MAX")))
            rangeOffDelay.Range = myRange
            sOffDelay = oConn.getCmd(cmdQryDelOff)
            rangeOffDelay.Value = sOffDelay

        End If

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        DoQryInit()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The form is hidden, not closed, so the same instance and its values can be shown again.
        ' The boxes' values, sent as they changed, are kept for bDlyFlag.
        DoKeepSetting()
        ' Under Mono only DialogResult (or Close) ends ShowDialog with the other windows enabled.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
        oParent.Activate()
    End Sub

    Private Sub rangeOnDelay_AfterChangeValue(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeOnDelay.AfterChangeValue
        oConn.sendCmd(cmdSetDelOn & Me.rangeOnDelay.Value.ToString)
    End Sub

    Private Sub rangeOffDelay_AfterChangeValue(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeOffDelay.AfterChangeValue
        oConn.sendCmd(cmdSetDelOff & Me.rangeOffDelay.Value.ToString)
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)

        Me.oParent = oForm
        Me.oConn = oConnection

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    Private Sub DoKeepSetting()


        sOnDelay = rangeOnDelay.Value
        sOffDelay = rangeOffDelay.Value

    End Sub
End Class
