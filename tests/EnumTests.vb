''' <summary>
''' The library's three jobs: pick a string check, pick a date layout, combine trim options.
''' </summary>
Public Class EnumTests

    <Fact>
    Public Sub CheckStringTypeEnum_IsPickedByNameOrNumber()
        ' GetNames lists the names in ascending value order. This order holds only while the
        ' values stay 1 through 5, as checked below, and renumbering a member moves its name in
        ' this array.
        Assert.Equal({"Numbers", "AlphaNumeric", "UCaseAlphabet", "AlphabetAndSpace", "NumbersAndSpace"},
                     [Enum].GetNames(GetType(CheckStringTypeEnum)))
        Assert.Equal({1, 2, 3, 4, 5}, [Enum].GetValues(Of CheckStringTypeEnum)().Select(Function(v) CInt(v)))
    End Sub

    <Fact>
    Public Sub DateFormatEnum_IsPickedByNameOrNumber()
        Assert.Equal({"dfYYYYMMDD", "dfYYYYMMDDHHMMSS", "dfYYYYMMDDHHMMSSFFF", "dfHHMMSS"},
                     [Enum].GetNames(GetType(DateFormatEnum)))
        ' The date layouts start at 0, unlike the string checks, which start at 1.
        Assert.Equal({0, 1, 2, 3}, [Enum].GetValues(Of DateFormatEnum)().Select(Function(v) CInt(v)))
    End Sub

    <Fact>
    Public Sub TrimTimeParts_CombineWithOrAndTestWithAndOrHasFlag()
        Dim parts = [Enum].Parse(Of TrimTimeParts)("LeadingZeroes, Hours, Mins, Secs")
        Assert.Equal(TrimTimeParts.LHoursMinsSecs, parts)
        ' ToString returns the single member name because an exact named combination exists for
        ' this value; without one it would list the parts.
        Assert.Equal("LHoursMinsSecs", parts.ToString())
        ' The bit values follow from these asserts. 4111 minus 4110 gives Hundredths = 1, and 17
        ' below gives Milliseconds = 16. 30 minus 16 leaves 14 for Hours, Mins and Secs together,
        ' and 4110 minus 14 leaves LeadingZeroes = 4096.
        Assert.Equal(4110, CInt(parts))
        Assert.True(parts.HasFlag(TrimTimeParts.Mins))
        Assert.False(parts.HasFlag(TrimTimeParts.Hundredths))
        ' Masking with And keeps only the Secs bit, which tests one option without HasFlag.
        Assert.Equal(TrimTimeParts.Secs, parts And TrimTimeParts.Secs)
        Assert.Equal(4111, CInt(TrimTimeParts.LHoursMinsSecsHundredths))
        Assert.Equal(30, CInt(TrimTimeParts.HoursMinsSecsMilliseconds))
    End Sub

    <Fact>
    Public Sub TrimTimeParts_NamedCombinationsEqualTheOrOfTheirParts()
        Dim t = TrimTimeParts.Hours, m = TrimTimeParts.Mins, s = TrimTimeParts.Secs
        Dim h = TrimTimeParts.Hundredths, ms = TrimTimeParts.Milliseconds, l = TrimTimeParts.LeadingZeroes
        ' Each named combination must equal the Or of its parts, so renumbering a single option
        ' means updating every combination that includes it.
        Assert.Equal(t Or m, TrimTimeParts.HoursMins)
        Assert.Equal(m Or s, TrimTimeParts.MinsSecs)
        Assert.Equal(m Or s Or h, TrimTimeParts.MinsSecsHundredths)
        Assert.Equal(t Or m Or s, TrimTimeParts.HoursMinsSecs)
        Assert.Equal(t Or m Or s Or h, TrimTimeParts.HoursMinsSecsHundredths)
        Assert.Equal(t Or m Or s Or ms, TrimTimeParts.HoursMinsSecsMilliseconds)
        Assert.Equal(l Or m Or s, TrimTimeParts.LMinsSecs)
        Assert.Equal(l Or m Or s Or h, TrimTimeParts.LMinsSecsHundredths)
        Assert.Equal(l Or t Or m Or s, TrimTimeParts.LHoursMinsSecs)
        Assert.Equal(l Or t Or m Or s Or h, TrimTimeParts.LHoursMinsSecsHundredths)
        Assert.Equal(l Or t Or m Or s Or ms, TrimTimeParts.LHoursMinsSecsMilliseconds)
        Assert.Equal(l Or s, TrimTimeParts.LSecs)
        Assert.Equal(l Or h, TrimTimeParts.LHundredths)
    End Sub

    <Fact>
    Public Sub TrimTimeParts_EachSingleOptionHoldsItsOwnBit()
        Dim singles = {TrimTimeParts.LeadingZeroes, TrimTimeParts.Milliseconds, TrimTimeParts.Hundredths,
                       TrimTimeParts.Secs, TrimTimeParts.Mins, TrimTimeParts.Hours}
        Dim seen = 0
        For Each part In singles
            Dim bit = CInt(part)
            ' bit And (bit - 1) clears the lowest set bit, so the result is zero only for a
            ' single-bit value: 4 And 3 = 0, whereas 6 And 5 = 4.
            Assert.True(bit > 0 AndAlso (bit And (bit - 1)) = 0, $"{part} is not a power of two")
            ' Any overlap with the bits already seen means two options share a bit.
            Assert.Equal(0, seen And bit)
            seen = seen Or bit
        Next
    End Sub

    <Fact>
    Public Sub TrimTimeParts_LeadingZeroesNeverChangesTheTimeParts()
        Dim timeParts = TrimTimeParts.Hours Or TrimTimeParts.Mins Or TrimTimeParts.Secs Or
                        TrimTimeParts.Hundredths Or TrimTimeParts.Milliseconds
        ' timeParts is 31 (1 + 16 + 14), and 4096 And 31 = 0.
        Assert.Equal(0, CInt(TrimTimeParts.LeadingZeroes And timeParts))
        For Each value In [Enum].GetValues(Of TrimTimeParts)()
            ' This holds for every defined member, including the L combinations that already
            ' contain the LeadingZeroes bit.
            Assert.Equal(value And timeParts, (value Or TrimTimeParts.LeadingZeroes) And timeParts)
        Next
    End Sub

    <Fact>
    Public Sub TrimTimeParts_HundredthsAndMillisecondsCanBeSetAtOnce()
        Dim both = TrimTimeParts.Hundredths Or TrimTimeParts.Milliseconds
        Assert.True(both.HasFlag(TrimTimeParts.Hundredths))
        Assert.True(both.HasFlag(TrimTimeParts.Milliseconds))
        Assert.Equal(17, CInt(both))
        ' No member has the value 17, so ToString joins the part names in ascending value order,
        ' Hundredths (1) before Milliseconds (16).
        Assert.Equal("Hundredths, Milliseconds", both.ToString())
    End Sub

    <Fact>
    Public Sub TrimTimeParts_EmptyValueHasNoName()
        ' No member has the value 0, so an empty combination prints as the bare number.
        Assert.False([Enum].IsDefined(GetType(TrimTimeParts), 0))
        Assert.Equal("0", CType(0, TrimTimeParts).ToString())
    End Sub

End Class
