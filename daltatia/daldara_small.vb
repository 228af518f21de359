''' <summary>
''' A numeric entry control that shows a number one digit at a time: each integer and fractional
''' digit has its own text box with up and down buttons, and an optional sign button. ValI holds the
''' current value. Button clicks, the hold-repeat timer, the sign button, the property setters and
''' SetVal all go through AddOffset, which snaps to MinStep, clamps or wraps to MinVal/MaxVal,
''' stores ValI and redraws every digit box through Double2Ctrl. Typing works the other way:
''' TextChanged rebuilds ValI from the boxes through Ctrl2Double. OmitTbEvent is raised around every
''' redraw so that the per-box TextChanged events do not re-parse a half-written number. Reshape
''' lays out the visible digits and sizes the control.
''' </summary>
Public Class daldara_small
    ''' <summary>
    ''' Bounds applied by AddOffset. It clamps to them, or wraps around them when AllowOverrunI is
    ''' set.
    ''' </summary>
    Private MaxValI As Double = 1
    Private MinValI As Double = 0
    Private MinStepI As Double = 0
    Private DigitsIntI As Integer = 1
    Private DigitsFracI As Integer = 0
    Private AllowOverrunI As Boolean = False
    Private DigitGroupI As Boolean = False
    Private UseSignI As Boolean = False
    Private ValI As Double = 0
    ''' <summary>
    ''' Number of timer ticks a held button waits before auto-repeat starts.
    ''' </summary>
    Private HoldDelayI As Integer = 5
    Private UnitI As String
    Private UseUnitI As Boolean = False

    ''' <summary>
    ''' Stays False until the constructor has filled the control arrays. Handlers that fire earlier
    ''' would index arrays that still hold Nothing.
    ''' </summary>
    Private InitDone As Boolean = False
    ''' <summary>
    ''' While True, TextChanged ignores box updates. Set it around every programmatic write to the
    ''' digit boxes.
    ''' </summary>
    Private OmitTbEvent As Boolean = False
    ''' <summary>
    ''' Offset repeated by the timer while a button is held. HoldDelayCount counts the ticks left
    ''' before repeating begins.
    ''' </summary>
    Private HoldDelta As Double = 0
    Private HoldDelayCount As Integer

    Const MAX_DIGITS_FRAC = 6
    Const MAX_DIGITS = 11

    ''' <summary>
    ''' Index i of the integer arrays is the 10^i digit, so index 0 is the ones digit. Only slots 0
    ''' to 10 are filled and used. Fraction index 0 is the tenths digit.
    ''' </summary>
    Private btnUpInt(0 To 11) As Button
    Private btnDownInt(0 To 11) As Button
    Private btnUpFrac(0 To 5) As Button
    Private btnDownFrac(0 To 5) As Button
    Private tbInt(0 To MAX_DIGITS - 1) As TextBox
    Private tbFrac(0 To 5) As TextBox

    ''' <summary>
    ''' Reshape runs before InitDone is set. It applies the default layout (one integer digit, no
    ''' fraction) and draws the value 0.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitDone = False
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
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
        btnUpFrac(3) = btnUK4
        btnUpFrac(4) = btnUK5
        btnUpFrac(5) = btnUK6

        btnDownFrac(0) = btnDK1
        btnDownFrac(1) = btnDK2
        btnDownFrac(2) = btnDK3
        btnDownFrac(3) = btnDK4
        btnDownFrac(4) = btnDK5
        btnDownFrac(5) = btnDK6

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

        tbFrac(0) = tbk1
        tbFrac(1) = tbk2
        tbFrac(2) = tbk3
        tbFrac(3) = tbk4
        tbFrac(4) = tbk5
        tbFrac(5) = tbk6

        Reshape()
        InitDone = True
    End Sub

    ''' <summary>
    ''' Raised after each user change and by SetVal unless silent. Property setters and Reshape
    ''' redraw without raising it.
    ''' </summary>
    Public Event ValueChanged()
    <System.ComponentModel.DefaultValue(1)> _
    Public Property MaxVal() As Double
        Get
            Return MaxValI
        End Get
        Set(ByVal Value As Double)
            MaxValI = Value
            ' Re-runs AddOffset(0) so the current value is re-clamped to the new bound and redrawn
            ' quietly.
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property
    <System.ComponentModel.DefaultValue(0)> _
    Public Property MinVal() As Double
        Get
            Return MinValI
        End Get
        Set(ByVal Value As Double)
            MinValI = Value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property
    <System.ComponentModel.DefaultValue(0)> _
    Public Property MinStep() As Double
        Get
            Return MinStepI
        End Get
        Set(ByVal Value As Double)
            ' Re-snaps the current value to the new step through AddOffset(0).
            MinStepI = Value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property
    <System.ComponentModel.DefaultValue(1)> _
    Public Property DigitsInt() As Integer
        Get
            Return DigitsIntI
        End Get
        Set(ByVal Value As Integer)
            ' Hidden digits still hold and parse their part of the value, because Double2Ctrl
            ' always writes all 11 integer boxes. Only MaxVal/MinVal limit the value, not the
            ' digit count.
            DigitsIntI = Value
            Reshape()
        End Set
    End Property
    <System.ComponentModel.DefaultValue(0)> _
    Public Property DigitsFrac() As Integer
        Get
            Return DigitsFracI
        End Get
        Set(ByVal Value As Integer)
            DigitsFracI = Value
            Reshape()
        End Set
    End Property
    <System.ComponentModel.DefaultValue(False)> _
    Public Property DigitGroup() As Boolean
        Get
            Return DigitGroupI
        End Get
        Set(ByVal Value As Boolean)
            DigitGroupI = Value
            Reshape()
        End Set
    End Property
    <System.ComponentModel.DefaultValue(False)> _
    Public Property UseSign() As Boolean
        Get
            Return UseSignI
        End Get
        Set(ByVal Value As Boolean)
            UseSignI = Value
            Reshape()
        End Set
    End Property
    <System.ComponentModel.DefaultValue(100)> _
    Public Property Speed() As Integer
        Get
            ' Interval of the hold timer, in milliseconds. It sets the auto-repeat rate.
            Return tHold.Interval
        End Get
        Set(ByVal Value As Integer)
            tHold.Interval = Value
        End Set
    End Property
    <System.ComponentModel.DefaultValue(5)> _
    Public Property HoldDelay() As Integer
        Get
            Return HoldDelayI
        End Get
        Set(ByVal Value As Integer)
            ' With 5 ticks and Speed 100, a held button waits about 500 ms and then steps once
            ' every 100 ms.
            HoldDelayI = Value
        End Set
    End Property
    <System.ComponentModel.DefaultValue("")> _
    Public Property UnitLabel() As String
        Get
            Return UnitI
        End Get
        Set(ByVal Value As String)
            ' Shown only when ShowUnit is True.
            UnitI = Value
            Reshape()
        End Set
    End Property
    <System.ComponentModel.DefaultValue(False)> _
    Public Property ShowUnit() As Boolean
        Get
            Return UseUnitI
        End Get
        Set(ByVal Value As Boolean)
            UseUnitI = Value
            Reshape()
        End Set
    End Property
    <System.ComponentModel.DefaultValue(False)> _
    Public Property AllowOverrun() As Boolean
        Get
            Return AllowOverrunI
        End Get
        Set(ByVal Value As Boolean)
            ' No Reshape is needed. The wrap rule takes effect on the next AddOffset call.
            AllowOverrunI = Value
        End Set
    End Property

    Private Sub send()
        RaiseEvent ValueChanged()
    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb10.TextChanged, tb9.TextChanged, tb8.TextChanged, tb7.TextChanged, tb6.TextChanged, tb5.TextChanged, tb4.TextChanged, tb3.TextChanged, tb2.TextChanged, tb1.TextChanged, tb0.TextChanged, tbk6.TextChanged, tbk5.TextChanged, tbk4.TextChanged, tbk3.TextChanged, tbk2.TextChanged, tbk1.TextChanged
        ' Fires once per box. A typed value is stored as parsed, with no step snapping or
        ' clamping, until the next AddOffset call.
        If (Not InitDone) Or OmitTbEvent Then Exit Sub
        ValI = Ctrl2Double()
        send()
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnU0.Click, btnU1.Click, btnU2.Click, btnU3.Click, btnU4.Click, btnU5.Click, btnU6.Click, btnU7.Click, btnU8.Click, btnU9.Click, btnU10.Click, btnUK1.Click, btnUK2.Click, btnUK3.Click, btnUK4.Click, btnUK5.Click, btnUK6.Click, btnD0.Click, btnD1.Click, btnD2.Click, btnD3.Click, btnD4.Click, btnD5.Click, btnD6.Click, btnD7.Click, btnD8.Click, btnD9.Click, btnD10.Click, btnDK1.Click, btnDK2.Click, btnDK3.Click, btnDK4.Click, btnDK5.Click, btnDK6.Click
        If Not InitDone Then Exit Sub
        ' MouseDown has already started the hold timer. A long press therefore gives this one step
        ' plus any repeated steps after the delay.
        Dim Offset As Double = FindBtnOffsetValue(sender)
        OmitTbEvent = True
        AddOffset(Offset)
        OmitTbEvent = False
        send()
    End Sub

    Private Sub Button_SignClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSign.Click
        If Not InitDone Then Exit Sub
        ' This toggle is overwritten by Double2Ctrl from the sign of the result. For example, with
        ' MinVal 0, flipping 5 gives -5, which is clamped to 0, and the button shows "+" again.
        If btnSign.Text = "+" Then
            btnSign.Text = "-"
        Else : btnSign.Text = "+"
        End If
        OmitTbEvent = True
        ValI = -ValI
        AddOffset(0)
        OmitTbEvent = False
        send()
    End Sub

    Private Sub Button_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU0.MouseDown, btnU1.MouseDown, btnU2.MouseDown, btnU3.MouseDown, btnU4.MouseDown, btnU5.MouseDown, btnU6.MouseDown, btnU7.MouseDown, btnU8.MouseDown, btnU9.MouseDown, btnU10.MouseDown, btnUK1.MouseDown, btnUK2.MouseDown, btnUK3.MouseDown, btnUK4.MouseDown, btnUK5.MouseDown, btnUK6.MouseDown, btnD0.MouseDown, btnD1.MouseDown, btnD2.MouseDown, btnD3.MouseDown, btnD4.MouseDown, btnD5.MouseDown, btnD6.MouseDown, btnD7.MouseDown, btnD8.MouseDown, btnD9.MouseDown, btnD10.MouseDown, btnDK1.MouseDown, btnDK2.MouseDown, btnDK3.MouseDown, btnDK4.MouseDown, btnDK5.MouseDown, btnDK6.MouseDown
        ' Computes the same offset the Click handler will apply and arms the countdown before
        ' repeating.
        HoldDelta = FindBtnOffsetValue(sender)
        HoldDelayCount = HoldDelayI
        tHold.Start()
    End Sub

    Private Sub Button_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU0.MouseUp, btnU1.MouseUp, btnU2.MouseUp, btnU3.MouseUp, btnU4.MouseUp, btnU5.MouseUp, btnU6.MouseUp, btnU7.MouseUp, btnU8.MouseUp, btnU9.MouseUp, btnU10.MouseUp, btnUK1.MouseUp, btnUK2.MouseUp, btnUK3.MouseUp, btnUK4.MouseUp, btnUK5.MouseUp, btnUK6.MouseUp, btnD0.MouseUp, btnD1.MouseUp, btnD2.MouseUp, btnD3.MouseUp, btnD4.MouseUp, btnD5.MouseUp, btnD6.MouseUp, btnD7.MouseUp, btnD8.MouseUp, btnD9.MouseUp, btnD10.MouseUp, btnDK1.MouseUp, btnDK2.MouseUp, btnDK3.MouseUp, btnDK4.MouseUp, btnDK5.MouseUp, btnDK6.MouseUp
        ' Stopping on MouseUp and on MouseLeave keeps repeats from continuing after release or
        ' after the pointer leaves the button.
        tHold.Stop()
    End Sub
    Private Sub Button_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    btnU0.MouseLeave, btnU1.MouseLeave, btnU2.MouseLeave, btnU3.MouseLeave, btnU4.MouseLeave, btnU5.MouseLeave, btnU6.MouseLeave, btnU7.MouseLeave, btnU8.MouseLeave, btnU9.MouseLeave, btnU10.MouseLeave, btnUK1.MouseLeave, btnUK2.MouseLeave, btnUK3.MouseLeave, btnUK4.MouseLeave, btnUK5.MouseLeave, btnUK6.MouseLeave, _
    btnD0.MouseLeave, btnD1.MouseLeave, btnD2.MouseLeave, btnD3.MouseLeave, btnD4.MouseLeave, btnD5.MouseLeave, btnD6.MouseLeave, btnD7.MouseLeave, btnD8.MouseLeave, btnD9.MouseLeave, btnD10.MouseLeave, btnDK1.MouseLeave, btnDK2.MouseLeave, btnDK3.MouseLeave, btnDK4.MouseLeave, btnDK5.MouseLeave, btnDK6.MouseLeave
        tHold.Stop()
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tHold.Tick
        ' The first HoldDelayCount ticks only count down. Every tick after that applies HoldDelta
        ' and raises ValueChanged.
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
    ''' Searches the four button arrays for the sender. Up integer button i gives 10^i, and up
    ''' fraction button i gives 10^-(i+1): btnUK2, at index 1, gives 0.01. Down buttons give the
    ''' negated value. An unknown sender yields 0.
    ''' </summary>
    Private Function FindBtnOffsetValue(ByVal sender As Object) As Double
        Dim Digit As Integer = 0
        Dim Offset As Double = 0
        Dim bFound As Boolean = False
        Dim i As Integer
        If Not bFound Then
            For i = 0 To 10
                If btnUpInt(i).Equals(sender) Then
                    Digit = i
                    Offset = 10 ^ Digit
                    bFound = True
                    Exit For
                End If
            Next i
        End If
        If Not bFound Then
            For i = 0 To 5
                If btnUpFrac(i).Equals(sender) Then
                    Digit = -1 - i
                    Offset = 10 ^ Digit
                    bFound = True
                    Exit For
                End If
            Next i
        End If
        If Not bFound Then
            For i = 0 To 10
                If btnDownInt(i).Equals(sender) Then
                    Digit = i
                    Offset = -(10 ^ Digit)
                    bFound = True
                    Exit For
                End If
            Next i
        End If
        If Not bFound Then
            For i = 0 To 5
                If btnDownFrac(i).Equals(sender) Then
                    Digit = -1 - i
                    Offset = -(10 ^ Digit)
                    bFound = True
                    Exit For
                End If
            Next i
        End If
        Return Offset
    End Function

    Private Function Ctrl2Double() As Double
        Dim s As String = ""
        ' Builds the text from the most significant box, tbInt(10), down to tbInt(0), then the
        ' separator, then the fraction boxes in order. Each box's text is passed through
        ' APConv.Digit.
        For i = 0 To 10 : s &= APConv.Digit(tbInt(MAX_DIGITS - i - 1).Text) : Next
        s &= APConv.DecimalSeparator
        For i = 0 To 5 : s &= APConv.Digit(tbFrac(i).Text) : Next
        Dim ValDbl As Double
        ' If APConv.StrToD throws, the boxes are restored from ValI, the previous value is
        ' returned and a message box is shown.
        Try
            ValDbl = APConv.StrToD(s)
            If btnSign.Text = "-" Then ValDbl = -ValDbl
        Catch ex As Exception
            ' Without the flag, restoring the boxes would fire TextChanged, which would call back
            ' into this method.
            OmitTbEvent = True
            Double2Ctrl(ValI)
            OmitTbEvent = False
            ValDbl = ValI
            MsgBox("Enter numbers!!!", MsgBoxStyle.OkOnly, "Attention!!!")
        End Try
        Return ValDbl
    End Function

    Private Sub Double2Ctrl(ByVal ValDbl As Double)
        ' The indexing expects an optional "-" followed by 11 integer characters, one separator
        ' and 6 fraction characters. For example, "00000000123.450000" puts "3" in tbInt(0), "1"
        ' in tbInt(2) and "4" in tbFrac(0).
        Dim s As String = APConv.ToStr(ValDbl, MAX_DIGITS, MAX_DIGITS_FRAC)
        If s.Substring(0, 1) = "-" Then
            s = s.Substring(1)
            btnSign.Text = "-"
        Else : btnSign.Text = "+"
        End If
        For i = 0 To 10 : tbInt(i).Text = s.Substring(MAX_DIGITS - i - 1, 1) : Next
        For i = 0 To 5 : tbFrac(i).Text = s.Substring(MAX_DIGITS + 1 + i, 1) : Next
    End Sub

    ''' <summary>
    ''' The single path that changes ValI from buttons, setters and SetVal. Callers set OmitTbEvent
    ''' around it because Double2Ctrl rewrites every box.
    ''' </summary>
    Private Sub AddOffset(ByVal Offset As Double)
        Dim ValDbl As Double
        If MinStep > 0 Then
            If Offset <> 0 Then
                ' An offset no larger than the step becomes one full step. With MinStep 0.5, the
                ' 0.01 button adds 0.5.
                If (Offset <= MinStep) And (Offset > 0) Then
                    Offset = MinStep
                ElseIf (Offset >= -MinStep) And (Offset < 0) Then
                    Offset = -MinStep
                ElseIf CLng(MinStep) <> 0 Then
                    Offset = APConv.TruncateToStep(Offset, MinStep)
                End If
            End If
            ValDbl = ValI + Offset
            If CLng(MinStep) <> 0 Then
                ValDbl = APConv.TruncateToStep(ValDbl, MinStep)
            End If
        Else : ValDbl = ValI + Offset
        End If
        ' Wrapping moves the excess to the other end. With MinVal 0 and MaxVal 10, 9 + 3 = 12
        ' becomes 0 + 2 = 2, and -1 becomes 10 + (-1) = 9. Without overrun, the value is clamped
        ' to the nearer bound.
        If AllowOverrunI Then
            If ValDbl > MaxValI Then
                ValDbl = MinValI + (ValDbl - MaxValI)
            ElseIf ValDbl < MinValI Then
                ValDbl = MaxValI + (ValDbl - MinValI)
            End If
        Else
            If ValDbl > MaxValI Then
                ValDbl = MaxValI
            ElseIf ValDbl < MinValI Then
                ValDbl = MinValI
            End If
        End If
        ValI = ValDbl
        Double2Ctrl(ValI)
    End Sub

    ''' <summary>
    ''' Val is snapped and clamped like any other change. Silent suppresses only ValueChanged.
    ''' </summary>
    Public Sub SetVal(ByVal Val As Double, Optional ByVal silent As Boolean = False)
        OmitTbEvent = True
        ValI = Val
        AddOffset(0)
        OmitTbEvent = False
        If Not silent Then send()
    End Sub

    ''' <summary>
    ''' Re-parses the boxes rather than returning ValI. Invalid box text shows the message box and
    ''' returns the last good value.
    ''' </summary>
    Public Function GetVal() As Double
        Return Ctrl2Double()
    End Function

    ''' <summary>
    ''' Each digit column is 28 px wide, starting at x 3. The sign adds 28 px and the decimal point
    ''' label 16 px. With grouping on, a 4 px gap follows integer digits whose index is a multiple
    ''' of 3. For example, with four integer digits the columns sit at x 3, 35, 63 and 91, and the
    ''' width is 116.
    ''' </summary>
    Public Sub Reshape()
        Dim Digit As Integer
        Dim xCoord As Integer = 3
        ' In this single-line If, both statements after Then belong to the True branch.
        If UseSignI Then btnSign.Visible = True : xCoord += 28 Else btnSign.Visible = False
        For Digit = DigitsIntI - 1 To 0 Step -1
            setDigitIntX(Digit, xCoord)
            setDigitIntVisible(Digit, True)
            xCoord += 28
            If (Digit Mod 3 = 0) And (Digit > 0) And DigitGroupI Then xCoord += 4
        Next
        If DigitsFracI > 0 Then lblpoint.Location = New System.Drawing.Point(xCoord, lblpoint.Location.Y) : lblpoint.Visible = True : xCoord += 16 Else lblpoint.Visible = False
        For Digit = 0 To DigitsFracI - 1
            setDigitFracX(Digit, xCoord)
            setDigitFracVisible(Digit, True)
            xCoord += 28
            ' The fraction gap comes after every third fractional digit, except after the last
            ' visible one.
            If (((Digit + 1) Mod 3 = 0) And (Digit < DigitsFracI - 1)) And DigitGroupI Then xCoord += 4
        Next
        ' Digits beyond the configured counts are hidden but keep their values.
        For Digit = DigitsIntI To 10 : setDigitIntVisible(Digit, False) : Next
        For Digit = DigitsFracI To 5 : setDigitFracVisible(Digit, False) : Next
        If UseUnitI Then lblUnit.Text = UnitI : lblUnit.Location = New System.Drawing.Point(xCoord, lblUnit.Location.Y) : lblUnit.Visible = True : xCoord += lblUnit.Width Else lblUnit.Visible = False
        ' Width is the final x minus the starting margin of 3 px.
        Me.Size = New System.Drawing.Size(xCoord - 3, Me.Size.Height)
        ' Redraws the current value into the repositioned boxes without raising events.
        OmitTbEvent = True
        AddOffset(0)
        OmitTbEvent = False
    End Sub

    ''' <summary>
    ''' Only X changes. The designer's Y positions for the button, box and button rows are kept.
    ''' </summary>
    Private Sub setDigitIntX(ByVal Digit As Integer, ByVal x As Integer)
        btnUpInt(Digit).Location = New System.Drawing.Point(x, btnUpInt(Digit).Location.Y)
        btnDownInt(Digit).Location = New System.Drawing.Point(x, btnDownInt(Digit).Location.Y)
        tbInt(Digit).Location = New System.Drawing.Point(x, tbInt(Digit).Location.Y)
    End Sub

    Private Sub setDigitFracX(ByVal Digit As Integer, ByVal x As Integer)
        btnUpFrac(Digit).Location = New System.Drawing.Point(x, btnUpFrac(Digit).Location.Y)
        btnDownFrac(Digit).Location = New System.Drawing.Point(x, btnDownFrac(Digit).Location.Y)
        tbFrac(Digit).Location = New System.Drawing.Point(x, tbFrac(Digit).Location.Y)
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

End Class
