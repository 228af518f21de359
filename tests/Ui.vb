Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Places a control on a shown form and works its child buttons and boxes as a user does.
''' </summary>
Public Module Ui
    Public Function Place(ByVal c As Control) As Form
        Dim f As New Form With {.Width = 900, .Height = 300}
        f.Controls.Add(c)
        f.Show()
        Return f
    End Function

    Public Function Child(ByVal c As Control, ByVal name As String) As Control
        Return c.Controls.Find(name, True)(0)
    End Function

    Public Sub Click(ByVal c As Control, ByVal name As String)
        CType(Child(c, name), Button).PerformClick()
    End Sub

    ''' <summary>Types text into a box: the box's Text changes as a key press changes it.</summary>
    Public Sub Type(ByVal c As Control, ByVal name As String, ByVal text As String)
        Child(c, name).Text = text
    End Sub

    Public Function Shown(ByVal c As Control, ParamArray names() As String) As String
        Return String.Concat(names.Select(Function(n) Child(c, n).Text))
    End Function

    ''' <summary>Takes a step that opens a message box, and closes the box as its OK button does.</summary>
    Public Sub AnsweringMessages(ByVal [step] As Action)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub() Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Modal).ToList().ForEach(Sub(f) f.Close())
            t.Start()
            [step]()
        End Using
    End Sub

    ''' <summary>Presses a step button, holds it until the hold timer has stepped, and lets go.</summary>
    Public Sub Hold(ByVal c As Control, ByVal name As String, ByVal ms As Integer)
        Dim b As Control = Child(c, name)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)
        Dim raise = Sub(m As String) GetType(Control).GetMethod(m, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {args})
        raise("OnMouseDown")
        Pump(ms)
        raise("OnMouseUp")
    End Sub

    ''' <summary>Runs the message loop for ms milliseconds, so timers tick.</summary>
    Public Sub Pump(ByVal ms As Integer)
        Dim until As Date = Now.AddMilliseconds(ms)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub
End Module
