' Stores clipboard text as the study id in Licensing.ViewerState after reading the viewer
' control's DCMcopyHeader2Clipboard value.
Namespace ClipboardReading
Module ClipboardStudyReader
    Function LoadClipboardText(ByVal strstudyid As String)
        Dim chbcopyHeader As Boolean = True
        ' Cleared first so that earlier clipboard text is never taken as the study id.
        My.Computer.Clipboard.Clear()
        chbcopyHeader = My.Forms.frmDicom.DicomViewerControl.DCMcopyHeader2Clipboard
        If My.Computer.Clipboard.ContainsText() Then
            strstudyid = My.Computer.Clipboard.GetText()
        End If
        ' If the clipboard holds no text, the passed-in strstudyid is stored unchanged.
        Licensing.ViewerState.StudyId = strstudyid
        Return Nothing
    End Function
End Module
End Namespace
