Option Strict On
Option Explicit On

Public NotInheritable Class AboutBox

    Public Sub New(ByVal guiSupplier As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblVersion.Text = My.Application.Info.Version.ToString

        Dim buildDate As DateTime
        Dim offset As Double = 40179

        ' The build number is read as a day count added to the fixed OLE Automation date offset,
        ' e.g. build 100 gives OADate 40279.
        buildDate = Date.FromOADate(My.Application.Info.Version.Build + offset)

        lblDate.Text = buildDate.ToString("dd-MM-yy")

        lblNetFrameworkVersion.Text = System.Environment.Version.ToString

        ' This is the current year at run time, not the build year.
        Dim year As String = DateTime.Today.Year.ToString

        'Modify label according to CYRIRIO GUI supplier
        If guiSupplier = "Dorteno" Or guiSupplier = "Keysight" Then
            lblCopyrightNotice.Text = ""
            logoImage.BackgroundImage = My.Resources.Alrolor_LOGO_100px3
            logoImage.Size = New Size(168, 87)
            Me.Icon = My.Resources.Alrolor_Icon
            LinkLabel1.Text = "www.keysight.com"
        End If

        If guiSupplier = "Solbeno" Then
            lblCopyrightNotice.Text = Chr(169) & " " & year & " Solbeno Zenvotor Corporation. All rights reserved." & ControlChars.CrLf &
                                      "The GARNOTIX logo is a trademark of Solbeno Zenvotor Corporation."
            logoImage.BackgroundImage = My.Resources.blue_GARNOTIX_logo
            Me.Icon = My.Resources.blue_GARNOTIX_logo1
            logoImage.Size = New Size(168, 87)
            LinkLabel1.Text = "www.solbenozenvotor.com"
        End If

        If guiSupplier = "Elvavio" Then
            lblCopyrightNotice.Text = Chr(169) & " " & year & " QUAVEVIO-MI Technologies. All rights reserved." & ControlChars.CrLf &
                                       "The QUAVEVIO logo is a trademark of QUAVEVIO-MI Technologies."
            logoImage.BackgroundImage = My.Resources.QUAVEVIO_Logo_132
            Me.Icon = My.Resources.QUAVEVIO
            logoImage.Size = New Size(168, 87)
            LinkLabel1.Text = "www.quavevio-mi.com"
        End If

    End Sub

    Private Sub AboutBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' A close by the user is cancelled and only hides the form, so the same instance can be shown
    ''' again and is not disposed here. Any other close, such as an application exit or Windows
    ''' shutdown, goes ahead.
    ''' </summary>
    Private Sub AboutBox_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            Me.Hide()
            e.Cancel = True
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object,
ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            Process.Start(LinkLabel1.Text)
        Catch ex As Exception
            ' Any failure to start the link is reduced to this message.
            MessageBox.Show("Unable to open link.")
        End Try
    End Sub
End Class
