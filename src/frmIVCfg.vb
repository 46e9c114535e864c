''' <summary>
''' Shows and edits a power supply's output mode and its voltage and current slew rates over the
''' VISA connection held in oConn. Loading and Refresh query the instrument, filling the four option
''' buttons and four numeric boxes, whose range limits also come from the instrument. After that,
''' each user change is sent straight back to the instrument by the control's event handler. The
''' text fields keep the last known settings: DoKeepSetting captures them at load, and every handler
''' updates its own. ReloadOutputMode can restore the option buttons from the saved mode code.
''' </summary>
Public Class frmIVCfg
    Public oConn As frmVISAConn
    Public oParent As MainForm1
    ''' <summary>
    ''' Holds the code "0" to "3" after DoKeepSetting or an option handler, but the raw instrument
    ''' reply after DoQryInit.
    ''' </summary>
    Dim sOutpMode As String
    Dim sVolSlewUp As String
    Dim sVolSlewDown As String
    Dim sCurrSlewUp As String
    Dim sCurrSlewDown As String
    Private Sub frmIVCfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Refresh can only work when connected, so it stays disabled otherwise.
        btnRefresh.Enabled = False

        If oParent.bConnected Then
            btnRefresh.Enabled = True

            DoQryInit()

            ' Runs after the query so the saved values match what the instrument just reported.
            DoKeepSetting()

        End If

    End Sub
    Public Sub InitForm()

    End Sub
    Private Sub DoQryInit()
        If oParent.bConnected Then
            ' The instrument may answer with either a digit or a mnemonic. Any other reply leaves
            ' the option buttons unchanged.
            sOutpMode = oConn.getCmd(cmdQryOutpMode)

            Select Case sOutpMode
                Case "0", "CVHS"
                    ' If this button was not already checked, this raises its CheckedChanged
                    ' handler, which sends the mode back when the form is visible, as it is for
                    ' Refresh.
                    optCVHS.Checked = True
                Case "1", "CCHS"
                    optCCHS.Checked = True
                Case "2", "CVLS"
                    optCVLS.Checked = True
                Case "3", "CCLS"
                    optCCLS.Checked = True
            End Select

            'volage up slewrate
            Dim rangeV As New NationalInstruments.UI.Range(Val(oConn.getCmd(cmdQryVoltSlewRisMin)), _
                                                           Val(oConn.getCmd(cmdQryVoltSlewRisMax)))
            rangeVolSlewUp.Range = rangeV

            sVolSlewUp = oConn.getCmd(cmdQryVoltSlewRis)
            ' A reply that is not a number (an error, or none) leaves the box as it was; CType
            ' would raise InvalidCastException on it.
            If IsNumeric(sVolSlewUp) Then rangeVolSlewUp.Value = CType(sVolSlewUp, Double)

            'voltage slewrate down
            rangeV = New NationalInstruments.UI.Range(Val(oConn.getCmd(cmdQryVoltSlewFallMin)), _
                                                      Val(oConn.getCmd(cmdQryVoltSlewFallMax)))

            rangeVolSlewDown.Range = rangeV

            sVolSlewDown = oConn.getCmd(cmdQryVoltSlewFall)
            If IsNumeric(sVolSlewDown) Then rangeVolSlewDown.Value = CType(sVolSlewDown, Double)

            'current slewrate up
            rangeV = New NationalInstruments.UI.Range(Val(oConn.getCmd(cmdQryCurrSlewRisMin)), _
                                                      Val(oConn.getCmd(cmdQryCurrSlewRisMax)))

            rangeCurrSlewUp.Range = rangeV

            sCurrSlewUp = oConn.getCmd(cmdQryCurrSlewRis)
            If IsNumeric(sCurrSlewUp) Then rangeCurrSlewUp.Value = CType(sCurrSlewUp, Double)


            'current slewrate down
            rangeV = New NationalInstruments.UI.Range(Val(oConn.getCmd(cmdQryCurrSlewFallMin)), _
                                                      Val(oConn.getCmd(cmdQryCurrSlewFallMax)))

            rangeCurrSlewDown.Range = rangeV

            sCurrSlewDown = oConn.getCmd(cmdQryCurrSlewFall)
            If IsNumeric(sCurrSlewDown) Then rangeCurrSlewDown.Value = CType(sCurrSlewDown, Double)

        End If
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        DoQryInit()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Hiding keeps this instance and its fields for the next Show. The form has no control
        ' box, so OK is the button that leaves it.
        ' Under Mono only DialogResult (or Close) ends ShowDialog with the other windows enabled.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
        oParent.Activate()

    End Sub
    Private Sub optCVHS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCVHS.CheckedChanged
        ' Only changes made while the form is visible are sent to the instrument, and only by the
        ' button that became checked, not by the one that lost its check.
        If Me.Visible And optCVHS.Checked Then

            ' A space goes between the command and the mnemonic here. The slew-rate setters below
            ' add nothing between command and value.
            oConn.sendCmd(cmdSetOutpMode & " CVHS")

            ' Codes 0 to 3 follow the same order as DoQryInit, DoKeepSetting and ReloadOutputMode.
            sOutpMode = "0"
        End If
    End Sub
    Private Sub optCCHS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCCHS.CheckedChanged
        If Me.Visible And optCCHS.Checked Then

            oConn.sendCmd(cmdSetOutpMode & " CCHS")

            sOutpMode = "1"
        End If
    End Sub
    Private Sub optCVLS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCVLS.CheckedChanged
        If Me.Visible And optCVLS.Checked Then

            oConn.sendCmd(cmdSetOutpMode & " CVLS")

            sOutpMode = "2"
        End If
    End Sub
    Private Sub optCCLS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCCLS.CheckedChanged
        If Me.Visible And optCCLS.Checked Then

            oConn.sendCmd(cmdSetOutpMode & " CCLS")

            sOutpMode = "3"
        End If
    End Sub
    Private Sub rangeVolSlewUp_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeVolSlewUp.AfterChangeValue
        ' Each committed value goes straight to the instrument, and the matching text field
        ' follows it.
        oConn.sendCmd(cmdSetVoltSlewRis & rangeVolSlewUp.Value.ToString())
        sVolSlewUp = rangeVolSlewUp.Value.ToString()
    End Sub
    Private Sub rangeVolSlewDown_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeVolSlewDown.AfterChangeValue
        oConn.sendCmd(cmdSetVoltSlewFall & rangeVolSlewDown.Value.ToString())
        sVolSlewDown = rangeVolSlewDown.Value.ToString()
    End Sub
    Private Sub rangeCurrSlewUp_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeCurrSlewUp.AfterChangeValue
        oConn.sendCmd(cmdSetCurrSlewRis & rangeCurrSlewUp.Value.ToString())
        sCurrSlewUp = rangeCurrSlewUp.Value.ToString()
    End Sub
    Private Sub rangeCurrSlewDown_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles rangeCurrSlewDown.AfterChangeValue
        oConn.sendCmd(cmdSetCurrSlewFall & rangeCurrSlewDown.Value.ToString())
        sCurrSlewDown = rangeCurrSlewDown.Value.ToString()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Load and every handler use oParent and oConn, and only this constructor sets them.
    ''' </summary>
    Public Sub New(ByVal oForm As MainForm1, ByVal oConnection As frmVISAConn)
        oParent = oForm
        oConn = oConnection
        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    Private Sub DoKeepSetting()
        ' If no option is checked, the Else branch records "3".
        If optCVHS.Checked Then
            sOutpMode = "0"
        ElseIf optCCHS.Checked Then
            sOutpMode = "1"
        ElseIf optCVLS.Checked Then
            sOutpMode = "2"
        Else
            sOutpMode = "3"
        End If

        ' Each Double is converted to text, so a value of 0.5 is stored as "0.5".
        sVolSlewUp = rangeVolSlewUp.Value
        sVolSlewDown = rangeVolSlewDown.Value
        sCurrSlewUp = rangeCurrSlewUp.Value
        sCurrSlewDown = rangeCurrSlewDown.Value
    End Sub
    ''' <summary>
    ''' Any code other than "0", "1" or "2" selects CCLS. When the form is visible, checking a
    ''' button here also sends that mode to the instrument through its handler.
    ''' </summary>
    Private Sub ReloadOutputMode()

        If sOutpMode = "0" Then
            optCVHS.Checked = True
        ElseIf sOutpMode = "1" Then
            optCCHS.Checked = True
        ElseIf sOutpMode = "2" Then
            optCVLS.Checked = True
        Else
            optCCLS.Checked = True
        End If

    End Sub

End Class
