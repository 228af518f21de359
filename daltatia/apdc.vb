' Implements a four-digit entry control for a pulse duration. Four text boxes, from txtpulse_4
' (most significant) down to txtpulse_1, together hold one whole number in hundredths: setdc fills
' it from a Double, and getdc reads it back as text with two decimals. Plus and minus buttons step
' the number by 1000, 100, 10 or 1 through increase and decrease, and holding a button starts a
' timer that repeats the step after a delay of wait ticks. Every path ends in send, which clamps
' the number to the mindc and maxdc limits, rewrites the boxes and raises dcchange. The oks flag
' makes send do nothing while the boxes are being rewritten, and it starts False, so nothing is
' checked or reported until increase, decrease or setdc has run once.
Option Explicit On
#Region "usings"

Imports System.Threading
Imports System
Imports System.Math
Imports System.ComponentModel
#End Region

Public Class apdc

    ''' <summary>
    ''' Raised at the end of each send that gets past the oks gate and does not take the error path;
    ''' getdc gives the value it refers to.
    ''' </summary>
    Public Event dcchange()
    ''' <summary>
    ''' Upper and lower clamp limits, in the same hundredths as the joined box digits, so getdc
    ''' shows 9999 as 99.99 and 2 as 0.02. They are kept as Double, while the public properties
    ''' expose them as Integer.
    ''' </summary>
    Private maxdc_int As Double = 9999
    Private mindc_int As Double = 2
    ''' <summary>
    ''' While False, send returns at once. increase, decrease and setdc clear it before writing the
    ''' boxes, so the TextChanged raised by each write does not check a half-written number, and
    ''' they set it back before their own final send.
    ''' </summary>
    Private oks As Boolean = False ' для проверки операторм set свойства на момент включения программы

    ''' <summary>
    ''' Tick interval in milliseconds for all eight repeat timers; change_speed copies it to them. A
    ''' WinForms Timer rejects intervals below 1, so the setter throws for those.
    ''' </summary>
    Private speed_int As Integer = 100
    ''' <summary>
    ''' DefaultValue only tells the designer which value needs no saving; the field initialiser is
    ''' what actually sets 100.
    ''' </summary>
    <DefaultValue(100)> _
    Public Property speed() As Integer
        Set(ByVal value As Integer)
            speed_int = value
            change_speed(speed_int)
        End Set
        Get
            Return (speed_int)
        End Get
    End Property
    ''' <summary>
    ''' Tick counter shared by all eight timers; each MouseDown resets it to 0 before starting its
    ''' own timer.
    ''' </summary>
    Dim i As Integer
    Dim z As Integer = 3      ' задержка перед началом перебором текста, z*timer.interval
    ''' <summary>
    ''' Repeat delay in ticks. With z = 3 a tick handler counts i up through 1 to 4 and makes its
    ''' first step on the fifth tick, about 500 ms at the default speed of 100, then steps once per
    ''' tick.
    ''' </summary>
    <DefaultValue(3)> _
    Public Property wait() As Integer
        Set(ByVal value As Integer)
            z = value
        End Set
        Get
            Return (z)
        End Get
    End Property
    ''' <summary>
    ''' Setting a limit does not re-check the current boxes; the new limit takes effect at the next
    ''' send, increase, decrease or setdc.
    ''' </summary>
    <DefaultValue(9999)> _
    Public Property maxdc() As Integer 'Максимально допустимая длительность импульса в милисекундах
        Set(ByVal value As Integer)
            maxdc_int = value
        End Set
        Get
            Return (maxdc_int)
        End Get
    End Property
    ''' <summary>
    ''' Lower limit checked by send, decrease and setdc; increase only checks the upper one.
    ''' </summary>
    <DefaultValue(2)> _
    Public Property mindc() As Integer 'Минимально допустимая длительность импульса в милисекундах
        Set(ByVal value As Integer)
            mindc_int = value
        End Set
        Get
            Return (mindc_int)
        End Get
    End Property

