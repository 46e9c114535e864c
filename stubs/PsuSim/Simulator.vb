' A plain stand-in for the programmable DC power supply (a device): it answers the SCPI text of
' shared/psu-commands.md over TCP on 127.0.0.1, one command a line, and computes its readings
' from a resistive load.

''' <summary>
''' The simulated PSU. Handle processes one command line; Start runs a TCP server on 127.0.0.1
''' that feeds each received line to Handle and writes back one line a query. All state sits
''' behind one lock, so clients may connect one after the other or at once.
''' </summary>
Public Class Simulator
    ''' <summary>A numeric setting with its limits and the decimals its replies show.</summary>
    Private Class NumSetting
        Public Min, Max, Value As Double
        Public Decimals As Integer
        Public Sub New(ByVal dMin As Double, ByVal dMax As Double, ByVal iDecimals As Integer, ByVal dDefault As Double)
            Min = dMin : Max = dMax : Decimals = iDecimals : Value = dDefault
        End Sub
    End Class

    Private ReadOnly oLock As New Object()
    Private ReadOnly dLoadOhm As Double
    Private ReadOnly oNum As New Dictionary(Of String, NumSetting)
    ' Switches and codes answered as plain integers, and text settings.
    Private ReadOnly oInt As New Dictionary(Of String, Integer)
    Private ReadOnly oText As New Dictionary(Of String, String)
    Private ReadOnly aOutpModes() As String = {"CVHS", "CCHS", "CVLS", "CCLS"}
    Private bOutputOn As Boolean
    ' Questionable status register: bit 0 OVP, bit 1 OCP.
    Private iQues As Integer
    Private oListener As TcpListener
    ''' <summary>When set, every line received is added, in order: what the program sent.</summary>
    Public Received As List(Of String)

    Public Sub New(Optional ByVal loadOhm As Double = 10)
        dLoadOhm = loadOhm
        oNum("VOLT") = New NumSetting(0, 30, 2, 0)
        oNum("CURR") = New NumSetting(0, 5, 3, 1)
        oNum("VOLT:PROT") = New NumSetting(0, 33, 2, 33)
        oNum("CURR:PROT") = New NumSetting(0, 5.5, 3, 5.5)
        oNum("RES") = New NumSetting(0, 1, 3, 0)
        oNum("OUTP:DEL:ON") = New NumSetting(0, 99.99, 2, 0)
        oNum("OUTP:DEL:OFF") = New NumSetting(0, 99.99, 2, 0)
        For Each sSlew As String In {"VOLT:SLEW:RIS", "VOLT:SLEW:FALL", "CURR:SLEW:RIS", "CURR:SLEW:FALL"}
            oNum(sSlew) = New NumSetting(0.001, 9.999, 3, 9.999)
        Next
        oInt("CONF:BLE:STAT") = 1
        oInt("CONF:BEEP:STAT") = 1
        oInt("CONF:VOLT:CTRL") = 0
        oInt("CONF:CURR:CTRL") = 0
        oInt("OUTP:MODE") = 0
        oInt("SYST:COMM:ENAB") = 1
        oInt("SYST:COMM:LAN:DHCP") = 0
        oInt("SYST:COMM:LAN:SOCK") = 1
        oInt("SYST:COMM:LAN:WEB") = 1
        oInt("SYST:COMM:LAN:WEB:PACT") = 0
        oText("SYST:COMM:LAN:MAC") = "00-00-00-00-00-01"
        oText("SYST:COMM:LAN:HOST") = "psu-sim"
        oText("SYST:COMM:LAN:IPAD") = "127.0.0.1"
        oText("SYST:COMM:LAN:SMAS") = "255.0.0.0"
        oText("SYST:COMM:LAN:GATE") = "127.0.0.1"
        oText("SYST:COMM:LAN:DNS") = "127.0.0.1"
        oText("SYST:COMM:LAN:WEB:PASS") = ""
    End Sub

    ''' <summary>
    ''' Processes one command line: the reply of a query ("" when the query is unknown), or
    ''' Nothing for a set command, known or not.
    ''' </summary>
    Public Function Handle(ByVal sLine As String) As String
        Dim sHeader As String = sLine.Trim()
        Dim sArg As String = ""
        Dim iSpace As Integer = sHeader.IndexOf(" ")
        If iSpace > 0 Then
            sArg = sHeader.Substring(iSpace + 1).Trim()
            sHeader = sHeader.Substring(0, iSpace)
        End If
        sHeader = sHeader.ToUpperInvariant()
        SyncLock oLock
            If Received IsNot Nothing Then Received.Add(sLine)
            Dim sReply As String = Nothing
            If sHeader.EndsWith("?") Then
                sReply = Query(sHeader.TrimEnd("?"c), sArg.ToUpperInvariant())
            ElseIf sHeader <> "" Then
                DoSet(sHeader, sArg)
                CheckProtection()
            End If
            Return sReply
        End SyncLock
    End Function

    Private Function Query(ByVal sKey As String, ByVal sArg As String) As String
        If oNum.ContainsKey(sKey) Then
            Dim oSet As NumSetting = oNum(sKey)
            If sArg = "MIN" Then Return FormatFixed(oSet.Min, oSet.Decimals)
            If sArg = "MAX" Then Return FormatFixed(oSet.Max, oSet.Decimals)
            Return FormatFixed(oSet.Value, oSet.Decimals)
        End If
        If oInt.ContainsKey(sKey) Then Return oInt(sKey).ToString()
        ' The web password is never read back.
        If oText.ContainsKey(sKey) And sKey <> "SYST:COMM:LAN:WEB:PASS" Then Return oText(sKey)
        Dim dVolt, dCurr As Double, iOper As Integer
        Compute(dVolt, dCurr, iOper)
        Select Case sKey
            Case "*IDN" : Return "SIMULATED,PSU30-5,SN000001,1.00"
            Case "OUTP" : Return If(bOutputOn, "1", "0")
            Case "MEAS:VOLT" : Return FormatFixed(dVolt, oNum("VOLT").Decimals)
            Case "MEAS:CURR" : Return FormatFixed(dCurr, oNum("CURR").Decimals)
            Case "STAT:OPER:COND" : Return iOper.ToString()
            Case "STAT:QUES:COND" : Return iQues.ToString()
        End Select
        Return ""
    End Function

    Private Sub DoSet(ByVal sKey As String, ByVal sArg As String)
        Dim dValue As Double, iValue As Integer
        If oNum.ContainsKey(sKey) Then
            If Double.TryParse(sArg, NumberStyles.Float, CultureInfo.InvariantCulture, dValue) Then
                Dim oSet As NumSetting = oNum(sKey)
                oSet.Value = Math.Round(Math.Max(oSet.Min, Math.Min(oSet.Max, dValue)), oSet.Decimals)
            End If
        ElseIf sKey = "OUTP:MODE" Then
            iValue = Array.IndexOf(aOutpModes, sArg.ToUpperInvariant())
            If iValue >= 0 Then oInt(sKey) = iValue
        ElseIf sKey = "SYST:COMM:ENAB" Then
            ' "1,LAN": the state, then the interface.
            oInt(sKey) = If(sArg.StartsWith("1"), 1, 0)
        ElseIf oInt.ContainsKey(sKey) Then
            If Integer.TryParse(sArg, iValue) Then oInt(sKey) = iValue
        ElseIf oText.ContainsKey(sKey) Then
            oText(sKey) = sArg.Trim(""""c)
        ElseIf sKey = "OUTP" Then
            ' A latched protection trip keeps the output off until OUTP:PROT:CLE.
            bOutputOn = sArg = "1" And iQues = 0
        ElseIf sKey = "OUTP:PROT:CLE" Then
            iQues = 0
        End If
    End Sub

    ''' <summary>
    ''' The output as the load sees it. Off: all zero. On: I = Vs/(RL+Ri); up to the current
    ''' setpoint it is constant voltage (256) with Vout = I*RL, above it constant current (1024)
    ''' with I = Is and Vout = Is*RL.
    ''' </summary>
    Private Sub Compute(ByRef dVolt As Double, ByRef dCurr As Double, ByRef iOper As Integer)
        dVolt = 0 : dCurr = 0 : iOper = 0
        If Not bOutputOn Then Exit Sub
        dCurr = oNum("VOLT").Value / (dLoadOhm + oNum("RES").Value)
        iOper = 256
        If dCurr > oNum("CURR").Value Then
            dCurr = oNum("CURR").Value
            iOper = 1024
        End If
        dVolt = dCurr * dLoadOhm
    End Sub

    ''' <summary>Trips OVP or OCP (latched in the questionable register) and turns the output off.</summary>
    Private Sub CheckProtection()
        Dim dVolt, dCurr As Double, iOper As Integer
        Compute(dVolt, dCurr, iOper)
        If dVolt > oNum("VOLT:PROT").Value Then iQues = iQues Or 1
        If dCurr > oNum("CURR:PROT").Value Then iQues = iQues Or 2
        If iQues <> 0 Then bOutputOn = False
    End Sub

    ''' <summary>A sign and fixed decimals: 30 with 2 decimals gives "+30.00".</summary>
    Private Shared Function FormatFixed(ByVal dValue As Double, ByVal iDecimals As Integer) As String
        Return If(dValue < 0, "-", "+") & Math.Abs(dValue).ToString("F" & iDecimals, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Listens on 127.0.0.1:port (0 picks a free port) and returns the port used; each client
    ''' is served on its own thread.
    ''' </summary>
    Public Function Start(Optional ByVal port As Integer = 2268) As Integer
        oListener = New TcpListener(IPAddress.Loopback, port)
        oListener.Start()
        Dim oAccept As New Thread(AddressOf AcceptLoop)
        oAccept.IsBackground = True
        oAccept.Start()
        Return CType(oListener.LocalEndpoint, IPEndPoint).Port
    End Function

    Public Sub [Stop]()
        oListener.Stop()
    End Sub

    Private Sub AcceptLoop()
        Try
            Do
                Dim oClient As TcpClient = oListener.AcceptTcpClient()
                Dim oServe As New Thread(AddressOf ServeClient)
                oServe.IsBackground = True
                oServe.Start(oClient)
            Loop
        Catch ex As SocketException
            ' Stop ends the loop.
        End Try
    End Sub

    Private Sub ServeClient(ByVal oState As Object)
        Dim oClient As TcpClient = oState
        Try
            Dim oReader As New StreamReader(oClient.GetStream())
            Dim oWriter As New StreamWriter(oClient.GetStream())
            oWriter.NewLine = vbLf
            oWriter.AutoFlush = True
            Dim sLine As String = oReader.ReadLine()
            Do While sLine IsNot Nothing
                Dim sReply As String = Handle(sLine)
                If sReply IsNot Nothing Then oWriter.WriteLine(sReply)
                sLine = oReader.ReadLine()
            Loop
        Catch ex As IOException
            ' The client went away.
        End Try
        oClient.Close()
    End Sub
End Class
