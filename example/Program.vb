''' <summary>
''' Prints DecToHex of args(0) read as Double, HexToDec of args(1), and cut_string of args(2).
''' </summary>
Module Program
    Sub Main(args As String())
        Console.WriteLine(DecToHex(CDbl(args(0))))
        Console.WriteLine(HexToDec(args(1)))
        Console.WriteLine(cut_string(args(2)))
    End Sub
End Module
