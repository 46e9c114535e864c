Imports System.Threading
Imports PsuSim

''' <summary>
''' Runs the tests' window work on one UI thread, the way the program runs on its own, and
''' drives the program from its start: MainForm1 shown, Connect Config, Connect, OK.
''' </summary>
Public Module Ui
    Private oPump As Control

    ''' <summary>
    ''' Runs oAction on the UI thread, which runs a message loop as the program's start does
    ''' (Mono re-enables the other windows after a modal dialog only inside one).
    ''' </summary>
    Public Sub Run(ByVal oAction As Action)
        SyncLock GetType(Ui)
            If oPump Is Nothing Then
                Dim oReady As New ManualResetEvent(False)
                Dim oThread As New Thread(Sub()
                                              oPump = New Control
                                              oPump.CreateControl()
                                              oReady.Set()
                                              ' Closing MainForm1 ends the loop (Application.Exit); start it again.
                                              Do
                                                  Application.Run()
                                              Loop
                                          End Sub)
                oThread.IsBackground = True
                oThread.SetApartmentState(ApartmentState.STA)
                oThread.Start()
                oReady.WaitOne()
            End If
        End SyncLock
        oPump.Invoke(oAction)
    End Sub

    ''' <summary>Lets the windows and the timers run until the condition holds (at most 5 s).</summary>
    Public Function WaitFor(ByVal fCond As Func(Of Boolean), Optional ByVal iMs As Integer = 5000) As Boolean
        Dim dEnd As Date = Now.AddMilliseconds(iMs)
        Do Until fCond()
            If Now > dEnd Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    Public Sub Pump(ByVal iMs As Integer)
        WaitFor(Function() False, iMs)
    End Sub

    ''' <summary>
    ''' Runs oAction on the first visible window of type T that opens, e.g. a modal dialog
    ''' that the next click shows.
    ''' </summary>
    Public Sub OnDialog(Of T As Form)(ByVal oAction As Action(Of T), Optional ByVal sTypeName As String = Nothing)
        Dim oTimer As New System.Windows.Forms.Timer
        oTimer.Interval = 50
        AddHandler oTimer.Tick, Sub()
                                    For Each oForm As Form In Application.OpenForms
                                        If TypeOf oForm Is T And oForm.Visible And (sTypeName Is Nothing OrElse oForm.GetType().Name = sTypeName) Then
                                            oTimer.Dispose()
                                            oAction(CType(oForm, T))
                                            Exit For
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
    End Sub

    ''' <summary>A simulated PSU on a free port, reached through the bus setting.</summary>
    Public Function StartPsu() As Simulator
        Dim oSim As New Simulator(10)
        Environment.SetEnvironmentVariable("PSU_VISA_BUS", "127.0.0.1:" & oSim.Start(0))
        Return oSim
    End Function

    ''' <summary>
    ''' What the window manager does when a window comes to the front: raises its Activated
    ''' event (a bare Xvfb has no window manager to do it).
    ''' </summary>
    Public Sub Activated(ByVal oForm As Form)
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oForm, {EventArgs.Empty})
    End Sub

    ''' <summary>A key pressed in a control, as the keyboard would raise it.</summary>
    Public Sub Key(ByVal oControl As Control, ByVal eKey As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oControl, {New KeyEventArgs(eKey)})
    End Sub

    ''' <summary>Answers the next message box with the button of that text.</summary>
    Public Sub OnMessageBox(ByVal sButton As String)
        OnDialog(Of Form)(Sub(oBox)
                              For Each oButton As Control In oBox.Controls
                                  If TypeOf oButton Is Button And oButton.Text.Replace("&", "") = sButton Then CType(oButton, Button).PerformClick()
                              Next
                          End Sub, "MessageBoxForm")
    End Sub

    ''' <summary>The program's start: MainForm1 shown, disconnected.</summary>
    Public Function StartMain() As MainForm1
        Dim oMain As New MainForm1
        oMain.Show()
        Activated(oMain)
        Return oMain
    End Function

    ''' <summary>Connect Config, Connect, OK, as a user would.</summary>
    Public Sub Connect(ByVal oMain As MainForm1)
        oMain.btnConnCfg.PerformClick()
        oMain.oConn.btnConnect.PerformClick()
        oMain.oConn.btnOK.PerformClick()
        Activated(oMain)
        Assert.True(oMain.Text.EndsWith(" Connected"), oMain.oConn.lblStatus.Text)
    End Sub

    ''' <summary>Waits until the polling has sent what the main window queued.</summary>
    Public Sub Sent(ByVal oMain As MainForm1)
        Assert.True(WaitFor(Function() oMain.txtSendBuffer.Text = ""))
    End Sub

    ''' <summary>
    ''' The PSU's answer to a query, once the commands sent before it have arrived over TCP.
    ''' </summary>
    Public Sub AssertPsu(ByVal oSim As Simulator, ByVal sQuery As String, ByVal sExpected As String)
        WaitFor(Function() oSim.Handle(sQuery) = sExpected, 2000)
        Assert.Equal(sExpected, oSim.Handle(sQuery))
    End Sub
End Module
