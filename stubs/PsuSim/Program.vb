''' <summary>Command line: PsuSim.exe [port] [loadOhm]; runs until killed.</summary>
Module Program
    ''' <summary>
    ''' Starts the simulator on the port and load resistance given as optional arguments, prints the
    ''' port bound, then blocks forever.
    ''' </summary>
    Sub Main(ByVal args() As String)
        Dim iPort As Integer = If(args.Length > 0, CInt(args(0)), 2268)
        Dim dLoad As Double = If(args.Length > 1, Double.Parse(args(1), CultureInfo.InvariantCulture), 10)
        iPort = New Simulator(dLoad).Start(iPort)
        Console.WriteLine("PsuSim listening on 127.0.0.1:" & iPort & " (load " & dLoad & " ohm)")
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
