Module Auxfunctions

    ' Add spaces to the end of a data field
    Public Function Encode_String(ByVal Source As String, ByVal Len As Integer) As String

        Return Mid(Source & Space(Len), 1, Len)

    End Function

End Module
