Imports daltatia

''' <summary>
''' The program's main window: one of each entry control, each given its start value once, and an
''' About button that shows the same About box each time.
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
    Private ReadOnly about As New AboutBox(My.Settings.GuiSupplier)

    Public Sub New()
        Me.Text = "Signal Source GUI"
        Place(8, Apfreq_v21, Daldara_freq1, Appwr1, Daldara_big1)
        Place(548, Apdc1, Apphase1, Appwr_v21, Apsmall1, Daldara_small1, btnAbout)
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

    Private Sub btnAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAbout.Click
        about.Show()
    End Sub
End Class
