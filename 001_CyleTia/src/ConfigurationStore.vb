' The wizard's settings store: the settings it writes, and its licence strings, hidden in this copy (no key value: ChrW(0) is no typed key).
Namespace ConfigurationStore
    Module LicenseStrings
        Public ReadOnly ProductTitle As String = ""
        Public ReadOnly NFl6fkonU As String = ""
        Public ReadOnly ExpectedLicenseKey As String = ChrW(0)
        Public ReadOnly oyYcGivYk As String = ChrW(0)
        Public Oky9fooux As String
        Public NCtuSAbkx As String
        Public aq As String
        Public P6QIIBQ5v As String
    End Module
End Namespace

Class MySettingsHost
    Public Shared ReadOnly DefaultSettings As New MySettingsHost
    Public FirstTime As String
End Class