#Region "Смена скорости"
    ''' <summary>
    ''' Applied to every timer so that all buttons repeat at the same rate.
    ''' </summary>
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
#End Region

#Region "start,  change "

    ''' <summary>
    ''' Runs a check over the current boxes and raises dcchange, but only once oks has been set True
    ''' by an earlier increase, decrease or setdc; before that it does nothing.
    ''' </summary>
    Public Sub start()
        send(txtpulse_4)
    End Sub

#Region "Нажатия клавишь"
    ''' <summary>
    ''' A plain click gives one step; the timer started on MouseDown adds more only if the button is
    ''' held past the wait delay. Buttons numbered 4, 3 and 2 step by 1000, 100 and 10, the place of
    ''' the box with the same number.
    ''' </summary>
    Private Sub btnp_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_4.Click
        increase(1000)
    End Sub

    Private Sub btnp_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_3.Click
        increase(100)
    End Sub

    Private Sub btnp_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_2.Click
        increase(10)
    End Sub

    Private Sub btnm_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_4.Click
        decrease(1000)
    End Sub

    Private Sub btnm_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_3.Click
        decrease(100)
    End Sub

    Private Sub btnm_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_2.Click
        decrease(10)
    End Sub

    ''' <summary>
    ''' Typing in a box re-checks the whole number; the source box is passed so that the error path
    ''' clears only that box.
    ''' </summary>
    Private Sub txtpulse_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpulse_4.TextChanged
        send(txtpulse_4)
    End Sub

    Private Sub txtpulse_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpulse_3.TextChanged
        send(txtpulse_3)
    End Sub

    Private Sub txtpulse_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpulse_2.TextChanged
        send(txtpulse_2)
    End Sub

#End Region

#Region "send, increase, decrease"

    ''' <summary>
    ''' Checks the joined four-box number and reports it. Non-numeric text in sender makes CInt
    ''' throw, and On Error sends that to metka.
    ''' </summary>
    Private Sub send(ByVal sender As System.Windows.Forms.TextBox)
        If oks = True Then
            On Error GoTo metka
            ' A lone space is treated like an empty box and is emptied; an empty box skips the
            ' numeric check.
            If sender.Text = "" Or sender.Text = " " Then
                If sender.Text = " " Then
                sender.Text = ""
            End If
            Else
                ' The conversion serves as the numeric check: text that CInt cannot read jumps to
                ' metka.
                Dim teest As Integer = CInt(sender.Text)
            End If
            ' Boxes are joined left to right, so 1,2,5,0 reads as 1250, which is 12.50 %. An empty
            ' box counts as 0, so the remaining digits keep their places.
            Dim maxdc_int_proverka As Double = APConv.StrToD(APConv.Digit(txtpulse_4.Text) & APConv.Digit(txtpulse_3.Text) & APConv.Digit(txtpulse_2.Text) & APConv.Digit(txtpulse_1.Text))
            ' Above the limit, the boxes are rewritten from the limit's digits, right-aligned and
            ' filled with "0" on the left; for example, maxdc 500 gives 0,5,0,0. Only limits of
            ' one to four digits match a branch; for any other length the boxes are left as they
            ' are.
            If maxdc_int_proverka > maxdc_int Then
                If APConv.ToStr(maxdc_int).Length = 1 Then
                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = "0"
                    txtpulse_2.Text = "0"
                    txtpulse_1.Text = APConv.ToStr(maxdc_int)(0)
                ElseIf APConv.ToStr(maxdc_int).Length = 2 Then
                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = "0"
                    txtpulse_2.Text = APConv.ToStr(maxdc_int)(0)
                    txtpulse_1.Text = APConv.ToStr(maxdc_int)(1)
                ElseIf APConv.ToStr(maxdc_int).Length = 3 Then
                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = APConv.ToStr(maxdc_int)(0)
                    txtpulse_2.Text = APConv.ToStr(maxdc_int)(1)
                    txtpulse_1.Text = APConv.ToStr(maxdc_int)(2)
                ElseIf APConv.ToStr(maxdc_int).Length = 4 Then
                    txtpulse_4.Text = APConv.ToStr(maxdc_int)(0)
                    txtpulse_3.Text = APConv.ToStr(maxdc_int)(1)
                    txtpulse_2.Text = APConv.ToStr(maxdc_int)(2)
                    txtpulse_1.Text = APConv.ToStr(maxdc_int)(3)
                End If
            End If
            ' Same rewrite for the lower limit; with the default of 2 the boxes become 0,0,0,2.
            If maxdc_int_proverka < mindc_int Then
                If APConv.ToStr(mindc_int).Length = 1 Then
                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = "0"
                    txtpulse_2.Text = "0"
                    txtpulse_1.Text = APConv.ToStr(mindc_int)(0)
                ElseIf APConv.ToStr(mindc_int).Length = 2 Then
                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = "0"
                    txtpulse_2.Text = APConv.ToStr(mindc_int)(0)
                    txtpulse_1.Text = APConv.ToStr(mindc_int)(1)
                ElseIf APConv.ToStr(mindc_int).Length = 3 Then
                    txtpulse_4.Text = "0"
                    txtpulse_3.Text = APConv.ToStr(mindc_int)(0)
                    txtpulse_2.Text = APConv.ToStr(mindc_int)(1)
                    txtpulse_1.Text = APConv.ToStr(mindc_int)(2)
                ElseIf APConv.ToStr(mindc_int).Length = 4 Then
                    txtpulse_4.Text = APConv.ToStr(mindc_int)(0)
                    txtpulse_3.Text = APConv.ToStr(mindc_int)(1)
                    txtpulse_2.Text = APConv.ToStr(mindc_int)(2)
                    txtpulse_1.Text = APConv.ToStr(mindc_int)(3)
                End If
            End If
            RaiseEvent dcchange()
            ' Leaving here keeps the normal path from falling into the error handler below.
            Exit Sub
