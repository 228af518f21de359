Imports System.Reflection
Imports ElbeNo

Public Class StartTests
    ''' <summary>Runs the program's start as My.Application does and returns the main form it makes.</summary>
    Private Function StartMainForm() As Form
        Dim appType As Type = GetType(AboutBox).Assembly.GetType("ElbeNo.My.MyApplication")
        Dim app As Object = Activator.CreateInstance(appType)
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        appType.GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Return CType(appType.GetProperty("MainForm", flags Or BindingFlags.Public).GetValue(app), Form)
    End Function

    <Fact>
    Public Sub MainFormHoldsTheNineWorkingControlsAndTheAboutBox()
        Dim upButton As New Dictionary(Of String, String) From {
            {"apdc", "btnp_2"}, {"apphase", "btndbmp_0"}, {"appwr", "btndbmp_0"}, {"appwr_v2", "btndbmp_0"},
            {"apsmall", "btnU0"}, {"daldara_small", "btnU0"}, {"daldara_big", "btnU0"}, {"daldara_freq", "btnU0"}, {"apfreq_v2", "btnU0"}}
        Using main As Form = StartMainForm()
            main.Show()
            Dim parts = main.Controls.OfType(Of UserControl)().ToList()
            Assert.Equal(upButton.Keys.OrderBy(Function(k) k), parts.Select(Function(p) p.GetType().Name).OrderBy(Function(k) k))
            For Each p In parts
                For Each q In parts.Where(Function(o) o IsNot p)
                    Assert.False(p.Bounds.IntersectsWith(q.Bounds), p.Name & " overlaps " & q.Name)
                Next
                Dim digits = Function() String.Concat(p.Controls.OfType(Of TextBox)().Select(Function(t) t.Text))
                Dim before As String = digits()
                Click(p, upButton(p.GetType().Name))
                Assert.NotEqual(before, digits())
            Next
            Click(main, "btnAbout")
            Click(main, "btnAbout")
            Dim shown = Application.OpenForms.OfType(Of AboutBox)().ToList()
            Assert.Single(shown)
            Assert.True(shown(0).Visible)
            shown(0).Close()
        End Using
    End Sub
End Class

Public Class AboutBoxTests
    <Theory>
    <InlineData("Keysight", "", "www.keysight.com")>
    <InlineData("Dorteno", "", "www.keysight.com")>
    <InlineData("Solbeno", " Solbeno Zenvotor Corporation. All rights reserved.", "www.solbenozenvotor.com")>
    <InlineData("Elvavio", " QUAVEVIO-MI Technologies. All rights reserved.", "www.quavevio-mi.com")>
    <InlineData("Other", "(C) Keysight Technologies", "http://www.keysight.com")>
    Public Sub SupplierGivesItsTextsLogoAndLink(ByVal supplier As String, ByVal notice As String, ByVal link As String)
        Using box As New AboutBox(supplier)
            Dim firstLine As String = box.lblCopyrightNotice.Text.Split(ControlChars.Cr)(0)
            If notice.StartsWith(" ") Then notice = Chr(169) & " " & Date.Today.Year & notice
            Assert.Equal(notice, firstLine)
            Assert.Equal(link, Child(box, "LinkLabel1").Text)
            Dim logo = CType(Child(box, "logoImage"), PictureBox)
            Assert.NotNull(logo.BackgroundImage)
            Assert.Equal(supplier <> "Other", logo.Size = New Size(168, 87) And box.Icon.Width = 16)
            Assert.Equal(GetType(AboutBox).Assembly.GetName().Version.ToString(), Child(box, "lblVersion").Text)
            Assert.Matches("^\d\d-\d\d-\d\d$", Child(box, "lblDate").Text)
            Assert.Equal(Environment.Version.ToString(), box.lblNetFrameworkVersion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OkAndUserCloseOnlyHideApplicationExitCloses()
        Using box As New AboutBox("")
            box.Show()
            Click(box, "btnOK")
            Assert.False(box.Visible)
            box.Show()
            box.Close()
            Assert.False(box.Visible)
            Assert.False(box.IsDisposed)
            box.Show()
            Assert.True(box.Visible)
            Dim exitCall As New ComponentModel.CancelEventArgs()
            Application.Exit(exitCall)
            Assert.False(exitCall.Cancel)
            Assert.True(box.IsDisposed)
        End Using
    End Sub
End Class
