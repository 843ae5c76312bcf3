''' <summary>
''' Hands out the viewer's (003) forms that this program uses, the way My.Forms hands out a
''' project's own: each is made on first use and made again once it has been disposed.
''' </summary>
Module SharedForms
    Private _frmerror As BradaRix.frmerror
    Public ReadOnly Property frmerror As BradaRix.frmerror
        Get
            If _frmerror Is Nothing OrElse _frmerror.IsDisposed Then _frmerror = New BradaRix.frmerror
            Return _frmerror
        End Get
    End Property

    Private _DInfo As BradaRix.DInfo
    Public ReadOnly Property DInfo As BradaRix.DInfo
        Get
            If _DInfo Is Nothing OrElse _DInfo.IsDisposed Then _DInfo = New BradaRix.DInfo
            Return _DInfo
        End Get
    End Property

    Private _ConfigForm As Global.ConfigForm
    Public ReadOnly Property ConfigForm As Global.ConfigForm
        Get
            If _ConfigForm Is Nothing OrElse _ConfigForm.IsDisposed Then _ConfigForm = New Global.ConfigForm
            Return _ConfigForm
        End Get
    End Property
End Module
