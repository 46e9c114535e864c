' Stand-in for the VISA library's message-based sessions (NationalInstruments.VisaNS), which no
' registry serves here. It does the real transport: TCPIP0::host::port::SOCKET is a TCP
' connection, one command a line. GPIB and ASRL resources cannot reach a bus here; they go to the
' host:port in the environment setting PSU_VISA_BUS, and without it Open fails as for a missing
' resource.
Namespace NationalInstruments.VisaNS

    Public Class VisaException
        Inherits Exception
        Public Sub New(ByVal message As String, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class ResourceManager
        Private Shared oLocal As New ResourceManager

        Public Shared Function GetLocalManager() As ResourceManager
            Return oLocal
        End Function

        Public Function Open(ByVal resourceName As String) As MessageBasedSession
            Dim aPart() As String = Split(resourceName, "::")
            Dim sAddress As String
            If aPart(0).StartsWith("TCPIP") And aPart.Length = 4 Then
                sAddress = aPart(1) & ":" & aPart(2)
            ElseIf aPart(0).StartsWith("GPIB") Or aPart(0).StartsWith("ASRL") Then
                sAddress = Environment.GetEnvironmentVariable("PSU_VISA_BUS")
                If String.IsNullOrEmpty(sAddress) Then
                    Throw New VisaException("VI_ERROR_RSRC_NFOUND: " & resourceName & " is not present (PSU_VISA_BUS is not set)")
                End If
            Else
                Throw New VisaException("VI_ERROR_INV_RSRC_NAME: " & resourceName)
            End If
            Try
                Dim iColon As Integer = sAddress.LastIndexOf(":")
                Return New MessageBasedSession(New System.Net.Sockets.TcpClient(sAddress.Substring(0, iColon), CInt(sAddress.Substring(iColon + 1))))
            Catch ex As Exception
                Throw New VisaException("VI_ERROR_RSRC_NFOUND: " & resourceName & " (" & ex.Message & ")", ex)
            End Try
        End Function
    End Class

    Public Class MessageBasedSession
        Implements IDisposable
        Private oClient As System.Net.Sockets.TcpClient
        Private oReader As System.IO.StreamReader
        Private oWriter As System.IO.StreamWriter

        Friend Sub New(ByVal client As System.Net.Sockets.TcpClient)
            oClient = client
            oClient.ReceiveTimeout = 2000
            oReader = New System.IO.StreamReader(oClient.GetStream())
            oWriter = New System.IO.StreamWriter(oClient.GetStream())
            oWriter.NewLine = vbLf
            oWriter.AutoFlush = True
        End Sub

        ''' <summary>Writes one command line.</summary>
        Public Sub Write(ByVal command As String)
            Try
                oWriter.WriteLine(command)
            Catch ex As Exception
                Throw New VisaException("VI_ERROR_IO: " & ex.Message, ex)
            End Try
        End Sub

        ''' <summary>Writes the query and returns the reply line with its line end.</summary>
        Public Function Query(ByVal command As String) As String
            Write(command)
            Dim sLine As String
            Try
                sLine = oReader.ReadLine()
            Catch ex As Exception
                Throw New VisaException("VI_ERROR_TMO: " & ex.Message, ex)
            End Try
            If sLine Is Nothing Then
                Throw New VisaException("VI_ERROR_CONN_LOST: " & command)
            End If
            Return sLine & vbLf
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            oClient.Close()
        End Sub
    End Class
End Namespace
