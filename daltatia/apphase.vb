''' <summary>
''' A phase entry control that holds a value from 0.0 to 360.0 as four single-digit text boxes:
''' txtdbm_2, txtdbm_1 and txtdbm_0 hold the hundreds, tens and units, and txtdbm_3 holds tenths.
''' Buttons step the value by 100, 10, 1 or 0.1, and holding a button starts a timer that repeats
''' the step after a short delay. Each change ends in send, which checks and wraps the integer part
''' and raises phasechange. The oks flag switches send off while increasedb, decreasedb or setphase
''' rewrite all four boxes, so the event fires once per change rather than once per box.
''' </summary>
Public Class apphase
    ''' <summary>
    ''' Gate for send. While it is False, TextChanged handlers do nothing. It is first set True at
    ''' the end of increasedb, decreasedb or setphase.
    ''' </summary>
    Dim oks As Boolean = False
    ''' <summary>
    ''' Interval in milliseconds applied to all eight repeat timers through change_speed.
    ''' </summary>
    Dim speed_int As Integer = 100
    ''' <summary>
    ''' Tick counter shared by every repeat timer. Each MouseDown resets it to 0 before starting its
    ''' timer.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Number of delay ticks before a held button starts repeating. A tick steps the value only
    ''' once i &gt; z.
    ''' </summary>
    Dim z As Integer = 3
    Public Event phasechange()

    ''' <summary>
    ''' DefaultValue only tells the designer which value counts as default. The field initializer is
    ''' what actually sets 100.
    ''' </summary>
    <System.ComponentModel.DefaultValue(100)> _
    Public Property speed() As Integer
        Get
            Return speed_int
        End Get
        Set(ByVal value As Integer)
            speed_int = value
            ' Assigning the property updates every timer at once, so a new speed also applies to a
            ' timer that is already running.
            change_speed(speed_int)
        End Set
    End Property

    ''' <summary>
    ''' With z = 3, ticks 1 to 4 only advance i from 0 to 4 and tick 5 is the first step. At speed
    ''' 100 the repeat therefore begins about 500 ms after MouseDown.
    ''' </summary>
    <System.ComponentModel.DefaultValue(3)> _
    Public Property wait() As Integer
        Get
            Return (z)
        End Get
        Set(ByVal Value As Integer)
            z = Value
        End Set
    End Property

    Private Sub change_speed(ByVal s As Integer)
        t_1_m.Interval = s
        t_1_p.Interval = s
        t_2_m.Interval = s
        t_2_p.Interval = s
        t_3_m.Interval = s
        t_3_p.Interval = s
        t_4_m.Interval = s
        t_4_p.Interval = s
    End Sub

    ''' <summary>
    ''' Runs send on the hundreds box, which raises phasechange for the current value. It has no
    ''' effect until oks is True.
    ''' </summary>
    Public Sub start()
        send(txtdbm_2)
    End Sub


    ''' <summary>
    ''' A click steps the value once. The delay ticks started by MouseDown keep a short click from
    ''' also triggering a timer repeat. Steps are counted in tenths, so 1000 means 100.0.
    ''' </summary>
    Private Sub btndbmp_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_2.Click
        increasedb(1000)
    End Sub

    Private Sub btndbmp_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_1.Click
        increasedb(100)
    End Sub

    Private Sub btndbmp_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_0.Click
        increasedb(10)
    End Sub

    Private Sub btndbmm_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_2.Click
        decreasedb(1000)
    End Sub

    Private Sub btndbmm_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_1.Click
        decreasedb(100)
    End Sub

    Private Sub btndbmm_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_0.Click
        decreasedb(10)
    End Sub

    ''' <summary>
    ''' Typing in any digit box goes through send, which validates that box and then evaluates all
    ''' three integer boxes together.
    ''' </summary>
    Private Sub txtdbm_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_2.TextChanged
        send(txtdbm_2)
    End Sub

    Private Sub txtdbm_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_1.TextChanged
        send(txtdbm_1)
    End Sub

    Private Sub txtdbm_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_0.TextChanged
        send(txtdbm_0)
    End Sub

    Private Sub send(ByVal sender As System.Windows.Forms.TextBox)
        If oks Then
            On Error GoTo a
            ' An empty box is accepted as is, and a single space is cleared to empty. Setting Text
            ' here re-enters send through TextChanged, and the inner call then finds the box
            ' empty.
            If sender.Text = "" Or sender.Text = " " Then
                If sender.Text = " " Then
                    sender.Text = ""
                End If
            Else
                ' p is never used. The conversion exists only to throw on non-numeric text, which
                ' jumps to label a.
                Dim p As Integer = CType(sender.Text, Integer)
            End If
            ' Only the three integer-digit boxes form s, so the tenths box is not part of this
            ' range check.
            Dim s As Double = APConv.StrToD(APConv.Digit(txtdbm_2.Text) + APConv.Digit(txtdbm_1.Text) + APConv.Digit(txtdbm_0.Text))

            ' Wraps an integer part above 360 back to 000. For example, boxes 3,7,0 give 370,
            ' which becomes 0,0,0.
            If s > 360 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = "0"
            End If

            ' Sets the integer boxes to 3,6,0 when s comes out below zero. These assignments, like
            ' the ones above, can re-enter send through TextChanged because oks is still True.
            If s < (0) Then
                txtdbm_2.Text = "3"
                txtdbm_1.Text = "6"
                txtdbm_0.Text = "0"
            End If

            RaiseEvent phasechange()
            Exit Sub

