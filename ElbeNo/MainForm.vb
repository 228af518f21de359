Imports daltatia

''' <summary>
''' The program's main window: one of each entry control, each given its start value once, an
''' About button that shows the same About box each time, and the list of the instrument's changes
''' that APSINpoll reports, polled once a second.
''' </summary>
Public Class MainForm
    Inherits Form

    Friend WithEvents Apfreq_v21 As New apfreq_v2
    Friend WithEvents Daldara_freq1 As New daldara_freq
    Friend WithEvents Appwr1 As New appwr
    Friend WithEvents Daldara_big1 As New daldara_big
    Friend WithEvents Apdc1 As New apdc
    Friend WithEvents Apphase1 As New apphase
    Friend WithEvents Appwr_v21 As New appwr_v2
    Friend WithEvents Apsmall1 As New apsmall
    Friend WithEvents Daldara_small1 As New daldara_small
    Friend WithEvents btnAbout As New Button With {.Name = "btnAbout", .Text = "About"}
    Friend WithEvents lstEvents As New ListBox With {.Name = "lstEvents", .Size = New Size(320, 560)}
    Friend WithEvents tmrPoll As New Timer With {.Interval = 1000}
    Private ReadOnly about As New AboutBox(My.Settings.GuiSupplier)
    Private ReadOnly poller As New APSINpoll(My.Settings.InstrumentHost, My.Settings.InstrumentPort)

    Public Sub New()
        Me.Text = "Signal Source GUI"
        Place(8, Apfreq_v21, Daldara_freq1, Appwr1, Daldara_big1)
        Place(548, Apdc1, Apphase1, Appwr_v21, Apsmall1, Daldara_small1, btnAbout)
        Place(800, lstEvents)
        For Each ev As Reflection.EventInfo In GetType(APSINpoll).GetEvents()
            Dim valueType As Type = ev.EventHandlerType.GetMethod("Invoke").GetParameters()(0).ParameterType
            Dim show As Reflection.MethodInfo = GetType(EventLine).GetMethod("Show").MakeGenericMethod(valueType)
            ev.AddEventHandler(poller, [Delegate].CreateDelegate(ev.EventHandlerType, New EventLine With {.Name = ev.Name, .Add = AddressOf AddLine}, show))
        Next
        tmrPoll.Start()
        Apfreq_v21.SetVal(100000000)
        Daldara_freq1.SetVal(100000000)
        Appwr1.setpwr(0)
        Daldara_big1.SetVal(0)
        Apdc1.setdc(50)
        Apphase1.setphase(0)
        Appwr_v21.setpwr(0)
        Apsmall1.SetVal(0)
        Daldara_small1.SetVal(0)
    End Sub

    ''' <summary>Stacks the parts in one column at x and grows the window to hold them.</summary>
    Private Sub Place(ByVal x As Integer, ByVal ParamArray parts() As Control)
        Dim y As Integer = 8
        For Each c As Control In parts
            c.Location = New Point(x, y)
            Controls.Add(c)
            y = c.Bottom + 8
            ClientSize = New Size(Math.Max(ClientSize.Width, c.Right + 8), Math.Max(ClientSize.Height, y))
        Next
    End Sub

    ''' <summary>Shows one event of APSINpoll as the line "name: value" in the list.</summary>
    Private Class EventLine
        Public Name As String
        Public Add As Action(Of String)

        Public Sub Show(Of T)(ByVal value As T)
            Dim o As Object = value
            Add(Name & ": " & If(TypeOf o Is Double, APConv.ToStr(CDbl(o)), o.ToString()))
        End Sub
    End Class

    ''' <summary>Adds a line at the end of the list and scrolls to it.</summary>
    Private Sub AddLine(ByVal line As String)
        lstEvents.TopIndex = lstEvents.Items.Add(line)
    End Sub

    Private Sub tmrPoll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrPoll.Tick
        Try
            poller.poll()
        Catch ex As Exception
            AddLine(ex.Message)
        End Try
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            tmrPoll.Dispose()
            about.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub btnAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAbout.Click
        about.Show()
    End Sub
End Class
