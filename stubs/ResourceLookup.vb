' Stand-in for the program's hidden string table. It decodes nothing: bs(number) hands out a text
' made from the number alone, the same text for the same number and different texts for different
' numbers, written as an absolute URI.
Public Module ResourceLookup
    Public Function bs(ByVal number As Integer) As String
        Return "bs:" & number
    End Function
End Module
