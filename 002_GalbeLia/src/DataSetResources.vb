' Stand-in for the hidden string table that the DataSets read their names from: every text is empty.
Namespace DataSetResources
    Friend Class SchemaStrings
        Friend Shared Function Lookup(ByVal id As Integer) As String
            Return ""
        End Function
    End Class
End Namespace
