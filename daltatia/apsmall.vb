''' <summary>
''' Provides a numeric entry control built from columns of single-digit text boxes, with up and down
''' buttons, for ten integer and five fractional places, plus an optional sign button and a
''' hold-to-repeat timer. The value lives in ValI. Each button, timer tick, property setter and
''' SetVal sends it through AddOffset, which snaps it to MinStep, clamps it to MinVal..MaxVal and
''' rewrites every box through Double2Ctrl. Typing into a box goes the other way, through
''' Ctrl2Double. The OmitTbEvent flag is raised around every write to the boxes so those writes are
''' not parsed back, and InitDone keeps clicks and typing from acting before the constructor has
''' filled the arrays and called Reshape.
''' </summary>
Public Class apsmall
    ' Events 
    Public Event ValueChanged()

    ' Global private variables
    Private MaxValI As Double = 1 ' Maximum value
    Private MinValI As Double = 0 ' Minimum value
    Private MinStepI As Double = 0 ' Minimum step
    Private DigitsIntI As Integer = 1 ' Integer digits
    Private DigitsFracI As Integer = 0 ' Fractional digits 
    Private DigitGroupI As Boolean = False ' Digit grouping
    Private UseSignI As Boolean = False ' Use sign (+/-)
    Private ValI As Double = 0 ' Internal value
    ''' <summary>
    ''' Counts timer ticks, not milliseconds; it is copied into HoldDelayCount on each MouseDown.
    ''' </summary>
    Private HoldDelayI As Integer = 5 ' Button hold delay 
    ''' <summary>
    ''' Stays False until the constructor has filled the arrays, so TextChanged and Click handlers
    ''' fired during setup exit early.
    ''' </summary>
    Private InitDone As Boolean = False ' Initialization flag
    ''' <summary>
    ''' Raised while code writes the boxes, so TextChanged does not re-parse each half-written state
    ''' back into ValI.
    ''' </summary>
    Private OmitTbEvent As Boolean = False ' Omit textbox events flag
    ''' <summary>
    ''' Signed step of the button currently held, reapplied on each repeating timer tick.
    ''' </summary>
    Private HoldDelta As Double = 0 ' Holded button delta 
    ''' <summary>
    ''' Ticks left before repeating starts; it is reloaded from HoldDelayI on every press.
    ''' </summary>
    Private HoldDelayCount As Integer ' Holded button timer countdown

    ' Arrays of controls
    Private btnUpInt(10) As Button
    ''' <summary>
    ''' An upper bound of 10 gives eleven slots, and only 0 to 9 are filled. The index is the power
    ''' of ten the button changes, so btnDownInt(2) subtracts 100.
    ''' </summary>
    Private btnDownInt(10) As Button
    ''' <summary>
    ''' Index i changes the place worth 10^-(i+1), so index 0 is tenths.
    ''' </summary>
    Private btnUpFrac(5) As Button
    Private btnDownFrac(5) As Button
    ''' <summary>
    ''' Index 0 is the units box and index 9 is the most significant.
    ''' </summary>
    Private tbInt(10) As TextBox
    Private tbFrac(5) As TextBox

    ' ===========================================
    ' Public Properties
    ' ===========================================

    ' Maximum value
    <System.ComponentModel.DefaultValue(1)> _
    Public Property MaxVal() As Double
        Get
            Return MaxValI
        End Get
        Set(ByVal value As Double)
            ' The new bound is applied at once: AddOffset(0) re-clamps the current value and
            ' redraws the boxes, but no ValueChanged is raised even if the value moves.
            MaxValI = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    ' Minimum value
    <System.ComponentModel.DefaultValue(0)> _
    Public Property MinVal() As Double
        Get
            Return MinValI
        End Get
        Set(ByVal value As Double)
            ' With MinVal 2 and a current value of 1, the value becomes 2 here without raising
            ' ValueChanged.
            MinValI = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    ' Mininmum step
    <System.ComponentModel.DefaultValue(0)> _
    Public Property MinStep() As Double
        Get
            Return MinStepI
        End Get
        Set(ByVal value As Double)
            ' AddOffset(0) re-snaps the current value to the new step right away.
            MinStepI = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    ' Integer digits
    <System.ComponentModel.DefaultValue(1)> _
    Public Property DigitsInt() As Integer
        Get
            Return DigitsIntI
        End Get
        Set(ByVal value As Integer)
            ' Reshape uses indices 0 to DigitsIntI - 1 and hides DigitsIntI to 9, so values from 0
            ' to 10 keep every index within the filled slots.
            DigitsIntI = value
            Reshape()
        End Set
    End Property

    ' Fractional digits
    <System.ComponentModel.DefaultValue(0)> _
    Public Property DigitsFrac() As Integer
        Get
            Return DigitsFracI
        End Get
        Set(ByVal value As Integer)
            ' As with DigitsInt, values from 0 to 5 keep every index within the filled slots 0 to
            ' 4.
            DigitsFracI = value
            Reshape()
        End Set
    End Property

    ' Digit grouping
    <System.ComponentModel.DefaultValue(False)> _
    Public Property DigitGroup() As Boolean
        Get
            Return DigitGroupI
        End Get
        Set(ByVal value As Boolean)
            DigitGroupI = value
            Reshape()
        End Set
    End Property

    ' Use sign (+/-)
    <System.ComponentModel.DefaultValue(False)> _
    Public Property UseSign() As Boolean
        Get
            Return UseSignI
        End Get
        Set(ByVal value As Boolean)
            UseSignI = value
            Reshape()
        End Set
    End Property

    ' Value change speed while a button is held (ms/step)
    <System.ComponentModel.DefaultValue(100)> _
    Public Property Speed() As Integer
        Get
            ' Maps straight onto the timer interval in milliseconds; the DefaultValue attribute
            ' only informs the designer and sets nothing.
            Return tHold.Interval
        End Get
        Set(ByVal value As Integer)
            tHold.Interval = value
        End Set
    End Property

    ' Button hold trigger delay (cycles) 
    <System.ComponentModel.DefaultValue(5)> _
    Public Property HoldDelay() As Integer
        Get
            Return HoldDelayI
        End Get
        Set(ByVal value As Integer)
            ' Read only at the next MouseDown, so a change during a hold does not alter the
            ' countdown already running.
            HoldDelayI = value
        End Set
    End Property

    ' ===========================================
    ' Private Functions
    ' ===========================================

    ' Raise ValueChanged event
    Private Sub send()
        RaiseEvent ValueChanged()
    End Sub

    ' ===========================================
    ' Control Events
    ' ===========================================

    ' Textbox event
    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb8.TextChanged, tb9.TextChanged, tb6.TextChanged, tb5.TextChanged, tb4.TextChanged, tb3.TextChanged, tb2.TextChanged, tb1.TextChanged, tb0.TextChanged, tb7.TextChanged, tbk1.TextChanged, tbk2.TextChanged, tbk3.TextChanged, tbk4.TextChanged, tbk5.TextChanged
        ' Typed digits reach ValI without the step and range checks of AddOffset; those apply at
        ' the next button press, property change or SetVal.
        If Not InitDone Or OmitTbEvent Then Exit Sub
        ValI = Ctrl2Double()
        send()
    End Sub

    ' Button click event (+/-)
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnD8.Click, btnD9.Click, btnD6.Click, btnD5.Click, btnD4.Click, btnD3.Click, btnD2.Click, btnD1.Click, btnD0.Click, btnU9.Click, btnU8.Click, btnU7.Click, btnU6.Click, btnU5.Click, btnDK2.Click, btnDK3.Click, btnDK4.Click, btnDK5.Click, btnDK1.Click, btnD7.Click, btnU1.Click, btnU2.Click, btnU3.Click, btnU4.Click, btnU0.Click, btnUK5.Click, btnUK1.Click, btnUK4.Click, btnUK2.Click, btnUK3.Click
        If Not InitDone Then Exit Sub
        ' A press that was held also ends in a Click, so the delta is applied once more on
        ' release.
        Dim delta As Double = FindBtnOffsetValue(sender)
        OmitTbEvent = True
        AddOffset(delta)
        OmitTbEvent = False
        send()
    End Sub

    ' Sign button cllick
    Private Sub Button_SignClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSign.Click
        If Not InitDone Then Exit Sub
        ' The text toggled here can be overwritten: with MinVal 0 and ValI 5, the value -5 is
        ' clamped to 0, and Double2Ctrl sets the sign back to "+".
        If btnSign.Text = "+" Then
            btnSign.Text = "-"
        Else
            btnSign.Text = "+"
        End If
        OmitTbEvent = True
        ValI = -ValI
        AddOffset(0)
        OmitTbEvent = False
        send()
    End Sub

    ' Button mouse down event
    Private Sub Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDK2.MouseDown, btnD8.MouseDown, btnD9.MouseDown, btnD6.MouseDown, btnD5.MouseDown, btnD4.MouseDown, btnD3.MouseDown, btnD2.MouseDown, btnD1.MouseDown, btnD0.MouseDown, btnU9.MouseDown, btnU8.MouseDown, btnU7.MouseDown, btnU6.MouseDown, btnU5.MouseDown, btnDK3.MouseDown, btnDK4.MouseDown, btnDK5.MouseDown, btnDK1.MouseDown, btnD7.MouseDown, btnU1.MouseDown, btnU2.MouseDown, btnU3.MouseDown, btnU4.MouseDown, btnU0.MouseDown, btnUK5.MouseDown, btnUK1.MouseDown, btnUK4.MouseDown, btnUK2.MouseDown, btnUK3.MouseDown
        ' A press only arms the timer; repeats come from Timer_Tick after the countdown runs out.
        HoldDelta = FindBtnOffsetValue(sender)
        HoldDelayCount = HoldDelayI
        tHold.Start()
    End Sub

    ' Button mouse up event
    Private Sub Button_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDK2.MouseUp, btnD8.MouseUp, btnD9.MouseUp, btnD6.MouseUp, btnD5.MouseUp, btnD4.MouseUp, btnD3.MouseUp, btnD2.MouseUp, btnD1.MouseUp, btnD0.MouseUp, btnU9.MouseUp, btnU8.MouseUp, btnU7.MouseUp, btnU6.MouseUp, btnU5.MouseUp, btnDK3.MouseUp, btnDK4.MouseUp, btnDK5.MouseUp, btnDK1.MouseUp, btnD7.MouseUp, btnU1.MouseUp, btnU2.MouseUp, btnU3.MouseUp, btnU4.MouseUp, btnU0.MouseUp, btnUK5.MouseUp, btnUK1.MouseUp, btnUK4.MouseUp, btnUK2.MouseUp, btnUK3.MouseUp
        ' Stopping on both MouseUp and MouseLeave ends repeating even when the button is released
        ' outside the control.
        tHold.Stop()
    End Sub

    ' Button mouse leave event
    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDK2.MouseLeave, btnD8.MouseLeave, btnD9.MouseLeave, btnD6.MouseLeave, btnD5.MouseLeave, btnD4.MouseLeave, btnD3.MouseLeave, btnD2.MouseLeave, btnD1.MouseLeave, btnD0.MouseLeave, btnU9.MouseLeave, btnU8.MouseLeave, btnU7.MouseLeave, btnU6.MouseLeave, btnU5.MouseLeave, btnDK3.MouseLeave, btnDK4.MouseLeave, btnDK5.MouseLeave, btnDK1.MouseLeave, btnD7.MouseLeave, btnU1.MouseLeave, btnU2.MouseLeave, btnU3.MouseLeave, btnU4.MouseLeave, btnU0.MouseLeave, btnUK5.MouseLeave, btnUK1.MouseLeave, btnUK4.MouseLeave, btnUK2.MouseLeave, btnUK3.MouseLeave
        tHold.Stop()
    End Sub

    ' Timer tick event (for holded button) 
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tHold.Tick
        ' With HoldDelay 5 and Speed 100, the first five ticks only count down, so repeating
        ' begins on the sixth tick, about 600 ms after the press.
        If HoldDelayCount > 0 Then
            HoldDelayCount -= 1
            Exit Sub
        End If
        OmitTbEvent = True
        AddOffset(HoldDelta)
        OmitTbEvent = False
        send()
    End Sub

    ' ===========================================
    ' More Private Functions
    ' ===========================================

    ' Find button offset value
    Private Function FindBtnOffsetValue(ByVal sender As Object) As Double
        ' Searches the four button arrays in turn and returns 0 when the sender matches none. For
        ' example, btnUK3 sits at btnUpFrac(2), so digit is -3 and the offset is 0.001.
        Dim digit As Integer = 0
        Dim offset As Double = 0
        Dim found As Boolean = False
        Dim i As Integer
        ' Up Int
        If Not found Then
            For i = 0 To 9
                If btnUpInt(i).Equals(sender) Then
                    digit = i
                    offset = 10 ^ digit
                    found = True
                    Exit For
                End If
            Next i
        End If
        ' Up Frac
        If Not found Then
            For i = 0 To 4
                If btnUpFrac(i).Equals(sender) Then
                    digit = -1 - i
                    offset = 10 ^ digit
                    found = True
                    Exit For
                End If
            Next i
        End If
        ' Down Int
        If Not found Then
            For i = 0 To 9
                If btnDownInt(i).Equals(sender) Then
                    digit = i
                    offset = -(10 ^ digit)
                    found = True
                    Exit For
                End If
            Next i
        End If
        ' Down Frac
        If Not found Then
            For i = 0 To 4
                If btnDownFrac(i).Equals(sender) Then
                    digit = -1 - i
                    offset = -(10 ^ digit)
                    found = True
                    Exit For
                End If
            Next i
        End If
        Return (offset)
    End Function

    ' Convert control contents to double
    Private Function Ctrl2Double() As Double
        Dim outstr As String = ""
        Dim outdbl As Double
        Dim i As Integer

        ' Builds a fixed-layout string of ten integer characters, the separator and five
        ' fractional characters, and reads every box whether or not Reshape has hidden it.
        For i = 0 To 9
            ' The most significant box comes first: i = 0 reads tbInt(9). An emptied box counts
            ' as 0, so the digits above it keep their places; boxes 1, empty, 3 read as 103.
            outstr = outstr & APConv.Digit(tbInt(10 - i - 1).Text)
        Next i

        outstr = outstr & APConv.DecimalSeparator

        For i = 0 To 4
            outstr = outstr & APConv.Digit(tbFrac(i).Text)
        Next i

        ' On a parse failure the boxes are rebuilt from ValI and ValI is returned, so a bad
        ' keystroke is undone rather than stored; the message box appears on every such failure,
        ' including calls through GetVal.
        Try
            outdbl = APConv.StrToD(outstr)
            ' The sign comes from the sign button's text, since the digit string never holds one.
            If btnSign.Text = "-" Then outdbl = -outdbl
        Catch ex As Exception
            OmitTbEvent = True
            Double2Ctrl(ValI)
            OmitTbEvent = False
            outdbl = ValI
            MsgBox("Enter numbers!!!", , "Attention!!!")
        End Try

        Return outdbl

    End Function

    ' Convert double to controls 
    Private Sub Double2Ctrl(ByVal ValDbl As Double)
        Dim ValStr As String
        Dim i As Integer

        ' The code reads the result as an optional leading "-", ten integer characters, a
        ' separator at index 10 and five fractional characters from index 11.
        ValStr = APConv.ToStr(ValDbl, 10, 5)
        If ValStr.Substring(0, 1) = "-" Then
            ' The sign is stripped first so these fixed offsets hold for negative values too.
            ValStr = ValStr.Substring(1)
            btnSign.Text = "-"
        Else
            btnSign.Text = "+"
        End If

        For i = 0 To 9
            ' Box i takes character 9 - i, so tbInt(0), the units, gets the last integer
            ' character.
            tbInt(i).Text = ValStr.Substring(10 - i - 1, 1)
        Next i

        For i = 0 To 4
            tbFrac(i).Text = ValStr.Substring(11 + i, 1)
        Next i

    End Sub

    ' Add offset to value
    Private Sub AddOffset(ByVal Offset As Double)
        Dim NewVal As Double

        ' Round offset and add to value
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
            NewVal = ValI + Offset
            NewVal = APConv.TruncateToStep(NewVal, MinStep)
        Else
            NewVal = ValI + Offset

        End If

        ' Range check
        If NewVal > MaxValI Then
            NewVal = MaxValI
        ElseIf NewVal < MinValI Then
            NewVal = MinValI
        End If

        ' Remember new value
        ValI = NewVal

        ' Send to gui
        Double2Ctrl(ValI)
    End Sub

    ' ===========================================
    ' Public Functions
    ' ===========================================

    ' Set value
    Public Sub SetVal(ByVal Val As Double, Optional ByVal silent As Boolean = False)
        ' The stored value is snapped and clamped, so GetVal can differ from Val. With silent True
        ' no ValueChanged is raised.
        OmitTbEvent = True
        ValI = Val
        AddOffset(0)
        OmitTbEvent = False
        If Not silent Then send()
    End Sub

    ' Get value
    Public Function GetVal() As Double
        ' Reads the boxes rather than ValI, so a typed value that has not yet passed AddOffset is
        ' returned unclamped.
        Return Ctrl2Double()
    End Function

    ' Reshape control
    Public Sub Reshape()
        ' Lays controls out left to right from a 3 px margin: 28 px per digit column or sign, 16
        ' px for the point and 4 px per group gap. With four integer and two fractional digits,
        ' grouping on and no sign, the columns start at 3, 35, 63 and 91, the point at 119 and the
        ' fractional digits at 135 and 163, so the width is 188.
        Dim xloc As Integer = 3
        Dim i As Integer

        ' Setup sign pos
        If UseSignI Then
            btnSign.Visible = True
            xloc = xloc + 28
        Else
            btnSign.Visible = False
        End If

        ' For previously hidden digits
        For i = DigitsIntI - 1 To 0 Step -1 ' Integer digits
            setDigitIntX(i, xloc)
            setDigitIntVisible(i, True)
            xloc = xloc + 28
            ' The gap follows the digits at indices 3, 6 and 9, which separates thousands groups.
            If (i Mod 3) = 0 And i > 0 And DigitGroupI Then xloc = xloc + 4
        Next i

        If DigitsFracI > 0 Then ' Decimal point
            lblpoint.Location = New System.Drawing.Point(xloc, lblpoint.Location.Y)
            lblpoint.Visible = True
            xloc = xloc + 16
        Else
            lblpoint.Visible = False
        End If

        For i = 0 To DigitsFracI - 1 ' Fractional digits
            setDigitFracX(i, xloc)
            setDigitFracVisible(i, True)
            xloc = xloc + 28
            ' A gap follows every third fractional digit unless it is the last one shown.
            If ((i + 1) Mod 3) = 0 And i < DigitsFracI - 1 And DigitGroupI Then xloc = xloc + 4
        Next i

        ' Hide digits
        For i = DigitsIntI To 9 ' Integer digits
            setDigitIntVisible(i, False)
        Next i
        For i = DigitsFracI To 4 ' Fractional digits
            setDigitFracVisible(i, False)
        Next i

        ' The width is the running position minus the 3 px starting margin.
        Me.Size = New System.Drawing.Size(xloc - 3, Me.Size.Height)

        ' Apply constraints
        OmitTbEvent = True
        ' This also runs from the constructor, before InitDone is set, and writes the first value
        ' into the boxes.
        AddOffset(0)
        OmitTbEvent = False

    End Sub

    ' ===========================================
    ' Setup Controls
    ' ===========================================

    ' Consructor
    Public Sub New()

        ' Handlers that check InitDone ignore events raised while the designer controls are
        ' created and laid out.
        InitDone = False ' Clear init flag

        ' Call the standard new() constructor
        InitializeComponent()

        ' Define arrays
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

        ' The fractional control names count from 1, so btnUK1 goes in slot 0, the tenths.
        btnUpFrac(0) = btnUK1
        btnUpFrac(1) = btnUK2
        btnUpFrac(2) = btnUK3
        btnUpFrac(3) = btnUK4
        btnUpFrac(4) = btnUK5

        btnDownFrac(0) = btnDK1
        btnDownFrac(1) = btnDK2
        btnDownFrac(2) = btnDK3
        btnDownFrac(3) = btnDK4
        btnDownFrac(4) = btnDK5

        ' Box indices follow the button arrays, so one index moves a box and both of its buttons
        ' as a single column.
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

        tbFrac(0) = tbk1
        tbFrac(1) = tbk2
        tbFrac(2) = tbk3
        tbFrac(3) = tbk4
        tbFrac(4) = tbk5

        ' Setup visible digits and position
        Reshape()

        ' Set only after Reshape so that clicks and typing act on filled arrays.
        InitDone = True 'Set init flag

    End Sub

    ' Hide/shaow/xlocate controls
    Private Sub setDigitIntX(ByVal Digit As Integer, ByVal x As Integer)
        ' Only X changes, and each control keeps the Y it already has.
        btnUpInt(Digit).Location = New System.Drawing.Point(x, btnUpInt(Digit).Location.Y)
        btnDownInt(Digit).Location = New System.Drawing.Point(x, btnDownInt(Digit).Location.Y)
        tbInt(Digit).Location = New System.Drawing.Point(x, tbInt(Digit).Location.Y)
    End Sub

    Private Sub setDigitFracX(ByVal Digit As Integer, ByVal x As Integer)
        btnUpFrac(Digit).Location = New System.Drawing.Point(x, btnUpFrac(Digit).Location.Y)
        btnDownFrac(Digit).Location = New System.Drawing.Point(x, btnDownFrac(Digit).Location.Y)
        tbFrac(Digit).Location = New System.Drawing.Point(x, tbFrac(Digit).Location.Y)
    End Sub

    ''' <summary>
    ''' A column's box and both buttons are shown or hidden together.
    ''' </summary>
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
