Namespace Localization
    ''' <summary>
    ''' The program's hidden strings and flags. This copy holds none of them: every text is empty and
    ''' every flag False.
    ''' </summary>
    Public Class StringTable
        Public Shared ReadOnly Instance As New StringTable

        Public Shared Function GetString(id As Integer) As String
            Return ""
        End Function

        Public Shared Function IsSuppressed(id As Integer) As Boolean
            Return False
        End Function

        Public Function GetText(id As Integer) As String
            Return ""
        End Function

        Public Function GetFlag(id As Integer) As Boolean
            Return False
        End Function
    End Class
End Namespace
