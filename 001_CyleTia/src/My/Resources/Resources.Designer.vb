Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("CyleTia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _Error() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Error"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ico_alpha_SysInfo_Unit1_ilInfoStates1_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ico_alpha_SysInfo_Unit1_ilInfoStates1_16x16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ico_alpha_SysInfo_Unit1_ilInfoStates2_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ico_alpha_SysInfo_Unit1_ilInfoStates2_16x16"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
