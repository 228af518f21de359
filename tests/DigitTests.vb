Imports daltatia

Public Class ApsmallTests
    <Fact>
    Public Sub StepButtonRaisesValueChanged()
        Dim c As New apsmall With {.DigitsInt = 2, .DigitsFrac = 1, .MaxVal = 10}
        Using Place(c)
            Dim n As Integer
            AddHandler c.ValueChanged, Sub() n += 1
            c.SetVal(5)
            Click(c, "btnUK1")
            Assert.Equal(5.1, c.GetVal(), 6)
            Type(c, "tb1", "1")
            Assert.Equal(15.1, c.GetVal(), 6)
            Assert.Equal(3, n)
            Type(c, "tb0", "")
            Assert.Equal(10.1, c.GetVal(), 6)
        End Using
    End Sub

    <Fact>
    Public Sub TypedNonDigitRestoresTheBoxesWithOneEvent()
        Dim c As New apsmall With {.DigitsInt = 2, .MaxVal = 50}
        Using Place(c)
            Dim n As Integer
            c.SetVal(12)
            AddHandler c.ValueChanged, Sub() n += 1
            AnsweringMessages(Sub() Type(c, "tb0", "x"))
            Assert.Equal("12", Shown(c, "tb1", "tb0"))
            Assert.Equal(1, n)
        End Using
    End Sub

    <Fact>
    Public Sub MinStepSnapsAndLimitsClamp()
        Dim c As New apsmall With {.DigitsInt = 3, .MaxVal = 100, .MinStep = 3}
        Using Place(c)
            c.SetVal(7)
            Assert.Equal(6, c.GetVal())
            Click(c, "btnU0")
            Assert.Equal(9, c.GetVal())
            Click(c, "btnU1")
            Assert.Equal(18, c.GetVal())
            c.SetVal(500)
            Assert.Equal(100, c.GetVal())
            c.MinStep = 0.1
            c.SetVal(0)
            Click(c, "btnU0")
            Assert.Equal(1, c.GetVal(), 6)
        End Using
    End Sub

    <Fact>
    Public Sub SignFollowsValueAndMinVal()
        Dim c As New apsmall With {.UseSign = True, .MaxVal = 9}
        Using Place(c)
            c.SetVal(5)
            Click(c, "btnSign")
            Assert.Equal(0, c.GetVal())
            Assert.Equal("+", Child(c, "btnSign").Text)
            c.MinVal = -9
            c.SetVal(5)
            Click(c, "btnSign")
            Assert.Equal(-5, c.GetVal())
            Assert.Equal("-", Child(c, "btnSign").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReshapeShowsOnlyTheDigitsAsked()
        Dim c As New apsmall With {.DigitsInt = 4, .DigitsFrac = 2, .DigitGroup = True}
        Using Place(c)
            Assert.True(Child(c, "tb3").Visible And Child(c, "tbk2").Visible)
            Assert.False(Child(c, "tb4").Visible Or Child(c, "tbk3").Visible)
            Assert.Equal(4 * 28 + 4 + 16 + 2 * 28, c.Width)
        End Using
    End Sub
End Class

Public Class Daldara_smallTests
    <Fact>
    Public Sub StepButtonRaisesValueChanged()
        Dim c As New daldara_small With {.DigitsInt = 3, .DigitsFrac = 2, .MaxVal = 500}
        Using Place(c)
            Dim n As Integer
            AddHandler c.ValueChanged, Sub() n += 1
            c.SetVal(12.5)
            Click(c, "btnU2")
            Click(c, "btnDK2")
            Assert.Equal(112.49, c.GetVal(), 6)
            Assert.Equal(3, n)
            Type(c, "tb1", "")
            Assert.Equal(102.49, c.GetVal(), 6)
        End Using
    End Sub

    <Fact>
    Public Sub OverrunWrapsAndMinStepSnaps()
        Dim c As New daldara_small With {.DigitsInt = 3, .MaxVal = 100, .AllowOverrun = True}
        Using Place(c)
            c.SetVal(95)
            Click(c, "btnU1")
            Assert.Equal(5, c.GetVal())
            Click(c, "btnD1")
            Assert.Equal(95, c.GetVal())
            c.AllowOverrun = False
            c.MinStep = 30
            c.SetVal(95)
            Assert.Equal(90, c.GetVal())
            Click(c, "btnU0")
            Assert.Equal(100, c.GetVal())
            c.MinStep = 2.5
            c.SetVal(0)
            Click(c, "btnU1")
            Assert.Equal(10, c.GetVal())
        End Using
    End Sub

    <Fact>
    Public Sub SignAndUnitReshape()
        Dim c As New daldara_small With {.UseSign = True, .MinVal = -9, .MaxVal = 9}
        Using Place(c)
            c.SetVal(3)
            Click(c, "btnSign")
            Assert.Equal(-3, c.GetVal())
            Dim w As Integer = c.Width
            c.UnitLabel = "V"
            c.ShowUnit = True
            Assert.True(Child(c, "lblUnit").Visible)
            Assert.Equal("V", Child(c, "lblUnit").Text)
            Assert.Equal(w + Child(c, "lblUnit").Width, c.Width)
            c.DigitsFrac = 2
            c.DigitsFrac = 0
            Assert.False(Child(c, "lblpoint").Visible)
        End Using
    End Sub
End Class

Public Class Daldara_bigTests
    <Fact>
    Public Sub StepButtonRaisesValueChanged()
        Dim c As New daldara_big With {.DigitsInt = 4, .DigitsFrac = 1, .MaxVal = 9999}
        Using Place(c)
            Dim n As Integer
            AddHandler c.ValueChanged, Sub() n += 1
            c.SetVal(1000)
            Click(c, "btnU3")
            Click(c, "btnUK1")
            Assert.Equal(2000.1, c.GetVal(), 6)
            Type(c, "tb0", "7")
            Assert.Equal(2007.1, c.GetVal(), 6)
            Assert.Equal(4, n)
            Type(c, "tb1", "")
            Assert.Equal(2007.1, c.GetVal(), 6)
        End Using
    End Sub

    <Fact>
    Public Sub OverrunSignAndMinStep()
        Dim c As New daldara_big With {.DigitsInt = 3, .MaxVal = 100, .AllowOverrun = True, .UseSign = True}
        Using Place(c)
            c.SetVal(3)
            Click(c, "btnD1")
            Assert.Equal(93, c.GetVal())
            Click(c, "btnSign")
            Assert.Equal(7, c.GetVal())
            c.MinVal = -100
            c.SetVal(30)
            Click(c, "btnSign")
            Assert.Equal(-30, c.GetVal())
            Assert.Equal("-", Child(c, "btnSign").Text)
            c.AllowOverrun = False
            c.MinStep = 5
            c.SetVal(7)
            Assert.Equal(5, c.GetVal())
            Click(c, "btnD0")
            Assert.Equal(0, c.GetVal())
            c.MinStep = 2.5
            Click(c, "btnU1")
            Assert.Equal(10, c.GetVal())
        End Using
    End Sub
End Class

Public Class FrequencyTests
    <Fact>
    Public Sub Daldara_freqStepRaisesFreqchange()
        Dim c As New daldara_freq
        Using Place(c)
            Dim n As Integer
            AddHandler c.freqchange, Sub() n += 1
            c.SetVal(1000000000.0)
            Click(c, "btnU6")
            Click(c, "btnDK1")
            Assert.Equal(1000999999.9, c.GetVal(), 3)
            Type(c, "tb9", "2")
            Assert.Equal(2000999999.9, c.GetVal(), 3)
            Assert.Equal(4, n)
            Type(c, "tb0", "")
            Assert.Equal(2000999990.9, c.GetVal(), 3)
        End Using
    End Sub

    <Fact>
    Public Sub Daldara_freqLimitsAndLanguage()
        Dim c As New daldara_freq With {.maxfreq = 3000000000.0}
        Using Place(c)
            c.SetVal(5)
            Assert.Equal(1000, c.GetVal())
            c.SetVal(2999999000.0)
            Click(c, "btnU8")
            Assert.Equal(3000000000.0, c.GetVal())
            c.MinStep = 300
            c.SetVal(1200)
            Click(c, "btnU0")
            Assert.Equal(1500, c.GetVal())
            c.MinStep = 2.5
            c.SetVal(1000)
            Click(c, "btnU1")
            Assert.Equal(1010, c.GetVal())
            c.Language = "русский"
            Assert.Equal("ГГц", Child(c, "lblghz").Text)
            Assert.Equal("гц", Child(c, "lblhz").Text)
            c.Language = "Deutsch"
            Assert.Equal("GHz", Child(c, "lblghz").Text)
            Assert.Equal("mHz", Child(c, "lblmmHz").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Apfreq_v2StepRaisesFreqchange()
        Dim c As New apfreq_v2
        Using Place(c)
            Dim n As Integer
            AddHandler c.freqchange, Sub() n += 1
            c.setf("2500000.5")
            Click(c, "btnU3")
            Assert.Equal(2501000.5, c.GetVal(), 3)
            Assert.Equal("002501000.500", c.getfreq())
            Type(c, "tb0", "9")
            Assert.Equal(2501009.5, c.GetVal(), 3)
            Assert.Equal(3, n)
            Type(c, "tb1", "")
            Assert.Equal(2501009.5, c.GetVal(), 3)
        End Using
    End Sub

    <Fact>
    Public Sub Apfreq_v2SnapsToMinStepAndReshapes()
        Dim c As New apfreq_v2 With {.MinStep = 25, .DigitsInt = 4, .DigitsFrac = 0}
        Using Place(c)
            c.SetVal(1010)
            Assert.Equal(1000, c.GetVal())
            Click(c, "btnU0")
            Assert.Equal(1025, c.GetVal())
            Click(c, "btnD2")
            Assert.Equal(1000, c.GetVal())
            c.SetVal(10000000000000.0)
            Assert.Equal(20000000000.0, c.GetVal())
            Assert.True(Child(c, "lblkhz").Visible And Child(c, "lblhz").Visible)
            Assert.False(Child(c, "tb4").Visible Or Child(c, "lblpoint").Visible)
            c.MinStep = 0.1
            c.SetVal(1000)
            Click(c, "btnU0")
            Assert.Equal(1001, c.GetVal(), 6)
        End Using
    End Sub

    <Fact>
    Public Sub DesignerKeepsDigitsFracAndHoldDelaySetToOtherThanTheStartValue()
        For Each c As Control In {New daldara_freq With {.DigitsFrac = 0, .HoldDelay = 3}, New apfreq_v2 With {.DigitsFrac = 0, .HoldDelay = 3}}
            For Each name In {"DigitsFrac", "HoldDelay"}
                Assert.True(ComponentModel.TypeDescriptor.GetProperties(c)(name).ShouldSerializeValue(c), c.GetType().Name & "." & name)
            Next
            c.Dispose()
        Next
    End Sub
End Class

Public Class APConvTests
    <Fact>
    Public Sub ConversionsIgnoreTheCulture()
        Dim old = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            Assert.Equal(1234.5, APConv.StrToD("1234.5"))
            Assert.Equal("1234.5", APConv.ToStr(1234.5))
            Assert.Equal("003.14", APConv.ToStr(3.14159, 3, 2))
            Assert.Equal("-0012", APConv.ToStr(-12, 4, 0))
            Assert.Equal(-42, APConv.StrToI32("-42"))
            Assert.Equal(CUShort(65535), APConv.StrToUI16("65535"))
            Assert.Throws(Of FormatException)(Function() APConv.StrToD("1,5"))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = old
        End Try
    End Sub
End Class
