''' <summary>
''' Sequence Editor: runs the PSU commands written one a line, in order. A line whose command
''' ends in "?" is a query and its reply is shown beside it; empty lines are skipped.
''' </summary>
Public Class frmScriptEd2
    Public oConn As frmVISAConn
    Public oParent As MainForm1

    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        Dim sLine As String
        txtOutput.Clear()
        For Each sLine In txtScript.Lines
            sLine = sLine.Trim
            If sLine <> "" Then
                If sLine.Split(" "c)(0).EndsWith("?") Then
                    txtOutput.AppendText(sLine & " -> " & oConn.getCmd(sLine) & vbCrLf)
                Else
                    oConn.sendCmd(sLine)
                    txtOutput.AppendText(sLine & vbCrLf)
                End If
            End If
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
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
