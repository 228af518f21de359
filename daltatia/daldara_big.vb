''' <summary>
''' Implements a numeric entry control built from digit columns, each with an up button, a down
''' button and a one-character text box: eleven integer columns and five fraction columns, plus an
''' optional sign button, decimal point and unit label. ValI holds the current value. Button clicks,
''' held-button timer ticks, sign toggles, SetVal, the range and step setters and Reshape all pass
''' through AddOffset, which applies the step, clamps or wraps the value to MinVal..MaxVal, and
''' writes the digits back through Double2Ctrl. Typing in a digit box works the other way:
''' Ctrl2Double rebuilds the number from all the boxes. OmitTbEvent is set around every write-back
''' so the text box handler ignores the control's own updates, and Reshape positions, hides and
''' sizes the columns to match the display settings.
''' </summary>
Public Class daldara_big
    Dim MaxValI As Double = 1
    Dim MinValI As Double = 0
    Dim MinStepI As Double = 0
    Dim DigitsIntI As Integer = 1
    Dim DigitsFracI As Integer = 0
    Dim AllowOverrunI As Boolean = False
    Dim DigitGroupI As Boolean = False
    Dim UseSignI As Boolean = False
    ''' <summary>
    ''' Current value. AddOffset ends by redisplaying it, and Ctrl2Double's result is stored here
    ''' when the user types.
    ''' </summary>
    Dim ValI As Double = 0
    Dim HoldDelayI As Integer = 5
    Dim UnitI As String
    Dim UseUnitI As Boolean = False
    ''' <summary>
    ''' Stays False while the constructor builds and lays out the columns, so the text box, click
    ''' and sign handlers ignore anything raised before setup finishes.
    ''' </summary>
    Dim InitDone As Boolean = False
    ''' <summary>
    ''' Set around each programmatic rewrite of the digit boxes so TextBox_TextChanged skips them.
    ''' Without it, every single box write would re-parse the half-updated digits and raise
    ''' ValueChanged.
    ''' </summary>
    Dim OmitTbEvent As Boolean = False
    ''' <summary>
    ''' Signed step applied on each repeat tick while a button is held. It is taken from the pressed
    ''' button at mouse-down.
    ''' </summary>
    Dim HoldDelta As Double = 0
    ''' <summary>
    ''' Ticks still to skip before repeating begins. It is reset from HoldDelayI on each press.
    ''' </summary>
    Dim HoldDelayCount As Integer

#Region "Events"
    Public Event ValueChanged()
#End Region

#Region "Variables"
    ''' <summary>
    ''' The constructor fills only indices 0 to 10, with index 0 as the ones digit. Every loop stops
    ''' at 10, so index 11 of this array and of btnDownInt is never read.
    ''' </summary>
    Dim btnUpInt(11) As Button
    Dim btnDownInt(11) As Button
    ''' <summary>
    ''' The constructor fills indices 0 to 4 here and in the other fraction arrays. Index 0 is the
    ''' tenths digit.
    ''' </summary>
    Dim btnUpFrac(5) As Button
    Dim btnDownFrac(5) As Button
    Dim tbInt(10) As TextBox
    Dim tbFrac(5) As TextBox
#End Region

#Region "New"
    Public Sub New()

        'Tämä kutsu vaaditaan Windows Form -suunnittelijalle.
        InitDone = False
        InitializeComponent()

        ' Puts the designer controls into arrays so a column can be addressed by number. An
        ' integer button's suffix is its power of ten, so btnU2 steps by 100.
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
        btnDownFrac(0) = btnDK1
        btnDownFrac(1) = btnDK2
        btnDownFrac(2) = btnDK3
        btnDownFrac(3) = btnDK4
        btnDownFrac(4) = btnDK5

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
        tbFrac(3) = tbK4
        tbFrac(4) = tbK5
        lblpoint.Visible = False
        ' Reshape runs while InitDone is still False. Through AddOffset(0) it also writes the
        ' starting value into the boxes.
        Reshape()
        InitDone = True
    End Sub
#End Region

#Region "Properities"
    <System.ComponentModel.DefaultValue(1)> _
    Public Property MaxVal() As Double
        Get
            Return MaxValI
        End Get
        Set(ByVal value As Double)
            MaxValI = value
            ' Re-applies the new limit to the current value and redisplays it, here and in the
            ' MinVal and MinStep setters. ValueChanged is not raised even when the value gets
            ' clamped.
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
        Set(ByVal value As Double)
            MinValI = value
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
        Set(ByVal value As Double)
            MinStepI = value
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
        Set(ByVal value As Integer)
            ' Reshape indexes the column arrays directly, so DigitsInt must stay within the 11
            ' integer columns and DigitsFrac within the 5 fraction columns.
            DigitsIntI = value
            Reshape()
        End Set
    End Property
    <System.ComponentModel.DefaultValue(0)> _
    Public Property DigitsFrac() As Integer
        Get
            Return DigitsFracI
        End Get
        Set(ByVal value As Integer)
            DigitsFracI = value
            Reshape()
        End Set
    End Property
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

    <System.ComponentModel.DefaultValue(100)> _
    Public Property Speed() As Integer
        Get
            ' The hold-repeat timer's Interval, in milliseconds between repeat steps.
            Return Me.tHold.Interval
        End Get
        Set(ByVal value As Integer)
            Me.tHold.Interval = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(5)> _
   Public Property HoldDelay() As Integer
        Get
            Return HoldDelayI
        End Get
        Set(ByVal value As Integer)
            ' Number of timer ticks to wait after mouse-down before repeating. With HoldDelay 5
            ' and Speed 100, the first repeat comes on the sixth tick, about 600 ms after the
            ' press.
            HoldDelayI = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue("")> _
    Public Property UnitLabel() As String
        Get
            Return UnitI
        End Get
        Set(ByVal value As String)
            UnitI = value
            Reshape()
        End Set
    End Property
    <System.ComponentModel.DefaultValue(False)> _
    Public Property ShowUnit() As Boolean
        Get
            Return UseUnitI
        End Get
        Set(ByVal value As Boolean)
            UseUnitI = value
            Reshape()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)> _
    Public Property AllowOverrun() As Boolean
        Get
            Return AllowOverrunI
        End Get
        Set(ByVal value As Boolean)
            ' When True, AddOffset wraps past one limit to the other instead of clamping.
            AllowOverrunI = value
        End Set
    End Property

#End Region

#Region "Control Events"
    Private Sub send()
        RaiseEvent ValueChanged()
    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb0.TextChanged, tb1.TextChanged, tb2.TextChanged, tb3.TextChanged, tb4.TextChanged, tb5.TextChanged, tb6.TextChanged, tb7.TextChanged, tb8.TextChanged, tb9.TextChanged, tb10.TextChanged, tbK5.TextChanged, tbK4.TextChanged, tbK3.TextChanged, tbK2.TextChanged, tbK1.TextChanged
        If InitDone = False Then Exit Sub
        If OmitTbEvent = True Then Exit Sub
        ' Reads all the boxes and stores the result in ValI without any step or range checks.
        ' Those are only applied at the next AddOffset call.
        ValI = Ctrl2Double()
        send()
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnU9.Click, btnU8.Click, btnU7.Click, btnU6.Click, btnU5.Click, btnU4.Click, btnU3.Click, btnU2.Click, btnU1.Click, btnU0.Click, btnU10.Click, btnUK5.Click, btnUK4.Click, btnUK3.Click, btnUK2.Click, btnUK1.Click, btnD9.Click, btnD8.Click, btnD7.Click, btnD6.Click, btnD5.Click, btnD4.Click, btnD3.Click, btnD2.Click, btnD1.Click, btnD0.Click, btnD10.Click, btnDK5.Click, btnDK4.Click, btnDK3.Click, btnDK2.Click, btnDK1.Click
        If InitDone = False Then Exit Sub
        ' Click arrives on release, after Button_MouseDown has started the timer. A short press
        ' therefore steps once from here, and a long hold gives the timer repeats plus this step.
        Dim Delta As Double = FindBtnOffsetValue(sender)
        OmitTbEvent = True
        AddOffset(Delta)
        OmitTbEvent = False
        send()
    End Sub

    Private Sub Button_SignClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSign.Click
        If InitDone = False Then Exit Sub
        If btnSign.Text = "+" Then
            btnSign.Text = "-"
        Else
            btnSign.Text = "+"
        End If
        OmitTbEvent = True
        ' Negates the value and re-clamps it. Double2Ctrl then sets btnSign.Text from how the
        ' result is formatted. With MinVal 0, for example, 5 becomes -5 and is clamped to 0, so
        ' the sign shown follows that 0 rather than the toggle above.
        ValI = -ValI
        AddOffset(0)
        OmitTbEvent = False
        send()
    End Sub

    Private Sub Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU9.MouseDown, btnU8.MouseDown, btnU7.MouseDown, btnU6.MouseDown, btnU5.MouseDown, btnU4.MouseDown, btnU3.MouseDown, btnU2.MouseDown, btnU1.MouseDown, btnU0.MouseDown, btnU10.MouseDown, btnUK5.MouseDown, btnUK4.MouseDown, btnUK3.MouseDown, btnUK2.MouseDown, btnUK1.MouseDown, btnD9.MouseDown, btnD8.MouseDown, btnD7.MouseDown, btnD6.MouseDown, btnD5.MouseDown, btnD4.MouseDown, btnD3.MouseDown, btnD2.MouseDown, btnD1.MouseDown, btnD0.MouseDown, btnD10.MouseDown, btnDK5.MouseDown, btnDK4.MouseDown, btnDK3.MouseDown, btnDK2.MouseDown, btnDK1.MouseDown
        ' The first HoldDelayI ticks only count down; see Timer_Tick.
        HoldDelta = FindBtnOffsetValue(sender)
        HoldDelayCount = HoldDelayI
        tHold.Start()
    End Sub
    Private Sub Button_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU9.MouseUp, btnU8.MouseUp, btnU7.MouseUp, btnU6.MouseUp, btnU5.MouseUp, btnU4.MouseUp, btnU3.MouseUp, btnU2.MouseUp, btnU1.MouseUp, btnU0.MouseUp, btnU10.MouseUp, btnUK5.MouseUp, btnUK4.MouseUp, btnUK3.MouseUp, btnUK2.MouseUp, btnUK1.MouseUp, btnD9.MouseUp, btnD8.MouseUp, btnD7.MouseUp, btnD6.MouseUp, btnD5.MouseUp, btnD4.MouseUp, btnD3.MouseUp, btnD2.MouseUp, btnD1.MouseUp, btnD0.MouseUp, btnD10.MouseUp, btnDK5.MouseUp, btnDK4.MouseUp, btnDK3.MouseUp, btnDK2.MouseUp, btnDK1.MouseUp
        tHold.Stop()
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnU9.MouseLeave, btnU8.MouseLeave, btnU7.MouseLeave, btnU6.MouseLeave, btnU5.MouseLeave, btnU4.MouseLeave, btnU3.MouseLeave, btnU2.MouseLeave, btnU1.MouseLeave, btnU0.MouseLeave, btnU10.MouseLeave, btnUK5.MouseLeave, btnUK4.MouseLeave, btnUK3.MouseLeave, btnUK2.MouseLeave, btnUK1.MouseLeave, btnD9.MouseLeave, btnD8.MouseLeave, btnD7.MouseLeave, btnD6.MouseLeave, btnD5.MouseLeave, btnD4.MouseLeave, btnD3.MouseLeave, btnD2.MouseLeave, btnD1.MouseLeave, btnD0.MouseLeave, btnD10.MouseLeave, btnDK5.MouseLeave, btnDK4.MouseLeave, btnDK3.MouseLeave, btnDK2.MouseLeave, btnDK1.MouseLeave
        ' Stopping on leave as well as on release keeps the repeat from running once the pointer
        ' has moved off the button.
        tHold.Stop()
    End Sub

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tHold.Tick
        ' With HoldDelayCount 2, the first two ticks decrement it to 0, and the third and each
        ' later tick apply HoldDelta.
        If HoldDelayCount > 0 Then
            HoldDelayCount -= 1
            Exit Sub
        End If
        OmitTbEvent = True
        ' Each repeat is one AddOffset and one ValueChanged, the same as a click.
        AddOffset(HoldDelta)
        OmitTbEvent = False
        send()
    End Sub
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Passes the value through AddOffset(0) so it is stepped, clamped and displayed like a click
    ''' result. Setting silent suppresses ValueChanged.
    ''' </summary>
    Public Sub SetVal(ByVal Val As Double, Optional ByVal silent As Boolean = False)
        OmitTbEvent = True
        ValI = Val
        AddOffset(0)
        OmitTbEvent = False
        If silent = False Then send()
    End Sub
    Public Function GetVal() As Double
        ' Reads the boxes rather than ValI. A typed value comes back without range checks, and
        ' unparsable input shows the message box.
        Return Ctrl2Double()
    End Function

    Public Sub Reshape()
        ' Running left edge. The sign button and each digit column take 40 px, the point takes 16
        ' px and a group gap takes 10 px.
        Dim x As Integer = 3

        If UseSignI = True Then
            btnSign.Visible = True
            x += 40
        Else
            btnSign.Visible = False
        End If

        ' Lays out integer columns from the highest digit down so they read left to right.
        For i = DigitsIntI - 1 To 0 Step -1
            setDigitIntX(i, x)
            setDigitIntVisible(i, True)
            x += 40
            ' With DigitsInt 5 and grouping on, columns 4 and 3 sit at x 3 and 43. A gap follows
            ' column 3, then columns 2, 1 and 0 sit at 93, 133 and 173, leaving x at 213.
            If i Mod 3 = 0 And i > 0 And DigitGroupI = True Then
                x += 10
            End If
        Next

        If DigitsFracI > 0 Then
            lblpoint.Location = New System.Drawing.Point(x, lblpoint.Location.Y)
            lblpoint.Visible = True
            x += 16
        Else
            lblpoint.Visible = False
        End If


        For i = 0 To DigitsFracI - 1
            setDigitFracX(i, x)
            setDigitFracVisible(i, True)
            x += 40
            ' A gap follows every third fraction digit except the last, so five fraction digits
            ' get one gap, after the thousandths.
            If (i + 1) Mod 3 = 0 And i < DigitsFracI - 1 And DigitGroupI = True Then
                x += 10
            End If
        Next

        ' Unused columns are only hidden. Their boxes keep their digits, and Ctrl2Double still
        ' reads them.
        For i = DigitsIntI To 10
            setDigitIntVisible(i, False)

        Next

        For i = DigitsFracI To 4
            setDigitFracVisible(i, False)
        Next

        If UseUnitI = True Then
            lblUnit.Text = UnitI
            lblUnit.Location = New System.Drawing.Point(x, lblUnit.Location.Y)
            lblUnit.Visible = True
            x += lblUnit.Width
        Else
            lblUnit.Visible = False
        End If

        ' The width follows the laid-out content; the height is kept.
        Me.Size = New System.Drawing.Size(x, Me.Size.Height)
        OmitTbEvent = True
        AddOffset(0)
        OmitTbEvent = False
    End Sub

#End Region
#Region "BTN to TXTBOX value and Back"
    ''' <summary>
    ''' Maps a button to its signed step. Integer column i gives 10^i and fraction column i gives
    ''' 10^-(i+1). Down buttons give the negative, because ^ binds tighter than unary minus. For
    ''' example, btnU2 gives 100 and btnDK3 gives -0.001. A sender not in the arrays gives 0.
    ''' </summary>
    Private Function FindBtnOffsetValue(ByVal sender As Object) As Double
        Dim pot As Integer = 0
        Dim delta As Double = 0
        Dim found As Boolean = False
        For i = 0 To 10
            If btnUpInt(i).Equals(sender) Then
                pot = i
                delta = 10 ^ pot
                found = True
                Exit For
            End If
        Next
        If found = False Then
            For i = 0 To 4
                If btnUpFrac(i).Equals(sender) Then
                    pot = -1 - i
                    delta = 10 ^ pot
                    found = True
                    Exit For
                End If
            Next
        End If
        If found = False Then
            For i = 0 To 10
                If btnDownInt(i).Equals(sender) Then
                    pot = i
                    delta = -10 ^ pot
                    found = True
                    Exit For
                End If
            Next
        End If
        If found = False Then
            For i = 0 To 4
                If btnDownFrac(i).Equals(sender) Then
                    pot = -1 - i
                    delta = -10 ^ pot
                    found = True
                    Exit For
                End If
            Next
        End If
        FindBtnOffsetValue = delta
    End Function


    Private Function Ctrl2Double() As Double
        Dim s As String = ""
        ' Takes tbInt(10) first, down to tbInt(0), so the string runs from the most significant
        ' digit. The separator and tbFrac(0) to tbFrac(4) follow, each box passing through
        ' APConv.Digit.
        For i = 0 To 10
            s += APConv.Digit(tbInt(11 - i - 1).Text)
        Next
        s += APConv.DecimalSeparator
        For i = 0 To 4
            s += APConv.Digit(tbFrac(i).Text)
        Next
        Dim d As Double

        Try
            d = APConv.StrToD(s)
            If btnSign.Text = "-" Then d = -d
        Catch ex As Exception
            ' On a parse failure, the boxes are restored from ValI without re-entering the text
            ' handler, and ValI is returned unchanged.
            OmitTbEvent = True
            Double2Ctrl(ValI)
            OmitTbEvent = False
            d = ValI
            MsgBox("Enter numbers!!!", , "Attention!!!")
        End Try
        Return d

    End Function

    Private Sub Double2Ctrl(ByVal ValDbl As Double)
        ' Expects an optional leading "-", then 11 integer characters, the separator at index 11,
        ' and fraction characters at indices 12 to 16. Character 0 goes to tbInt(10) and character
        ' 10 to tbInt(0).
        Dim sval As String = APConv.ToStr(ValDbl, 11, 5)
        If sval.Substring(0, 1) = "-" Then
            sval = sval.Substring(1)
            btnSign.Text = "-"
        Else
            btnSign.Text = "+"
        End If

        For i = 0 To 10
            tbInt(i).Text = sval.Substring(11 - i - 1, 1)
        Next
        For i = 0 To 4
            tbFrac(i).Text = sval.Substring(12 + i, 1)
        Next

    End Sub

    ''' <summary>
    ''' Callers pass 0 to re-apply step and range to ValI and redisplay it without moving it.
    ''' </summary>
    Private Sub AddOffset(ByVal Offset As Double)
        Dim res As Double

        If Me.MinStep > 0 Then
            If Offset <> 0 Then
                ' Offsets smaller than one step are raised to a full step. With MinStep 0.5, the
                ' tenths button's +0.1 becomes +0.5.
                If Offset <= Me.MinStep And Offset > 0 Then
                    Offset = Me.MinStep
                ElseIf Offset >= -Me.MinStep And Offset < 0 Then
                    Offset = -Me.MinStep
                Else
                    ' Convert.ToInt64 rounds to the nearest whole number, so a MinStep that rounds
                    ' to 0, such as 0.1, skips truncation here and for the result below.
                    If Convert.ToInt64(MinStep) <> 0 Then
                        ' Cuts Offset down to a whole number of MinStep. For example, with MinStep 5
                        ' an offset of 100 stays 100, and with MinStep 2.5 an offset of 10 stays 10.
                        Offset = APConv.TruncateToStep(Offset, Me.MinStep)
                    End If
                End If
            End If
            res = ValI + Offset
            If Convert.ToInt64(MinStep) <> 0 Then
                res = APConv.TruncateToStep(res, Me.MinStep)
            End If
        Else
            res = ValI + Offset
        End If


        If AllowOverrunI = True Then
            If res > MaxValI Then
                ' Wraps by the overshoot. With MinVal 0 and MaxVal 100, 95 + 10 gives 105, which
                ' becomes 5. Below the range, 3 - 10 gives -7, which becomes 93.
                res = MinValI + (res - MaxValI)
            ElseIf res < MinValI Then
                res = MaxValI + (res - MinValI)
            End If
        Else
            If res > MaxValI Then
                res = MaxValI
            ElseIf res < MinValI Then
                res = MinValI
            End If
        End If

        ValI = res
        ' The stored value is always redisplayed here, so every AddOffset caller that sets
        ' OmitTbEvent is covering this write.
        Double2Ctrl(ValI)
    End Sub

#End Region

#Region "Basic Control Functions"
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

#End Region
End Class
