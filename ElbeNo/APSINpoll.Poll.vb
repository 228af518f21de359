Imports System.IO
Imports System.Net.Sockets
Imports daltatia

''' <summary>
''' Asks the signal generator for each reported setting over TCP, one SCPI query line a setting, and
''' raises the event of each setting whose value differs from the one the last poll read.
''' </summary>
Partial Public Class APSINpoll
    Private ReadOnly host As String
    Private ReadOnly port As Integer
    Private ReadOnly settings As Setting()
    Private ReadOnly last As New Dictionary(Of String, Object)

    Private Class Setting
        Public Header As String
        Public Kind As TypeCode
        Public Raise As Action(Of Object)
    End Class

    Private Shared Function S(ByVal header As String, ByVal kind As TypeCode, ByVal raise As Action(Of Object)) As Setting
        Return New Setting With {.Header = header, .Kind = kind, .Raise = raise}
    End Function

    Public Sub New(ByVal host As String, ByVal port As Integer)
        Me.host = host
        Me.port = port
        Const D = TypeCode.Double, I = TypeCode.Int32, B = TypeCode.Boolean, T = TypeCode.String
        settings = {
            S("ROSC:OUTP", B, Sub(v) RaiseEvent var_ref_out_changed(v)),
            S("LFO:FREQ", D, Sub(v) RaiseEvent lfo_freq_changed(v)),
            S("FREQ:CENT", D, Sub(v) RaiseEvent freq_cent_changed(v)),
            S("FREQ:SPAN", D, Sub(v) RaiseEvent freq_span_changed(v)),
            S("FREQ:STAR", D, Sub(v) RaiseEvent start_freq_changed(v)),
            S("FREQ:STOP", D, Sub(v) RaiseEvent stop_freq_changed(v)),
            S("POW:STAR", D, Sub(v) RaiseEvent start_pow_changed(v)),
            S("POW:STOP", D, Sub(v) RaiseEvent stop_pow_changed(v)),
            S("SWE:POIN", I, Sub(v) RaiseEvent num_sweep_points_changed(v)),
            S("SWE:SPAC", T, Sub(v) RaiseEvent sweep_spacing_changed(v)),
            S("SWE:COUN", I, Sub(v) RaiseEvent num_sweep_reps_changed(v)),
            S("LIST:COUN", I, Sub(v) RaiseEvent num_list_reps_changed(v)),
            S("SWE:COUN:INF", B, Sub(v) RaiseEvent sweep_points_infinite_changed(v)),
            S("LIST:COUN:INF", B, Sub(v) RaiseEvent list_points_infinite_changed(v)),
            S("SWE:DWEL", D, Sub(v) RaiseEvent sweep_dwell_time_changed(v)),
            S("SWE:DEL", D, Sub(v) RaiseEvent sweep_delay_time_changed(v)),
            S("SWE:DIR", T, Sub(v) RaiseEvent sweep_direction_changed(v)),
            S("SWE:BLAN", B, Sub(v) RaiseEvent sweep_blanking_changed(v)),
            S("SWE:DEL:AUTO", B, Sub(v) RaiseEvent sweep_delay_auto_changed(v)),
            S("PULM:INT:PER", D, Sub(v) RaiseEvent pulm_int_period_changed(v)),
            S("PULM:INT:PWID", D, Sub(v) RaiseEvent pulm_pulse_width_changed(v)),
            S("LFO:STAT", B, Sub(v) RaiseEvent lfo_state_changed(v)),
            S("LFO:SOUR", T, Sub(v) RaiseEvent lfo_source_changed(v)),
            S("AM:STAT", B, Sub(v) RaiseEvent am_state_changed(v)),
            S("TRIG:OUTP:POL", T, Sub(v) RaiseEvent trig_outp_polarity_changed(v)),
            S("CHIR:TIME", D, Sub(v) RaiseEvent chirp_time_changed(v)),
            S("CHIR:PER", D, Sub(v) RaiseEvent chirp_repetition_period_changed(v)),
            S("ILS:LOC:AM0:DEPT", D, Sub(v) RaiseEvent ils_loc_am0_depth_changed(v)),
            S("ILS:LOC:AM1:DEPT", D, Sub(v) RaiseEvent ils_loc_am1_depth_changed(v)),
            S("ILS:GS:AM0:DEPT", D, Sub(v) RaiseEvent ils_gs_am0_depth_changed(v)),
            S("ILS:GS:AM1:DEPT", D, Sub(v) RaiseEvent ils_gs_am1_depth_changed(v)),
            S("MOD:PULM", B, Sub(v) RaiseEvent pulse_mod_enabled_changed(v)),
            S("MOD:AM", B, Sub(v) RaiseEvent am_mod_enabled_changed(v)),
            S("MOD:FM", B, Sub(v) RaiseEvent fm_mod_enabled_changed(v)),
            S("MOD:PM", B, Sub(v) RaiseEvent pm_mod_enabled_changed(v)),
            S("MOD:CHIR", B, Sub(v) RaiseEvent chirp_mod_enabled_changed(v)),
            S("MOD:VOR", B, Sub(v) RaiseEvent vor_mod_enabled_changed(v)),
            S("MOD:ILS", B, Sub(v) RaiseEvent ils_mod_enabled_changed(v)),
            S("MOD:DME", B, Sub(v) RaiseEvent dme_mod_enabled_changed(v)),
            S("OUTP:BLAN", B, Sub(v) RaiseEvent output_blanking_changed(v)),
            S("OUTP:OFF:MODE", T, Sub(v) RaiseEvent output_off_mode_changed(v)),
            S("ROSC:LOCK", B, Sub(v) RaiseEvent ref_lock_valid_changed(v)),
            S("PHAS:STAT", B, Sub(v) RaiseEvent phsEnabled_Changed(v))}
    End Sub

    ''' <summary>
    ''' Reads every setting once. A connection or reply that fails throws to the caller; the settings
    ''' read before it keep their new values.
    ''' </summary>
    Public Sub poll()
        Using client As New TcpClient(host, port)
            client.ReceiveTimeout = 1000
            client.SendTimeout = 1000
            Dim reader As New StreamReader(client.GetStream(), System.Text.Encoding.ASCII)
            Dim writer As New StreamWriter(client.GetStream(), System.Text.Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbLf}
            For Each setting As Setting In settings
                writer.WriteLine(setting.Header & "?")
                Dim reply As String = reader.ReadLine()
                If reply Is Nothing Then Throw New IOException("No reply to " & setting.Header & "?")
                Dim value As Object = Convert(reply.Trim(), setting.Kind)
                Dim previous As Object = Nothing
                If Not last.TryGetValue(setting.Header, previous) OrElse Not previous.Equals(value) Then
                    last(setting.Header) = value
                    setting.Raise(value)
                End If
            Next
        End Using
    End Sub

    Private Shared Function Convert(ByVal reply As String, ByVal kind As TypeCode) As Object
        Select Case kind
            Case TypeCode.Double
                Return APConv.StrToD(reply)
            Case TypeCode.Int32
                Return APConv.StrToI32(reply)
            Case TypeCode.Boolean
                Select Case reply.ToUpperInvariant()
                    Case "1", "ON"
                        Return True
                    Case "0", "OFF"
                        Return False
                End Select
                Throw New FormatException("Not an on/off reply: " & reply)
            Case Else
                Return reply
        End Select
    End Function
End Class
