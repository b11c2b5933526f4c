''' <summary>
''' Date time formating options used when calling ConvertToString or DateTimeHelper
''' </summary>
Public Enum DateFormatEnum
    ''' <summary>
    ''' Date is formatted as 19981022 or in other words yyyyMMdd
    ''' </summary>
    ''' <remarks>no seperators</remarks>
    dfYYYYMMDD

    ''' <summary>
    ''' Date is formatted as 19981022093200 or in other words yyyyMMddHHmmss
    ''' </summary>
    ''' <remarks>no seperators</remarks>
    dfYYYYMMDDHHMMSS

    ''' <summary>
    ''' Date is formatted as 19981022093200123 or in other words yyyyMMddHHmmssfff
    ''' </summary>
    ''' <remarks>no seperators</remarks>
    dfYYYYMMDDHHMMSSFFF

    ''' <summary>
    ''' Date is formatted as 093200 or in other words HHmmss
    ''' </summary>
    ''' <remarks>no seperators</remarks>
    dfHHMMSS

End Enum

''' <summary>
''' Each single option holds its own bit, so options combine with Or and are tested with And or
''' HasFlag. Any new single option needs an unused power of two, or it will collide with an existing
''' bit. For example, LHoursMinsSecsHundredths is 4096 Or 8 Or 4 Or 2 Or 1, which is 4111, and
''' HoursMinsSecsMilliseconds is 8 Or 4 Or 2 Or 16, which is 30. LeadingZeroes sits at bit 12, well
''' apart from the time-part bits 0 to 4, so adding it never changes which parts are chosen.
''' Hundredths and Milliseconds are separate bits, so both can be set at once. No member has the
''' value 0, so an empty value has no name.
''' </summary>
<Flags()>
Public Enum TrimTimeParts
    ''' <summary>
    ''' Remove leading zeroes always set the div value to 1
    ''' </summary>
    ''' <remarks>This should be used in conjunction with another option and is unlikely to be used by itself</remarks>
    LeadingZeroes = 1 << 12 '+4096

    ''' <summary>
    ''' Removes milliseconds e.g. THHMMSS
    ''' </summary>
    ''' <remarks>Always set the div value to 1</remarks>
    Milliseconds = 1 << 4  '16

    ''' <summary>
    ''' Removes hundredths e.g. THHMMSSS or THHMM
    ''' </summary>
    ''' <remarks>This should be used in conjunction with another option and is unlikely to be used by itself</remarks>
    Hundredths = 1
    ''' <summary>
    ''' Removes secondss e.g. THHMM
    ''' </summary>
    ''' <remarks>This should be used in conjunction with another option and is unlikely to be used by itself</remarks>
    Secs = 1 << 1
    ''' <summary>
    ''' Removes minutes e.g. THH 
    ''' </summary>
    ''' <remarks>This should be used in conjunction with another option and is unlikely to be used by itself</remarks>
    Mins = 1 << 2
    ''' <summary>
    ''' Removes hours e.g. T or T--
    ''' </summary>
    ''' <remarks>This should be used in conjunction with another option and is unlikely to be used by itself</remarks>
    Hours = 1 << 3

    ''' <summary>
    ''' Remove leading zeroes and minutes and seconds Always set the div value to 1
    ''' </summary>
    LMinsSecs = LeadingZeroes Or MinsSecs
    ''' <summary>
    ''' Remove leading zeroes and minutes and seconds and hundredths. Always set the div value to 1
    ''' </summary>
    LMinsSecsHundredths = LeadingZeroes Or MinsSecsHundredths
    ''' <summary>
    ''' Remove leading zeroes and hours and minutes and seconds Always set the div value to 1
    ''' </summary>
    LHoursMinsSecs = LeadingZeroes Or HoursMinsSecs
    ''' <summary>
    ''' Remove leading zeroes and hours minutes and seconds and hundredths. Always set the div value to 1
    ''' </summary>
    LHoursMinsSecsHundredths = LeadingZeroes Or HoursMinsSecsHundredths
    ''' <summary>
    ''' Remove leading zeroes and hours minutes and seconds and milliseconds. Always set the div value to 1 
    ''' </summary>
    LHoursMinsSecsMilliseconds = LeadingZeroes Or HoursMinsSecsMilliseconds
    ''' <summary>
    ''' Remove leading zeroes and seconds. Always set the div value to 1
    ''' </summary>
    LSecs = LeadingZeroes Or Secs
    ''' <summary>
    ''' Remove leading zeroes and hundredths and Always set the div value to 1
    ''' </summary>
    LHundredths = LeadingZeroes Or Hundredths

    ''' <summary>
    ''' HoursMins
    ''' </summary>
    HoursMins = Hours Or Mins

    ''' <summary>
    ''' MinsSecs
    ''' </summary>
    MinsSecs = Mins Or Secs

    ''' <summary>
    ''' MinsSecsHundredths
    ''' </summary>
    MinsSecsHundredths = Mins Or Secs Or Hundredths

    ''' <summary>
    ''' HoursMinsSecs
    ''' </summary>
    HoursMinsSecs = Hours Or Mins Or Secs

    ''' <summary>
    ''' HoursMinsSecsHundredths
    ''' </summary>
    HoursMinsSecsHundredths = Hours Or Mins Or Secs Or Hundredths

    ''' <summary>
    ''' HoursMinsSecsMilliseconds
    ''' </summary>
    HoursMinsSecsMilliseconds = Hours Or Mins Or Secs Or Milliseconds

End Enum
