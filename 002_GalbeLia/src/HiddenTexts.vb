' Stand-in for the hidden texts the main window reads as Laboratories.pactext and Fullscreen.Bars(n).Text: every text is empty.
Module Laboratories
    Friend ReadOnly pactext As String = ""
End Module

Module Fullscreen
    Friend Class Bar
        Friend ReadOnly Text As String = ""
    End Class

    Friend Function Bars(ByVal index As Integer) As Bar
        Return New Bar()
    End Function
End Module
