''' <summary>
''' A signed power entry control shows its value as three single-digit text boxes (hundreds, tens,
''' units) plus a sign button. The value changes by typing, by six step buttons of 100, 10 and 1
''' that auto-repeat while held through six timers, or through setpwr. The step methods, setpwr and
''' send keep the value between minpwr and maxpwr and rewrite the boxes. The oks flag gates send: it
''' is cleared while code rewrites the boxes, so their TextChanged handlers do nothing, then set
''' again. send checks typed text, clamps silently through setpwr and raises pwrchange; getpwr reads
''' the current value back.
''' </summary>
Public Class appwr_v2
    ''' <summary>
    ''' Raised by send once the digits have been checked and clamped; handlers can read the new
    ''' value through getpwr.
    ''' </summary>
    Event pwrchange()
    ''' <summary>
    ''' Upper limit. increasedb, setpwr and send clamp to it; send passes it through CInt because
    ''' setpwr takes an Integer.
    ''' </summary>
    Dim maxpwr_int As Double = 150
    ''' <summary>
    ''' Lower limit. decreasedb, setpwr and send clamp to it.
    ''' </summary>
    Dim minpwr_int As Double = -500
    <System.ComponentModel.DefaultValue(150)> _
    Public Property maxpwr() As Double
        Get
            Return maxpwr_int
        End Get
        Set(ByVal value As Double)
            maxpwr_int = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(-500)> _
   Public Property minpwr() As Double
        Get
            Return minpwr_int
        End Get
        Set(ByVal value As Double)
            minpwr_int = value
        End Set
    End Property
    ''' <summary>
    ''' Gives all six auto-repeat timers the same interval, so every step button repeats at the same
    ''' rate.
    ''' </summary>
    Private Sub change_speed(ByVal s As Integer)
        t_1_m.Interval = s
        t_1_p.Interval = s
        t_2_m.Interval = s
        t_2_p.Interval = s
        t_3_m.Interval = s
        t_3_p.Interval = s
    End Sub
    Dim speed_int As Integer = 100
    <System.ComponentModel.DefaultValue(100)> _
    Public Property speed() As Integer
        Get
            Return speed_int
        End Get
        Set(ByVal value As Integer)
            speed_int = value
            ' Retimes the timers at once, including one that is running while a button is held.
            change_speed(speed_int)
        End Set
    End Property
    Dim stepping_int As Double = 0.5
    <System.ComponentModel.DefaultValue(0.5)> _
    Public Property stepping() As Double
        Get
            Return stepping_int
        End Get
        Set(ByVal value As Double)
            ' A stepping of exactly 0.5 makes the units buttons step by 5, and RoundPower then
            ' snaps values to multiples of 5.
            stepping_int = value
            ' With val = 0, increasedb only rewrites the current value through RoundPower and the
            ' maxpwr clamp. It skips send, so no pwrchange is raised.
            increasedb(0)
        End Set
    End Property
    ''' <summary>
    ''' Number of counting ticks, tracked in i, before a held step button starts repeating.
    ''' </summary>
    Dim z As Integer = 3
    <System.ComponentModel.DefaultValue(3)> _
    Public Property wait() As Integer
        Get
            Return z
        End Get
        Set(ByVal value As Integer)
            z = value
        End Set
    End Property
    ''' <summary>
    ''' Toggling the sign turns send on and runs it, so the value is rechecked against the limits
    ''' with its new sign.
    ''' </summary>
    Private Sub btnplusminus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnplusminus.Click
        If btnplusminus.Text = "+" Then
            btnplusminus.Text = "-"
        Else
            btnplusminus.Text = "+"
        End If
        oks = True
        send(txtdbm_1)
    End Sub
    ''' <summary>
    ''' Runs send on the hundreds box. This has an effect only after oks has been set by the sign
    ''' button, a step or setpwr, because oks starts as False.
    ''' </summary>
    Public Sub start()
        send(txtdbm_2)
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
    Private Sub btndbmm_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_2.Click
        decreasedb(100)
    End Sub
    Private Sub btndbmm_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_1.Click
        decreasedb(10)
    End Sub
    Private Sub btndbmm_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndbmm_0.Click
        decreasedb(1)
    End Sub
    ''' <summary>
    ''' Typing in any digit box goes through send, which returns at once while code is rewriting the
    ''' boxes.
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
    ''' <summary>
    ''' Gate for send. It is cleared by increasedb, decreasedb, setpwr and the error path while they
    ''' write to the boxes, so the TextChanged events those writes raise return without effect.
    ''' </summary>
    Dim oks As Boolean = False
    Private Sub send(ByVal sender As System.Windows.Forms.TextBox)
        If oks = True Then
            ' Any conversion failure below jumps to ER.
            On Error GoTo ER
            ' A blank box, or one holding a single space, skips the numeric check; a single space
            ' is cleared first.
            If sender.Text = "" Or sender.Text = " " Then
                If sender.Text = " " Then
                    sender.Text = ""
                End If
            Else
                Dim val As Integer
                ' The assignment converts the text to Integer only as a check: non-numeric text
                ' raises an error and lands at ER.
                val = sender.Text()
            End If
            ' Rebuilds the value from the hundreds, tens and units boxes in that order, e.g. 1, 2,
            ' 5 gives 125. The sign button then negates it.
            Dim val1 As Double = APConv.StrToD(APConv.Digit(txtdbm_2.Text) & APConv.Digit(txtdbm_1.Text) & APConv.Digit(txtdbm_0.Text))
            If btnplusminus.Text = "-" Then val1 = -val1
            ' An out-of-range value is written back clamped with silent = True, so setpwr does not
            ' call send again; pwrchange is still raised below. E.g. 180 with maxpwr 150 becomes
            ' 1, 5, 0.
            If val1 > maxpwr_int Then setpwr(CInt(maxpwr_int), True)
            If val1 < minpwr_int Then setpwr(CInt(minpwr_int), True)
            RaiseEvent pwrchange()
            Exit Sub
ER:
            ' Warns, then clears the offending box with oks off so that the clearing does not
            ' re-enter send, then turns oks back on.
            MsgBox("Enter numbers!!!", MsgBoxStyle.OkOnly, "Attention!!!")
            oks = False
            sender.Text = ""
            oks = True
        End If
    End Sub
    ''' <summary>
    ''' Rounds to the nearest multiple of 5 when stepping_int is 0.5, and otherwise returns Pow
    ''' unchanged. Adding 2 - (Pow + 2) Mod 5 does this: 12 gives 12 + 2 - 4 = 10, and 13 gives 13 +
    ''' 2 - 0 = 15.
    ''' </summary>
    Private Function RoundPower(ByVal Pow As Integer) As Integer
        If Pow >= 0 Then
            If Me.stepping_int = 0.5 Then
                Pow += 2 - (Pow + 2) Mod 5
            End If
        Else
            ' Mod keeps the sign of its left operand, so negatives are rounded by magnitude and
            ' the sign restored: -13 becomes -15.
            Pow = -Pow
            If Me.stepping_int = 0.5 Then
                Pow += 2 - (Pow + 2) Mod 5
            End If
            Pow = -Pow
        End If
        Return Pow
    End Function
    ''' <summary>
    ''' Steps the value up by val. It reads the digits and sign, adds, rounds, clamps only to
    ''' maxpwr, writes the digits back, and calls send unless val is 0.
    ''' </summary>
    Private Sub increasedb(ByVal val As Integer)
        oks = False
        Dim pwr As Integer
        Dim pwr_ As String = APConv.Digit(txtdbm_2.Text) & APConv.Digit(txtdbm_1.Text) & APConv.Digit(txtdbm_0.Text)
        pwr = APConv.StrToI32(pwr_)
        If btnplusminus.Text = "-" Then pwr = -pwr
        ' Only the units step becomes 5; the 10 and 100 steps keep their size and RoundPower snaps
        ' the result, e.g. 12 + 10 = 22 becomes 20.
        If stepping_int = 0.5 And val = 1 Then val = 5
        pwr += val
        pwr = RoundPower(pwr)
        If pwr > maxpwr_int Then pwr = maxpwr_int
        ' Digits are picked from the string by position, and the higher boxes are padded with "0"
        ' for small values, e.g. 7 gives 0, 0, 7.
        pwr_ = APConv.ToStr(pwr)
        If pwr >= 0 Then
            btnplusminus.Text = "+"
            If pwr < 10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = pwr_(0)
            ElseIf pwr < 100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = pwr_(0)
                txtdbm_0.Text = pwr_(1)
            Else
                txtdbm_2.Text = pwr_(0)
                txtdbm_1.Text = pwr_(1)
                txtdbm_0.Text = pwr_(2)
            End If
        Else
            ' For negative values the indexes start at 1, skipping the first character of the
            ' string, e.g. -45 fills the tens and units boxes from characters 1 and 2.
            btnplusminus.Text = "-"
            If pwr > -10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = pwr_(1)
            ElseIf pwr > -100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = pwr_(1)
                txtdbm_0.Text = pwr_(2)
            Else
                txtdbm_2.Text = pwr_(1)
                txtdbm_1.Text = pwr_(2)
                txtdbm_0.Text = pwr_(3)
            End If
        End If
        ' The writes are done, so send is turned on again. When send runs it also applies the
        ' minpwr limit and raises pwrchange.
        oks = True
        If val <> 0 Then send(txtdbm_2)
    End Sub
    ''' <summary>
    ''' Mirror of increasedb for downward steps. It subtracts val, rounds, and clamps only to minpwr
    ''' before writing the digits back.
    ''' </summary>
    Private Sub decreasedb(ByVal val As Integer)
        oks = False
        Dim pwr As Integer
        Dim pwr_ As String = APConv.Digit(txtdbm_2.Text) & APConv.Digit(txtdbm_1.Text) & APConv.Digit(txtdbm_0.Text)
        pwr = APConv.StrToI32(pwr_)

        If btnplusminus.Text = "-" Then pwr = -pwr
        If stepping_int = 0.5 And val = 1 Then val = 5
        pwr -= val
        pwr = RoundPower(pwr)
        ' E.g. with minpwr -500, stepping -450 down by 100 gives -550, which is stored as -500.
        If pwr < minpwr_int Then pwr = minpwr_int
        pwr_ = APConv.ToStr(pwr)

        If pwr >= 0 Then
            btnplusminus.Text = "+"
            If pwr < 10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = pwr_(0)
            ElseIf pwr < 100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = pwr_(0)
                txtdbm_0.Text = pwr_(1)
            Else
                txtdbm_2.Text = pwr_(0)
                txtdbm_1.Text = pwr_(1)
                txtdbm_0.Text = pwr_(2)
            End If
        Else
            btnplusminus.Text = "-"
            If pwr > -10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = pwr_(1)
            ElseIf pwr > -100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = pwr_(1)
                txtdbm_0.Text = pwr_(2)
            Else
                txtdbm_2.Text = pwr_(1)
                txtdbm_1.Text = pwr_(2)
                txtdbm_0.Text = pwr_(3)
            End If
        End If
        oks = True
        If val <> 0 Then send(txtdbm_2)
    End Sub
    ''' <summary>
    ''' Clamps val to both limits and writes the sign and digits with send gated off, then calls
    ''' send unless silent is True. send itself passes True so that writing a clamped value back
    ''' does not recurse.
    ''' </summary>
    Public Sub setpwr(ByVal val As Integer, Optional ByVal silent As Boolean = False)
        Dim pwr_ As String
        oks = False
        Dim pwr As Integer = val
        If pwr > maxpwr_int Then pwr = maxpwr_int
        If pwr < minpwr_int Then pwr = minpwr_int
        pwr_ = APConv.ToStr(pwr)
        If pwr >= 0 Then
            btnplusminus.Text = "+"
            If pwr < 10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = pwr_(0)
            ElseIf pwr < 100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = pwr_(0)
                txtdbm_0.Text = pwr_(1)
            Else
                txtdbm_2.Text = pwr_(0)
                txtdbm_1.Text = pwr_(1)
                txtdbm_0.Text = pwr_(2)
            End If
        Else
            btnplusminus.Text = "-"
            If pwr > -10 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = "0"
                txtdbm_0.Text = pwr_(1)
            ElseIf pwr > -100 Then
                txtdbm_2.Text = "0"
                txtdbm_1.Text = pwr_(1)
                txtdbm_0.Text = pwr_(2)
            Else
                txtdbm_2.Text = pwr_(1)
                txtdbm_1.Text = pwr_(2)
                txtdbm_0.Text = pwr_(3)
            End If
        End If
        oks = True
        If silent = False Then send(txtdbm_2)
    End Sub
    ''' <summary>
    ''' Returns the displayed value. It joins the digits and drops one leading "0", e.g. boxes 0, 4,
    ''' 5 with "-" give "045", then "45", then -45.
    ''' </summary>
    Public Function getpwr() As Integer
        Dim pwr_ As String = APConv.Digit(txtdbm_2.Text) & APConv.Digit(txtdbm_1.Text) & APConv.Digit(txtdbm_0.Text)
        If pwr_.StartsWith("0") Then pwr_ = pwr_.Remove(0, 1)
        ' An empty string becomes "0" so the conversion has a number to parse.
        If pwr_ = "" Then pwr_ = "0"
        Dim pwr As Double = APConv.StrToD(pwr_)
        If btnplusminus.Text = "-" Then pwr = -pwr
        ' The Double is converted implicitly to the Integer return type.
        Return pwr
    End Function
    ''' <summary>
    ''' Tick counter shared by all six repeat timers; each MouseDown resets it to 0.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' While the button is held, the first ticks only count. With wait = 3, ticks 1 to 4 raise i to
    ''' 4; steps of 100 start on tick 5 and then happen on every tick.
    ''' </summary>
    Private Sub t_1_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_p.Tick
        If i > z Then
            Call increasedb(100)
        Else
            i += 1
        End If
    End Sub
    ''' <summary>
    ''' Same delay scheme as t_1_p_Tick, stepping down by 100.
    ''' </summary>
    Private Sub t_1_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_m.Tick
        If i > z Then
            Call decreasedb(100)
        Else
            i += 1
        End If
    End Sub
    ''' <summary>
    ''' Same delay scheme, stepping up by 10.
    ''' </summary>
    Private Sub t_2_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_p.Tick
        If i > z Then
            Call increasedb(10)
        Else
            i += 1
        End If
    End Sub
    Private Sub t_2_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_m.Tick
        If i > z Then
            Call decreasedb(10)
        Else
            i += 1
        End If
    End Sub
    ''' <summary>
    ''' Same delay scheme on the units step, which becomes 5 when stepping is 0.5.
    ''' </summary>
    Private Sub t_3_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_p.Tick
        If i > z Then
            Call increasedb(1)
        Else
            i += 1
        End If
    End Sub
    Private Sub t_3_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_m.Tick
        If i > z Then
            Call decreasedb(1)
        Else
            i += 1
        End If
    End Sub
    ''' <summary>
    ''' Pressing resets the shared counter and starts the matching timer. The Click handler
    ''' separately gives the first single step.
    ''' </summary>
    Private Sub btndbmp_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btndbmp_2.MouseDown
        i = 0
        t_1_p.Start()
    End Sub
    ''' <summary>
    ''' Releasing ends the repeat. The MouseLeave handlers below also stop the timer when the
    ''' pointer leaves the button.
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
    Private Sub appwr_v2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Leaving the button while it is held also stops its timer.
    ''' </summary>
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
End Class
