Option Explicit On
Imports System.Globalization
Public Class APConv
    Public Shared DecimalSeparator As String = "." 'Earth format !
    Shared provider As NumberFormatInfo

    Sub New()
    End Sub

    ''' <summary>
    ''' Built once here, so every conversion ignores the machine's culture settings.
    ''' </summary>
    Shared Sub New()
        provider = New NumberFormatInfo()
        provider.NumberDecimalSeparator = "."
        provider.NumberGroupSeparator = ""
        ' A single group size of zero turns digit grouping off.
        provider.NumberGroupSizes = New Integer(0) {}
    End Sub

    Public Shared Function StrToD(ByVal Str As String) As Double
        ' Throws on text that is not a number; there is no fallback value.
        StrToD = Double.Parse(Str, provider)
    End Function
    Public Shared Function StrToI32(ByVal Str As String) As Integer
        StrToI32 = Integer.Parse(Str, provider)
    End Function
    Public Shared Function StrToUI16(ByVal Str As String) As UInt16
        StrToUI16 = UInt16.Parse(Str, provider)
    End Function

    ''' <summary>
    ''' The text of a one-digit box, or "0" when the box is empty, so that the digits joined after
    ''' it keep their places.
    ''' </summary>
    Friend Shared Function Digit(ByVal Str As String) As String
        If Str = "" Then Return "0"
        Return Str
    End Function

    ''' <summary>
    ''' Value cut toward zero to a whole multiple of StepSize: 7 with 3 gives 6, -7 gives -6. The
    ''' remainder is taken in Decimal, so a step such as 0.1 or 2.5 divides exactly.
    ''' </summary>
    Friend Shared Function TruncateToStep(ByVal Value As Double, ByVal StepSize As Double) As Double
        Return Value - CDbl(CDec(Value) Mod CDec(StepSize))
    End Function

    Public Shared Function ToStr(ByVal Value As Double) As String
        ToStr = Value.ToString(provider)
    End Function
    Public Shared Function ToStr(ByVal Value As Double, ByVal DecInt As Integer, ByVal DecFrac As Integer) As String
        Dim i As Integer, FStr As String
        FStr = ""
        For i = 1 To DecInt
            FStr = FStr & "0"
        Next
        If DecFrac > 0 Then
            FStr = FStr & "."
            For i = 1 To DecFrac
                FStr = FStr & "0"
            Next
        End If
        ' Each zero pads, and the value is rounded to the fractional count: ToStr(3.14159, 3, 2)
        ' gives "003.14".
        ToStr = Value.ToString(FStr, provider)
    End Function


End Class
