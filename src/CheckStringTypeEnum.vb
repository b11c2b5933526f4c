''' <summary>
''' Options for common types of string checking
''' </summary>
Public Enum CheckStringTypeEnum
    ''' <summary>
    ''' Check number with a tolerance of 0-9
    ''' </summary>
    Numbers = 1

    ''' <summary>
    ''' Check number and alphabet with tolerance of 0-9a-zA-Z
    ''' </summary>
    AlphaNumeric = 2

    ''' <summary>
    ''' Check for only capital alphabet tolerance of A-Z
    ''' </summary>
    UCaseAlphabet = 3

    ''' <summary>
    ''' Check for only alphabet (lowercase and uppercase ) and space
    ''' </summary>
    AlphabetAndSpace = 4

    ''' <summary>
    ''' Check for only numbers and space
    ''' </summary>
    NumbersAndSpace = 5

End Enum
