' Stand-in for the hidden resource strings that the DataSets read their names from: every text is empty.
Namespace My.Resources
    Friend Class Strings
        Friend Shared ReadOnly Property SeriesDes As String = ""
        Friend Shared ReadOnly Property Patient_ID As String = ""
        Friend Shared ReadOnly Property SDES As String = ""
    End Class
End Namespace
