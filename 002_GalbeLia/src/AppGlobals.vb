' The workstation's app-wide state, one object that the forms reach as AppGlobals.State.
Public Class AppGlobals
    ''' <summary>
    ''' The one shared instance: the fields below are instance fields, so every form reading
    ''' AppGlobals.State sees and changes the same values.
    ''' </summary>
    Friend Shared ReadOnly State As New AppGlobals()

    Friend PrimaryScreenArea As Rectangle
    Friend ScreenArea As Rectangle
    Friend Title As String = My.Application.Info.Title
    Friend Header As String
    Friend ColorScheme As Integer
    Friend ColorSchemeIndex As Integer
    Friend OverlayScale As Integer
    Friend ClipboardText As String
    Friend HeaderText As String
    ''' <summary>
    ''' LoadedImage starts as an empty ImageInfo, while CurrentImage stays Nothing until something
    ''' assigns it; LoadedPrefs and CurrentPrefs start the same way.
    ''' </summary>
    Friend LoadedImage As New ImageInfo()
    Friend CurrentImage As ImageInfo
    Friend LoadedPrefs As New Prefs()
    Friend CurrentPrefs As Prefs

    Public Class ImageInfo
        Public PatientName, PatientID, BirthDate, Sex, DateOfCapture, AccessionNumber, Cassette As String
        Public StudyDescription, LocationIdentifier, BodyPart, Modality, InstitutionName, ImageSize, Summary As String
    End Class

    Public Class Prefs
        Public copyHeaders2Clipboard, ShowHeaderTags, SaveHeaders2Tags, SavePaintImages As Boolean
    End Class
End Class
