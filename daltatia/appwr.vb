''' <summary>
''' Edits a signed integer power value shown as a sign button followed by four single-digit text
''' boxes, from thousands to units, with an up and a down button for each digit. Every change passes
''' through valueToText and textToValue, which split and join the digits, and through send, which
''' checks the typed text, clamps the value to minpwr..maxpwr and raises pwrchange. The oks flag
''' gates send, so code that writes the digits itself clears oks first to keep the boxes'
''' TextChanged handlers quiet. Holding a step button starts a timer that repeats the step once the
''' shared counter i passes wait.
''' </summary>
Public Class appwr

    Public Event pwrchange()

    Private Const DEF_POW_MAX = 250
    Private Const DEF_POW_MIN = -1500
    Private maxpwr_int As Double = DEF_POW_MAX
    Private minpwr_int As Double = DEF_POW_MIN
    ''' <summary>
    ''' Only the exact value 0.5 changes behaviour: it rounds values to multiples of 5 and turns a
    ''' units step of 1 into 5.
    ''' </summary>
    Private stepping_int As Double = 0.5
    ''' <summary>
    ''' While False, send does nothing, so digit writes made through valueToText raise no pwrchange;
    ''' it starts False, so nothing is sent until a step, setpwr or sign toggle sets it.
    ''' </summary>
    Private oks As Boolean = False
    Private speed_int As Integer = 100
    ''' <summary>
    ''' One tick counter shared by all seven repeat timers; each MouseDown resets it.
    ''' </summary>
    Private i As Integer
    ''' <summary>
    ''' Number of ticks a held button waits before it starts repeating.
    ''' </summary>
    Private z As Integer = 3
    ''' <summary>
    ''' When True, the step buttons and the sign toggle leave the value alone.
    ''' </summary>
    Public block As Boolean
    ''' <summary>
    ''' Step for the thousands hold timer; its sign picks increase or decrease.
    ''' </summary>
    Private digitWeight As Integer

    <System.ComponentModel.DefaultValue(DEF_POW_MAX)> _
    Public Property maxpwr() As Double
        Get
            Return maxpwr_int
        End Get
        Set(ByVal value As Double)
            ' The current value is only pulled down when it is now above the new maximum. Because
            ' oks isn't cleared here, the rewrite goes through the boxes' TextChanged handlers and
            ' so through send.
            maxpwr_int = value
            Dim pwr As Integer = textToValue()
            If pwr > CInt(maxpwr_int) Then
                pwr = CInt(maxpwr_int)
                valueToText(pwr)
            End If
        End Set
    End Property
    <System.ComponentModel.DefaultValue(DEF_POW_MIN)> _
    Public Property minpwr() As Double
        Get
            Return minpwr_int
        End Get
        Set(ByVal value As Double)
            minpwr_int = value
            ' A minimum of -999 or more fits in three digits, so the thousands box and its buttons
            ' are hidden and the sign button moves to x=45 beside the hundreds box; below that
            ' they are shown and the sign returns to x=3.
            If minpwr_int >= -999 Then
                txtdbm_3.Hide()
                btndbmp_3.Hide()
                btndbmm_3.Hide()
                btnplusminus.SetBounds(45, btnplusminus.Location.Y, btnplusminus.Width, btnplusminus.Height)
            Else
                txtdbm_3.Show()
                btndbmp_3.Show()
                btndbmm_3.Show()
                btnplusminus.SetBounds(3, btnplusminus.Location.Y, btnplusminus.Width, btnplusminus.Height)
            End If
            ' The current value is only raised when it is below the new minimum.
            Dim pwr As Integer = textToValue()
            If pwr < CInt(minpwr_int) Then
                pwr = CInt(minpwr_int)
                valueToText(pwr)
            End If
        End Set
    End Property

    <System.ComponentModel.DefaultValue(100)> _
    Public Property speed() As Integer
        Get
            Return speed_int
        End Get
        Set(ByVal value As Integer)
            speed_int = value
            ' Only the six digit timers take this interval; tHold keeps its own.
            change_speed(speed_int)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(0.5)> _
    Public Property stepping() As Double
        Get
            Return stepping_int
        End Get
        Set(ByVal value As Double)
            stepping_int = value
            ' increasedb(0) re-rounds the current value under the new step and clamps it to maxpwr
            ' without calling send, since val stays 0; with stepping 0.5 a shown 7 becomes 5.
            increasedb(0)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(3)> _
    Public Property wait() As Integer
        Get
            Return z
        End Get
        Set(ByVal value As Integer)
            z = value
        End Set
    End Property

    Private Sub change_speed(ByVal s As Integer)
        t_1_m.Interval = s
        t_1_p.Interval = s
        t_2_m.Interval = s
        t_2_p.Interval = s
        t_3_m.Interval = s
        t_3_p.Interval = s
    End Sub

    Private Sub btnplusminus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnplusminus.Click
        If block = False Then
            If btnplusminus.Text = "+" Then
                btnplusminus.Text = "-"
            Else
                btnplusminus.Text = "+"
            End If
            ' The sign is a button whose text change fires no TextChanged, so send is called
            ' directly; txtdbm_1 is only the box cleared if parsing fails.
            oks = True
            send(txtdbm_1)
        End If
    End Sub
    Public Sub start()
        ' Does nothing while oks is False, so pwrchange is raised only once oks has been set.
        send(txtdbm_2)
    End Sub


    Private Sub btndbmp_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_3.Click
        increasedb(1000)
    End Sub

    Private Sub btndbmp_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_2.Click
        increasedb(100)
    End Sub

    Private Sub btndbmp_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_1.Click
        increasedb(10)
    End Sub

    Private Sub btndbmp_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmp_0.Click
        increasedb(1)
    End Sub

    Private Sub btndbmm_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_3.Click
        decreasedb(1000)
    End Sub

    Private Sub btndbmm_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_2.Click
        decreasedb(100)
    End Sub

    Private Sub btndbmm_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_1.Click
        decreasedb(10)
    End Sub

    Private Sub btndbmm_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_0.Click
        decreasedb(1)
    End Sub

    Private Sub txtdbm_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_3.TextChanged
        send(txtdbm_3)
    End Sub

    Private Sub txtdbm_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_2.TextChanged
        send(txtdbm_2)
    End Sub

    Private Sub txtdbm_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_1.TextChanged
        send(txtdbm_1)
    End Sub

    Private Sub txtdbm_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdbm_0.TextChanged
        send(txtdbm_0)
    End Sub

    ''' <summary>
    ''' The sender argument is only the box checked and cleared on bad input; the value that is
    ''' clamped and reported is always read from all five controls.
    ''' </summary>
    Private Sub send(ByVal sender As TextBox)
        If oks = True Then
            On Error GoTo L0
            ' A blank or single-space box counts as an empty digit, and a space is cleared to "".
            If sender.Text = "" Or sender.Text = " " Then
                If sender.Text = " " Then
                    sender.Text = ""
                End If
            Else
                ' CInt throws on non-numeric text, which jumps to L0; the result itself isn't
                ' kept.
                Dim sum As Integer = CInt(sender.Text)
            End If
            Dim dVal As Double = textToValue()
            ' setpwr with silent=True clears oks while writing, so the clamp doesn't re-enter send
            ' and pwrchange is raised once below.
            If dVal > maxpwr_int Then setpwr(CInt(maxpwr_int), True)
            If dVal < minpwr_int Then setpwr(CInt(minpwr_int), True)

            RaiseEvent pwrchange()
            Exit Sub
' oks is cleared around the reset so clearing the box doesn't call send again.
L0:         MsgBox("Enter numbers!!!", MsgBoxStyle.OkOnly, "Attention!!!")
            oks = False
            sender.Text = ""
            oks = True
        End If
    End Sub
    ''' <summary>
    ''' Rounds the magnitude to the nearest multiple of 5 when stepping is 0.5, so the sign doesn't
    ''' affect rounding: 7 gives 7+(2-4)=5, 8 gives 8+(2-0)=10, and -8 gives -10.
    ''' </summary>
    Private Function RoundPower(ByVal Pow As Integer) As Integer
        If Pow >= 0 Then
            If stepping_int = 0.5 Then
                Pow += (2 - ((Pow + 2) Mod 5))
            End If
        Else
            Pow = -Pow
            If stepping_int = 0.5 Then
                Pow += (2 - ((Pow + 2) Mod 5))
            End If
            Pow = -Pow
        End If
        RoundPower = Pow
    End Function
    ''' <summary>
    ''' Pads the value's digits into "+0000" or "-0000" and cuts the result to five characters. For
    ''' -125 the first character of its text is dropped as the sign, giving "125" inserted at index
    ''' 2 of "-0000": "-0125000", cut to "-0125". For 42 this gives "+0042".
    ''' </summary>
    Private Sub valueToText(ByVal val As Integer)
        Dim res As String = "+0000"
        Dim num As String = APConv.ToStr(val)
        If val < 0 Then
            num = num.Substring(1, num.Length - 1)
            res = "-" + res.Substring(1, 4)
        End If
        res = res.Insert(5 - num.Length, num)
        res = res.Substring(0, 5)
        btnplusminus.Text = res.Chars(0)
        txtdbm_3.Text = res.Chars(1)
        txtdbm_2.Text = res.Chars(2)
        txtdbm_1.Text = res.Chars(3)
        txtdbm_0.Text = res.Chars(4)
    End Sub
    Private Function textToValue() As Integer
        ' Joins the sign button text with the four digits, each passed through APConv.Digit, and
        ' parses the result, so the shown controls are the only store of the value.
        Return APConv.StrToI32(btnplusminus.Text & APConv.Digit(txtdbm_3.Text) & APConv.Digit(txtdbm_2.Text) & APConv.Digit(txtdbm_1.Text) & APConv.Digit(txtdbm_0.Text))
    End Function

    ''' <summary>
    ''' Steps the value up by val, clears oks while rewriting the digits, then sends once. Only
    ''' maxpwr is checked, since the value only goes up. With stepping 0.5 and a shown 7, the units
    ''' button adds 5 for 12, which rounds to 10.
    ''' </summary>
    Private Sub increasedb(ByVal val As Integer)
        If block = False Then
            oks = False
            Dim pwr As Integer = textToValue()
            If stepping_int = 0.5 And val = 1 Then
                val = 5
            End If
            pwr += val
            pwr = RoundPower(pwr)
            If pwr > maxpwr_int Then
                pwr = maxpwr_int
            End If
            valueToText(pwr)
            oks = True
        End If
        ' This sits outside the block check, so send runs whenever val is nonzero.
        If val <> 0 Then
            send(txtdbm_2)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of increasedb: steps down and checks only minpwr, so -1495 minus 5 stops at the -1500
    ''' default minimum.
    ''' </summary>
    Private Sub decreasedb(ByVal val As Integer)
        If block = False Then
            oks = False
            Dim pwr As Integer = textToValue()
            If stepping_int = 0.5 And val = 1 Then
                val = 5
            End If
            pwr -= val
            pwr = RoundPower(pwr)
            If pwr < minpwr_int Then
                pwr = minpwr_int
            End If
            valueToText(pwr)
            oks = True
        End If
        If val <> 0 Then
            send(txtdbm_2)
        End If
    End Sub

    ''' <summary>
    ''' Clamps val to the limits and writes it without RoundPower. oks stays False during the write
    ''' so the digit boxes don't each send, then one send raises pwrchange unless silent is True.
    ''' </summary>
    Public Sub setpwr(ByVal val As Integer, Optional ByVal silent As Boolean = False)
        oks = False
        If val > CInt(maxpwr_int) Then
            val = CInt(maxpwr_int)
        End If
        If val < CInt(minpwr_int) Then
            val = CInt(minpwr_int)
        End If
        valueToText(val)
        oks = True
        If Not silent Then
            send(txtdbm_2)
        End If
    End Sub
    Public Function getpwr() As Integer
        Return textToValue()
    End Function

    ''' <summary>
    ''' Hold repeat for the thousands buttons, using the step set by startHoldCounter.
    ''' </summary>
    Private Sub tHold_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tHold.Tick
        ' With wait 3, ticks one to four raise i from 0 to 4 and the fifth tick makes the first
        ' repeat step.
        If i > z Then
            If digitWeight > 0 Then
                increasedb(digitWeight)
            Else
                decreasedb(-digitWeight)
            End If
        Else
            i += 1
        End If
    End Sub
    
    ''' <summary>
    ''' t_1 timers repeat the hundreds step, t_2 the tens and t_3 the units.
    ''' </summary>
    Private Sub t_1_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_p.Tick
        If i > z Then
            increasedb(100)
        Else
            i += 1
        End If
    End Sub

    Private Sub t_1_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_m.Tick
        If i > z Then
            decreasedb(100)
        Else
            i += 1
        End If
    End Sub

    Private Sub t_2_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_p.Tick
        If i > z Then
            increasedb(10)
        Else
            i += 1
        End If
    End Sub

    Private Sub t_2_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_m.Tick
        If i > z Then
            decreasedb(10)
        Else
            i += 1
        End If
    End Sub

    Private Sub t_3_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_p.Tick
        If i > z Then
            increasedb(1)
        Else
            i += 1
        End If
    End Sub

    Private Sub t_3_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_m.Tick
        If i > z Then
            decreasedb(1)
        Else
            i += 1
        End If
    End Sub

    ''' <summary>
    ''' Resets the shared counter so every press waits the full delay again.
    ''' </summary>
    Private Sub startHoldCounter(ByVal weight As Integer)
        i = 0
        digitWeight = weight
        tHold.Start()
    End Sub

    Public Sub stopHoldCounter()
        tHold.Stop()
    End Sub

    Private Sub btndbmp_3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_3.MouseDown
        startHoldCounter(1000)
    End Sub

    Private Sub btndbmp_3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_3.MouseUp
        stopHoldCounter()
    End Sub

    Private Sub btndbmm_3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_3.MouseDown
        startHoldCounter(-1000)
    End Sub

    Private Sub btndbmm_3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmm_3.MouseUp
        stopHoldCounter()
    End Sub

    Private Sub btndbmp_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_2.MouseDown
        ' i is reset before Start so this press doesn't reuse ticks counted by an earlier press.
        i = 0
        t_1_p.Start()
    End Sub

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

    ''' <summary>
    ''' Dragging off a held button stops its repeat even if the mouse button stays down.
    ''' </summary>
    Private Sub btndbmp_2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmp_2.MouseLeave
        t_1_p.Stop()
    End Sub

    Private Sub btndbmp_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmp_1.MouseLeave
        t_2_p.Stop()
    End Sub

    Private Sub btndbmp_0_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmp_0.MouseLeave
        t_3_p.Stop()
    End Sub

    Private Sub btndbmm_2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmm_2.MouseLeave
        t_1_m.Stop()
    End Sub

    Private Sub btndbmm_1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmm_1.MouseLeave
        t_2_m.Stop()
    End Sub

    Private Sub btndbmm_0_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndbmm_0.MouseLeave
        t_3_m.Stop()
    End Sub
End Class
