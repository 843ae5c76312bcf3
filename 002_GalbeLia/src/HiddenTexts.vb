' Stand-in for the hidden texts the main window reads as StatusTexts.pactext (its status caption) and CaptionTexts.Bars(n).Text (its bar captions): every text is empty.
Module StatusTexts
    Friend ReadOnly pactext As String = ""
End Module

Module CaptionTexts
    Friend Class Bar
        Friend ReadOnly Text As String = ""
    End Class

    Friend Function Bars(ByVal index As Integer) As Bar
        Return New Bar()
    End Function
End Module
