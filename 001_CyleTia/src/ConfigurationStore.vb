' The wizard's settings store: the settings it writes (kept in the registry key that the wizard's start reads), and its licence strings, hidden in this copy (no key value: ChrW(0) is no typed key).
Namespace ConfigurationStore
    Module LicenseStrings
        Public ReadOnly ProductTitle As String = ""
        Public ReadOnly NFl6fkonU As String = ""
        Public ReadOnly ExpectedLicenseKey As String = ChrW(0)
        Public ReadOnly oyYcGivYk As String = ChrW(0)
        Private Const IncomingKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\DicomPacs\Incoming"
        Public Property IncomingPort As String
            Get
                Return CStr(My.Computer.Registry.GetValue(IncomingKey, "ports", Nothing))
            End Get
            Set(value As String)
                My.Computer.Registry.SetValue(IncomingKey, "ports", value)
            End Set
        End Property
        Public Property AeTitle As String
            Get
                Return CStr(My.Computer.Registry.GetValue(IncomingKey, "AET", Nothing))
            End Get
            Set(value As String)
                My.Computer.Registry.SetValue(IncomingKey, "AET", value)
            End Set
        End Property
        Public Property StorageFolder As String
            Get
                Return CStr(My.Computer.Registry.GetValue(IncomingKey, "Server", Nothing))
            End Get
            Set(value As String)
                My.Computer.Registry.SetValue(IncomingKey, "Server", value)
            End Set
        End Property
        Public Property IncomingFolder As String
            Get
                Return CStr(My.Computer.Registry.GetValue(IncomingKey, "location", Nothing))
            End Get
            Set(value As String)
                My.Computer.Registry.SetValue(IncomingKey, "location", value)
            End Set
        End Property
    End Module
End Namespace
