''' <summary>
''' Prints crypt's encoding, then its decoding, of the first command-line argument.
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        Dim security As New crypt()
        Console.WriteLine(security.EnCode(args(0)))
        Console.WriteLine(security.DeCode(args(0)))
    End Sub

End Module
