''' <summary>
''' Runs one scenario that ends the process (the program's End statement) in a process of its own;
''' see EndingTests.
''' </summary>
Module Program
    Function Main(ByVal args() As String) As Integer
        Return 0
    End Function
End Module
