Imports daltatia

Public Class AppwrTests
    <Fact>
    Public Sub SetThenStepRaisesPwrchange()
        Dim c As New appwr
        Using Place(c)
            Dim n As Integer
            c.setpwr(0)
            AddHandler c.pwrchange, Sub() n += 1
            Click(c, "btndbmp_2")
            Assert.Equal(100, c.getpwr())
            Click(c, "btndbmm_0")
            Assert.Equal(95, c.getpwr())
            Assert.Equal(2, n)
            c.setpwr(105)
            Type(c, "txtdbm_1", "")
            Click(c, "btndbmp_0")
            Assert.Equal(110, c.getpwr())
        End Using
    End Sub

    <Fact>
    Public Sub StepsRoundToHalfDbAndStopAtLimits()
        Dim c As New appwr
        Using Place(c)
            c.setpwr(13)
            c.stepping = 0.5
            Assert.Equal(15, c.getpwr())
            c.setpwr(-12)
            c.stepping = 0.5
            Assert.Equal(-10, c.getpwr())
            c.setpwr(240)
            Click(c, "btndbmp_2")
            Assert.Equal(250, c.getpwr())
            c.setpwr(-1450)
            Click(c, "btndbmm_2")
            Assert.Equal(-1500, c.getpwr())
            c.setpwr(9999)
            Assert.Equal(250, c.getpwr())
        End Using
    End Sub

    <Fact>
    Public Sub SignToggleAndThousandsColumn()
        Dim c As New appwr
        Using Place(c)
            c.setpwr(100)
            Click(c, "btnplusminus")
            Assert.Equal(-100, c.getpwr())
            c.block = True
            Click(c, "btnplusminus")
            Click(c, "btndbmp_2")
            Assert.Equal(-100, c.getpwr())
            Assert.True(Child(c, "txtdbm_3").Visible)
            c.minpwr = -999
            Assert.False(Child(c, "txtdbm_3").Visible)
        End Using
    End Sub
End Class

Public Class Appwr_v2Tests
    <Fact>
    Public Sub SetThenStepRaisesPwrchange()
        Dim c As New appwr_v2
        Using Place(c)
            Dim n As Integer
            AddHandler c.pwrchange, Sub() n += 1
            c.setpwr(-125)
            Assert.Equal(-125, c.getpwr())
            Click(c, "btndbmm_0")
            Assert.Equal(-130, c.getpwr())
            Assert.Equal(2, n)
            c.setpwr(105)
            Type(c, "txtdbm_1", "")
            Click(c, "btndbmp_0")
            Assert.Equal(110, c.getpwr())
        End Using
    End Sub

    <Fact>
    Public Sub SignCrossesZeroAndLimitsHold()
        Dim c As New appwr_v2
        Using Place(c)
            c.setpwr(5)
            Click(c, "btndbmm_1")
            Assert.Equal(-5, c.getpwr())
            Assert.Equal("-", Child(c, "btnplusminus").Text)
            c.setpwr(100)
            Click(c, "btnplusminus")
            Assert.Equal(-100, c.getpwr())
            c.setpwr(-495)
            Click(c, "btndbmm_1")
            Assert.Equal(-500, c.getpwr())
            c.setpwr(140)
            Click(c, "btndbmp_2")
            Assert.Equal(150, c.getpwr())
            c.setpwr(0)
            Type(c, "txtdbm_2", "9")
            Assert.Equal(150, c.getpwr())
        End Using
    End Sub
End Class
