''' <summary>
''' Shows a frequency as one text box per decimal digit, each with an up and a down button, and
''' raises freqchange whenever the value changes. A click or a held button turns into a signed power
''' of ten, which AddOffset snaps to MinStep, clamps to minfreq..maxfreq and writes back into the
''' digit fields through Double2Ctrl. Typing in a field goes the other way: Ctrl2Double reads every
''' field back into val_int. OmitTbEvent is raised around each programmatic write so that the
''' TextChanged handler does not re-parse fields while they are being filled in. Reshape positions
''' and hides digits and unit labels according to DigitsInt, DigitsFrac and DigitGroup.
''' </summary>
Public Class apfreq_v2
    'Events
    Public Event freqchange() 'Event when freqchange

    'Independent
    Dim maxfreq_int As Double = 20000000000 'max freq in Hz
    ''' <summary>
    ''' Setting the limit calls AddOffset(0), so the current value is clamped into the new range and
    ''' the fields are redrawn right away. This happens with TextChanged suppressed and without
    ''' raising freqchange.
    ''' </summary>
    <System.ComponentModel.DefaultValue(6500000000L)> Public Property maxfreq() As Double
        Get
            Return maxfreq_int
        End Get
        Set(ByVal value As Double)
            maxfreq_int = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    Dim minfreq_int As Double = 1000 'min freq in Hz
    <System.ComponentModel.DefaultValue(1000)> Public Property minfreq() As Double
        Get
            Return minfreq_int
        End Get
        Set(ByVal value As Double)
            minfreq_int = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    Dim minstep_int As Double = 0 'min step every change
    ''' <summary>
    ''' When greater than zero, each step and the resulting value are passed through
    ''' APConv.TruncateToStep in AddOffset. Setting it re-applies that to the current value at once.
    ''' </summary>
    <System.ComponentModel.DefaultValue(0)> Public Property MinStep() As Double
        Get
            Return minstep_int
        End Get
        Set(ByVal value As Double)
            minstep_int = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    Dim digitsInt_int As Integer = 9 'number of integer digits
    ''' <summary>
    ''' Only affects layout through Reshape. Must stay within 0..11, because only slots 0..10 of the
    ''' digit arrays are filled and Reshape hides slots from this value up to 10.
    ''' </summary>
    <System.ComponentModel.DefaultValue(9)> Public Property DigitsInt() As Integer
        Get
            Return digitsInt_int
        End Get
        Set(ByVal value As Integer)
            digitsInt_int = value
            Reshape()
        End Set
    End Property

    Dim digitsFrac_int As Integer = 3 'number of fractional digits
    <System.ComponentModel.DefaultValue(3)> Public Property DigitsFrac() As Integer
        Get
            Return digitsFrac_int
        End Get
        Set(ByVal value As Integer)
            digitsFrac_int = value
            Reshape()
        End Set
    End Property

    Dim digitgroup_int As Boolean = True
    ''' <summary>
    ''' When True, Reshape inserts a 10 px gap and a unit label between every group of three integer
    ''' digits.
    ''' </summary>
    <System.ComponentModel.DefaultValue(True)> Public Property DigitGroup() As Boolean
        Get
            Return digitgroup_int
        End Get
        Set(ByVal value As Boolean)
            digitgroup_int = value
            Reshape()
        End Set
    End Property
    ''' <summary>
    ''' Maps straight onto the repeat timer's interval, so it sets the time between repeated steps
    ''' while a button is held.
    ''' </summary>
    <System.ComponentModel.DefaultValue(100)> Public Property speed() As Integer
        Get
            Return tHold.Interval
        End Get
        Set(ByVal value As Integer)
            tHold.Interval = value
        End Set
    End Property

    Dim holddelay_int As Integer = 5 'number of hold tick befor timer start
    ''' <summary>
    ''' Number of timer ticks that only count down before holding a button starts repeating. With
    ''' the defaults of 100 and 5, the sixth tick adds the first repeated step.
    ''' </summary>
    <System.ComponentModel.DefaultValue(5)> Public Property HoldDelay() As Integer
        Get
            Return holddelay_int
        End Get
        Set(ByVal value As Integer)
            holddelay_int = value
        End Set
    End Property

    'Dependent
    Dim val_int As Double = 0 'value

    ''' <summary>
    ''' Stays False until the constructor has wired the arrays and run Reshape, so that
    ''' designer-time TextChanged and Click events are ignored.
    ''' </summary>
    Dim InitDone As Boolean = False
    ''' <summary>
    ''' Set True around every programmatic write to the fields. Double2Ctrl changes up to fourteen
    ''' text boxes, and without this flag each change would re-parse a half-updated value and raise
    ''' freqchange.
    ''' </summary>
    Dim OmitTbEvent As Boolean = False

    ''' <summary>
    ''' Signed step captured on MouseDown, then reused by every repeat tick.
    ''' </summary>
    Dim HoldDelta As Double = 0 'last offset to be added every tick after delay 
    Dim HoldDelayCount As Integer 'number of ticks eared

    ''' <summary>
    ''' Index n of the integer arrays is the 10^n digit; fraction index n is the 10^-(n+1) digit.
    ''' Only 0..10 and 0..2 are filled.
    ''' </summary>
    Dim btnUpInt(11) As Button
    Dim btnDownInt(11) As Button
    Dim btnUpFrac(3) As Button
    Dim btnDownFrac(3) As Button
    Public tbInt(11) As TextBox
    Dim tbFrac(3) As TextBox

    ''' <summary>
    ''' Single place where freqchange is raised, so every path that notifies goes through here.
    ''' </summary>
    Private Sub send()
        RaiseEvent freqchange()
    End Sub

    ''' <summary>
    ''' The designer controls are copied into the arrays before Reshape runs, because Reshape and
    ''' every other routine address digits only through these arrays.
    ''' </summary>
    Sub New()
        InitDone = False
        InitializeComponent()

        btnUpInt(0) = btnU0
        btnUpInt(1) = btnU1
        btnUpInt(2) = btnU2
        btnUpInt(3) = btnU3
        btnUpInt(4) = btnU4
        btnUpInt(5) = btnU5
        btnUpInt(6) = btnU6
        btnUpInt(7) = btnU7
        btnUpInt(8) = btnU8
        btnUpInt(9) = btnU9
        btnUpInt(10) = btnU10

        btnDownInt(0) = btnD0
        btnDownInt(1) = btnD1
        btnDownInt(2) = btnD2
        btnDownInt(3) = btnD3
        btnDownInt(4) = btnD4
        btnDownInt(5) = btnD5
        btnDownInt(6) = btnD6
        btnDownInt(7) = btnD7
        btnDownInt(8) = btnD8
        btnDownInt(9) = btnD9
        btnDownInt(10) = btnD10

        btnUpFrac(0) = btnUK1
        btnUpFrac(1) = btnUK2
        btnUpFrac(2) = btnUK3

        btnDownFrac(0) = btnDK1
        btnDownFrac(1) = btnDK2
        btnDownFrac(2) = btnDK3


        tbInt(0) = tb0
        tbInt(1) = tb1
        tbInt(2) = tb2
        tbInt(3) = tb3
        tbInt(4) = tb4
        tbInt(5) = tb5
        tbInt(6) = tb6
        tbInt(7) = tb7
        tbInt(8) = tb8
        tbInt(9) = tb9
        tbInt(10) = tb10

        tbFrac(0) = tbK1
        tbFrac(1) = tbK2
        tbFrac(2) = tbK3

        'hide unit lables
        lblmmHz.Visible = False
        lblhz.Visible = False
        lblkhz.Visible = False
        lblmhz.Visible = False
        lblghz.Visible = False
        lblpoint.Visible = False

        'Init control
        Reshape()

        InitDone = True
    End Sub

    ''' <summary>
    ''' Fires for typing in any digit field. The typed value is stored without passing through
    ''' AddOffset, so it is not clamped or stepped until the next button step or setter.
    ''' </summary>
    Private Sub TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb0.TextChanged, tb1.TextChanged, tb2.TextChanged, tb3.TextChanged, tb4.TextChanged, _
         tb5.TextChanged, tb6.TextChanged, tb7.TextChanged, tb8.TextChanged, tb9.TextChanged, tb10.TextChanged, _
         tbK1.TextChanged, tbK2.TextChanged, tbK3.TextChanged

        'check if initialisation done and omittbevent is false
        If Not InitDone Then
            Exit Sub
        End If

        If OmitTbEvent Then
            Exit Sub
        End If

        ' On a parse failure Ctrl2Double restores the fields and returns the old val_int, so
        ' val_int keeps the last good value.
        val_int = Ctrl2Double()

        send()
    End Sub

    ''' <summary>
    ''' One click gives one step. The timer adds further steps only after the hold delay, so a short
    ''' press changes the value exactly once.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnU0.Click, btnU1.Click, btnU2.Click, btnU3.Click, btnU4.Click, btnU5.Click, btnU6.Click, btnU7.Click, btnU8.Click, btnU9.Click, btnU10.Click, _
       btnD0.Click, btnD1.Click, btnD2.Click, btnD3.Click, btnD4.Click, btnD5.Click, btnD6.Click, btnD7.Click, btnD8.Click, btnD9.Click, btnD10.Click, _
       btnUK3.Click, btnDK3.Click, btnUK2.Click, btnDK2.Click, btnUK1.Click, btnDK1.Click
        If Not InitDone Then Exit Sub
        Dim OffsetValue As Double = FindBtnOffsetValue(sender)
        OmitTbEvent = True
        AddOffset(OffsetValue)
        OmitTbEvent = False
        send()
    End Sub

    ''' <summary>
    ''' Arms the repeat. HoldDelta and the countdown are reset on each press, so a new press never
    ''' inherits the previous button's step.
    ''' </summary>
    Private Sub Button_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU0.MouseDown, btnU1.MouseDown, btnU2.MouseDown, btnU3.MouseDown, btnU4.MouseDown, btnU5.MouseDown, btnU6.MouseDown, btnU7.MouseDown, btnU8.MouseDown, btnU9.MouseDown, btnU10.MouseDown, _
        btnD0.MouseDown, btnD1.MouseDown, btnD2.MouseDown, btnD3.MouseDown, btnD4.MouseDown, btnD5.MouseDown, btnD6.MouseDown, btnD7.MouseDown, btnD8.MouseDown, btnD9.MouseDown, btnD10.MouseDown, _
        btnUK3.MouseDown, btnDK3.MouseDown, btnUK2.MouseDown, btnDK2.MouseDown, btnUK1.MouseDown, btnDK1.MouseDown
        HoldDelta = FindBtnOffsetValue(sender)
        HoldDelayCount = holddelay_int
        tHold.Start()
    End Sub

    ''' <summary>
    ''' Releasing the button or leaving it with the pointer stops the repeat. The delay countdown is
    ''' re-armed only on the next MouseDown.
    ''' </summary>
    Private Sub Button_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU0.MouseUp, btnU1.MouseUp, btnU2.MouseUp, btnU3.MouseUp, btnU4.MouseUp, btnU5.MouseUp, btnU6.MouseUp, btnU7.MouseUp, btnU8.MouseUp, btnU9.MouseUp, btnU10.MouseUp, _
        btnD0.MouseUp, btnD1.MouseUp, btnD2.MouseUp, btnD3.MouseUp, btnD4.MouseUp, btnD5.MouseUp, btnD6.MouseUp, btnD7.MouseUp, btnD8.MouseUp, btnD9.MouseUp, btnD10.MouseUp, _
        btnUK3.MouseUp, btnDK3.MouseUp, btnUK2.MouseUp, btnDK2.MouseUp, btnUK1.MouseUp, btnDK1.MouseUp
        tHold.Stop()
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnU0.MouseLeave, btnU1.MouseLeave, btnU2.MouseLeave, btnU3.MouseLeave, btnU4.MouseLeave, btnU5.MouseLeave, btnU6.MouseLeave, btnU7.MouseLeave, btnU8.MouseLeave, btnU9.MouseLeave, btnU10.MouseLeave, _
        btnD0.MouseLeave, btnD1.MouseLeave, btnD2.MouseLeave, btnD3.MouseLeave, btnD4.MouseLeave, btnD5.MouseLeave, btnD6.MouseLeave, btnD7.MouseLeave, btnD8.MouseLeave, btnD9.MouseLeave, btnD10.MouseLeave, _
           btnUK3.MouseLeave, btnDK3.MouseLeave, btnUK2.MouseLeave, btnDK2.MouseLeave, btnUK1.MouseLeave, btnDK1.MouseLeave
        tHold.Stop()
    End Sub

    ''' <summary>
    ''' While HoldDelayCount is above zero a tick only decrements it; after that, each tick adds
    ''' HoldDelta and notifies, exactly as a click does.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tHold.Tick
        If HoldDelayCount > 0 Then
            HoldDelayCount -= 1
        Else
            OmitTbEvent = True
            AddOffset(HoldDelta)
            OmitTbEvent = False
            send()
        End If
    End Sub

    ''' <summary>
    ''' Searches the four button arrays for the sender. Integer buttons give ±10^n; fraction buttons
    ''' give ±10^-(n+1).
    ''' </summary>
    Private Function FindBtnOffsetValue(ByVal sender As Object) As Double

        Dim BtnNr As Integer = 0
        Dim OffsetValue As Double = 0
        Dim BtnFound As Boolean = False

        'check if int up
        For BtnNr = 0 To 10
            If btnUpInt(BtnNr).Equals(sender) Then
                OffsetValue = 10 ^ BtnNr
                BtnFound = True
                Exit For
            End If
        Next

        'check if frac up
        If Not BtnFound Then
            For BtnNr = 0 To 2
                If btnUpFrac(BtnNr).Equals(sender) Then
                    ' Turns the slot index into a negative exponent, e.g. slot 1 (btnUK2) becomes
                    ' -2, giving 0.01. Changing the loop variable is harmless because Exit For
                    ' follows.
                    BtnNr = -1 - BtnNr
                    OffsetValue = 10 ^ BtnNr
                    BtnFound = True
                    Exit For
                End If
            Next
        End If

        If Not BtnFound Then
            For BtnNr = 0 To 10
                If btnDownInt(BtnNr).Equals(sender) Then
                    OffsetValue = -(10 ^ BtnNr)
                    BtnFound = True
                    Exit For
                End If
            Next
        End If

        If Not BtnFound Then
            For BtnNr = 0 To 2
                If btnDownFrac(BtnNr).Equals(sender) Then
                    BtnNr = -1 - BtnNr
                    OffsetValue = -(10 ^ BtnNr)
                    BtnFound = True
                    Exit For
                End If
            Next
        End If

        ' A sender that matches none of the arrays yields 0, which makes AddOffset only re-snap
        ' and re-clamp.
        Return OffsetValue

    End Function

    ''' <summary>
    ''' Builds the number text from all eleven integer fields and all three fraction fields,
    ''' including hidden ones, then parses it with APConv.StrToD.
    ''' </summary>
    Private Function Ctrl2Double() As Double
        'convert control to double

        Dim tmpstr As String = ""
        For n As Integer = 0 To 10
            ' Index 10-n walks from the 10^10 field down to the units field, so the string reads
            ' most significant digit first.
            tmpstr &= APConv.Digit(tbInt(11 - n - 1).Text)
        Next
        tmpstr &= APConv.DecimalSeparator
        For n As Integer = 0 To 2
            tmpstr &= APConv.Digit(tbFrac(n).Text)
        Next
        Try
            Ctrl2Double = APConv.StrToD(tmpstr)
        Catch ex As Exception
            ' Writes the last good value back into the fields with events suppressed, so the bad
            ' text is replaced and no change is reported.
            OmitTbEvent = True
            Double2Ctrl(val_int)
            OmitTbEvent = False
            Ctrl2Double = val_int
            MsgBox("Enter numbers!!!", vbOKOnly, "Attention!!!")
            Exit Function
        End Try

    End Function 'END: Ctrl2Double

    ''' <summary>
    ''' Expects APConv.ToStr to return 11 integer characters, a separator and 3 fraction characters,
    ''' and spreads them over the fields.
    ''' </summary>
    Private Sub Double2Ctrl(ByVal ValDbl As Double)
        Dim tmpstr2 As String = "" 'string for calculations
        'Make String always with 3 fracdigits and 11 int digits (padded with 0)
        tmpstr2 = APConv.ToStr(ValDbl, 11, 3)

        ' Only the magnitude is shown, because the fields have no place for a sign.
        If tmpstr2.Substring(0, 1) = "-" Then tmpstr2 = tmpstr2.Substring(1)

        For n As Integer = 0 To 10
            ' For 1234.5 the text is "00000001234.500"; tbInt(0) receives character 10 ("4") and
            ' tbInt(3) receives character 7 ("1").
            tbInt(n).Text = tmpstr2.Substring(11 - n - 1, 1)
        Next

        For n As Integer = 0 To 2
            ' Character 11 is the separator, so the fraction digits start at 12.
            tbFrac(n).Text = tmpstr2.Substring(12 + n, 1)
        Next

    End Sub 'END: Double2Ctrl

    ''' <summary>
    ''' Central update path used by buttons, the timer and every setter. Call it with OmitTbEvent
    ''' set, since it ends by rewriting all fields.
    ''' </summary>
    Private Sub AddOffset(ByVal Offset As Double)
        'Add offset to val_int and check min/max and round
        Dim tmp As Double

        ' A nonzero step smaller than MinStep is widened to ±MinStep. For example, with MinStep 25
        ' a press on the units button adds 25, while a step of 1000 goes through TruncateToStep.
        ' The sum is snapped as well, so AddOffset(0) also aligns the current value.
        If MinStep > 0 Then
            If Offset <> 0 Then
                If Offset <= MinStep And Offset > 0 Then
                    Offset = MinStep
                ElseIf Offset >= -MinStep And Offset < 0 Then
                    Offset = -MinStep
                Else
                    Offset = APConv.TruncateToStep(Offset, MinStep)
                End If
            End If
            tmp = val_int + Offset
            tmp = APConv.TruncateToStep(tmp, MinStep)
        Else
            tmp = val_int + Offset
        End If

        'limit to min and max freq
        If tmp > maxfreq_int Then
            ' Clamping happens after the step snapping, so the limits win even when they are not
            ' multiples of MinStep.
            tmp = maxfreq_int
        ElseIf tmp < minfreq_int Then
            tmp = minfreq_int
        End If
        val_int = tmp
        Double2Ctrl(val_int)
    End Sub

    ''' <summary>
    ''' Stores the value, then runs it through AddOffset(0) for snapping, clamping and display. With
    ''' silent set, freqchange is not raised.
    ''' </summary>
    Sub SetVal(ByVal Val As Double, Optional ByVal silent As Boolean = False)
        'Set new value to control
        OmitTbEvent = True
        val_int = Val
        AddOffset(0)
        OmitTbEvent = False
        If Not silent Then send()
    End Sub

    ''' <summary>
    ''' Reads the value back from the fields rather than val_int, so a bad entry triggers
    ''' Ctrl2Double's restore and message.
    ''' </summary>
    Function GetVal() As Double
        'Return current value
        GetVal = Ctrl2Double()
    End Function

    ''' <summary>
    ''' Same as SetVal, but takes text. A parse failure in StrToD propagates to the caller, after
    ''' val_int has already been left unchanged.
    ''' </summary>
    Sub setf(ByVal fq As String, Optional ByVal silent As Boolean = False)
        'Set new Frequency
        ' The string goes through APConv.StrToD, the same parser as the fields, before clamping.
        val_int = APConv.StrToD(fq)
        OmitTbEvent = True
        AddOffset(0)
        OmitTbEvent = False
        If Not silent Then send()
    End Sub

    ''' <summary>
    ''' Formats with the configured digit counts, not the eleven-digit layout used internally.
    ''' </summary>
    Function getfreq() As String
        'Get Frequency
        Return APConv.ToStr(Ctrl2Double(), digitsInt_int, digitsFrac_int)
    End Function

    ''' <summary>
    ''' Lays out from x = 5 leftwards-to-rightwards: leading unit label, integer digits from most
    ''' significant down, decimal point, fraction label and fraction digits. Unused digits are
    ''' hidden and the control width is set to the final x.
    ''' </summary>
    Sub Reshape()
        Dim n As Integer
        'startpos
        Dim x As Integer = 5
        'startunit
        Dim Unit As Integer = 0

        'hide unit lables
        lblmmHz.Visible = False
        lblhz.Visible = False
        lblkhz.Visible = False
        lblmhz.Visible = False
        lblghz.Visible = False
        lblpoint.Visible = False

        'show start unit lable
        If digitsInt_int < 4 Then
            ' Under 4 digits starts in Hz, 4–6 in kHz, 7–9 in MHz, and 10 or more in GHz. Unit
            ' records that level so later group labels can step down from it.
            lblhz.Location = New Point(x - 4, lblhz.Location.Y)
            lblhz.Visible = True
            Unit = 0
        ElseIf digitsInt_int < 7 And digitsInt_int > 3 Then
            lblkhz.Location = New Point(x - 4, lblkhz.Location.Y)
            lblkhz.Visible = True
            Unit = 1
        ElseIf digitsInt_int < 10 And digitsInt_int > 6 Then
            lblmhz.Location = New Point(x - 4, lblmhz.Location.Y)
            lblmhz.Visible = True
            Unit = 2
        ElseIf digitsInt_int > 9 Then
            lblghz.Location = New Point(x - 4, lblghz.Location.Y)
            lblghz.Visible = True
            Unit = 3
        End If
        'for each int digit
        For n = digitsInt_int - 1 To 0 Step -1
            ' Each digit column is 40 px wide.
            setDigitIntX(n, x)
            setDigitIntVisible(n, True)
            x = x + 40

            'show unit lables
            If n Mod 3 = 0 And n > 0 And digitgroup_int Then
                ' With 9 digits the label starts at MHz (Unit 2); after digit 6 kHz is placed, and
                ' after digit 3 Hz is placed. No label follows digit 0 because n > 0 is required.
                x = x + 10
                Select Case Unit
                    Case 1
                        lblhz.Location = New Point(x - 4, lblhz.Location.Y)
                        lblhz.Visible = True
                    Case 2
                        lblkhz.Location = New Point(x - 4, lblkhz.Location.Y)
                        lblkhz.Visible = True
                    Case 3
                        lblmhz.Location = New Point(x - 4, lblmhz.Location.Y)
                        lblmhz.Visible = True
                End Select
                ' Unit is decremented only at group boundaries, so with DigitGroup off no inner
                ' labels appear.
                Unit = Unit - 1
            End If
        Next

        'frac digits
        If digitsFrac_int > 0 Then

            'show point
            lblpoint.Location = New Point(x, lblpoint.Location.Y)
            ' The point and the fraction label are shown only when fraction digits exist;
            ' otherwise the layout ends after the units digit.
            lblpoint.Visible = True
            x = x + 16

            'show mmhz
            lblmmHz.Location = New Point(x - 4, lblmmHz.Location.Y)
            lblmmHz.Visible = True

            For n = 0 To digitsFrac_int - 1
                setDigitFracX(n, x)
                setDigitFracVisible(n, True)
                x = x + 40

                If (n + 1) Mod 3 = 0 And n < digitsFrac_int - 1 And digitgroup_int Then x = x + 10
            Next
        End If

        'Hide digits
        For n = digitsInt_int To 10
            ' Hidden fields keep their text and are still read by Ctrl2Double, so a hidden digit
            ' still counts in the value.
            setDigitIntVisible(n, False)
        Next

        For n = digitsFrac_int To 2
            setDigitFracVisible(n, False)
        Next
        'Set control size
        Me.Size = New Size(x + 3, Me.Size.Height)
        OmitTbEvent = True
        OmitTbEvent = False
    End Sub

    Private Sub setDigitIntX(ByVal Digit As Integer, ByVal x As Integer)
        btnUpInt(Digit).Location = New Point(x, btnUpInt(Digit).Location.Y)
        btnDownInt(Digit).Location = New Point(x, btnDownInt(Digit).Location.Y)
        tbInt(Digit).Location = New Point(x, tbInt(Digit).Location.Y)
    End Sub

    Private Sub setDigitFracX(ByVal Digit As Integer, ByVal x As Integer)
        btnUpFrac(Digit).Location = New Point(x, btnUpFrac(Digit).Location.Y)
        btnDownFrac(Digit).Location = New Point(x, btnDownFrac(Digit).Location.Y)
        tbFrac(Digit).Location = New Point(x, tbFrac(Digit).Location.Y)
    End Sub

    Private Sub setDigitIntVisible(ByVal Digit As Integer, ByVal v As Boolean)
        btnUpInt(Digit).Visible = v
        btnDownInt(Digit).Visible = v
        tbInt(Digit).Visible = v
    End Sub

    Private Sub setDigitFracVisible(ByVal Digit As Integer, ByVal v As Boolean)
        btnUpFrac(Digit).Visible = v
        btnDownFrac(Digit).Visible = v
        tbFrac(Digit).Visible = v
    End Sub


End Class 'END APFREQ
