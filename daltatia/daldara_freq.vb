''' <summary>
''' Shows a frequency as one text box per decimal digit, each with an up and a down button, and
''' keeps the number itself in val_int. Button clicks and the hold timer turn the pressed button
''' into a signed power of ten in FindBtnOffsetValue, then AddOffset applies the minimum step and
''' the limits and Double2Ctrl writes the digits back. Typing into a box goes the other way:
''' Ctrl2Double reads every box into val_int. OmitTbEvent must be True around every write to the
''' boxes, or TextChanged would treat the write as user input. Reshape lays out the visible digits
''' and unit labels from DigitsInt, DigitsFrac and DigitGroup.
''' </summary>
Public Class daldara_freq

    Inherits UserControl

    ''' <summary>
    ''' Only "русский" changes the unit labels; any other value gives the English texts.
    ''' </summary>
    Private CurrentLanguage As String = "English"

    ''' <summary>
    ''' AddOffset clamps the value to these limits after the step handling, on the button, timer,
    ''' SetVal and setter paths.
    ''' </summary>
    Private maxfreq_int As Double = 20000000000
    Private minfreq_int As Double = 1000
    ''' <summary>
    ''' A value of 0 or less turns off all step handling in AddOffset.
    ''' </summary>
    Private minstep_int As Double = 0
    ''' <summary>
    ''' Reshape has controls for at most 11 integer digits and 3 fractional digits, so these counts
    ''' must stay within 0 to 11 and 0 to 3.
    ''' </summary>
    Private digitsInt_int As Integer = 9
    Private digitsFrac_int As Integer = 3
    Private digitgroup_int As Boolean = True
    ''' <summary>
    ''' The current frequency; the text boxes mirror it through Double2Ctrl.
    ''' </summary>
    Private val_int As Double = 0
    ''' <summary>
    ''' The number of timer ticks a button must be held before auto-repeat starts.
    ''' </summary>
    Private holddelay_int As Integer = 5

    ''' <summary>
    ''' Stays False while the constructor runs, so the designer's initial text and layout changes do
    ''' not fire handlers.
    ''' </summary>
    Private InitDone As Boolean = False
    ''' <summary>
    ''' Set around code that writes the boxes, so TextChanged ignores those writes.
    ''' </summary>
    Private OmitTbEvent As Boolean = False

    ''' <summary>
    ''' The signed step that Timer_Tick repeats while a button is held; HoldDelayCount counts down
    ''' the ticks before the first repeat.
    ''' </summary>
    Private HoldDelta As Double = 0
    Private HoldDelayCount As Integer

    ''' <summary>
    ''' Raised through send after a user edit, a button step, a held-button step or a non-silent
    ''' SetVal, but not by the property setters.
    ''' </summary>
    Public Event freqchange()

    ' expansion of normal UserControl class by controls
    Private btnUpInt(11) As Button
    ''' <summary>
    ''' Only indices 0 to 10 (and 0 to 2 in the fractional arrays) are filled by the constructor,
    ''' and every loop stops there.
    ''' </summary>
    Private btnDownInt(11) As Button

    Private btnUpFrac(3) As Button
    Private btnDownFrac(3) As Button

    ''' <summary>
    ''' tbInt(0) holds the ones digit and tbInt(10) the 10^10 digit; tbFrac(0) holds tenths.
    ''' </summary>
    Private tbInt(11) As TextBox
    Private tbFrac(3) As TextBox

    Public Sub New()
        ' UserControl initialisation
        InitDone = False
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        '_______ arrays of control_________ 
        ' Array of button Up   
        btnUpInt(0) = btnU0
        ' The array index is the digit's power of ten, which FindBtnOffsetValue and Double2Ctrl
        ' rely on, so each designer control must go into the index that matches its position.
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

        '  Array of button Down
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
        '_______________________

        ' Initially the labels are not visible
        lblmmHz.Visible = False
        lblhz.Visible = False
        lblkhz.Visible = False
        lblmhz.Visible = False
        lblghz.Visible = False
        lblpoint.Visible = False

        '____________________________________
        Reshape()
        ' End of UserControl initialisation
        InitDone = True
    End Sub

    ''' <summary>
    ''' Only the Language setter calls this, so the labels keep their designer text until Language
    ''' is set.
    ''' </summary>
    Private Sub refreshCurrentLanguage()
        Select Case CurrentLanguage
            Case "English"
                lblghz.Text = "GHz"
                lblmhz.Text = "MHz"
                lblkhz.Text = "kHz"
                lblhz.Text = "Hz"
                lblmmHz.Text = "mHz"
            Case "русский"
                lblghz.Text = "ГГц"
                lblmhz.Text = "МГц"
                lblkhz.Text = "кГц"
                lblhz.Text = "гц"
                lblmmHz.Text = "мГц"
            Case Else
                lblghz.Text = "GHz"
                lblmhz.Text = "MHz"
                lblkhz.Text = "kHz"
                lblhz.Text = "Hz"
                lblmmHz.Text = "mHz"
        End Select
    End Sub
    ' ___________________________________________________________
    ' Properties and Methods starts here 
    ' -------------- Properties -------------- 
    <System.ComponentModel.DefaultValue(6500000000L)> _
    Public Property maxfreq() As Double
        Get
            Return maxfreq_int
        End Get
        Set(ByVal value As Double)
            ' AddOffset(0) moves the current value inside the new limit and redraws it, without
            ' raising freqchange.
            maxfreq_int = value
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    <System.ComponentModel.DefaultValue(1000)> _
    Public Property minfreq() As Double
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

    <System.ComponentModel.DefaultValue(0)> _
    Public Property MinStep() As Double
        Get
            Return minstep_int
        End Get
        Set(ByVal step_ As Double)
            ' AddOffset(0) also snaps the current value to the new step.
            minstep_int = step_
            OmitTbEvent = True
            AddOffset(0)
            OmitTbEvent = False
        End Set
    End Property

    <System.ComponentModel.DefaultValue(9)> _
    Public Property DigitsInt() As Integer
        Get
            Return digitsInt_int
        End Get
        Set(ByVal value As Integer)
            ' No range check is made here; Reshape uses the count directly as an array bound.
            digitsInt_int = value
            Reshape()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(3)> _
    Public Property DigitsFrac() As Integer
        Get
            Return digitsFrac_int
        End Get
        Set(ByVal value As Integer)
            digitsFrac_int = value
            Reshape()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)> _
    Public Property DigitGroup() As Boolean
        Get
            Return digitgroup_int
        End Get
        Set(ByVal value As Boolean)
            ' With grouping off, Reshape adds no gaps and shows only the leading unit label.
            digitgroup_int = value
            Reshape()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(100)> _
    Public Property speed() As Integer
        Get
            ' The hold timer's tick interval, and so the repeat rate of a held button.
            Return tHold.Interval
        End Get
        Set(ByVal value As Integer)
            tHold.Interval = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(5)> _
    Public Property HoldDelay() As Integer
        Get
            Return holddelay_int
        End Get
        Set(ByVal value As Integer)
            ' Read only at MouseDown, so a change takes effect at the next press.
            holddelay_int = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue("English")> _
    Public Property Language() As String
        Get
            Return CurrentLanguage
        End Get
        Set(ByVal value As String)
            CurrentLanguage = value
            refreshCurrentLanguage()
        End Set
    End Property

    ' send freq change
    Private Sub send()
        RaiseEvent freqchange()
    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb0.TextChanged, tb1.TextChanged, tb2.TextChanged, tb3.TextChanged, tb4.TextChanged, tb5.TextChanged, tb6.TextChanged, tb7.TextChanged, tb8.TextChanged, tb9.TextChanged, tb10.TextChanged, tbK1.TextChanged, tbK2.TextChanged, tbK3.TextChanged
        ' Only user typing gets through, because program writes set OmitTbEvent and the
        ' constructor runs with InitDone False.
        If InitDone = True And OmitTbEvent = False Then
            ' val_int takes the parsed number directly, without the step and limit handling of
            ' AddOffset.
            val_int = Ctrl2Double()
            send()
            ' On .Net it is possible to generate key-press event automatically, which will transform 
            '  this event to the GotFocus event on the next TextBox
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnU0.Click, btnU1.Click, btnU2.Click, btnU3.Click, btnU4.Click, btnU5.Click, btnU6.Click, btnU7.Click, btnU8.Click, btnU9.Click, btnU10.Click, btnUK1.Click, btnUK2.Click, btnUK3.Click, btnD0.Click, btnD1.Click, btnD2.Click, btnD3.Click, btnD4.Click, btnD5.Click, btnD6.Click, btnD7.Click, btnD8.Click, btnD9.Click, btnD10.Click, btnDK1.Click, btnDK2.Click, btnDK3.Click
        If InitDone = True Then
            ' A quick click raises both MouseDown and Click; the timer is stopped at MouseUp
            ' before HoldDelay runs out, so the value moves only once.
            Dim OffsetVal As Double = FindBtnOffsetValue(sender)
            ' Without this flag, each of the 14 box writes in Double2Ctrl would reparse, raise
            ' freqchange and send a TAB.
            OmitTbEvent = True
            AddOffset(OffsetVal)
            OmitTbEvent = False
            send()
        End If
    End Sub

    ' the following group of procedures are utilised in changing freq with holding 
    '  any button. It has not been fully tried

    Private Sub Button_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU0.MouseDown, btnU1.MouseDown, btnU2.MouseDown, btnU3.MouseDown, btnU4.MouseDown, btnU5.MouseDown, btnU6.MouseDown, btnU7.MouseDown, btnU8.MouseDown, btnU9.MouseDown, btnU10.MouseDown, btnUK1.MouseDown, btnUK2.MouseDown, btnUK3.MouseDown, btnD0.MouseDown, btnD1.MouseDown, btnD2.MouseDown, btnD3.MouseDown, btnD4.MouseDown, btnD5.MouseDown, btnD6.MouseDown, btnD7.MouseDown, btnD8.MouseDown, btnD9.MouseDown, btnD10.MouseDown, btnDK1.MouseDown, btnDK2.MouseDown, btnDK3.MouseDown
        'On .Net it is possible to determine which button is pressed
        ' Find the offset of the hold Delta from the pressed button
        HoldDelta = FindBtnOffsetValue(sender)
        ' Reloads the countdown for every press, so each press waits the full delay before
        ' repeating.
        HoldDelayCount = holddelay_int
        ' tHold runs until MouseUp or MouseLeave stops it.
        tHold.Start()
    End Sub

    Private Sub Button_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnU0.MouseUp, btnU1.MouseUp, btnU2.MouseUp, btnU3.MouseUp, btnU4.MouseUp, btnU5.MouseUp, btnU6.MouseUp, btnU7.MouseUp, btnU8.MouseUp, btnU9.MouseUp, btnU10.MouseUp, btnUK1.MouseUp, btnUK2.MouseUp, btnUK3.MouseUp, btnD0.MouseUp, btnD1.MouseUp, btnD2.MouseUp, btnD3.MouseUp, btnD4.MouseUp, btnD5.MouseUp, btnD6.MouseUp, btnD7.MouseUp, btnD8.MouseUp, btnD9.MouseUp, btnD10.MouseUp, btnDK1.MouseUp, btnDK2.MouseUp, btnDK3.MouseUp
        tHold.Stop()
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnU0.MouseLeave, btnU1.MouseLeave, btnU2.MouseLeave, btnU3.MouseLeave, btnU4.MouseLeave, btnU5.MouseLeave, btnU6.MouseLeave, btnU7.MouseLeave, btnU8.MouseLeave, btnU9.MouseLeave, btnU10.MouseLeave, btnUK1.MouseLeave, btnUK2.MouseLeave, btnUK3.MouseLeave, btnD0.MouseLeave, btnD1.MouseLeave, btnD2.MouseLeave, btnD3.MouseLeave, btnD4.MouseLeave, btnD5.MouseLeave, btnD6.MouseLeave, btnD7.MouseLeave, btnD8.MouseLeave, btnD9.MouseLeave, btnD10.MouseLeave, btnDK1.MouseLeave, btnDK2.MouseLeave, btnDK3.MouseLeave
        ' Stops the repeat when the pointer slides off a button while it is still held.
        tHold.Stop()
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tHold.Tick
        ' With HoldDelay 5 the count goes 5 to 0 over five ticks, so the first step comes on the
        ' sixth tick (about 600 ms at speed 100), then one step on every tick.
        If HoldDelayCount > 0 Then
            HoldDelayCount -= 1
        Else
            OmitTbEvent = True
            AddOffset(HoldDelta)
            OmitTbEvent = False
            send()
        End If
    End Sub

    ' the end of hold frequency changing loops*****************

    ' FindBtnOffsetValue find position of the button in the Handles field,
    '   then calculates the offset for ths position
    '   it is possible because of using arrays of buttons
    Private Function FindBtnOffsetValue(ByVal sender As Object) As Double
        ' The up arrays are searched first, then the down arrays; the index found gives the power,
        ' for example btnU3 gives 1000 and btnDK2 gives -0.01.
        Dim btnExponent As Integer = 0
        Dim btnOffsetValue As Double = 0
        Dim Found As Boolean = False
        For i As Integer = 0 To 10
            If btnUpInt(i).Equals(sender) Then
                btnExponent = i
                btnOffsetValue = 10 ^ btnExponent
                Found = True
                Exit For
            End If
        Next
        If Found = False Then
            For i As Integer = 0 To 2
                If btnUpFrac(i).Equals(sender) Then
                    btnExponent = -1 - i
                    btnOffsetValue = 10 ^ btnExponent
                    Found = True
                    Exit For
                End If
            Next
        End If
        If Found = False Then
            For i As Integer = 0 To 10
                If btnDownInt(i).Equals(sender) Then
                    btnExponent = i
                    ' In VB ^ binds tighter than unary minus, so this is -(10^i), for example -100
                    ' for btnD2.
                    btnOffsetValue = -10 ^ btnExponent
                    Found = True
                    Exit For
                End If
            Next
        End If
        If Found = False Then
            For i As Integer = 0 To 2
                If btnDownFrac(i).Equals(sender) Then
                    btnExponent = -1 - i
                    btnOffsetValue = -10 ^ btnExponent
                    Found = True
                    Exit For
                End If
            Next
        End If
        ' A sender in none of the arrays gives 0, and AddOffset then only re-checks the limits.
        Return btnOffsetValue
    End Function

    ' Ctrl2Double gets number from textboxes and find values
    Private Function Ctrl2Double() As Double
        ' Builds a number string with the most significant box first, so the parse gives the
        ' digits' place values.
        Dim str As String = ""
        For i As Integer = 0 To 10
            ' Hidden digit boxes are read too; they keep whatever Double2Ctrl last wrote, so
            ' digits above DigitsInt stay part of the value.
            str = str + APConv.Digit(tbInt(10 - i).Text)
        Next
        str = str + APConv.DecimalSeparator
        For i As Integer = 0 To 2
            str = str + APConv.Digit(tbFrac(i).Text)
        Next
        Dim result As Double
        Try
            ' If the text does not parse, the boxes are restored from the last good val_int, that
            ' value is returned and the user is warned.
            result = APConv.StrToD(str)
        Catch ex As Exception
            ' The restore writes the boxes, so TextChanged is muted to stop it from calling back
            ' into this function.
            OmitTbEvent = True
            Double2Ctrl(val_int)
            OmitTbEvent = False
            result = val_int
            MsgBox("Enter numbers!!!", , "Attention!!!")
        End Try
        Return result
    End Function

    ' Double2Ctrl transforms double value to controls
    Private Sub Double2Ctrl(ByVal ValDbl As Double)
        ' The indexing below needs ToStr to give 11 integer characters, the separator at index 11
        ' and 3 fractional characters at 12 to 14.
        Dim str As String = APConv.ToStr(ValDbl, 11, 3)
        ' A leading minus is dropped, so the boxes show only the magnitude of a negative value.
        If str.Substring(0, 1) = "-" Then
            str = str.Substring(1)
        End If
        For i As Integer = 0 To 10
            ' Character 10 is the ones digit and goes to tbInt(0); character 0 goes to tbInt(10).
            tbInt(i).Text = str.Substring(10 - i, 1)
        Next
        For i As Integer = 0 To 2
            tbFrac(i).Text = str.Substring(12 + i, 1)
        Next

    End Sub

    ' AddOffset adds offset to val_int , checks whether val_int value between limits, and then draws
    Private Sub AddOffset(ByVal Offset As Double)
        ' it is neccessary to make correction for freerunning
        Dim tmpval As Double
        ' With MinStep > 0, both the offset and the sum are truncated toward zero to a multiple of
        ' MinStep. If MinStep rounds to 0 as Int64, that truncation is skipped.
        If MinStep > 0 Then
            ' correction of offset
            ' check minimal step
            If Offset <> 0 Then
                ' For example, with MinStep 100, btnU1 (+10) becomes +100 and btnD0 (-1) becomes
                ' -100, so every press moves at least one step.
                If Offset <= MinStep And Offset > 0 Then
                    Offset = MinStep
                ElseIf Offset >= -MinStep And Offset < 0 Then
                    Offset = -MinStep
                Else
                    If Convert.ToInt64(MinStep) <> 0 Then Offset = APConv.TruncateToStep(Offset, MinStep)
                End If
            End If
            ' adding offset to value
            tmpval = val_int + Offset
            'correction from freerunning
            If Convert.ToInt64(MinStep) <> 0 Then tmpval = APConv.TruncateToStep(tmpval, MinStep)
        Else   'without minimal step
            tmpval = val_int + Offset     ' adding offset to value
        End If
        ' check limit
        If tmpval > maxfreq_int Then
            tmpval = maxfreq_int
        ElseIf tmpval < minfreq_int Then
            tmpval = minfreq_int
        End If
        ' Every caller reaches here, so val_int and the boxes always leave this method in
        ' agreement.
        val_int = tmpval

        Double2Ctrl(val_int)    ' draw the result
    End Sub

    ' ___________________________________________________________
    ' -------------- Methods --------------

    Public Sub SetVal(ByVal Val As Double, Optional ByVal silent As Boolean = False)
        ' AddOffset(0) brings the given value inside the limits and onto the step before it is
        ' shown.
        OmitTbEvent = True
        val_int = Val
        AddOffset(0) ' check whether val_int value between limits
        OmitTbEvent = False
        ' Pass silent True to set the value from code without raising freqchange.
        If Not silent Then
            send()
        End If
    End Sub

    Public Function GetVal() As Double
        ' Reads the boxes rather than val_int, so a parse failure here also shows the warning box.
        Return Ctrl2Double()
    End Function

    ' Reshape procedure rearrange elements of component at first start and after any change
    '   of number of digits or digits group flag
    Public Sub Reshape()
        ' startpos is the running x position in pixels: each digit takes 40, each group gap 10,
        ' and the decimal point 16.
        Dim i As Integer
        Dim startpos As Integer = 5
        Dim jedn As Integer = 0

        lblmmHz.Visible = False
        lblhz.Visible = False
        lblkhz.Visible = False
        lblmhz.Visible = False
        lblghz.Visible = False
        lblpoint.Visible = False
        
        ' The leading label names the unit of the leftmost group: 1 to 3 digits give Hz, 4 to 6
        ' kHz, 7 to 9 MHz, 10 or more GHz; jedn holds that unit as 0 to 3.
        If digitsInt_int < 4 Then
            lblhz.Location = New System.Drawing.Point(startpos - 4, lblhz.Location.Y)
            lblhz.Visible = True
            jedn = 0
        ElseIf digitsInt_int < 7 And digitsInt_int > 3 Then
            lblkhz.Location = New System.Drawing.Point(startpos - 4, lblkhz.Location.Y)
            lblkhz.Visible = True
            jedn = 1
        ElseIf digitsInt_int < 10 And digitsInt_int > 6 Then
            lblmhz.Location = New System.Drawing.Point(startpos - 4, lblmhz.Location.Y)
            lblmhz.Visible = True
            jedn = 2
        ElseIf digitsInt_int > 9 Then
            lblghz.Location = New System.Drawing.Point(startpos - 4, lblghz.Location.Y)
            lblghz.Visible = True
            jedn = 3
        End If

        ' With 9 digits and grouping on: digits 8 to 6 sit at 5, 45 and 85, then a gap puts kHz at
        ' 131; digits 5 to 3 sit at 135 to 215 and Hz goes at 261; digits 2 to 0 sit at 265 to
        ' 345, and startpos ends at 385.
        For i = digitsInt_int - 1 To 0 Step -1
            setDigitIntX(i, startpos)
            setDigitIntVisible(i, True)
            startpos = startpos + 40
            ' A gap follows every digit whose power is a multiple of three, except the ones digit,
            ' and the next lower unit label goes into that gap.
            If i Mod 3 = 0 And i > 0 And digitgroup_int = True Then
                startpos = startpos + 10
                Select Case jedn
                    Case 1
                        lblhz.Location = New System.Drawing.Point(startpos - 4, lblhz.Location.Y)
                        lblhz.Visible = True
                    Case 2
                        lblkhz.Location = New System.Drawing.Point(startpos - 4, lblkhz.Location.Y)
                        lblkhz.Visible = True
                    Case 3
                        lblmhz.Location = New System.Drawing.Point(startpos - 4, lblmhz.Location.Y)
                        lblmhz.Visible = True
                End Select
                jedn = jedn - 1
            End If
        Next

        ' In the 9-digit example the point goes at 385, the mHz label at 397 and the first
        ' fractional digit at 401.
        If digitsFrac_int > 0 Then
            lblpoint.Location = New System.Drawing.Point(startpos, lblpoint.Location.Y)
            lblpoint.Visible = True
            startpos = startpos + 16

            lblmmHz.Location = New System.Drawing.Point(startpos - 4, lblmmHz.Location.Y)
            lblmmHz.Visible = True
        End If


        For i = 0 To digitsFrac_int - 1
            setDigitFracX(i, startpos)
            setDigitFracVisible(i, True)
            startpos = startpos + 40
            ' A gap is added only after every third fractional digit that is not the last, so with
            ' 3 fractional digits there is none.
            If (i + 1) Mod 3 = 0 And i < digitsFrac_int - 1 And digitgroup_int = True Then
                startpos = startpos + 10
            End If
        Next

        ' Hides the unused digit controls; their boxes still keep text that Ctrl2Double reads.
        For i = digitsInt_int To 10
            setDigitIntVisible(i, False)
        Next

        For i = digitsFrac_int To 2
            setDigitFracVisible(i, False)
        Next
        ' The width follows the layout; the 9-plus-3-digit example ends at startpos 521, giving a
        ' width of 524.
        Me.Size = New System.Drawing.Size(startpos + 3, Me.Size.Height)
        OmitTbEvent = True
        OmitTbEvent = False
    End Sub

    Private Sub setDigitIntX(ByVal Digit As Integer, ByVal x As Integer)
        ' The up button, down button and box of a digit share one x position and keep their
        ' designer y positions.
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
        ' One digit's three controls are shown or hidden together.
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