' The error path clears the offending box with oks False, so clearing it does not re-enter send,
' and then turns oks back on.
a:
            MsgBox("Enter numbers!!!", MsgBoxStyle.OkOnly, "Attention!!!")
            oks = False
            sender.Text = ""
            oks = True
        End If
    End Sub

    ''' <summary>
    ''' Reads all four boxes as one whole number of tenths, adds val, and writes the digits back.
    ''' For example, 0,2,7,5 (27.5) plus 10 gives 285, written as 0,2,8,5.
    ''' </summary>
    Private Sub increasedb(ByVal val As Integer)
        ' Turns send off so that the four Text assignments below do not each raise phasechange.
        oks = False
        Dim win As String = APConv.Digit(txtdbm_2.Text) + APConv.Digit(txtdbm_1.Text) + APConv.Digit(txtdbm_0.Text) + APConv.Digit(txtdbm_3.Text)
        Dim s As Integer = APConv.StrToI32(win)

        s = s + val

        ' Wraps past the top. For example, 3595 + 10 = 3605, which becomes 0. The value 3600
        ' itself (360.0) is kept.
        If s > 3600 Then s = 0

        win = APConv.ToStr(s)

        ' Left-pads to four digits by magnitude. For example, s = 7 writes 0,0,0,7, and s = 42
        ' writes 0,0,4,2.
        If s < 10 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = "0"
            txtdbm_3.Text = win.Chars(0)
        ElseIf s < 100 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = win.Chars(0)
            txtdbm_3.Text = win.Chars(1)
        ElseIf s < 1000 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = win.Chars(0)
            txtdbm_0.Text = win.Chars(1)
            txtdbm_3.Text = win.Chars(2)
        Else
            txtdbm_2.Text = win.Chars(0)
            txtdbm_1.Text = win.Chars(1)
            txtdbm_0.Text = win.Chars(2)
            txtdbm_3.Text = win.Chars(3)
        End If

        ' Turns send back on and calls it once, so a single phasechange reports the finished
        ' value.
        oks = True
        send(txtdbm_2)
    End Sub

    ''' <summary>
    ''' Mirror of increasedb, stepping down by val tenths.
    ''' </summary>
    Private Sub decreasedb(ByVal val As Integer)
        oks = False
        Dim win As String = APConv.Digit(txtdbm_2.Text) + APConv.Digit(txtdbm_1.Text) + APConv.Digit(txtdbm_0.Text) + APConv.Digit(txtdbm_3.Text)
        Dim s As Integer = APConv.StrToI32(win)

        s = s - val

        ' Wraps below zero to the top. For example, 5 - 10 = -5, which becomes 3600, shown as
        ' 3,6,0,0.
        If s < 0 Then s = 3600

        win = APConv.ToStr(s)

        If s < 10 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = "0"
            txtdbm_3.Text = win.Chars(0)
        ElseIf s < 100 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = win.Chars(0)
            txtdbm_3.Text = win.Chars(1)
        ElseIf s < 1000 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = win.Chars(0)
            txtdbm_0.Text = win.Chars(1)
            txtdbm_3.Text = win.Chars(2)
        Else
            txtdbm_2.Text = win.Chars(0)
            txtdbm_1.Text = win.Chars(1)
            txtdbm_0.Text = win.Chars(2)
            txtdbm_3.Text = win.Chars(3)
        End If

        oks = True
        send(txtdbm_2)
    End Sub


    ''' <summary>
    ''' Takes the value in tenths, so setphase(900) shows 0,9,0,0, that is 90.0. It then runs send,
    ''' which raises phasechange.
    ''' </summary>
    Public Sub setphase(ByVal val As Integer)
        oks = False
        Dim win As String
        Dim s As Integer = val

        ' Out-of-range input in either direction becomes 0 rather than wrapping.
        If s > 3600 Then s = 0
        If s < 0 Then s = 0

        win = APConv.ToStr(s)

        If s < 10 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = "0"
            txtdbm_3.Text = win.Chars(0)
        ElseIf s < 100 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = "0"
            txtdbm_0.Text = win.Chars(0)
            txtdbm_3.Text = win.Chars(1)
        ElseIf s < 1000 Then
            txtdbm_2.Text = "0"
            txtdbm_1.Text = win.Chars(0)
            txtdbm_0.Text = win.Chars(1)
            txtdbm_3.Text = win.Chars(2)
        Else
            txtdbm_2.Text = win.Chars(0)
            txtdbm_1.Text = win.Chars(1)
            txtdbm_0.Text = win.Chars(2)
            txtdbm_3.Text = win.Chars(3)
        End If

        oks = True
        send(txtdbm_2)
    End Sub


    ''' <summary>
    ''' Builds "hundreds tens units" + APConv.DecimalSeparator + "tenths" and returns it converted
    ''' to an Integer. Unlike setphase, the result is in whole units, not tenths.
    ''' </summary>
    Public Function getphase() As Integer
        Dim win As String = APConv.Digit(txtdbm_2.Text) + APConv.Digit(txtdbm_1.Text) + APConv.Digit(txtdbm_0.Text) + APConv.DecimalSeparator + APConv.Digit(txtdbm_3.Text)
        ' Only one leading "0" is removed. For example, 0,0,4,5 gives "004" + separator + "5",
        ' which becomes "04" + separator + "5".
        If win.StartsWith("0") Then win = win.Remove(0, 1)
        If win = "" Then win = "0"
        ' CType from Double to Integer rounds to the nearest whole number, with halves going to
        ' the even neighbour, so the tenths digit only affects rounding.
        getphase = CType(APConv.StrToD(win), Integer)
    End Function


    ''' <summary>
    ''' Repeat timers share one pattern: the first z+1 ticks only count, and every tick after that
    ''' applies the step. t_1, t_2, t_3 and t_4 step 1000, 100, 10 and 1 tenths.
    ''' </summary>
    Private Sub t_1_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_p.Tick
        If i > z Then
            increasedb(1000)
        Else
            i = i + 1
        End If
    End Sub

    Private Sub t_1_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_m.Tick
        If i > z Then
            decreasedb(1000)
        Else
            i = i + 1
        End If
    End Sub

    Private Sub t_2_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_p.Tick
        If i > z Then
            increasedb(100)
        Else
            i = i + 1
        End If
    End Sub

    Private Sub t_2_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_m.Tick
        If i > z Then
            decreasedb(100)
        Else
            i = i + 1
        End If
    End Sub

    Private Sub t_3_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_p.Tick
        If i > z Then
            increasedb(10)
        Else
            i = i + 1
        End If
    End Sub

    Private Sub t_3_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_m.Tick
        If i > z Then
            decreasedb(10)
        Else
            i = i + 1
        End If
    End Sub

    ''' <summary>
    ''' Resetting i restarts the delay on each new press. Because i is shared, it also resets the
    ''' count of any other timer still running.
    ''' </summary>
    Private Sub btndbmp_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_2.MouseDown
        i = 0
        t_1_p.Start()
    End Sub

    ''' <summary>
    ''' Releasing the button ends the repeat. MouseLeave below also stops it, so dragging off a held
    ''' button does not leave the timer running.
    ''' </summary>
    Private Sub btndbmp_2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_2.MouseUp
        t_1_p.Stop()
    End Sub

    Private Sub btndbmm_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_2.MouseDown
        i = 0
        t_1_m.Start()
    End Sub

    Private Sub btndbmm_2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_2.MouseUp
        t_1_m.Stop()
    End Sub

    Private Sub btndbmp_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_1.MouseDown
        i = 0
        t_2_p.Start()
    End Sub

    Private Sub btndbmp_1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_1.MouseUp
        t_2_p.Stop()
    End Sub

    Private Sub btndbmm_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_1.MouseDown
        i = 0
        t_2_m.Start()
    End Sub

    Private Sub btndbmm_1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_1.MouseUp
        t_2_m.Stop()
    End Sub

    Private Sub btndbmp_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_0.MouseDown
        i = 0
        t_3_p.Start()
    End Sub

    Private Sub btndbmp_0_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_0.MouseUp
        t_3_p.Stop()
    End Sub

    Private Sub btndbmm_0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_0.MouseDown
        i = 0
        t_3_m.Start()
    End Sub

    Private Sub btndbmm_0_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_0.MouseUp
        t_3_m.Stop()
    End Sub

    Private Sub apphase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btndbmp_2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_2.MouseLeave
        t_1_p.Stop()
    End Sub

    Private Sub btndbmp_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_1.MouseLeave
        t_2_p.Stop()
    End Sub

    Private Sub btndbmp_0_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_0.MouseLeave
        t_3_p.Stop()
    End Sub

    Private Sub btndbmm_2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_2.MouseLeave
        t_1_m.Stop()
    End Sub

    Private Sub btndbmm_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_1.MouseLeave
        t_2_m.Stop()
    End Sub

    Private Sub btndbmm_0_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_0.MouseLeave
        t_3_m.Stop()
    End Sub

    ''' <summary>
    ''' Tenths-digit timers follow the same delay-then-repeat pattern, with a step of one tenth.
    ''' </summary>
    Private Sub t_4_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_4_p.Tick
        If i > z Then
            increasedb(1)
        Else
            i = i + 1
        End If
    End Sub

    Private Sub t_4_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_4_m.Tick
        If i > z Then
            decreasedb(1)
        Else
            i = i + 1
        End If
    End Sub

    Private Sub btndbmp_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_3.Click
        increasedb(1)
    End Sub

    Private Sub btndbmm_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_3.Click
        decreasedb(1)
    End Sub

    ''' <summary>
    ''' The tenths box also goes through send, though send's range check reads only the integer
    ''' boxes.
    ''' </summary>
    Private Sub txtdbm_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_3.TextChanged
        send(txtdbm_3)
    End Sub

    ''' <summary>
    ''' Tenths buttons use the same press, leave and release handling as the other digits, driving
    ''' t_4_p and t_4_m.
    ''' </summary>
    Private Sub btndbmp_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_3.MouseDown
        i = 0
        t_4_p.Start()
    End Sub

    Private Sub btndbmp_3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_3.MouseLeave
        t_4_p.Stop()
    End Sub

    Private Sub btndbmp_3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_3.MouseUp
        t_4_p.Stop()
    End Sub

    Private Sub btndbmm_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_3.MouseDown
        i = 0
        t_4_m.Start()
    End Sub

    Private Sub btndbmm_3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_3.MouseLeave
        t_4_m.Stop()
    End Sub

    Private Sub btndbmm_3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_3.MouseUp
        t_4_m.Stop()
    End Sub
End Class
