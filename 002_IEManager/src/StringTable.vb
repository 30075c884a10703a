' Stand-in for the program's hidden string table. The real one decodes the program's own strings;
' they are not decoded here, so every string is empty.
Friend Module StringTable

    Public Function GetString(ByVal id As Integer) As String
        Return ""
    End Function

    Public Function cfab0d5e2ea2a1bb06d106e6950ae835c(ByVal id As Integer) As String
        Return ""
    End Function

End Module