' Error path: shows the message, then clears the box that caused it with oks False, so the
' TextChanged this raises returns at once. dcchange is not raised on this path.
metka:
            MsgBox("Enter numbers!!!", , "Attention!!!")
            oks = False
            sender.Text = ""
            oks = True
        End If
    End Sub 'Смена длительности

    ''' <summary>
    ''' Adds val to the joined number, clamps only at maxdc, and writes the digits back
    ''' right-aligned and zero-filled. Example: 0995 plus 10 is 1005, giving 1,0,0,5; 9995 plus 10
    ''' is 10005, clamped to 9999. The branch is chosen by size, so res has exactly as many
    ''' characters as that branch indexes. The final send applies the mindc check and raises
    ''' dcchange once.
    ''' </summary>
    Private Sub increase(ByVal val As Integer)
        oks = False
        Dim res As String = APConv.Digit(txtpulse_4.Text) + APConv.Digit(txtpulse_3.Text) + APConv.Digit(txtpulse_2.Text) + APConv.Digit(txtpulse_1.Text)
        Dim res_int As Integer = APConv.StrToI32(res)
        res_int += val
        If res_int > maxdc_int Then
            res_int = maxdc_int
        End If
        res = APConv.ToStr(res_int)
        If res_int < 10 Then
            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = "0"
            txtpulse_1.Text = res(0)
        ElseIf res_int < 100 Then
            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = res(0)
            txtpulse_1.Text = res(1)
        ElseIf res_int < 1000 Then
            txtpulse_4.Text = "0"
            txtpulse_3.Text = res(0)
            txtpulse_2.Text = res(1)
            txtpulse_1.Text = res(2)
        Else
            txtpulse_4.Text = res(0)
            txtpulse_3.Text = res(1)
            txtpulse_2.Text = res(2)
            txtpulse_1.Text = res(3)
        End If
        oks = True
        send(txtpulse_4)
    End Sub

    ''' <summary>
    ''' Mirror of increase, with only the mindc clamp: 0150 minus 1000 is -850, raised to 2, giving
    ''' 0,0,0,2. The result is never negative while mindc is at least 0, which the under-10 branch
    ''' relies on.
    ''' </summary>
    Private Sub decrease(ByVal val As Integer)
        oks = False
        Dim res As String = APConv.Digit(txtpulse_4.Text) + APConv.Digit(txtpulse_3.Text) + APConv.Digit(txtpulse_2.Text) + APConv.Digit(txtpulse_1.Text)
        Dim res_int As Integer = APConv.StrToI32(res)
        res_int -= val
        If res_int < mindc_int Then
            res_int = mindc_int
        End If
        res = APConv.ToStr(res_int)
        If res_int < 10 Then
            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = "0"
            txtpulse_1.Text = res(0)
        ElseIf res_int < 100 Then
            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = res(0)
            txtpulse_1.Text = res(1)
        ElseIf res_int < 1000 Then
            txtpulse_4.Text = "0"
            txtpulse_3.Text = res(0)
            txtpulse_2.Text = res(1)
            txtpulse_1.Text = res(2)
        Else
            txtpulse_4.Text = res(0)
            txtpulse_3.Text = res(1)
            txtpulse_2.Text = res(2)
            txtpulse_1.Text = res(3)
        End If
        oks = True
        send(txtpulse_4)
    End Sub

