''' <summary>
''' Hands out the viewer's (003) forms that this program uses, the way My.Forms hands out a
''' project's own: each is made on first use and made again once it has been disposed.
''' </summary>
Module SharedForms
    Private _DInfo As BradaRix.DInfo
    Public ReadOnly Property DInfo As BradaRix.DInfo
        Get
            If _DInfo Is Nothing OrElse _DInfo.IsDisposed Then _DInfo = New BradaRix.DInfo
            Return _DInfo
        End Get
    End Property
End Module
