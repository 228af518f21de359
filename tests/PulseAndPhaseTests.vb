Imports daltatia

Public Class ApdcTests
    <Fact>
    Public Sub SetThenStepRaisesDcchange()
        Dim c As New apdc
        Using Place(c)
            Dim n As Integer
            AddHandler c.dcchange, Sub() n += 1
            c.setdc(12.5)
            Assert.Equal("12.50", c.getdc())
            Click(c, "btnp_3")
            Assert.Equal("13.50", c.getdc())
            Click(c, "btnm_2")
            Assert.Equal("13.40", c.getdc())
            Assert.Equal(3, n)
            c.setdc(10.5)
            Type(c, "txtpulse_3", "")
            Click(c, "btnm_2")
            Assert.Equal("10.40", c.getdc())
        End Using
    End Sub

    <Fact>
    Public Sub LimitsHoldOnEveryPath()
        Dim c As New apdc With {.maxdc = 5000, .mindc = 50}
        Using Place(c)
            Dim n As Integer
            AddHandler c.dcchange, Sub() n += 1
            Type(c, "txtpulse_4", "9")
            Assert.Equal(0, n)
            c.setdc(70)
            Assert.Equal("50.00", c.getdc())
            c.setdc(0.1)
            Assert.Equal("0.50", c.getdc())
            Click(c, "btnm_2")
            Assert.Equal("0.50", c.getdc())
            c.setdc(49.5)
            Click(c, "btnp_4")
            Assert.Equal("50.00", c.getdc())
            Type(c, "txtpulse_3", "9")
            Assert.Equal("50.00", c.getdc())
        End Using
    End Sub
End Class

Public Class ApphaseTests
    <Fact>
    Public Sub SetThenStepRaisesPhasechange()
        Dim c As New apphase
        Using Place(c)
            Dim n As Integer
            AddHandler c.phasechange, Sub() n += 1
            c.setphase(1234)
            Assert.Equal(123, c.getphase())
            Click(c, "btndbmp_0")
            Assert.Equal("1244", Shown(c, "txtdbm_2", "txtdbm_1", "txtdbm_0", "txtdbm_3"))
            Assert.Equal(2, n)
            c.setphase(1053)
            Type(c, "txtdbm_1", "")
            Assert.Equal(105, c.getphase())
            Click(c, "btndbmp_3")
            Assert.Equal("1054", Shown(c, "txtdbm_2", "txtdbm_1", "txtdbm_0", "txtdbm_3"))
        End Using
    End Sub

    <Fact>
    Public Sub WrapsRoundAndRejectsOutOfRange()
        Dim c As New apphase
        Using Place(c)
            c.setphase(3550)
            Click(c, "btndbmp_1")
            Assert.Equal("0000", Shown(c, "txtdbm_2", "txtdbm_1", "txtdbm_0", "txtdbm_3"))
            c.setphase(50)
            Click(c, "btndbmm_1")
            Assert.Equal(360, c.getphase())
            c.setphase(-5)
            Assert.Equal(0, c.getphase())
            c.setphase(1005)
            Type(c, "txtdbm_2", "4")
            Assert.Equal("0005", Shown(c, "txtdbm_2", "txtdbm_1", "txtdbm_0", "txtdbm_3"))
        End Using
    End Sub
End Class
