' Stand-in for the Windows IMAPI CD burner interface (ICDBurn), a device this machine does not have.
Namespace IMAPI_CDBurner
    Public Module CDBurner
        Public Interface ICDBurn
            Sub HasRecordableDrive(ByRef number As Integer)
            Sub Burn(hwnd As UInt32)
        End Interface

        Public Class CDBurn
            Implements ICDBurn

            Public Sub HasRecordableDrive(ByRef number As Integer) Implements ICDBurn.HasRecordableDrive
                number = 0
            End Sub

            Public Sub Burn(hwnd As UInt32) Implements ICDBurn.Burn
            End Sub
        End Class
    End Module
End Namespace
