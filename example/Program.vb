''' <summary>
''' Parses a CheckStringTypeEnum name, a DateFormatEnum name and comma-joined TrimTimeParts names,
''' and prints each as its name and number.
''' </summary>
Module Program
    Function Main(args As String()) As Integer
        If args.Length <> 3 Then
            Console.Error.WriteLine("usage: Example <CheckStringTypeEnum> <DateFormatEnum> ""<TrimTimeParts>, ...""")
            Return 2
        End If
        Dim check As CheckStringTypeEnum, layout As DateFormatEnum, trim As TrimTimeParts
        Try
            check = [Enum].Parse(Of CheckStringTypeEnum)(args(0))
            layout = [Enum].Parse(Of DateFormatEnum)(args(1))
            trim = [Enum].Parse(Of TrimTimeParts)(args(2))
        Catch ex As ArgumentException
            Console.Error.WriteLine(ex.Message)
            Return 2
        End Try
        Console.WriteLine($"CheckStringTypeEnum: {check} = {CInt(check)}")
        Console.WriteLine($"DateFormatEnum: {layout} = {CInt(layout)}")
        Console.WriteLine($"TrimTimeParts: {trim} = {CInt(trim)}")
        Return 0
    End Function
End Module
