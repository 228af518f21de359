' A plain stand-in for the signal generator, a device that can't be had here. It listens on
' 127.0.0.1 at the port named on its command line and reads SCPI text lines: "<header> <value>"
' stores the value under the header, and "<header>?" answers the value last stored under it, or 0
' when none was. Headers are matched without regard to case. It knows nothing else of the device.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Private ReadOnly values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Sub Main(ByVal args() As String)
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("Stand-in instrument listening on 127.0.0.1:" & args(0))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub

    ''' <summary>Answers one connection's lines until it closes.</summary>
    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim reader As New StreamReader(client.GetStream(), System.Text.Encoding.ASCII)
            Dim writer As New StreamWriter(client.GetStream(), System.Text.Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbLf}
            Dim line As String = reader.ReadLine()
            While line IsNot Nothing
                line = line.Trim()
                Dim space As Integer = line.IndexOf(" "c)
                If line.EndsWith("?") Then
                    Dim value As String = Nothing
                    SyncLock values
                        If Not values.TryGetValue(line.TrimEnd("?"c), value) Then value = "0"
                    End SyncLock
                    writer.WriteLine(value)
                ElseIf space > 0 Then
                    SyncLock values
                        values(line.Substring(0, space)) = line.Substring(space + 1).Trim()
                    End SyncLock
                End If
                line = reader.ReadLine()
            End While
        End Using
    End Sub
End Module
