Option Strict Off
Option Explicit On

''' <summary>
''' Range checks for the number boxes. A box's Tag holds "I|min|max|" for whole numbers or
''' "D|min|max|" for decimals; a box with no Tag is not checked.
''' </summary>
Module Range

    Private Function InRange(ByVal box As Object, ByRef limits() As String) As Boolean
        Dim text As String = Trim(box.Text)
        limits = Split(CStr(box.Tag), "|")
        If UBound(limits) < 2 Then Return True
        If Not IsNumeric(text) Then Return False
        If limits(0) = "I" And Val(text) <> Int(Val(text)) Then Return False
        Return Val(text) >= Val(limits(1)) And Val(text) <= Val(limits(2))
    End Function

    ''' <summary>
    ''' True when the box holds a number within its Tag's limits; otherwise warns the user. The
    ''' text is left as it is.
    ''' </summary>
    Public Function CompareMinMaxRTB(ByVal box As Object) As Boolean
        Dim limits() As String = Nothing
        If InRange(box, limits) Then Return True
        MsgBox("Please enter a value from " & limits(1) & " to " & limits(2) & ".", MsgBoxStyle.Exclamation, "Value Out of Range")
        Return False
    End Function

    ''' <summary>
    ''' The same check as CompareMinMaxRTB, without a message.
    ''' </summary>
    Public Function CompareMinMaxSilent(ByVal box As Object) As Boolean
        Return InRange(box, Nothing)
    End Function

    ''' <summary>
    ''' True when the typed frequency lies in the radio's band, RADFRQL to RADFRQH; otherwise warns
    ''' and puts back OldValue.
    ''' </summary>
    Public Function FreqRangeCheck(ByVal box As Object) As Boolean
        Dim low As Double = Val(freqToStr(RadioData.ReadOnlys.RADFRQL))
        Dim high As Double = Val(freqToStr(RadioData.ReadOnlys.RADFRQH))
        If Val(box.Text) >= low And Val(box.Text) <= high Then Return True
        MsgBox("The frequency entered, " & box.Text & ", is outside this radio's band of " & low & " to " & high & " MHz.", MsgBoxStyle.Exclamation, "Invalid Frequency")
        box.Text = OldValue
        Return False
    End Function

End Module
