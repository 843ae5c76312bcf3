Namespace Licensing
    ''' <summary>
    ''' The viewer's shared state and licence state. This copy holds no licence, so it is an
    ''' unlicensed demo.
    ''' </summary>
    Module ViewerState
        ' The raw header text copied from the viewer through the clipboard.
        Public ClipboardText As String
        ' The header text the extractors parse.
        Public HeaderText As String
        ' A result no extractor returns: a field equal to it is absent from the file.
        Public gblNotFound As String
        ' The stored colour scheme.
        Public SavedColorScheme As Integer
        Public uricommandline As String
        Public MyDocumentFolder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Public APPTITLE_XRAY As String = My.Application.Info.Title
        Public SerialNumber As String
        Public StudyId As String
        Public IsDemoVersion As Boolean = True
    End Module
End Namespace