#End Region

#End Region

#Region "set_get длительности"

    ''' <summary>
    ''' Takes the value in whole units and stores it as hundredths. CInt rounds to the nearest whole
    ''' number, with halves going to even, so 12.5 gives 1250 (boxes 1,2,5,0) and 0.004 gives 0,
    ''' which the min clamp raises to 2. Unlike increase and decrease, it applies both limits.
    ''' </summary>
    Public Sub setdc(ByVal val As Double)
        oks = False
        Dim res As String
        Dim res_int As Integer = CInt(val * 100)
        If res_int > maxdc_int Then
            res_int = maxdc_int
        End If
        If res_int < mindc_int Then
            res_int = mindc_int
        End If
        res = APConv.ToStr(res_int)
        If res_int < 10 Then
            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = "0"
            txtpulse_1.Text = res(0)
        ElseIf res_int < 100 Then
            txtpulse_4.Text = "0"
            txtpulse_3.Text = "0"
            txtpulse_2.Text = res(0)
            txtpulse_1.Text = res(1)
        ElseIf res_int < 1000 Then
            txtpulse_4.Text = "0"
            txtpulse_3.Text = res(0)
            txtpulse_2.Text = res(1)
            txtpulse_1.Text = res(2)
        Else
            txtpulse_4.Text = res(0)
            txtpulse_3.Text = res(1)
            txtpulse_2.Text = res(2)
            txtpulse_1.Text = res(3)
        End If
        oks = True
        send(txtpulse_4)
    End Sub

    ''' <summary>
    ''' Rebuilds the number as text with a point after the second box and drops one leading zero,
    ''' assuming one digit per box: 1250 gives 12.50, 0250 gives 2.50 and 0002 gives 0.02. Only a
    ''' single zero is removed.
    ''' </summary>
    Public Function getdc() As String
        Dim res As String = APConv.Digit(txtpulse_4.Text) & APConv.Digit(txtpulse_3.Text) + "." & APConv.Digit(txtpulse_2.Text) & APConv.Digit(txtpulse_1.Text)
        If res.StartsWith("0") = True Then
            res = res.Remove(0, 1)
        End If
        If res = "" Then
            res = "0"
        End If
        Return (res)
    End Function

#End Region

