Module modEncryption

    'the result of encryption, which its callers clear first
    Public globalfinal As String

    'append the encrypted form of text to globalfinal: each character is chained
    'with the ones before it and written as four hex digits
    Public Sub encryption(ByVal text As String)
        Dim key As Integer = 7
        Dim i As Integer
        For i = 1 To Len(text)
            key = (key * 31 + AscW(Mid(text, i, 1))) Mod 65536
            globalfinal = globalfinal + Right("000" + Hex(key), 4)
        Next
    End Sub
End Module
