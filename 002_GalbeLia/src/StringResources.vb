' Stand-in for the hidden string tables of the local-database window: every text is empty.
Module StringResources
    Public Function GetString(ByVal id As Integer) As String
        Return ""
    End Function
End Module

Module ResourceLanguage
    Public Function GetString(ByVal id As Integer) As String
        Return ""
    End Function
End Module
