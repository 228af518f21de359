Imports daltatia

Public Class PowerTypedDigitTests
    <Fact>
    Public Sub AppwrTypedDigitsArePulledBackToTheLimits()
        Dim c As New appwr
        Using Place(c)
            Dim n As Integer
            c.setpwr(0)
            AddHandler c.pwrchange, Sub() n += 1
            Type(c, "txtdbm_3", "1")
            Assert.Equal(250, c.getpwr())
            Assert.Equal(1, n)
            c.setpwr(-1000)
            Type(c, "txtdbm_2", "9")
            Assert.Equal(-1500, c.getpwr())
        End Using
    End Sub

    <Fact>
    Public Sub TypedValueBelowANegativeMinimumIsPulledBack()
        Dim v2 As New appwr_v2
        Using Place(v2)
            v2.setpwr(-10)
            Type(v2, "txtdbm_2", "9")
            Assert.Equal(-500, v2.getpwr())
            v2.minpwr = -50
            v2.setpwr(-10)
            Type(v2, "txtdbm_2", "9")
            Assert.Equal("-050", Shown(v2, "btnplusminus", "txtdbm_2", "txtdbm_1", "txtdbm_0"))
        End Using
        Dim c As New appwr With {.minpwr = -500}
        Using Place(c)
            c.setpwr(-10)
            Type(c, "txtdbm_2", "9")
            Assert.Equal(-500, c.getpwr())
        End Using
    End Sub
End Class

Public Class HoldRepeatTests
    ''' <summary>Holds a step button on c and returns the value read at each change event.</summary>
    Private Function HeldValues(ByVal c As Control, ByVal button As String, ByVal read As Func(Of Double)) As List(Of Double)
        Dim seen As New List(Of Double)
        Dim handler As Action = Sub() seen.Add(read())
        Dim ev = c.GetType().GetEvents().First(Function(e) e.Name = "ValueChanged" Or e.Name = "freqchange")
        ev.AddEventHandler(c, [Delegate].CreateDelegate(ev.EventHandlerType, handler, "Invoke"))
        Using Place(c)
            Hold(c, button, 400)
        End Using
        Return seen
    End Function

    Private Sub OneEventAStep(ByVal seen As List(Of Double), ByVal start As Double, ByVal [step] As Double)
        Assert.NotEmpty(seen)
        For i As Integer = 0 To seen.Count - 1
            Assert.Equal(start + [step] * (i + 1), seen(i), 6)
        Next
    End Sub

    <Fact>
    Public Sub ApsmallAndDaldara_small()
        Dim a As New apsmall With {.DigitsInt = 2, .DigitsFrac = 1, .MaxVal = 10, .HoldDelay = 0, .Speed = 20}
        a.SetVal(10)
        OneEventAStep(HeldValues(a, "btnDK1", AddressOf a.GetVal), 10, -0.1)
        Dim d As New daldara_small With {.DigitsInt = 2, .DigitsFrac = 1, .MaxVal = 50, .HoldDelay = 0, .Speed = 20}
        d.SetVal(10)
        OneEventAStep(HeldValues(d, "btnDK1", AddressOf d.GetVal), 10, -0.1)
    End Sub

    <Fact>
    Public Sub FrequencyControls()
        Dim d As New daldara_freq With {.HoldDelay = 0, .speed = 20}
        d.SetVal(1000000)
        OneEventAStep(HeldValues(d, "btnD3", AddressOf d.GetVal), 1000000, -1000)
        Dim a As New apfreq_v2 With {.HoldDelay = 0, .speed = 20}
        a.SetVal(1000000)
        OneEventAStep(HeldValues(a, "btnD3", AddressOf a.GetVal), 1000000, -1000)
    End Sub
End Class

Public Class ApsmallPointTests
    <Fact>
    Public Sub PointHidesWithTheFraction()
        Dim c As New apsmall With {.DigitsFrac = 2}
        Using Place(c)
            Assert.True(Child(c, "lblpoint").Visible)
            c.DigitsFrac = 0
            Assert.False(Child(c, "lblpoint").Visible)
        End Using
    End Sub
End Class
