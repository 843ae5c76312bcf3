' The signed-in user and database type that the local-database window reads; DBtype 1 is the local database.
Public Class LoginForm
    Inherits System.Windows.Forms.Form

    Public userid As Integer
    Public UserName As String
    Public DBtype As Integer = 1
End Class
