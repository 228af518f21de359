Imports System.IO
Imports System.Linq.Expressions
Imports System.Net
Imports System.Net.Sockets
Imports ElbeNo

''' <summary>Runs the stand-in instrument on a free loopback port while a test needs it.</summary>
Public Class Instrument
    Implements IDisposable
    Public ReadOnly Port As Integer
    Private ReadOnly stub As Process

    Public Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "instrument.exe")
        stub = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & Port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        stub.StandardOutput.ReadLine()
    End Sub

    ''' <summary>Sends value lines, then a query whose answer shows that all were stored.</summary>
    Public Sub Send(ByVal ParamArray lines() As String)
        Using client As New TcpClient("localhost", Port)
            Dim writer As New StreamWriter(client.GetStream()) With {.AutoFlush = True}
            writer.Write(String.Join(vbLf, lines) & vbLf & "SYNC?" & vbLf)
            Assert.Equal("0", New StreamReader(client.GetStream()).ReadLine())
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not stub.HasExited Then stub.Kill()
        stub.WaitForExit()
    End Sub
End Class

Public Class PollTests
    ''' <summary>Records the name and value of every event that p raises.</summary>
    Private Function Record(ByVal p As APSINpoll) As List(Of KeyValuePair(Of String, Object))
        Dim seen As New List(Of KeyValuePair(Of String, Object))
        For Each ev In GetType(APSINpoll).GetEvents()
            Dim name As String = ev.Name
            Dim add As Action(Of Object) = Sub(v) seen.Add(New KeyValuePair(Of String, Object)(name, v))
            Dim value = Expression.Parameter(ev.EventHandlerType.GetMethod("Invoke").GetParameters()(0).ParameterType)
            Dim body = Expression.Invoke(Expression.Constant(add), Expression.Convert(value, GetType(Object)))
            ev.AddEventHandler(p, Expression.Lambda(ev.EventHandlerType, body, value).Compile())
        Next
        Return seen
    End Function

    <Fact>
    Public Sub FirstPollRaisesEachEventOnceWithTheStoredValue()
        Using instrument As New Instrument
            instrument.Send("FREQ:CENT 1.5E9", "swe:poin 101", "SWE:SPAC LOG", "OUTP:BLAN ON", "PHAS:STAT 1", "ROSC:LOCK OFF")
            Dim p As New APSINpoll("localhost", instrument.Port)
            Dim seen = Record(p)
            p.poll()
            Assert.Equal(43, seen.Select(Function(e) e.Key).Distinct().Count())
            Assert.Equal(43, seen.Count)
            Dim v = seen.ToDictionary(Function(e) e.Key, Function(e) e.Value)
            Assert.Equal(1500000000.0, Assert.IsType(Of Double)(v("freq_cent_changed")))
            Assert.Equal(101, Assert.IsType(Of Integer)(v("num_sweep_points_changed")))
            Assert.Equal("LOG", Assert.IsType(Of String)(v("sweep_spacing_changed")))
            Assert.True(Assert.IsType(Of Boolean)(v("output_blanking_changed")))
            Assert.True(CBool(v("phsEnabled_Changed")))
            Assert.False(CBool(v("ref_lock_valid_changed")))
            Assert.Equal(0.0, v("lfo_freq_changed"))
        End Using
    End Sub

    <Fact>
    Public Sub LaterPollsRaiseOnlyWhatChanged()
        Using instrument As New Instrument
            Dim p As New APSINpoll("localhost", instrument.Port)
            Dim seen = Record(p)
            p.poll()
            seen.Clear()
            p.poll()
            Assert.Empty(seen)
            instrument.Send("SWE:DWEL 0.002")
            p.poll()
            Dim only = Assert.Single(seen)
            Assert.Equal("sweep_dwell_time_changed", only.Key)
            Assert.Equal(0.002, only.Value)
        End Using
    End Sub

    <Fact>
    Public Sub FailedConnectionOrReplyThrows()
        Dim silent As New TcpListener(IPAddress.Loopback, 0)
        silent.Start()
        Dim port As Integer = CType(silent.LocalEndpoint, IPEndPoint).Port
        Try
            Assert.ThrowsAny(Of IOException)(Sub() Call New APSINpoll("localhost", port).poll())
        Finally
            silent.Stop()
        End Try
        Assert.ThrowsAny(Of SocketException)(Sub() Call New APSINpoll("localhost", port).poll())
        Using instrument As New Instrument
            instrument.Send("ROSC:OUTP maybe")
            Assert.Throws(Of FormatException)(Sub() Call New APSINpoll("localhost", instrument.Port).poll())
        End Using
    End Sub

    <Fact>
    Public Sub MainFormListsEachReportedChange()
        Using instrument As New Instrument
            Dim settings = CType(GetType(AboutBox).Assembly.GetType("ElbeNo.My.MySettings").GetProperty("Default").GetValue(Nothing), System.Configuration.ApplicationSettingsBase)
            settings("InstrumentPort") = instrument.Port
            instrument.Send("FREQ:CENT 1.5E9")
            Using main As New MainForm
                main.Show()
                Dim list = CType(Child(main, "lstEvents"), ListBox)
                Dim lines = Function() list.Items.Cast(Of String)().ToList()
                Pump(1300)
                Assert.Equal(43, lines().Count)
                Assert.Contains("freq_cent_changed: 1500000000", lines())
                instrument.Send("SWE:DIR DOWN")
                Pump(1100)
                Assert.Equal("sweep_direction_changed: DOWN", lines().Last())
                settings("InstrumentPort") = 5025
                instrument.Dispose()
                Pump(2100)
                Assert.InRange(lines().Count, 46, 47)
                Assert.DoesNotContain("_changed: ", lines().Last())
            End Using
        End Using
    End Sub
End Class
