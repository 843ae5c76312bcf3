' Stand-in for the hidden string table that the DataSets read their names from: every text is empty.
Namespace J2rxh9OJMc4ba9rWGnc
    Friend Class WuDEdNzCVchpSjrL5t
        Friend Shared Function h49FaoJnfN(ByVal id As Integer) As String
            Return ""
        End Function
    End Class
End Namespace
