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

Namespace BradaRix
    ''' <summary>
    ''' The viewer's hidden texts, empty in this copy. The copy holds no launch code either:
    ''' p_Blackbox_Code is a character that no command-line argument can hold, so no argument
    ''' matches it.
    ''' </summary>
    Module HiddenStrings
        Public ReadOnly p_Blackbox_Code As String = ChrW(0)
        Public ReadOnly p_Launch_Error As String = ""
        Public ReadOnly p_Help_File As String = ""
        Public ReadOnly p_frmDicom_Cant_Find_Readme As String = ""
        Public ReadOnly p_AxezDICOMX1_DCMmosaicSlices As String = ""
        Public ReadOnly p_frmDicom_Image_Loaded As String = ""
        Public ReadOnly p_frmDicom_Image_Not_Loaded As String = ""
        Public ReadOnly p_User_Error As String = ""
    End Module
End Namespace