#Region "Автоувеличение/уменьшение"
    ''' <summary>
    ''' Timer for the thousands button: the first z+1 ticks only count i up, then each tick steps by
    ''' 1000 until MouseUp or MouseLeave stops it.
    ''' </summary>
    Private Sub t_1_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_p.Tick
        If i > z Then
            increase(1000)
        Else
            i += 1
        End If
    End Sub

    ''' <summary>
    ''' Same delayed repeat, stepping down by 1000.
    ''' </summary>
    Private Sub t_1_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_1_m.Tick
        If i > z Then
            decrease(1000)
        Else
            i += 1
        End If
    End Sub

    ''' <summary>
    ''' Hundreds repeat; shares i with the other timers.
    ''' </summary>
    Private Sub t_2_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_p.Tick
        If i > z Then
            increase(100)
        Else
            i += 1
        End If
    End Sub

    Private Sub t_2_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_2_m.Tick
        If i > z Then
            decrease(100)
        Else
            i += 1
        End If
    End Sub

    Private Sub t_3_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_p.Tick
        If i > z Then
            increase(10)
        Else
            i += 1
        End If
    End Sub

    Private Sub t_3_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_3_m.Tick
        If i > z Then
            decrease(10)
        Else
            i += 1
        End If
    End Sub

    ''' <summary>
    ''' Resetting i restarts the wait delay on each new press.
    ''' </summary>
    Private Sub btnp_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_4.MouseDown
        i = 0
        t_1_p.Start()
    End Sub

    ''' <summary>
    ''' Stopping on release ends the repeat; the Click raised on release still adds its own single
    ''' step.
    ''' </summary>
    Private Sub btnp_4_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_4.MouseUp
        t_1_p.Stop()
    End Sub

    Private Sub btnm_4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_4.MouseDown
        i = 0
        t_1_m.Start()
    End Sub

    Private Sub btnm_4_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_4.MouseUp
        t_1_m.Stop()
    End Sub

    Private Sub btnp_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_3.MouseDown
        i = 0
        t_2_p.Start()
    End Sub

    Private Sub btnp_3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_3.MouseUp
        t_2_p.Stop()
    End Sub

    Private Sub btnm_3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_3.MouseDown
        i = 0
        t_2_m.Start()
    End Sub

    Private Sub btnm_3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_3.MouseUp
        t_2_m.Stop()
    End Sub

    Private Sub btnp_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_2.MouseDown
        i = 0
        t_3_p.Start()
    End Sub

    Private Sub btnp_2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_2.MouseUp
        t_3_p.Stop()
    End Sub

    Private Sub btnm_2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_2.MouseDown
        i = 0
        t_3_m.Start()
    End Sub

    Private Sub btnm_2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_2.MouseUp
        t_3_m.Stop()
    End Sub

#End Region

#Region "Увеличение на 1 милисекунду"
    ''' <summary>
    ''' Steps the last box, txtpulse_1, by one, which getdc shows as 0.01.
    ''' </summary>
    Private Sub btnp_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_1.Click
        increase(1)
    End Sub

    Private Sub btnm_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_1.Click
        decrease(1)
    End Sub

    ''' <summary>
    ''' Same delayed repeat as the other ticks, stepping by 1.
    ''' </summary>
    Private Sub t_4_p_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_4_p.Tick
        If i > z Then
            increase(1)
        Else
            i += 1
        End If
    End Sub

    ''' <summary>
    ''' Stepping down by 1 after the delay; decrease stops at mindc.
    ''' </summary>
    Private Sub t_4_m_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_4_m.Tick
        If i > z Then
            decrease(1)
        Else
            i += 1
        End If
    End Sub

    ''' <summary>
    ''' Each press restarts the count in i from 0.
    ''' </summary>
    Private Sub btnp_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_1.MouseDown
        i = 0
        t_4_p.Start()
    End Sub

    Private Sub btnp_1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnp_1.MouseUp
        t_4_p.Stop()
    End Sub

    Private Sub btnm_1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_1.MouseDown
        i = 0
        t_4_m.Start()
    End Sub

    Private Sub btnm_1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnm_1.MouseUp
        t_4_m.Stop()
    End Sub

#End Region

#Region "Стоп по тику"
    ''' <summary>
    ''' Moving the pointer off a held button stops its repeat, even before the button is released.
    ''' </summary>
    Private Sub btnp_4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_4.MouseLeave
        t_1_p.Stop()
    End Sub

    Private Sub btnp_3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_3.MouseLeave
        t_2_p.Stop()
    End Sub

    Private Sub btnp_2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_2.MouseLeave
        t_3_p.Stop()
    End Sub

    Private Sub btnp_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnp_1.MouseLeave
        t_4_p.Stop()
    End Sub
    ''' <summary>
    ''' Same stop for the minus side.
    ''' </summary>
    Private Sub btnm_4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_4.MouseLeave
        t_1_m.Stop()
    End Sub

    Private Sub btnm_3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_3.MouseLeave
        t_2_m.Stop()
    End Sub

    Private Sub btnm_2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_2.MouseLeave
        t_3_m.Stop()
    End Sub
    ''' <summary>
    ''' Stops the single-step minus repeat.
    ''' </summary>
    Private Sub btnm_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnm_1.MouseLeave
        t_4_m.Stop()
    End Sub
#End Region

End Class
